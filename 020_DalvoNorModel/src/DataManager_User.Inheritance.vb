Imports FenleTra
Imports FenleTra.Common
Imports FenleTra.Common.SkDB
Partial Public Class DataManager_User
    Inherits DataManager_Base

End Class
