Option Strict Off
Option Explicit On

Partial Class DataSet_Sekkeisyo
    Partial Public Class T040Row
    End Class

End Class
