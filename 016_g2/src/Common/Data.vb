' Claims and releases a row lock by writing this machine's name into the vchlock column with an
' UPDATE built as text. Lock only touches rows whose vchlock is Null. UnLock only touches rows
' that hold this machine's name, so only the machine that set a lock releases it. Both return True
' only when Command.Execute reports True; otherwise the Function ends with its default False, and
' a caught exception's message stays in Exception.
Namespace Common
Public Class Data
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
    ''' <param name="intTool">プログラム処理 固有キー</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Lock(ByRef ADODB_Cnn As ADODB.Connection, ByRef strTbl As String, ByRef intTool As Short, ByRef lngUID As Integer) As Boolean
        Dim Command As New g2.ADODB_Processing.Command
        Try
            Command.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' Example: strTbl "T", intTool 5 and lngUID 12 on machine PC'1 give UPDATE T SET
            ' vchlock = 'PC''1' WHERE vchlock Is Null AND tin000 = 5 AND int000 = 12, because
            ' Replace doubles the quote so the name stays one literal.
            Command.CommandText = "UPDATE " & strTbl & " SET vchlock = '" & Replace(System.Environment.MachineName, "'", "''") & "' WHERE vchlock Is Null AND tin000 = " & intTool & " AND int000 = " & lngUID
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
    ''' <param name="intTool">プログラム処理 固有キー</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UnLock(ByRef ADODB_Cnn As ADODB.Connection, ByRef strTbl As String, ByRef intTool As Short, ByRef lngUID As Integer) As Boolean
        Dim Command As New g2.ADODB_Processing.Command
        Try
            Command.CommandType = ADODB.CommandTypeEnum.adCmdText
            Command.CommandText = "UPDATE " & strTbl & " SET vchlock = Null WHERE vchlock = '" & Replace(System.Environment.MachineName, "'", "''") & "' AND tin000 = " & intTool & " AND int000 = " & lngUID
            If Command.Execute(ADODB_Cnn, Nothing, 0, Nothing, -1) = True Then
                Return True
            End If
        Catch ex As Exception
            m_Exception = ex.Message
        End Try
    End Function
End Class
End Namespace
