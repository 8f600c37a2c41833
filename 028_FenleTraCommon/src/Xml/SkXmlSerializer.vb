' Persists a List(Of T) with XmlSerializer, either to an XML file under the common application
' data folder or to and from a string. Load and Save share one path built from the three names
' given to the constructor, and the folder is created whenever that path is read. Load returns an
' empty list when no file exists and passes deserialization errors to the caller. Read and Write
' instead report any failure by returning False.
Imports System.IO
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Xml.Serialization

Namespace Xml
''' <summary>
''' Stores a List(Of T) as XML at CommonApplicationData\CalvaNor\productName\ with the file name
''' className &amp; optionName &amp; ".xml". For example, "Customer" and "Sub" give
''' "CustomerSub.xml". Read and Write work on strings only and touch no file.
''' </summary>
Public Class SkXmlSerializer
    Private Property _productName As String
    Private Property _optionName As String
    Private _xmlPath As String
    Private _className As String
    ''' <summary>
    ''' Passed together with _xmlIV only to the Decrypt call in Load; Save uses neither.
    ''' </summary>
    Private ReadOnly Property _xmlKey As String
        Get
            'length - 8, 16, 32, 64, 128, 256
            Return "YOUR-XMLKEY-0016" 'XMLファイルのキー。xmlのデコードが出来ると、プロダクトキーが判明してしまうので、適当な文字列を記入しておく。
        End Get
    End Property

    Private ReadOnly Property _xmlIV As String
        Get
            Return "YOUR-IV8" 'XMLファイルのキー。xmlのデコードが出来ると、プロダクトキーが判明してしまうので、適当な文字列を記入しておく。
        End Get
    End Property
    Private ReadOnly Property _xmlFileName As String
        Get
            Return _className & _optionName & ".xml"
        End Get
    End Property

    Private ReadOnly Property _rootFolder As String
        Get
            ' Reading this property has a side effect: a missing folder is created, so Load and
            ' Save need no separate setup step.
            Dim result As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "CalvaNor", _productName)
            If Not Directory.Exists(result) Then
                My.Computer.FileSystem.CreateDirectory(result)
            End If
            Return result
        End Get
    End Property

    Public Sub New(ByVal className As String, ByVal productName As String, ByVal optionName As String)
        _className = className
        _productName = productName
        _optionName = optionName
    End Sub

    Public Function Load(Of T)() As List(Of T)
        Dim result As New List(Of T)

        ' _xmlPath is set again on every Load; Save builds its own path and never reads this
        ' field.
        _xmlPath = Path.Combine(_rootFolder, _xmlFileName)
        Dim skSecurityXml As New FenleTra.Common.SkSecurity.SkSecurityXML  'sp 
        ' A missing file is not an error: the empty list created above is returned.
        If File.Exists(_xmlPath) Then
            Dim xmlDocument As New XmlDocument
            xmlDocument.Load(_xmlPath)

            'デシリアライズしてローカルファイル読み込み
            Dim targetStream As IO.MemoryStream = New MemoryStream()
            Try
                '2017.10.25 復号化
                Try
                    ' Any exception from Decrypt is caught, so the document is deserialized in
                    ' whatever state it is after the call; this lets Load read the plain XML that
                    ' Save writes.
                    skSecurityXml.Decrypt(xmlDocument, _xmlKey, _xmlIV) '=> Rijndael: "Invalid length for a Base-64 char array or string." デコード
                Catch ex As Exception
                End Try

                ' The document is saved to memory and the stream is rewound to position 0; without
                ' the rewind, Deserialize would start reading at the end of the stream.
                xmlDocument.Save(targetStream)
                targetStream.Flush()
                targetStream.Position = 0


                'STREAMをデシリアライズ
                Dim xs As XmlSerializer = New XmlSerializer(GetType(List(Of T)))
                result = DirectCast(xs.Deserialize(targetStream), List(Of T))
            Catch ex As Exception
                ' Throw without an argument keeps the original stack trace, and the Finally block
                ' still disposes the stream.
                Throw
            Finally
                If Not targetStream Is Nothing Then
                    targetStream.Close()
                    targetStream.Dispose()
                    targetStream = Nothing
                End If
            End Try
        Else
            'nop:
        End If

        Return result
    End Function

    Public Function Save(Of T)(ByVal argDownLoadData As List(Of T))

        Dim xs As XmlSerializer = New XmlSerializer(GetType(List(Of T)))
        Dim targetStream As IO.MemoryStream = New MemoryStream()
        Try
            xs.Serialize(targetStream, argDownLoadData)
            targetStream.Seek(0, IO.SeekOrigin.Begin)

            Dim xmlDocument As New XmlDocument
            ' Keeps the serializer's whitespace unchanged when the document is written to disk.
            xmlDocument.PreserveWhitespace = True
            xmlDocument.Load(targetStream)

            Dim skSecurityXml As New FenleTra.Common.SkSecurity.SkSecurityXML  'sp

            '2017.11.14 暗号化しない
            xmlDocument.Save(Path.Combine(_rootFolder, _xmlFileName))
        Catch ex As Exception
            Throw
        Finally
            If Not targetStream Is Nothing Then
                targetStream.Close()
                targetStream.Dispose()
                targetStream = Nothing
            End If
        End Try

        Return True
    End Function


    Public Function Read(Of T)(ByVal strPrm As String, ByRef lstData As List(Of T)) As Boolean
        Try
            ' Null or empty input returns False and leaves lstData unchanged.
            If String.IsNullOrEmpty(strPrm) Then
                Return False
            End If
            Dim xs As XmlSerializer = New XmlSerializer(GetType(List(Of T)))
            Using sr As StringReader = New StringReader(strPrm)
                '復元
                lstData = DirectCast(xs.Deserialize(sr), List(Of T))

                sr.Close()
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Public Function Write(Of T)(ByRef strPrm As String, ByVal lstData As List(Of T)) As Boolean
        Try
            'シリアライザを生成
            Dim xs As XmlSerializer = New XmlSerializer(GetType(List(Of T)))
            Using sw As StringWriter = New StringWriter()
                xs.Serialize(sw, lstData)
                ' strPrm is ByRef so the XML text reaches the caller; it is assigned only after
                ' Serialize succeeds, so a failure leaves it unchanged.
                strPrm = sw.ToString()

                sw.Close()
            End Using
        Catch
            Return False
        End Try
        Return True
    End Function
End Class
End Namespace
