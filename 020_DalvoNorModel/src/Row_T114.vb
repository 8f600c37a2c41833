' Two data-holder row classes. Row_T114 mirrors one record through private fields and pass-through
' properties, with no defaults, validation or notification. Row_T121_船舶船員供用係数 uses auto-properties
' and fills them in one of three ways: a default constructor that only sets a validity period, or
' a constructor that copies a typed DataSet row from the DataSet_User or DataSet_Hyoujyun tables.
' The two copying constructors differ only in the source row type and the marker they put in
' HyoujyunUser. Both turn a null coefficient into Nothing and a null note into an empty string.
Imports FenleTra.Model
Imports FenleTra.Common

''' <summary>
''' Mutable holder whose property names encode the allowed codes for each column. The setters do not
''' check those codes, so any value that fits the declared type is stored.
''' </summary>
Public Class Row_T114
    Private _A000_基礎単価カウントID As String
    Private _L000_設計書No As Integer
    ''' <summary>
    ''' Byte, so only 0 to 255 can be held; larger values fail at the conversion before reaching the
    ''' setter.
    ''' </summary>
    Private _B000_制御 As Byte
    Private _A002_ワーク As String
    Private _A003_基礎単価CJ As String
    Private _A004_基礎単価標準ID As String
    Private _A005_参照基準ID As String
    Private _A006_参照基準区分 As String
    Private _A007_参照基準標準ユーザー As String
    Private _A008_参照基準Type As String
    Private _A010_カナ名 As String
    Private _A011_名称 As String
    Private _A012_規格 As String
    Private _A013_備考 As String
    Private _A014_単位 As String
    Private _A015_キーワード As String
    Private _A020_ユーザー集計区分 As String
    Private _M900_M_予備1 As String
    ''' <summary>
    ''' Date fields are not nullable and nothing initialises them, so a row that is never assigned
    ''' reports Date.MinValue (0001-01-01) for these three dates.
    ''' </summary>
    Private _D000_運用開始年月 As Date
    Private _D001_有効終了年月 As Date
    Private _D010_更新日 As Date
    ''' <summary>
    ''' Decimal defaults to 0 when unset, which cannot be told apart from an explicit 0.
    ''' </summary>
    Private _C010_労務歩掛_集計区分eq市場単価のときのみ As Decimal
    ''' <summary>
    ''' The name lists codes 0 to 4, but the field is a Short and accepts any value in its range,
    ''' for example 7, unchecked.
    ''' </summary>
    Private _I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 As Short
    Private _I011_特殊製品_0_標準_1_特殊製品 As Short
    Private _I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか As Short
    ''' <summary>
    ''' The name documents 0 and a 1200–1299 band. The setter enforces neither, so callers must keep
    ''' values inside those codes themselves.
    ''' </summary>
    Private _I013_単価区分_0_標準_1200_1299_賃料 As Short
    ''' <summary>
    ''' These Short flags default to 0 when unset. For flags whose name maps 0 to "設定する", an
    ''' untouched row therefore reads as the 0 case.
    ''' </summary>
    Private _I014_共通仮設費_0_設定する_1_しない As Short
    Private _I015_現場管理費_0_設定する_1_しない As Short
    Private _I016_一般管理費_0_設定する_1_しない As Short
    Private _I017_燃料区分_T116の機械運転明細の燃料の中身 As Short
    Private _I018_歩掛集計分類_0_9_分類 As Short
    ''' <summary>
    ''' Here 0 is the "設定しない" case, the opposite polarity of I014–I016 and I022, so a default of 0
    ''' means the opposite setting.
    ''' </summary>
    Private _I020_処分費_0_設定しない_1_設定する As Short
    Private _I021_率掛処理_0_対象にする_1_対象にしない As Short
    Private _I022_諸経費_0_設定する_1_しない As Short
    Private _I023_スクラップ費_0_設定しない_1_設定する As Short

    Public Property A000_基礎単価カウントID As String
        Get
            Return _A000_基礎単価カウントID
        End Get
        Set(value As String)
            _A000_基礎単価カウントID = value
        End Set
    End Property

    Public Property L000_設計書No As Integer
        Get
            Return _L000_設計書No
        End Get
        Set(value As Integer)
            _L000_設計書No = value
        End Set
    End Property

    Public Property B000_制御 As Byte
        Get
            Return _B000_制御
        End Get
        Set(value As Byte)
            _B000_制御 = value
        End Set
    End Property

    Public Property A002_ワーク As String
        Get
            Return _A002_ワーク
        End Get
        Set(value As String)
            _A002_ワーク = value
        End Set
    End Property

    Public Property A003_基礎単価CJ As String
        Get
            Return _A003_基礎単価CJ
        End Get
        Set(value As String)
            _A003_基礎単価CJ = value
        End Set
    End Property

    Public Property A004_基礎単価標準ID As String
        Get
            Return _A004_基礎単価標準ID
        End Get
        Set(value As String)
            _A004_基礎単価標準ID = value
        End Set
    End Property

    Public Property A005_参照基準ID As String
        Get
            Return _A005_参照基準ID
        End Get
        Set(value As String)
            _A005_参照基準ID = value
        End Set
    End Property

    Public Property A006_参照基準区分 As String
        Get
            Return _A006_参照基準区分
        End Get
        Set(value As String)
            _A006_参照基準区分 = value
        End Set
    End Property

    Public Property A007_参照基準標準ユーザー As String
        Get
            Return _A007_参照基準標準ユーザー
        End Get
        Set(value As String)
            _A007_参照基準標準ユーザー = value
        End Set
    End Property

    Public Property A008_参照基準Type As String
        Get
            Return _A008_参照基準Type
        End Get
        Set(value As String)
            _A008_参照基準Type = value
        End Set
    End Property

    Public Property A010_カナ名 As String
        Get
            Return _A010_カナ名
        End Get
        Set(value As String)
            _A010_カナ名 = value
        End Set
    End Property

    Public Property A011_名称 As String
        Get
            Return _A011_名称
        End Get
        Set(value As String)
            _A011_名称 = value
        End Set
    End Property

    Public Property A012_規格 As String
        Get
            Return _A012_規格
        End Get
        Set(value As String)
            _A012_規格 = value
        End Set
    End Property

    Public Property A013_備考 As String
        Get
            Return _A013_備考
        End Get
        Set(value As String)
            _A013_備考 = value
        End Set
    End Property

    Public Property A014_単位 As String
        Get
            Return _A014_単位
        End Get
        Set(value As String)
            _A014_単位 = value
        End Set
    End Property

    Public Property A015_キーワード As String
        Get
            Return _A015_キーワード
        End Get
        Set(value As String)
            _A015_キーワード = value
        End Set
    End Property

    Public Property A020_ユーザー集計区分 As String
        Get
            Return _A020_ユーザー集計区分
        End Get
        Set(value As String)
            _A020_ユーザー集計区分 = value
        End Set
    End Property

    Public Property M900_M_予備1 As String
        Get
            Return _M900_M_予備1
        End Get
        Set(value As String)
            _M900_M_予備1 = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike Row_T121_船舶船員供用係数, this class has no constructor that supplies a default validity
    ''' range.
    ''' </summary>
    Public Property D000_運用開始年月 As Date
        Get
            Return _D000_運用開始年月
        End Get
        Set(value As Date)
            _D000_運用開始年月 = value
        End Set
    End Property

    Public Property D001_有効終了年月 As Date
        Get
            Return _D001_有効終了年月
        End Get
        Set(value As Date)
            _D001_有効終了年月 = value
        End Set
    End Property

    Public Property D010_更新日 As Date
        Get
            Return _D010_更新日
        End Get
        Set(value As Date)
            _D010_更新日 = value
        End Set
    End Property

    Public Property C010_労務歩掛_集計区分eq市場単価のときのみ As Decimal
        Get
            Return _C010_労務歩掛_集計区分eq市場単価のときのみ
        End Get
        Set(value As Decimal)
            _C010_労務歩掛_集計区分eq市場単価のときのみ = value
        End Set
    End Property

    Public Property I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 As Short
        Get
            Return _I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
        End Get
        Set(value As Short)
            _I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 = value
        End Set
    End Property

    Public Property I011_特殊製品_0_標準_1_特殊製品 As Short
        Get
            Return _I011_特殊製品_0_標準_1_特殊製品
        End Get
        Set(value As Short)
            _I011_特殊製品_0_標準_1_特殊製品 = value
        End Set
    End Property

    Public Property I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか As Short
        Get
            Return _I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
        End Get
        Set(value As Short)
            _I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか = value
        End Set
    End Property

    Public Property I013_単価区分_0_標準_1200_1299_賃料 As Short
        Get
            Return _I013_単価区分_0_標準_1200_1299_賃料
        End Get
        Set(value As Short)
            _I013_単価区分_0_標準_1200_1299_賃料 = value
        End Set
    End Property

    Public Property I014_共通仮設費_0_設定する_1_しない As Short
        Get
            Return _I014_共通仮設費_0_設定する_1_しない
        End Get
        Set(value As Short)
            _I014_共通仮設費_0_設定する_1_しない = value
        End Set
    End Property

    Public Property I015_現場管理費_0_設定する_1_しない As Short
        Get
            Return _I015_現場管理費_0_設定する_1_しない
        End Get
        Set(value As Short)
            _I015_現場管理費_0_設定する_1_しない = value
        End Set
    End Property

    Public Property I016_一般管理費_0_設定する_1_しない As Short
        Get
            Return _I016_一般管理費_0_設定する_1_しない
        End Get
        Set(value As Short)
            _I016_一般管理費_0_設定する_1_しない = value
        End Set
    End Property

    Public Property I017_燃料区分_T116の機械運転明細の燃料の中身 As Short
        Get
            Return _I017_燃料区分_T116の機械運転明細の燃料の中身
        End Get
        Set(value As Short)
            _I017_燃料区分_T116の機械運転明細の燃料の中身 = value
        End Set
    End Property

    Public Property I018_歩掛集計分類_0_9_分類 As Short
        Get
            Return _I018_歩掛集計分類_0_9_分類
        End Get
        Set(value As Short)
            _I018_歩掛集計分類_0_9_分類 = value
        End Set
    End Property

    Public Property I020_処分費_0_設定しない_1_設定する As Short
        Get
            Return _I020_処分費_0_設定しない_1_設定する
        End Get
        Set(value As Short)
            _I020_処分費_0_設定しない_1_設定する = value
        End Set
    End Property

    Public Property I021_率掛処理_0_対象にする_1_対象にしない As Short
        Get
            Return _I021_率掛処理_0_対象にする_1_対象にしない
        End Get
        Set(value As Short)
            _I021_率掛処理_0_対象にする_1_対象にしない = value
        End Set
    End Property

    Public Property I022_諸経費_0_設定する_1_しない As Short
        Get
            Return _I022_諸経費_0_設定する_1_しない
        End Get
        Set(value As Short)
            _I022_諸経費_0_設定する_1_しない = value
        End Set
    End Property

    Public Property I023_スクラップ費_0_設定しない_1_設定する As Short
        Get
            Return _I023_スクラップ費_0_設定しない_1_設定する
        End Get
        Set(value As Short)
            _I023_スクラップ費_0_設定しない_1_設定する = value
        End Set
    End Property

End Class

''' <summary>
''' Coefficient row that can be built empty or copied from either of two typed DataSet row types.
''' HyoujyunUser records which source was used.
''' </summary>
Public Class Row_T121_船舶船員供用係数

    ''' <summary>
    ''' "Z" when copied from a T221Row and "0" when copied from a T121Row; the default constructor
    ''' leaves it Nothing.
    ''' </summary>
    Property HyoujyunUser As String

    Property L000_設計書No As Integer

    Property L001_係数ランク As Integer

    Property L002_船員の種類 As Integer

    ''' <summary>
    ''' Copied unchanged from the source column, whose name encodes a -1 case and a 0–24 range; no
    ''' range check is applied here.
    ''' </summary>
    Property S000_就業時間 As Single

    ''' <summary>
    ''' Nullable Single, so a null source column becomes Nothing rather than 0.
    ''' </summary>
    Property S010_船舶_船員供用係数 As Single?

    Property M900_備考 As String
    Property D000_運用開始年月 As Date
    Property D001_有効終了年月 As Date

    ''' <summary>
    ''' Gives a new row a validity period of 2000-04-01 to 2100-03-31 instead of Date.MinValue. All
    ''' other properties keep their type defaults: Nothing for the strings and the coefficient, 0
    ''' for the numbers.
    ''' </summary>
    Sub New()
        D000_運用開始年月 = New Date(2000, 4, 1)
        D001_有効終了年月 = New Date(2100, 3, 31)

    End Sub

    ''' <summary>
    ''' Copies a user-table row and tags it with "Z". The field order and null handling match the
    ''' T121Row constructor below.
    ''' </summary>
    Sub New(drT221 As DataSet_User.T221Row)
        HyoujyunUser = "Z"
        L000_設計書No = drT221.L000_設計書No
        L001_係数ランク = drT221.L001_係数ランク
        L002_船員の種類 = drT221.L002_船員の種類_0_指定なし_1_99_パターンの分類
        S000_就業時間 = drT221.S000_就業時間_Minus1_船舶供用係数_0_24_船員供用係数
        ' The Is…Null check comes first because reading a DBNull column through a typed DataSet
        ' property throws StrongTypingException.
        If drT221.IsS010_船舶_船員供用係数Null Then
            S010_船舶_船員供用係数 = Nothing
        Else
            S010_船舶_船員供用係数 = drT221.S010_船舶_船員供用係数
        End If

        ' The dates are read without a null check, so the source row is expected to hold both
        ' dates.
        D000_運用開始年月 = drT221.D000_運用開始年月
        D001_有効終了年月 = drT221.D001_有効終了年月

        ' A null note becomes "", so after this constructor M900_備考 is never Nothing, unlike after
        ' the default constructor.
        If drT221.IsM900_M_予備1Null Then
            M900_備考 = ""
        Else
            M900_備考 = drT221.M900_M_予備1

        End If

    End Sub

    ''' <summary>
    ''' T121から
    ''' </summary>
    ''' <param name="drT121"></param>
    Sub New(drT121 As DataSet_Hyoujyun.T121Row)
        ' "0" marks a row copied from the T121 table, as opposed to "Z" for the T221 source.
        HyoujyunUser = "0"
        L000_設計書No = drT121.L000_設計書No
        L001_係数ランク = drT121.L001_係数ランク
        L002_船員の種類 = drT121.L002_船員の種類_0_指定なし_1_99_パターンの分類
        S000_就業時間 = drT121.S000_就業時間_Minus1_船舶供用係数_0_24_船員供用係数
        ' Same guard as the T221 constructor, needed for the same reason: the typed accessor
        ' throws on a null column.
        If drT121.IsS010_船舶_船員供用係数Null Then
            S010_船舶_船員供用係数 = Nothing
        Else
            S010_船舶_船員供用係数 = drT121.S010_船舶_船員供用係数
        End If

        D000_運用開始年月 = drT121.D000_運用開始年月
        D001_有効終了年月 = drT121.D001_有効終了年月

        ' A null note again becomes an empty string, so both copying constructors yield a
        ' non-Nothing M900_備考.
        If drT121.IsM900_M_予備1Null Then
            M900_備考 = ""
        Else
            M900_備考 = drT121.M900_M_予備1

        End If


    End Sub


End Class
