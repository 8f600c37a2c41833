' Locks and unlocks a program-level row by passing the call to a new Data instance with lngUID
' fixed at 0, so the row matched is tin000 = intTool AND int000 = 0.
Namespace Common
Public Class Tool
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
    Public Function Lock(ByRef ADODB_Cnn As ADODB.Connection, ByRef strTbl As String, ByRef intTool As Short) As Boolean
        Dim Data As New g2.Common.Data
        If Data.Lock(ADODB_Cnn, strTbl, intTool, 0) = True Then
            Return True
        Else
            ' On failure this copies Data's message. If Data.Lock returned False without an
            ' exception, that message is Nothing, because the new instance only sets it in its
            ' Catch. The Function then returns its default False.
            m_Exception = Data.Exception
        End If
    End Function

    ''' <summary>
    ''' アクセス権を解除します。
    ''' </summary>
    ''' <param name="ADODB_Cnn"></param>
    ''' <param name="strTbl">テーブル名</param>
    ''' <param name="intTool">プログラム処理 固有キー</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UnLock(ByRef ADODB_Cnn As ADODB.Connection, ByRef strTbl As String, ByRef intTool As Short) As Boolean
        Dim Data As New g2.Common.Data
        If Data.UnLock(ADODB_Cnn, strTbl, intTool, 0) = True Then
            Return True
        Else
            m_Exception = Data.Exception
        End If
    End Function
End Class
End Namespace
