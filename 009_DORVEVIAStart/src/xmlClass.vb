Imports System.Xml

''' <summary>A task definition exported by schtasks /XML.</summary>
Public Class xmlClass
    ''' <summary>
    ''' Loads the task XML, lets the task start on battery power (Settings/DisallowStartIfOnBatteries
    ''' = false) and writes it back in its own encoding. False when the file is no task definition.
    ''' </summary>
    Public Function load(ByVal strPath As String) As Boolean
        Try
            Dim doc As New XmlDocument
            doc.Load(strPath)
            Dim strNs As String = doc.DocumentElement.NamespaceURI
            Dim ns As New XmlNamespaceManager(doc.NameTable)
            ns.AddNamespace("t", strNs)
            Dim settings As XmlNode = doc.SelectSingleNode("/t:Task/t:Settings", ns)
            If settings Is Nothing Then Return False
            Dim node As XmlNode = settings.SelectSingleNode("t:DisallowStartIfOnBatteries", ns)
            If node Is Nothing Then node = settings.AppendChild(doc.CreateElement("DisallowStartIfOnBatteries", strNs))
            node.InnerText = "false"
            doc.Save(strPath)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
