' Holds one row of the 設計書 table as bindable properties for display and editing. Every setter
' stores its value, and all but the ones for 設計書No and 積算ID then call the inherited
' OnPropertyChanged with a name string. Besides the typed columns, a key/value store is created on
' first write and is read through Set_T030_M900_Value, Get_T030_M900_Value and
' Has_T030_M900_Value. Helper functions reshape the row on demand: a title chosen by index, a new
' Row_CyouhyouPatternMaster built from the two 帳票パターン fields, and a fresh collection of Row_工事情報
' entries that lists the text and date fields, with unset dates shown as empty strings. Nothing is
' cached, so each helper reads the field values current at the time of the call.
Option Explicit On
Option Strict Off

Imports FenleTra.WPF.Collections

'''<summary>
'''設計書テーブル
'''</summary>
Public Class Row_T030_設計書
    Inherits Row_Select_Base

    Private _設計書No As Integer
    Private _積算ID As Integer
    Private _T030_L001_初期値設定_元設計書No As Integer
    Private _T030_L013_ﾘﾝｸ設計書ID As Integer
    Private _T030_A010_積算1タイトル As String
    Private _T030_A011_積算2タイトル As String
    Private _T030_A012_積算3タイトル As String
    Private _T030_A013_積算4タイトル As String
    Private _T030_I012_入力支援モード As Integer
    Private _T030_I014_経費算定方法 As Integer
    Private _T030_A021_工事名1 As String
    Private _T030_A022_工事名2 As String
    Private _T030_A008_初期値名称 As String
    Private _T030_A023_工事場所1 As String
    Private _T030_A024_工事場所2 As String
    Private _T030_A027_暗証番号_データ読込 As String
    Private _T030_A028_暗証番号_データ更新 As String
    Private _T030_A032_路線名 As String
    Private _T030_M010_備考_表紙 As String
    Private _T030_A020_事業名 As String
    Private _T030_A025_発注者名 As String
    Private _T030_A026_事業者名 As String
    Private _T030_A029_設計者名 As String
    Private _T030_A030_設計書番号 As String
    Private _T030_A031_工事区分 As String
    Private _T030_A033_代理人 As String
    Private _T030_A035_積算表示 As String
    Private _T030_M011_備考 As String
    ''' <summary>
    ''' Date fields hold the default Date value until assigned; get工事情報 relies on 日付初期値変換 to turn
    ''' that default into an empty string rather than a printed date.
    ''' </summary>
    Private _T030_D014_設計日 As Date
    Private _T030_D018_入札日 As Date
    Private _T030_D012_工期開始 As Date
    Private _T030_D013_工期終了 As Date
    Private _T030_D011_起工年度 As Date
    Private _T030_D010_事業年度 As Date
    Private _T030_M014_リンク設計書path As String
    Private _T030_M015 As String
    Private _T030_M015_帳票パターン_標準ユーザー As String
    Private _T030_M015_帳票パターン_ID As String
    Private _T030_M015_発注者名_発注データ As String
    Private _T030_M015_発注者名_施工Ｐ様式 As String
    Private _T030_M015_発注者名_施工Ｐ計算 As String
    ''' <summary>
    ''' Created with the row, so the getter returns an empty dictionary rather than Nothing unless a
    ''' caller assigns Nothing through the setter; the setter stores the caller's dictionary
    ''' reference without copying its entries, so later changes made through either reference are
    ''' shared.
    ''' </summary>
    Private _T030_M015_dic追加項目 As New Dictionary(Of String, String)
    Private _T030_M900_PDF読込定義_標準ユーザー As String
    Private _T030_M900_PDF読込定義_ID As String
    Private _T030_M900_PDF読込定義_名称 As String
    Private _T030_M900_表示設定 As String
    Private _T030_M900_表示設定_手動更新 As Boolean
    Private _T030_M900_事業区分_L023 As String
    Private _T030_M900_事業区分_L024 As String
    Private _T030_M900_パラメータセンタ設定 As String
    ''' <summary>
    ''' Protected, so derived classes can assign these auto-read settings directly; such writes
    ''' bypass the property setters below and raise no change notification.
    ''' </summary>
    Protected _T030_M900_自動読込定義ID_自動 As String
    Protected _T030_M900_設計書自動読込開始 As Boolean
    Protected _T030_M900_自動読込ファイル_自動 As String
    Protected _T030_M900_基本情報読込ファイル As String
    Protected _T030_M900_自動読込経費条件 As String
    Protected _T030_M900_自動読込基本情報 As String
    Protected _T030_M900_自動読込歩掛年月 As String
    Protected _T030_M900_絞込キーワード As String
    ''' <summary>
    ''' Public field backing the T030_M900_ファイルパスAI property; only assignments through the property
    ''' raise OnPropertyChanged, direct writes to the field do not.
    ''' </summary>
    Public _T030_M900_ファイルパスAI As String = Nothing

    ''' <summary>
    ''' This setter and the one for 積算ID only store the value and call no OnPropertyChanged, so
    ''' views bound to these two are not told of changes.
    ''' </summary>
    Public Property 設計書No() As Integer
        Get
            Return _設計書No
        End Get
        Set(value As Integer)
            _設計書No = value
        End Set
    End Property
    Public Property 積算ID() As Integer
        Get
            Return _積算ID
        End Get
        Set(value As Integer)
            _積算ID = value
        End Set
    End Property
    ''' <summary>
    ''' From here on the setters store the value first and then pass a name string to
    ''' OnPropertyChanged, so a listener that reads the property on notification already sees the
    ''' new value; the string is written by hand and is what listeners match on, so it has to be
    ''' kept in step when a property is renamed.
    ''' </summary>
    Public Property T030_L001_初期値設定_元設計書No() As Integer
        Get
            Return _T030_L001_初期値設定_元設計書No
        End Get
        Set(value As Integer)
            _T030_L001_初期値設定_元設計書No = value
            OnPropertyChanged("T030_L001_初期値設定_元設計書No")
        End Set
    End Property
    Public Property T030_L013_ﾘﾝｸ設計書ID() As Integer
        Get
            Return _T030_L013_ﾘﾝｸ設計書ID
        End Get
        Set(value As Integer)
            _T030_L013_ﾘﾝｸ設計書ID = value
            OnPropertyChanged("T030_L013_ﾘﾝｸ設計書ID")
        End Set
    End Property
    Public Property T030_A010_積算1タイトル() As String
        Get
            Return _T030_A010_積算1タイトル
        End Get
        Set(value As String)
            _T030_A010_積算1タイトル = value
            OnPropertyChanged("T030_A010_積算1タイトル")
        End Set
    End Property
    Public Property T030_A011_積算2タイトル() As String
        Get
            Return _T030_A011_積算2タイトル
        End Get
        Set(value As String)
            _T030_A011_積算2タイトル = value
            OnPropertyChanged("T030_A011_積算2タイトル")
        End Set
    End Property
    Public Property T030_A012_積算3タイトル() As String
        Get
            Return _T030_A012_積算3タイトル
        End Get
        Set(value As String)
            _T030_A012_積算3タイトル = value
            OnPropertyChanged("T030_A012_積算3タイトル")
        End Set
    End Property
    Public Property T030_A013_積算4タイトル() As String
        Get
            Return _T030_A013_積算4タイトル
        End Get
        Set(value As String)
            _T030_A013_積算4タイトル = value
            OnPropertyChanged("T030_A013_積算4タイトル")
        End Set
    End Property
    Public Property T030_I012_入力支援モード() As Integer
        Get
            Return _T030_I012_入力支援モード
        End Get
        Set(value As Integer)
            _T030_I012_入力支援モード = value
            OnPropertyChanged("T030_I012_入力支援モード")
        End Set
    End Property
    Public Property T030_I014_経費算定方法() As Integer
        Get
            Return _T030_I014_経費算定方法
        End Get
        Set(value As Integer)
            _T030_I014_経費算定方法 = value
            OnPropertyChanged("T030_I014_経費算定方法")
        End Set
    End Property
    Public Property T030_A021_工事名1() As String
        Get
            Return _T030_A021_工事名1
        End Get
        Set(value As String)
            _T030_A021_工事名1 = value
            OnPropertyChanged("T030_A021_工事名1")
        End Set
    End Property
    Public Property T030_A022_工事名2() As String
        Get
            Return _T030_A022_工事名2
        End Get
        Set(value As String)
            _T030_A022_工事名2 = value
            OnPropertyChanged("T030_A022_工事名2")
        End Set
    End Property
    Public Property T030_A008_初期値名称() As String
        Get
            Return _T030_A008_初期値名称
        End Get
        Set(value As String)
            _T030_A008_初期値名称 = value
            OnPropertyChanged("T030_A008_初期値名称")
        End Set
    End Property
    Public Property T030_A023_工事場所1() As String
        Get
            Return _T030_A023_工事場所1
        End Get
        Set(value As String)
            _T030_A023_工事場所1 = value
            OnPropertyChanged("T030_A023_工事場所1")
        End Set
    End Property
    Public Property T030_A024_工事場所2() As String
        Get
            Return _T030_A024_工事場所2
        End Get
        Set(value As String)
            _T030_A024_工事場所2 = value
            OnPropertyChanged("T030_A024_工事場所2")
        End Set
    End Property
    Public Property T030_A027_暗証番号_データ読込() As String
        Get
            Return _T030_A027_暗証番号_データ読込
        End Get
        Set(value As String)
            _T030_A027_暗証番号_データ読込 = value
            OnPropertyChanged("T030_A027_暗証番号_データ読込")
        End Set
    End Property
    Public Property T030_A028_暗証番号_データ更新() As String
        Get
            Return _T030_A028_暗証番号_データ更新
        End Get
        Set(value As String)
            _T030_A028_暗証番号_データ更新 = value
            OnPropertyChanged("T030_A028_暗証番号_データ更新")
        End Set
    End Property
    Public Property T030_A032_路線名() As String
        Get
            Return _T030_A032_路線名
        End Get
        Set(value As String)
            _T030_A032_路線名 = value
            OnPropertyChanged("T030_A032_路線名")
        End Set
    End Property
    Public Property T030_M010_備考_表紙() As String
        Get
            Return _T030_M010_備考_表紙
        End Get
        Set(value As String)
            _T030_M010_備考_表紙 = value
            OnPropertyChanged("T030_M010_備考_表紙")
        End Set
    End Property
    Public Property T030_A020_事業名() As String
        Get
            Return _T030_A020_事業名
        End Get
        Set(value As String)
            _T030_A020_事業名 = value
            OnPropertyChanged("T030_A020_事業名")
        End Set
    End Property
    Public Property T030_A025_発注者名() As String
        Get
            Return _T030_A025_発注者名
        End Get
        Set(value As String)
            _T030_A025_発注者名 = value
            OnPropertyChanged("T030_A025_発注者名")
        End Set
    End Property
    Public Property T030_A026_事業者名() As String
        Get
            Return _T030_A026_事業者名
        End Get
        Set(value As String)
            _T030_A026_事業者名 = value
            OnPropertyChanged("T030_A026_事業者名")
        End Set
    End Property
    Public Property T030_A029_設計者名() As String
        Get
            Return _T030_A029_設計者名
        End Get
        Set(value As String)
            _T030_A029_設計者名 = value
            OnPropertyChanged("T030_A029_設計者名")
        End Set
    End Property
    Public Property T030_A030_設計書番号() As String
        Get
            Return _T030_A030_設計書番号
        End Get
        Set(value As String)
            _T030_A030_設計書番号 = value
            OnPropertyChanged("T030_A030_設計書番号")
        End Set
    End Property
    Public Property T030_A031_工事区分() As String
        Get
            Return _T030_A031_工事区分
        End Get
        Set(value As String)
            _T030_A031_工事区分 = value
            OnPropertyChanged("T030_A031_工事区分")
        End Set
    End Property
    Public Property T030_A033_代理人() As String
        Get
            Return _T030_A033_代理人
        End Get
        Set(value As String)
            _T030_A033_代理人 = value
            OnPropertyChanged("T030_A033_代理人")
        End Set
    End Property
    Public Property T030_A035_積算表示() As String
        Get
            Return _T030_A035_積算表示
        End Get
        Set(value As String)
            _T030_A035_積算表示 = value
            OnPropertyChanged("T030_A035_積算表示")
        End Set
    End Property
    Public Property T030_M011_備考() As String
        Get
            Return _T030_M011_備考
        End Get
        Set(value As String)
            _T030_M011_備考 = value
            OnPropertyChanged("T030_M011_備考")
        End Set
    End Property
    Public Property T030_D014_設計日() As Date
        Get
            Return _T030_D014_設計日
        End Get
        Set(value As Date)
            _T030_D014_設計日 = value
            OnPropertyChanged("T030_D014_設計日")
        End Set
    End Property
    Public Property T030_D018_入札日() As Date
        Get
            Return _T030_D018_入札日
        End Get
        Set(value As Date)
            _T030_D018_入札日 = value
            OnPropertyChanged("T030_D018_入札日")
        End Set
    End Property
    Public Property T030_D012_工期開始() As Date
        Get
            Return _T030_D012_工期開始
        End Get
        Set(value As Date)
            _T030_D012_工期開始 = value
            OnPropertyChanged("T030_D012_工期開始")
        End Set
    End Property
    Public Property T030_D013_工期終了() As Date
        Get
            Return _T030_D013_工期終了
        End Get
        Set(value As Date)
            _T030_D013_工期終了 = value
            OnPropertyChanged("T030_D013_工期終了")
        End Set
    End Property
    Public Property T030_D011_起工年度() As Date
        Get
            Return _T030_D011_起工年度
        End Get
        Set(value As Date)
            _T030_D011_起工年度 = value
            OnPropertyChanged("T030_D011_起工年度")
        End Set
    End Property
    Public Property T030_D010_事業年度() As Date
        Get
            Return _T030_D010_事業年度
        End Get
        Set(value As Date)
            _T030_D010_事業年度 = value
            OnPropertyChanged("T030_D010_事業年度")
        End Set
    End Property
    Public Property T030_M014_リンク設計書path() As String
        Get
            Return _T030_M014_リンク設計書path
        End Get
        Set(value As String)
            _T030_M014_リンク設計書path = value
            OnPropertyChanged("T030_M014_リンク設計書path")
        End Set
    End Property
    ''' <summary>
    ''' Holds the whole M015 text; the M015_ properties below have their own separate fields, and
    ''' setting any one of them leaves this value and the others unchanged.
    ''' </summary>
    Public Property T030_M015() As String
        Get
            Return _T030_M015
        End Get
        Set(value As String)
            _T030_M015 = value
            OnPropertyChanged("T030_M015")
        End Set
    End Property

    Public Property T030_M015_帳票パターン_標準ユーザー() As String
        Get
            Return _T030_M015_帳票パターン_標準ユーザー
        End Get
        Set(value As String)
            _T030_M015_帳票パターン_標準ユーザー = value
            OnPropertyChanged("T030_M015_帳票パターン_標準ユーザー")
        End Set
    End Property

    Public Property T030_M015_帳票パターン_ID() As String
        Get
            Return _T030_M015_帳票パターン_ID
        End Get
        Set(value As String)
            _T030_M015_帳票パターン_ID = value
            OnPropertyChanged("T030_M015_帳票パターン_ID")
        End Set
    End Property

    Public Property T030_M015_発注者名_発注データ() As String
        Get
            Return _T030_M015_発注者名_発注データ
        End Get
        Set(value As String)
            _T030_M015_発注者名_発注データ = value
            OnPropertyChanged("T030_M015_発注者名_発注データ")
        End Set
    End Property
    Public Property T030_M015_発注者名_施工Ｐ様式() As String
        Get
            Return _T030_M015_発注者名_施工Ｐ様式
        End Get
        Set(value As String)
            _T030_M015_発注者名_施工Ｐ様式 = value
            OnPropertyChanged("T030_M015_発注者名_施工Ｐ様式")
        End Set
    End Property

    Public Property T030_M015_発注者名_施工Ｐ計算() As String
        Get
            Return _T030_M015_発注者名_施工Ｐ計算
        End Get
        Set(value As String)
            _T030_M015_発注者名_施工Ｐ計算 = value
            OnPropertyChanged("T030_M015_発注者名_施工Ｐ計算")
        End Set
    End Property

    Public Property T030_M015_dic追加項目() As Dictionary(Of String, String)
        Get
            Return _T030_M015_dic追加項目
        End Get
        Set(value As Dictionary(Of String, String))
            _T030_M015_dic追加項目 = value
            OnPropertyChanged("T030_M015_追加項目")
        End Set
    End Property
    Public Property T030_M900_PDF読込定義_標準ユーザー() As String
        Get
            Return _T030_M900_PDF読込定義_標準ユーザー
        End Get
        Set(value As String)
            _T030_M900_PDF読込定義_標準ユーザー = value
            OnPropertyChanged("T030_M900_PDF読込定義_標準ユーザー")
        End Set
    End Property
    ''' <summary>
    ''' The property name drops the underscore before ID that its backing field has, and the
    ''' notification uses the property name, not the field name.
    ''' </summary>
    Public Property T030_M900_PDF読込定義ID() As String
        Get
            Return _T030_M900_PDF読込定義_ID
        End Get
        Set(value As String)
            _T030_M900_PDF読込定義_ID = value
            OnPropertyChanged("T030_M900_PDF読込定義ID")
        End Set
    End Property
    Public Property T030_M900_PDF読込定義名称() As String
        Get
            Return _T030_M900_PDF読込定義_名称
        End Get
        Set(value As String)
            _T030_M900_PDF読込定義_名称 = value
            OnPropertyChanged("T030_M900_PDF読込定義名称")
        End Set
    End Property
    Public Property T030_M900_表示設定() As String
        Get
            Return _T030_M900_表示設定
        End Get
        Set(value As String)
            _T030_M900_表示設定 = value
            OnPropertyChanged("T030_M900_表示設定")
        End Set
    End Property
    Public Property T030_M900_表示設定_手動更新() As Boolean
        Get
            Return _T030_M900_表示設定_手動更新
        End Get
        Set(value As Boolean)
            _T030_M900_表示設定_手動更新 = value
            OnPropertyChanged("T030_M900_表示設定_手動更新")
        End Set
    End Property

    Public Property T030_M900_事業区分_L023() As String
        Get
            Return _T030_M900_事業区分_L023
        End Get
        Set(value As String)
            _T030_M900_事業区分_L023 = value
            OnPropertyChanged("T030_M900_事業区分_L023")
        End Set
    End Property
    Public Property T030_M900_事業区分_L024() As String
        Get
            Return _T030_M900_事業区分_L024
        End Get
        Set(value As String)
            _T030_M900_事業区分_L024 = value
            OnPropertyChanged("T030_M900_事業区分_L024")
        End Set
    End Property

    Public Property T030_M900_パラメータセンタ設定() As String
        Get
            Return _T030_M900_パラメータセンタ設定
        End Get
        Set(value As String)
            _T030_M900_パラメータセンタ設定 = value
            OnPropertyChanged("T030_M900_パラメータセンタ設定")
        End Set
    End Property

    Public Property T030_M900_自動読込定義ID_自動() As String
        Get
            Return _T030_M900_自動読込定義ID_自動
        End Get
        Set(value As String)
            _T030_M900_自動読込定義ID_自動 = value
            OnPropertyChanged("T030_M900_自動読込定義ID_自動")
        End Set
    End Property
    Public Property T030_M900_設計書自動読込開始() As Boolean
        Get
            Return _T030_M900_設計書自動読込開始
        End Get
        Set(value As Boolean)
            _T030_M900_設計書自動読込開始 = value
            OnPropertyChanged("T030_M900_設計書自動読込開始")
        End Set
    End Property
    Public Property T030_M900_自動読込ファイル_自動() As String
        Get
            Return _T030_M900_自動読込ファイル_自動
        End Get
        Set(value As String)
            _T030_M900_自動読込ファイル_自動 = value
            OnPropertyChanged("T030_M900_自動読込ファイル_自動")
        End Set
    End Property
    Public Property T030_M900_基本情報読込ファイル() As String
        Get
            Return _T030_M900_基本情報読込ファイル
        End Get
        Set(value As String)
            _T030_M900_基本情報読込ファイル = value
            OnPropertyChanged("T030_M900_基本情報読込ファイル")
        End Set
    End Property
    Public Property T030_M900_自動読込経費条件() As String
        Get
            Return _T030_M900_自動読込経費条件
        End Get
        Set(value As String)
            _T030_M900_自動読込経費条件 = value
            OnPropertyChanged("T030_M900_自動読込経費条件")
        End Set
    End Property
    Public Property T030_M900_自動読込基本情報() As String
        Get
            Return _T030_M900_自動読込基本情報
        End Get
        Set(value As String)
            _T030_M900_自動読込基本情報 = value
            OnPropertyChanged("T030_M900_自動読込基本情報")
        End Set
    End Property
    Public Property T030_M900_自動読込歩掛年月() As String
        Get
            Return _T030_M900_自動読込歩掛年月
        End Get
        Set(value As String)
            _T030_M900_自動読込歩掛年月 = value
            OnPropertyChanged("T030_M900_自動読込歩掛年月")
        End Set
    End Property
    Public Property T030_M900_絞込キーワード() As String
        Get
            Return _T030_M900_絞込キーワード
        End Get
        Set(value As String)
            _T030_M900_絞込キーワード = value
            OnPropertyChanged("T030_M900_絞込キーワード")
        End Set
    End Property
    Public Property T030_M900_ファイルパスAI() As String
        Get
            Return _T030_M900_ファイルパスAI
        End Get
        Set(value As String)
            _T030_M900_ファイルパスAI = value
            OnPropertyChanged("T030_M900_ファイルパスAI")
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until the first Set_T030_M900_Value call, so until then Get_T030_M900_Value
    ''' returns Nothing and Has_T030_M900_Value returns False for every key.
    ''' </summary>
    Private _dicM900Value As Dictionary(Of String, String) = Nothing
    ''' <summary>
    ''' An existing key is always overwritten, even with Nothing or an empty string, but a new key
    ''' with a null or empty value is not added: Set("K","") on an absent key leaves Has("K") False,
    ''' while Set("K","v") followed by Set("K","") keeps K with the value "". The key itself is
    ''' passed to OnPropertyChanged as the property name.
    ''' </summary>
    Public Sub Set_T030_M900_Value(strKey As String, strValue As String)
        If _dicM900Value Is Nothing Then
            _dicM900Value = New Dictionary(Of String, String)
            _dicM900Value.Clear()
        End If
        ' A Nothing key makes ContainsKey throw ArgumentNullException, and by then the dictionary
        ' has already been created.
        If _dicM900Value.ContainsKey(strKey) Then
            _dicM900Value(strKey) = strValue
        Else
            If String.IsNullOrEmpty(strValue) Then
            Else
                _dicM900Value.Add(strKey, strValue)
            End If
        End If
        ' Raised in every case, including when nothing was stored, so listeners may be notified
        ' for a key that Get_T030_M900_Value still reports as Nothing.
        OnPropertyChanged(strKey)
    End Sub

    ''' <summary>
    ''' Returns Nothing before any value was set, for a missing key, and for a key overwritten with
    ''' Nothing, so Has_T030_M900_Value is needed to tell these cases apart.
    ''' </summary>
    Public Function Get_T030_M900_Value(strKey As String) As String
        If _dicM900Value Is Nothing Then
            Return Nothing
        ElseIf _dicM900Value.ContainsKey(strKey) Then
            Return _dicM900Value(strKey)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' True only once the key has been added; a key whose first Set used an empty or null value was
    ''' never added, so it stays False.
    ''' </summary>
    Public Function Has_T030_M900_Value(strKey As String) As Boolean
        If _dicM900Value Is Nothing Then
            Return False
        Else
            Return _dicM900Value.ContainsKey(strKey)
        End If
    End Function


    ''' <summary>
    ''' 積算タイトル取得
    ''' </summary>
    ''' <param name="int積算No">積算No(0～3)</param>
    ''' <returns>積算タイトル</returns>
    Public Function get積算タイトル(int積算No As Integer) As String

        ' The index is zero-based: 0 gives the 積算1 title and 2 gives the 積算3 title. Any other
        ' value, such as 4 or -1, returns an empty string, while an in-range title that was never
        ' set returns Nothing, so callers comparing the result to "" must handle both.
        Select Case int積算No
            Case 0
                Return Me.T030_A010_積算1タイトル
            Case 1
                Return Me.T030_A011_積算2タイトル
            Case 2
                Return Me.T030_A012_積算3タイトル
            Case 3
                Return Me.T030_A013_積算4タイトル
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' 帳票パターンを取得する
    ''' </summary>
    Public Function get帳票パターン() As Row_CyouhyouPatternMaster
        ' Builds a new pattern object on every call, copying the same 標準ユーザー and ID values into
        ' both the Kaisou_ pair and the plain pair. Any exception thrown while constructing or
        ' assigning is caught and turned into a Nothing result, so callers must check for Nothing
        ' rather than catch.
        Try
            Dim objPattern As Row_CyouhyouPatternMaster
            objPattern = New Row_CyouhyouPatternMaster With {
                .Kaisou_HyoujyunUser = Me.T030_M015_帳票パターン_標準ユーザー,
                .Kaisou_ID = Me.T030_M015_帳票パターン_ID,
                .HyoujyunUser = Me.T030_M015_帳票パターン_標準ユーザー,
                .ID = Me.T030_M015_帳票パターン_ID
            }
            Return objPattern
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' 工事情報を取得する
    ''' </summary>
    Public Function get工事情報() As ItemPropertyChangedObservableCollection(Of Row_工事情報)

        ' Built per call from the current field values; properties changed after the call are not
        ' reflected in a collection already returned.
        Dim cllTemp As New ItemPropertyChangedObservableCollection(Of Row_工事情報)

        Try
            ' Twenty entries follow in fixed order, fourteen text items and then six dates, all
            ' with 表示 False and category 基本情報; this order is the order of the returned collection.
            ' The text entries leave 工事情報_DataType unset, so they keep whatever default Row_工事情報
            ' gives it.
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "工事名1", .工事情報_項目名 = "工事名1", .工事情報_項目値 = Me.T030_A021_工事名1, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "工事名2", .工事情報_項目名 = "工事名2", .工事情報_項目値 = Me.T030_A022_工事名2, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            ' フィールド名 and 項目名 are not always equal: here 項目名 is 工事場所 without the 1, and for 備考_表紙
            ' it is 表紙備考, so code matching entries by name must use the right one of the two.
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "工事場所1", .工事情報_項目名 = "工事場所", .工事情報_項目値 = Me.T030_A023_工事場所1, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "工事場所2", .工事情報_項目名 = "工事場所2", .工事情報_項目値 = Me.T030_A024_工事場所2, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "路線名", .工事情報_項目名 = "路線名", .工事情報_項目値 = Me.T030_A032_路線名, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "備考_表紙", .工事情報_項目名 = "表紙備考", .工事情報_項目値 = Me.T030_M010_備考_表紙, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "事業名", .工事情報_項目名 = "事業名", .工事情報_項目値 = Me.T030_A020_事業名, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "発注者名", .工事情報_項目名 = "発注者名", .工事情報_項目値 = Me.T030_A025_発注者名, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "事業者名", .工事情報_項目名 = "事業者名", .工事情報_項目値 = Me.T030_A026_事業者名, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "設計者名", .工事情報_項目名 = "設計者名", .工事情報_項目値 = Me.T030_A029_設計者名, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "設計書番号", .工事情報_項目名 = "設計書番号", .工事情報_項目値 = Me.T030_A030_設計書番号, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "工事区分", .工事情報_項目名 = "工事区分", .工事情報_項目値 = Me.T030_A031_工事区分, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "代理人", .工事情報_項目名 = "代理人", .工事情報_項目値 = Me.T030_A033_代理人, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "備考", .工事情報_項目名 = "備考", .工事情報_項目値 = Me.T030_M011_備考, .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報})

            ' Dates go through 日付初期値変換, so an unset date becomes an empty string and any other
            ' date becomes year/month/day text.
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "設計日", .工事情報_項目名 = "設計日", .工事情報_項目値 = 日付初期値変換(Me.T030_D014_設計日), .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報, .工事情報_DataType = EnumKomokuDataType.日付型})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "入札日", .工事情報_項目名 = "入札日", .工事情報_項目値 = 日付初期値変換(Me.T030_D018_入札日), .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報, .工事情報_DataType = EnumKomokuDataType.日付型})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "工期開始", .工事情報_項目名 = "工期開始", .工事情報_項目値 = 日付初期値変換(Me.T030_D012_工期開始), .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報, .工事情報_DataType = EnumKomokuDataType.日付型})
            ' 工期終了 is the only date entry typed 日付文字型; the other five use 日付型.
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "工期終了", .工事情報_項目名 = "工期終了", .工事情報_項目値 = 日付初期値変換(Me.T030_D013_工期終了), .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報, .工事情報_DataType = EnumKomokuDataType.日付文字型})
            ' The 起工年度 property is exposed under the field name 起工年月日, not 起工年度.
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "起工年月日", .工事情報_項目名 = "起工年月日", .工事情報_項目値 = 日付初期値変換(Me.T030_D011_起工年度), .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報, .工事情報_DataType = EnumKomokuDataType.日付型})
            cllTemp.Add(New Row_工事情報 With {.工事情報_フィールド名 = "事業年度", .工事情報_項目名 = "事業年度", .工事情報_項目値 = 日付初期値変換(Me.T030_D010_事業年度), .工事情報_表示 = False, .工事情報_項目分類 = EnumKomokuCategory.基本情報, .工事情報_DataType = EnumKomokuDataType.日付型})


        Catch ex As Exception
            ' Rethrows as ApplicationException that carries only the message, so the original
            ' exception type and stack trace are not passed on to the caller.
            Throw New ApplicationException(ex.Message)
        End Try

        Return cllTemp

    End Function

    ''' <summary>
    ''' Converts a Date to display text for get工事情報, mapping the zero OLE Automation value to an
    ''' empty string and formatting every other date.
    ''' </summary>
    Private Function 日付初期値変換(日付 As Date) As String
        Dim strRtn As String = ""

        Try
            ' ToOADate returns 0 both for the default, uninitialised Date and for midnight of the
            ' OLE Automation base day, so both become an empty string; dates earlier than the OLE
            ' Automation range make ToOADate throw OverflowException, which the Catch below wraps.
            If 日付.ToOADate = 0 Then
                strRtn = ""
            Else
                ' In a custom format string the / stands for the current culture's date separator,
                ' so the text uses slashes only where the culture does; month and day are always
                ' two digits, so month 4 and day 1 give 04 and 01.
                strRtn = 日付.ToString("yyyy/MM/dd")
            End If
        Catch ex As Exception
            ' Wrapped here and then again by the Catch in get工事情報, so only the message text
            ' reaches that method's caller.
            Throw New ApplicationException(ex.Message)
        End Try

        Return strRtn

    End Function

End Class
