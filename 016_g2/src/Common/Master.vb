' Claims and releases the lock on one master record with the same vchlock scheme as Data, but
' matches rows by tin000 = bytKub, int001 = lngRec and a fixed int000 = 0. Lock sets vchlock to
' this machine's name only where it is Null, and UnLock clears it only where it equals that name.
' Each returns True only when Command.Execute reports True and otherwise returns the default
' False, with any exception message kept in Exception.
Imports g2.ADODB_Processing

Namespace Common
Public Class Master
    Public ReadOnly Property Exception() As String
        Get
            Return m_Exception
        End Get
    End Property
    Private m_Exception As String = Nothing

    ''' <summary>
    ''' アクセス権を設定します。
    ''' </summary>
    ''' <param name="ADODB_Cnn"></param>
    ''' <param name="strTbl">テーブル名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Lock(ByRef ADODB_Cnn As ADODB.Connection, ByRef strTbl As String, ByRef bytKub As Byte, ByRef lngRec As Integer) As Boolean
        Dim Command As New g2.ADODB_Processing.Command
        Try
            Command.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' With bytKub 3 and lngRec 40 the filter reads tin000 = 3 AND int000 = 0 AND int001 =
            ' 40.
            Command.CommandText = "UPDATE " & strTbl & " SET vchlock = '" & Replace(System.Environment.MachineName, "'", "''") & "' WHERE vchlock Is Null AND tin000 = " & bytKub & " AND int000 = 0 AND int001 = " & lngRec
            If Command.Execute(ADODB_Cnn, Nothing, 0, Nothing, -1) = True Then
                Return True
            End If
        Catch ex As Exception
            m_Exception = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' アクセス権を解除します。
    ''' </summary>
    ''' <param name="ADODB_Cnn"></param>
    ''' <param name="strTbl">テーブル名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UnLock(ByRef ADODB_Cnn As ADODB.Connection, ByRef strTbl As String, ByRef bytKub As Byte, ByRef lngRec As Integer) As Boolean
        Dim Command As New g2.ADODB_Processing.Command
        Try
            Command.CommandType = ADODB.CommandTypeEnum.adCmdText
            Command.CommandText = "UPDATE " & strTbl & " SET vchlock = Null WHERE vchlock = '" & Replace(System.Environment.MachineName, "'", "''") & "' AND tin000 = " & bytKub & " AND int000 = 0 AND int001 = " & lngRec
            If Command.Execute(ADODB_Cnn, Nothing, 0, Nothing, -1) = True Then
                Return True
            End If
        Catch ex As Exception
            m_Exception = ex.Message
        End Try
    End Function
End Class
End Namespace
