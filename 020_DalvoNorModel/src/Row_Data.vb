''' <summary>
''' Plain holder for four values, A000, A001, I000 and M000, that any of five typed DataSet rows can
''' fill. Each row-taking constructor copies the same four columns, A000_Data, A001_プロテクト,
''' I000_バージョン and M000_メモ, so callers read them the same way whichever table the row came from. The
''' parameterless constructor leaves all four as Nothing for filling through the properties.
''' </summary>
Public Class Row_Data


    ''' <summary>
    ''' Leaves every field at Nothing; I000 then has no value rather than zero.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Reads each column once at construction, so later edits to dr_Data do not show up in this
    ''' object.
    ''' </summary>
    Public Sub New(ByVal dr_Data As DataSet_Sys.DataRow)
        Me.A000 = dr_Data.A000_Data
        Me.A001 = dr_Data.A001_プロテクト
        Me.I000 = dr_Data.I000_バージョン
        Me.M000 = dr_Data.M000_メモ
    End Sub

    Public Sub New(ByVal dr_Data As DataSet_Hyoujyun_KisoTanka.DataRow)
        Me.A000 = dr_Data.A000_Data
        Me.A001 = dr_Data.A001_プロテクト
        Me.I000 = dr_Data.I000_バージョン
        Me.M000 = dr_Data.M000_メモ
    End Sub

    Public Sub New(ByVal dr_Data As DataSet_Hyoujyun_SonryouTanka.DataRow)
        Me.A000 = dr_Data.A000_Data
        Me.A001 = dr_Data.A001_プロテクト
        Me.I000 = dr_Data.I000_バージョン
        Me.M000 = dr_Data.M000_メモ
    End Sub

    Public Sub New(ByVal dr_Data As DataSet_User_KisoTanka.DataRow)
        Me.A000 = dr_Data.A000_Data
        Me.A001 = dr_Data.A001_プロテクト
        Me.I000 = dr_Data.I000_バージョン
        Me.M000 = dr_Data.M000_メモ
    End Sub

    Public Sub New(ByVal dr_Data As DataSet_User_SonryouTanka.DataRow)
        Me.A000 = dr_Data.A000_Data
        Me.A001 = dr_Data.A001_プロテクト
        Me.I000 = dr_Data.I000_バージョン
        Me.M000 = dr_Data.M000_メモ
    End Sub

    Public Property A000() As String
        Get
            Return Me._A000
        End Get
        Set(ByVal Value As String)
            Me._A000 = Value
        End Set
    End Property
    Private _A000 As String

    Public Property A001() As String
        Get
            Return Me._A001
        End Get
        Set(ByVal Value As String)
            Me._A001 = Value
        End Set
    End Property
    Private _A001 As String

    ''' <summary>
    ''' Nullable, so a missing version can be told apart from version 0.
    ''' </summary>
    Public Property I000() As Nullable(Of Short)
        Get
            Return Me._I000
        End Get
        Set(ByVal Value As Nullable(Of Short))
            Me._I000 = Value
        End Set
    End Property
    Private _I000 As Nullable(Of Short)

    Public Property M000() As String
        Get
            Return Me._M000
        End Get
        Set(ByVal Value As String)
            Me._M000 = Value
        End Set
    End Property
    Private _M000 As String


End Class
