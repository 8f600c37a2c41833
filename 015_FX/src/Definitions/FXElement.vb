Namespace Global.LORSANIA.Definitions
    ''' <summary>
    ''' An XElement that carries the hierarchy keys of the row it was made from, so that XmlConverter
    ''' can find an element's parent by ID, ID2, ParentID and Kubun. The keys are not written to the XML.
    ''' </summary>
    Public Class FXElement
        Inherits XElement

        Public ID As String = ""
        Public ID2 As String = ""
        Public ParentID As String = ""
        Public Line As String = ""
        Public Kubun As String = ""

        Public Sub New(ByVal ns As XNamespace, ByVal name As String)
            MyBase.New(ns + name)
        End Sub
    End Class
End Namespace
