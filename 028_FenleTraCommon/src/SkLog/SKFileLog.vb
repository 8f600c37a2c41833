Namespace SkLog
''' <summary>
''' The file log (DalteNix.DordaVia) under the name the logging callers use.
''' </summary>
Public Class SKFileLog
    Inherits DalteNix.DordaVia
End Class
End Namespace
