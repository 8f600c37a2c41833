''' <summary>
''' Settings-list row that is itself a SetteiTemplate and also points at the SetteiTemplate it was
''' based on. It holds three Row_Settei_Base slots, 設定値_システム, 設定値_発注者 and 設定値_積算, next to the group
''' name and the priority text in 優先順設定, 最優先設定値 and Current優先度. All of these are stored as given,
''' with no parsing or checks. The protected _Current_Row_Settei field is left for derived classes,
''' since no property here exposes it.
''' </summary>
Public Class Row_パラメータセンタ設定一覧
    Inherits SetteiTemplate

    ''' <summary>
    ''' May be a different object from this instance; setting it copies none of its members into the
    ''' inherited SetteiTemplate state.
    ''' </summary>
    Public Property Based設定テンプレート() As SetteiTemplate
        Get
            Return Me._Based設定テンプレート
        End Get
        Set(ByVal Value As SetteiTemplate)
            Me._Based設定テンプレート = Value
        End Set
    End Property
    Private _Based設定テンプレート As SetteiTemplate

    Public Property 設定値_システム() As Row_Settei_Base
        Get
            Return _設定値_システム
        End Get
        Set(ByVal Value As Row_Settei_Base)
            _設定値_システム = Value
        End Set
    End Property
    Private _設定値_システム As Row_Settei_Base

    Public Property 設定値_発注者() As Row_Settei_Base
        Get
            Return Me._設定値_発注者
        End Get
        Set(ByVal Value As Row_Settei_Base)
            Me._設定値_発注者 = Value
        End Set
    End Property
    Private _設定値_発注者 As Row_Settei_Base

    Public Property 設定値_積算() As Row_Settei_Base
        Get
            Return Me._設定値_積算
        End Get
        Set(ByVal Value As Row_Settei_Base)
            Me._設定値_積算 = Value
        End Set
    End Property
    Private _設定値_積算 As Row_Settei_Base

    Public Property パラメータセンタ設定グループ名() As String
        Get
            Return Me._パラメータセンタ設定グループ名
        End Get
        Set(ByVal Value As String)
            Me._パラメータセンタ設定グループ名 = Value
        End Set
    End Property
    Private _パラメータセンタ設定グループ名 As String

    Public Property 優先順設定() As String
        Get
            Return Me._優先順設定
        End Get
        Set(ByVal Value As String)
            Me._優先順設定 = Value
        End Set
    End Property
    Private _優先順設定 As String

    Public Property 最優先設定値() As String
        Get
            Return Me._最優先設定値
        End Get
        Set(ByVal Value As String)
            Me._最優先設定値 = Value
        End Set
    End Property
    Private _最優先設定値 As String

    Public Property Current優先度() As String
        Get
            Return Me._Current優先度
        End Get
        Set(ByVal Value As String)
            Me._Current優先度 = Value
        End Set
    End Property
    Private _Current優先度 As String

    Protected _Current_Row_Settei As Row_Settei_Base

End Class
