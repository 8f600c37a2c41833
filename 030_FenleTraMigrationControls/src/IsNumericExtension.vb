Imports System.Runtime.CompilerServices

''' <summary>
''' Inside a class, an unqualified IsNumeric(x) is looked up as an extension on Me, and MigrationSupport's
''' System.SystemExtensions.IsNumeric(obj, parseString) would take it. This extension stands in a
''' nearer namespace, so XArrayDB's and XArray's IsNumeric(x) reach VB's Information.IsNumeric(x).
''' </summary>
Friend Module IsNumericExtension

    <Extension>
    Friend Function IsNumeric(ByVal caller As Object, ByVal Expression As Object) As Boolean
        Return Information.IsNumeric(Expression)
    End Function

End Module
