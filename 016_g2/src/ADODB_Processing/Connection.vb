' Wraps opening and closing an ADODB connection. Open creates a fresh connection, applies the
' settings held in the properties (cursor location, connection string, user, password, options)
' and hands the connection back through its ByRef argument. Open and Close return True on success.
' On any exception they store its message in Exception and return False, the default value of a
' Boolean function.
Option Strict Off
Option Explicit On
Namespace ADODB_Processing
Public Class Connection
    ''' <summary>カーソルの種別を取得、設定します。</summary>
    Private m_CursorLocation As ADODB.CursorLocationEnum = ADODB.CursorLocationEnum.adUseServer
    Public Property CursorLocation() As ADODB.CursorLocationEnum
        Get
            CursorLocation = m_CursorLocation
        End Get
        Set(ByVal Value As ADODB.CursorLocationEnum)
            m_CursorLocation = Value
        End Set
    End Property
    ''' <summary>接続に使用する情報のコネクション文字列を指定します。</summary>
    Private m_ConnectionString As String = Nothing
    Public Property ConnectionString() As String
        Get
            Return m_ConnectionString
        End Get
        Set(ByVal Value As String)
            m_ConnectionString = Value
        End Set
    End Property
    ''' <summary>接続に使用されるユーザー名を指定します。</summary>
    Private m_UserID As String = Nothing
    Public Property UserID() As String
        Get
            Return m_UserID
        End Get
        Set(ByVal Value As String)
            m_UserID = Value
        End Set
    End Property
    ''' <summary>データベースにアクセスするときに使うパスワード指定する。</summary>
    Private m_PassWord As String = Nothing
    Public Property PassWord() As String
        Get
            Return m_PassWord
        End Get
        Set(ByVal Value As String)
            m_PassWord = Value
        End Set
    End Property
    ''' <summary>クエリ実行のタイミングを取得、設定します。</summary>
    Private m_Options As Integer = -1
    Public Property Options() As Integer
        Get
            Return m_Options
        End Get
        Set(ByVal Value As Integer)
            m_Options = Value
        End Set
    End Property
    ''' <summary>接続エラーメッセージを返します。</summary>
    Private m_Exception As String = Nothing
    Public ReadOnly Property Exception() As String
        Get
            Return m_Exception
        End Get
    End Property
    ''' <summary>
    ''' データベースとの接続処理を実施
    ''' </summary>
    ''' <param name="ADODB_Cnn">コネクションオブジェクト</param>
    ''' <param name="UserID">ユーザー名</param>
    ''' <param name="PassWord">パスワード</param>
    ''' <param name="Options">クエリ実行のタイミング</param>
    ''' <returns>処理結果が成功すれば、True 失敗すれば False</returns>
    Public Function Open(ByRef ADODB_Cnn As ADODB.Connection, Optional ByRef UserID As String = Nothing, Optional ByVal PassWord As String = Nothing, Optional ByVal Options As Integer = -1) As Boolean
        Try
            ' The caller's variable is replaced before the open is tried, so after a failure it
            ' refers to an unopened object.
            ADODB_Cnn = New ADODB.ConnectionClass
            ADODB_Cnn.Errors.Clear()
            ADODB_Cnn.CursorLocation = m_CursorLocation
            ' Arguments replace the stored settings only when they are not empty, because
            ' comparing a String with Nothing treats Nothing as "". So an empty user ID or
            ' password keeps the stored one. A replaced value stays in effect for later Open
            ' calls.
            If UserID <> Nothing Then
                m_UserID = UserID
            End If
            If PassWord <> Nothing Then
                m_PassWord = PassWord
            End If
            If Options <> -1 Then
                m_Options = Options
            End If
            ADODB_Cnn.Open(m_ConnectionString, m_UserID, m_PassWord, m_Options)
            Return True
        Catch ex As System.Exception
            ' The function then leaves the Try block and returns False. An earlier message is not
            ' cleared by a later success.
            m_Exception = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' データベースとの接続を閉じる
    ''' </summary>
    ''' <param name="ADODB_Cnn">コネクションオブジェクト</param>
    ''' <returns>処理結果が成功すれば、True 失敗すれば False</returns>
    Public Function Close(ByRef ADODB_Cnn As ADODB.Connection) As Boolean
        Try
            ADODB_Cnn.Close()
            ' The caller's reference is cleared only after Close succeeds. If Close throws, the
            ' variable is left as it was.
            ADODB_Cnn = Nothing
            Return True
        Catch ex As System.Exception
            m_Exception = ex.Message
        End Try
    End Function
End Class
End Namespace
