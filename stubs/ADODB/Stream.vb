' Stand-in for the ADODB COM library's Stream and StreamClass: binary data held in memory, written to and read from
' fields (Byte arrays) and files.
Imports System.IO

Namespace ADODB

    Public Class Stream

        Private m_Buffer As MemoryStream

        ''' <summary>
        ''' Type changes nothing here: Write and Read always move bytes, whereas ADO allows them
        ''' only on a binary stream.
        ''' </summary>
        Public Property Type As StreamTypeEnum = StreamTypeEnum.adTypeText

        Public Sub Open()
            m_Buffer = New MemoryStream
        End Sub

        Public Sub Close()
            m_Buffer = Nothing
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(m_Buffer Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        Public Property Position As Integer
            Get
                Return CInt(m_Buffer.Position)
            End Get
            Set(ByVal value As Integer)
                m_Buffer.Position = value
            End Set
        End Property

        Public Sub Write(ByVal Buffer As Object)
            Dim bytes As Byte() = CType(Buffer, Byte())
            m_Buffer.Write(bytes, 0, bytes.Length)
        End Sub

        ''' <summary>The next NumBytes bytes (adReadAll: all the rest); Null at the end of the stream.</summary>
        Public Function Read(Optional ByVal NumBytes As Integer = StreamReadEnum.adReadAll) As Object
            Dim rest As Integer = CInt(m_Buffer.Length - m_Buffer.Position)
            Dim bytes(If(NumBytes < 0, rest, Math.Min(NumBytes, rest)) - 1) As Byte
            If bytes.Length = 0 Then Return DBNull.Value
            m_Buffer.Read(bytes, 0, bytes.Length)
            Return bytes
        End Function

        Public Sub SaveToFile(ByVal FileName As String, Optional ByVal Options As SaveOptionsEnum = SaveOptionsEnum.adSaveCreateNotExist)
            Dim file As String = Connection.LocalPath(FileName)
            If Options = SaveOptionsEnum.adSaveCreateNotExist AndAlso IO.File.Exists(file) Then Throw New IOException("Write to file failed: '" & file & "' already exists.")
            IO.File.WriteAllBytes(file, m_Buffer.ToArray())
        End Sub

        ''' <summary>
        ''' This works even on a closed stream, which ADO refuses.
        ''' </summary>
        Public Sub LoadFromFile(ByVal FileName As String)
            m_Buffer = New MemoryStream
            Dim bytes As Byte() = IO.File.ReadAllBytes(Connection.LocalPath(FileName))
            m_Buffer.Write(bytes, 0, bytes.Length)
            m_Buffer.Position = 0
        End Sub

    End Class

    Public Class StreamClass
        Inherits Stream
    End Class

End Namespace
