Imports FenleTra.Common

Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base

End Class
