' Stand-in for the other ComponentOne names the code uses: a ribbon button (C1.Win.Ribbon.RibbonIconItem, read by
' its Name) and the PDF document source that 018's designer creates and disposes (C1.Win.C1Document), which
' loads nothing here.

Namespace Ribbon
    Public Class RibbonIconItem
        Public Property Name As String = ""
    End Class
End Namespace

Namespace C1Document
    Public Class C1PdfDocumentSource
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace
