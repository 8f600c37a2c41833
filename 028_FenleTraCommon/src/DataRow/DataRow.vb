' Declares an empty DataRow class in the DataRow namespace, with no members.
Imports System.Diagnostics.Eventing
Imports Microsoft.VisualBasic.CompilerServices
Namespace DataRow
Public Class DataRow

End Class
End Namespace
