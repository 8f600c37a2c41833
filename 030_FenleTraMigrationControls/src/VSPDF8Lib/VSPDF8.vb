' A Windows Forms control whose document-information properties (Author, Creator, Title, Subject
' and Keywords) and compression setting accept assignments but store nothing. Each getter returns
' a fixed value: an empty string, or vspfdCompressNone for Compress. Reading a property straight
' after setting it therefore never returns the assigned value.
Namespace VSPDF8Lib
Public Class VSPDF8
    Inherits Control

    Public Property Author As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Creator As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Title As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Subject As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Keywords As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Compress As CompressSettings
        Get
            Return CompressSettings.vspfdCompressNone
        End Get
        Set(ByVal value As CompressSettings)
        End Set
    End Property

    ''' <summary>
    ''' The body is empty. No output file is created, and the VSPrinterControl argument is never
    ''' read, so passing Nothing or any object raises no error.
    ''' </summary>
    Public Sub ConvertDocument(VSPrinterControl As Object, PDFFile As String)

    End Sub

End Class

End Namespace
