' Stand-in for the MSXML2 COM library's DOMDocument over System.Xml: load a file or a string, read it back as xml.
Imports System.Xml

Namespace MSXML2

    Public Class DOMDocument

        Private ReadOnly m_Document As New XmlDocument

        ''' <summary>MSXML's asynchronous-load switch; this stand-in always loads before load returns.</summary>
        Public Property async As Boolean = True

        ''' <summary>Loads the XML file; False, as MSXML answers, when it can't be read or parsed.</summary>
        Public Function load(ByVal xmlSource As Object) As Boolean
            Try
                m_Document.Load(CStr(xmlSource))
                Return True
            Catch ex As Exception When TypeOf ex Is XmlException OrElse TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return False
            End Try
        End Function

        Public ReadOnly Property xml As String
            Get
                Return m_Document.OuterXml
            End Get
        End Property

    End Class

End Namespace
