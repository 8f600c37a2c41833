' Holds one 積算 row of a design document as a bindable, serializable model. Most values sit in
' private backing members behind properties, and some of the setters raise PropertyChanged through
' OnPropertyChanged. A second group of properties has no backing member of its own. Those
' properties read and write named entries inside the single string T031_M900_M_予備8 through PrmGet
' and PrmSet on the row's DalviLin field, so each write replaces that whole string and is
' announced only under the name T031_M900_M_予備8. The get… functions copy selected fields, and
' settings taken from the M900 string, into master-row objects. Clone gives a copy whose two
' detail-setting dictionaries are independent of the original's.
Imports System.ComponentModel
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex

<Serializable>
Public Class Row_T031_設計書_積算
  Implements INotifyPropertyChanged

  ''' <summary>
  ''' Empty constructor, so every default comes from an initializer: 積算ID_コピー元 starts at -1,
  ''' bln元積算の数量複写 at True, and both detail dictionaries start as empty instances rather than
  ''' Nothing.
  ''' </summary>
  Public Sub New()

  End Sub

  Public Event PropertyChanged As PropertyChangedEventHandler _
    Implements INotifyPropertyChanged.PropertyChanged

  ''' <summary>
  ''' Shared notifier for the notifying setters. RaiseEvent does nothing when no handler is
  ''' attached, so setters can run before any binding exists. The name is a plain string literal, so
  ''' renaming a property without updating its literal quietly stops notifications for it.
  ''' </summary>
  Protected Sub OnPropertyChanged(ByVal propertyName As String)
    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
  End Sub

#Region "積算"
  ''' <summary>
  ''' Plain auto-property with no notification; Clone copies it, so a copy keeps the same ID until a
  ''' caller assigns a new one.
  ''' </summary>
  Public Property T031_L001_積算ID As Integer

  ''' <summary>
  ''' Stays at -1 until something assigns a value; it raises no notification.
  ''' </summary>
  Public Property T031_L001_積算ID_コピー元 As Integer = -1

  ''' <summary>
  ''' New rows start with True; changes to this auto-property are not announced.
  ''' </summary>
  Public Property bln元積算の数量複写 As Boolean = True

  Private _T031_A010_工事費番号 As String

  Public Property T031_A010_工事費番号 As String
    Set(value As String)
      _T031_A010_工事費番号 = value
      OnPropertyChanged("T031_A010_工事費番号")
    End Set
    Get
      Return _T031_A010_工事費番号
    End Get
  End Property

  Private _T031_A017_工事費名 As String

  Public Property T031_A017_工事費名 As String
    Set(value As String)
      _T031_A017_工事費名 = value
      OnPropertyChanged("T031_A017_工事費名")
    End Set
    Get
      Return _T031_A017_工事費名
    End Get
  End Property

  Private _T031_A030_グループ名 As String

  ''' <summary>
  ''' 視認している最上位のグループ名
  ''' </summary>
  Public Property T031_A030_グループ名 As String
    Set(value As String)
      _T031_A030_グループ名 = value
      OnPropertyChanged("T031_A030_グループ名")
    End Set
    Get
      Return _T031_A030_グループ名
    End Get
  End Property

  Private _T031_A035_発注者マスター_階層標準ユーザー As String

  Public Property T031_A035_発注者マスター_階層標準ユーザー As String
    Set(value As String)
      _T031_A035_発注者マスター_階層標準ユーザー = value
      OnPropertyChanged("T031_A035_発注者マスター_階層標準ユーザー")
    End Set
    Get
      Return _T031_A035_発注者マスター_階層標準ユーザー
    End Get
  End Property

  ''' <summary>
  ''' Backing storage here is a private auto-property rather than a field, but it reads and writes
  ''' one hidden field, which Clone's MemberwiseClone copies just like the plain fields.
  ''' </summary>
  Private Property _T031_A035_発注者マスター_階層ID As String

  Public Property T031_A035_発注者マスター_階層ID As String
    Set(value As String)
      _T031_A035_発注者マスター_階層ID = value
      OnPropertyChanged("T031_A035_発注者マスター_階層ID")
    End Set
    Get
      Return _T031_A035_発注者マスター_階層ID
    End Get
  End Property

  Private Property _T031_A036_発注者マスター_標準ユーザー As String

  Public Property T031_A036_発注者マスター_標準ユーザー As String
    Set(value As String)
      _T031_A036_発注者マスター_標準ユーザー = value
      OnPropertyChanged("T031_A036_発注者マスター_標準ユーザー")
    End Set
    Get
      Return _T031_A036_発注者マスター_標準ユーザー
    End Get
  End Property

  Private Property _T031_A036_発注者マスター_ID As String

  Public Property T031_A036_発注者マスター_ID As String
    Set(value As String)
      _T031_A036_発注者マスター_ID = value
      OnPropertyChanged("T031_A036_発注者マスター_ID")
    End Set
    Get
      Return _T031_A036_発注者マスター_ID
    End Get
  End Property

  ''' <summary>
  ''' Kept as an Integer rather than a Date, so whatever encoding it carries is decided by the code
  ''' that fills it.
  ''' </summary>
  Private Property _T031_A037_単価適用日 As Integer

  Public Property T031_A037_単価適用日 As Integer
    Set(value As Integer)
      _T031_A037_単価適用日 = value
      OnPropertyChanged("T031_A037_単価適用日")
    End Set
    Get
      Return _T031_A037_単価適用日
    End Get
  End Property

  Private Property _T031_A039_単価地区 As String

  Public Property T031_A039_単価地区 As String
    Set(value As String)
      _T031_A039_単価地区 = value
      OnPropertyChanged("T031_A039_単価地区")
    End Set
    Get
      Return _T031_A039_単価地区
    End Get
  End Property

  Private Property _T031_A015_単価パターン名称 As String

  Public Property T031_A015_単価パターン名称 As String
    Set(value As String)
      _T031_A015_単価パターン名称 = value
      OnPropertyChanged("T031_A015_単価パターン名称")
    End Set
    Get
      Return _T031_A015_単価パターン名称
    End Get
  End Property

  ''' <summary>
  ''' Every M900-backed accessor in this class uses this instance, while get計算設定マスター and
  ''' get計算設定_コード置き換え create a local DalviLin of their own.
  ''' </summary>
  Private sd As New DalviLin

  ''' <summary>
  ''' Has no backing field: the value lives as the 単価パターン_更新日 entry inside T031_M900_M_予備8, and only
  ''' that string's change notification fires.
  ''' </summary>
  Public Property T031_M900_単価パターン_更新日 As Date
    Set(value As Date)
      Dim txt As String
      ' The default Date (Nothing) and a True manual-update flag both store an empty entry. With
      ' 手動更新 set, any date written here is blanked, but setting the flag afterwards leaves an
      ' already stored date in place. Or evaluates both operands, so the flag is read even when
      ' value is Nothing.
      If value = Nothing Or T031_M900_単価詳細設定_手動更新 Then
        txt = ""
      Else
        ' Assigning a Date to a String converts it with the current culture, and the getter parses
        ' with Date.TryParse under the current culture too, so the round trip relies on both sides
        ' running with matching culture settings.
        txt = value
      End If
      ' PrmSet gets the current string and a key=value text, and its result replaces the whole
      ' M900 string through the property setter, which raises PropertyChanged for T031_M900_M_予備8.
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"単価パターン_更新日={txt}")
    End Set
    Get
      Dim v1 = sd.PrmGet(T031_M900_M_予備8, "単価パターン_更新日")
      Dim dd As Date
      ' An empty or unparsable entry, including the blank written by the setter, yields Nothing,
      ' which for Date is Date.MinValue; callers test for Nothing to detect "no date".
      If Date.TryParse(v1, dd) Then
        Return dd
      Else
        Return Nothing
      End If
    End Get
  End Property

  Private Property _T031_A042_計算設定マスター_標準ユーザー As String

  Public Property T031_A042_計算設定マスター_標準ユーザー As String
    Set(value As String)
      _T031_A042_計算設定マスター_標準ユーザー = value
      OnPropertyChanged("T031_A042_計算設定マスター_標準ユーザー")
    End Set
    Get
      Return _T031_A042_計算設定マスター_標準ユーザー
    End Get
  End Property

  Private Property _T031_A042_計算設定マスター_ID As String

  ''' <summary>
  ''' Written by the ID setter when the current ID is empty and by direct assignment; it keeps the
  ''' ID captured at that moment while later IDs change only the main field.
  ''' </summary>
  Public Property T031_A042_計算設定マスター_ID_元 As String

  Public Property T031_A042_計算設定マスター_ID As String
    Set(value As String)
      ' The original is captured only while the current ID is null or empty. For example,
      ' assigning "A" and then "B" leaves 元 at "A". Assigning "" next leaves 元 at "A", but a
      ' following "C" moves 元 to "C", because the empty value reopened the capture.
      If String.IsNullOrEmpty(_T031_A042_計算設定マスター_ID) Then
        T031_A042_計算設定マスター_ID_元 = value
      End If
      _T031_A042_計算設定マスター_ID = value
      OnPropertyChanged("T031_A042_計算設定マスター_ID")
    End Set
    Get
      Return _T031_A042_計算設定マスター_ID
    End Get
  End Property

  '''<summary>
  ''' 検索キーワードに利用
  '''</summary>
  Public Property T031_A043_計算設定マスター_キーワード As String

#Region "詳細項目"
  ''' <summary>
  ''' Same storage scheme as 単価パターン_更新日, but under the key 計算設定_更新日 and with no manual-update
  ''' override, so every non-default date is written as text.
  ''' </summary>
  Public Property T031_M900_計算設定マスター_更新日 As Date
    Set(value As Date)
      Dim txt As String
      If value = Nothing Then
        txt = ""
      Else
        txt = value
      End If
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"計算設定_更新日={txt}")
    End Set
    Get
      Dim v1 = sd.PrmGet(T031_M900_M_予備8, "計算設定_更新日")
      Dim dd As Date
      If Date.TryParse(v1, dd) Then
        Return dd
      Else
        Return Nothing
      End If
    End Get
  End Property

#End Region


#Region "歩掛年月日"

  ''' <summary>
  ''' Nothing, which is Date.MinValue, is the unset value. It is separate from D001_経費区分マスター_対象年月日,
  ''' which is the date that get経費区分マスター hands on.
  ''' </summary>
  Private Property _T031_D000_歩掛年月日 As Date
  Public Property T031_D000_歩掛年月日 As Date
    Set(value As Date)
      _T031_D000_歩掛年月日 = value
      OnPropertyChanged("T031_D000_歩掛年月日")
    End Set
    Get
      Return _T031_D000_歩掛年月日
    End Get
  End Property

  Private Property _T031_M025_歩掛年月日_履歴 As String
  ''' <summary>
  ''' Stored as given, with notification; it does not use the key=value handling of the M900 string.
  ''' </summary>
  Public Property T031_M025_歩掛年月日_履歴 As String
    Set(value As String)
      _T031_M025_歩掛年月日_履歴 = value
      OnPropertyChanged("T031_M025_歩掛年月日_履歴")
    End Set
    Get
      Return _T031_M025_歩掛年月日_履歴
    End Get
  End Property


#End Region

#Region "経費区分"
  ''' <summary>
  ''' The members of this region feed get経費区分マスター, except 区分, タイプ, 更新日 and 更新番号, which that mapping
  ''' leaves out.
  ''' </summary>
  Private _T031_A044_経費区分マスター_階層標準ユーザー As String

  Public Property T031_A044_経費区分マスター_階層標準ユーザー As String
    Set(value As String)
      _T031_A044_経費区分マスター_階層標準ユーザー = value
      OnPropertyChanged("T031_A044_経費区分マスター_階層標準ユーザー")
    End Set
    Get
      Return _T031_A044_経費区分マスター_階層標準ユーザー
    End Get
  End Property

  Private _T031_A044_経費区分マスター_階層ID As String

  Public Property T031_A044_経費区分マスター_階層ID As String
    Set(value As String)
      _T031_A044_経費区分マスター_階層ID = value
      OnPropertyChanged("T031_A044_経費区分マスター_階層ID")
    End Set
    Get
      Return _T031_A044_経費区分マスター_階層ID
    End Get
  End Property

  Private _T031_A006_経費区分マスター_区分 As String
  Public Property T031_A006_経費区分マスター_区分 As String
    Set(value As String)
      _T031_A006_経費区分マスター_区分 = value
      OnPropertyChanged("T031_A006_経費区分マスター_区分")
    End Set
    Get
      Return _T031_A006_経費区分マスター_区分
    End Get
  End Property

  Private _T031_A007_経費区分マスター_標準ユーザー As String
  Public Property T031_A007_経費区分マスター_標準ユーザー As String
    Set(value As String)
      _T031_A007_経費区分マスター_標準ユーザー = value
      OnPropertyChanged("T031_A007_経費区分マスター_標準ユーザー")
    End Set
    Get
      Return _T031_A007_経費区分マスター_標準ユーザー
    End Get
  End Property

  Private _T031_A008_経費区分マスター_タイプ As String
  Public Property T031_A008_経費区分マスター_タイプ As String
    Set(value As String)
      _T031_A008_経費区分マスター_タイプ = value
      OnPropertyChanged("T031_A008_経費区分マスター_タイプ")
    End Set
    Get
      Return _T031_A008_経費区分マスター_タイプ
    End Get
  End Property

  Private _T031_A001_経費区分マスター_ID As String
  Public Property T031_A001_経費区分マスター_ID As String
    Set(value As String)
      _T031_A001_経費区分マスター_ID = value
      OnPropertyChanged("T031_A001_経費区分マスター_ID")
    End Set
    Get
      Return _T031_A001_経費区分マスター_ID
    End Get
  End Property

  ''' <summary>
  ''' get経費区分マスター passes this date on as the master row's 歩掛年月日.
  ''' </summary>
  Private _T031_D001_経費区分マスター_対象年月日 As Date
  Public Property T031_D001_経費区分マスター_対象年月日 As Date
    Set(value As Date)
      _T031_D001_経費区分マスター_対象年月日 = value
      OnPropertyChanged("T031_D001_経費区分マスター_対象年月日")
    End Set
    Get
      Return _T031_D001_経費区分マスター_対象年月日
    End Get
  End Property

  Private _T031_D010_経費区分マスター_更新日 As Date
  Public Property T031_D010_経費区分マスター_更新日 As Date
    Set(value As Date)
      _T031_D010_経費区分マスター_更新日 = value
      OnPropertyChanged("T031_D010_経費区分マスター_更新日")
    End Set
    Get
      Return _T031_D010_経費区分マスター_更新日
    End Get
  End Property

  ''' <summary>
  ''' An Integer, so its unset value is 0 rather than Nothing.
  ''' </summary>
  Private _T031_I050_経費区分マスター_更新番号 As Integer
  Public Property T031_I050_経費区分マスター_更新番号 As Integer
    Set(value As Integer)
      _T031_I050_経費区分マスター_更新番号 = value
      OnPropertyChanged("T031_I050_経費区分マスター_更新番号")
    End Set
    Get
      Return _T031_I050_経費区分マスター_更新番号
    End Get
  End Property

  Private _T031_A011_経費区分マスター_名称 As String
  ''' <summary>
  ''' Unlike its neighbours, this setter and the 規格 setter raise no PropertyChanged, so a bound view
  ''' is not refreshed when only the name or the 規格 changes.
  ''' </summary>
  Public Property T031_A011_経費区分マスター_名称 As String
    Set(value As String)
      _T031_A011_経費区分マスター_名称 = value
    End Set
    Get
      Return _T031_A011_経費区分マスター_名称
    End Get
  End Property


  Private _T031_A012_経費区分マスター_規格 As String
  Public Property T031_A012_経費区分マスター_規格 As String
    Set(value As String)
      _T031_A012_経費区分マスター_規格 = value
    End Set
    Get
      Return _T031_A012_経費区分マスター_規格
    End Get
  End Property

#End Region


  ''' <summary>
  ''' Backing string for every M900 accessor in the class. Each of them rewrites this whole value,
  ''' so it is the one store for those settings, and assigning it directly or through
  ''' SetT031_M900_予備8 replaces all of them at once.
  ''' </summary>
  Private _T031_M900_M_予備8 As String

  Public Property T031_M900_M_予備8 As String
    Set(value As String)
      _T031_M900_M_予備8 = value
      OnPropertyChanged("T031_M900_M_予備8")
    End Set
    Get
      Return _T031_M900_M_予備8
    End Get
  End Property


  '' <summary>
  '' (施工パッケージの説明)
  '' 施工パッケージに登録されている項目を設定する場合は、この欄に施工パッケージのIDを入れること
  '' </summary>
  Public Property T031_M900_施工パッケージ設定 As String
    Set(value As String)
      ' The value is passed unchanged after 施工パッケージ設定=, and the getter returns whatever PrmGet
      ' finds for that key; no notification is raised under this property's name.
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"施工パッケージ設定={value}")
    End Set
    Get
      Return sd.PrmGet(T031_M900_M_予備8, "施工パッケージ設定")
    End Get
  End Property

  ''' <summary>
  ''' Kept as text under 週休補正区分, with no conversion in either direction.
  ''' </summary>
  Public Property T031_M900_週休補正区分 As String
    Set(value As String)
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"週休補正区分={value}")
    End Set
    Get
      Return sd.PrmGet(T031_M900_M_予備8, "週休補正区分")
    End Get
  End Property

  ''' <summary>
  ''' Overload that builds the coefficient dictionary from another M900 string with
  ''' 週休補正.Generate週休補正係数Dictionary and then replaces this row's coefficients with it.
  ''' </summary>
  Public Sub Set週休補正係数(sourceM900 As String)
    Dim dic As Dictionary(Of String, String) = 週休補正.Generate週休補正係数Dictionary(sourceM900)
    Set週休補正係数(dic)
  End Sub

  ''' <summary>
  ''' Replace semantics: each existing entry whose key starts with 週休補正係数_ is dropped before the
  ''' supplied entries are added, so any coefficient missing from the input disappears. Merge週休補正係数,
  ''' by contrast, keeps such coefficients.
  ''' </summary>
  Public Sub Set週休補正係数(dic週休補正係数 As Dictionary(Of String, String))
    Dim m900dic = DalviLin.PrmToDictionary(T031_M900_M_予備8)
    ' Keys.ToArray takes a snapshot of the keys, so entries can be removed from m900dic inside the
    ' loop without breaking the enumeration.
    For Each kvstr As String In m900dic.Keys.ToArray
      If kvstr.StartsWith("週休補正係数_") Then
        m900dic.Remove(kvstr)
      End If
    Next
    For Each kvstr As String In dic週休補正係数.Keys
      Dim kvval As String = dic週休補正係数(kvstr)
      ' Dictionary.Add throws ArgumentException when the key already exists. Only 週休補正係数_ keys
      ' were removed, so each input key must either carry that prefix or differ from every other
      ' key left in the M900 string.
      m900dic.Add(kvstr, kvval)
    Next
    ' The rebuilt string is assigned in one step, so a single PropertyChanged fires for
    ' T031_M900_M_予備8 instead of one per coefficient.
    T031_M900_M_予備8 = DalviLin.DictionaryToPrm(m900dic)
  End Sub

  Public Sub Merge週休補正係数(mergedM900 As String)
    Dim dic As Dictionary(Of String, String) = 週休補正.Generate週休補正係数Dictionary(mergedM900)
    Merge週休補正係数(dic)
  End Sub

  ''' <summary>
  ''' Merge semantics: each supplied key is written into the current string through PrmSet one at a
  ''' time. Keys absent from the input keep their values, the M900 setter fires once per entry, and
  ''' an empty dictionary leaves the string untouched.
  ''' </summary>
  Public Sub Merge週休補正係数(dic週休補正係数 As Dictionary(Of String, String))
    For Each kvstr As String In dic週休補正係数.Keys
      Dim kvval As String = dic週休補正係数(kvstr)
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, kvstr & "=" & kvval)
    Next
  End Sub

  Public Property T031_M900_単価詳細設定_手動更新 As Boolean
    Get
      ' The setter's interpolation writes the Boolean as True or False, and only the exact text
      ' True counts as set here, so a missing entry or any other text reads as False.
      If sd.PrmGet(T031_M900_M_予備8, "単価詳細設定_手動更新") = "True" Then
        Return True
      Else
        Return False
      End If
    End Get
    Set(value As Boolean)
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"単価詳細設定_手動更新={value}")
    End Set
  End Property

  ''' <summary>
  ''' Plain text entry in the M900 string; changes are announced only under T031_M900_M_予備8.
  ''' </summary>
  Public Property T031_M900_発注者_部局名 As String
    Get
      Return sd.PrmGet(T031_M900_M_予備8, "発注者_部局名")
    End Get
    Set(value As String)
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"発注者_部局名={value}")
    End Set
  End Property

  ''' <summary>
  ''' Kept in the M900 string and separate from the T031_A043_計算設定マスター_キーワード auto-property, which is
  ''' an ordinary member.
  ''' </summary>
  Public Property T031_M900_絞込キーワード As String
    Get
      Return sd.PrmGet(T031_M900_M_予備8, "絞込キーワード")
    End Get
    Set(value As String)
      T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"絞込キーワード={value}")
    End Set
  End Property

  ''' <summary>
  ''' 集合_工種別歩掛法改造 で利用する
  ''' </summary>
  Public Property T031_M900_工種別歩掛年度 As String
    Get
      ' When the string is blank or holds no 工種別歩掛年度= text, this returns String.Empty without
      ' calling PrmGet, so that case never depends on what PrmGet returns for a missing key.
      If String.IsNullOrWhiteSpace(T031_M900_M_予備8) OrElse T031_M900_M_予備8.Contains("工種別歩掛年度=") = False Then
        Return String.Empty
      End If
      Return sd.PrmGet(T031_M900_M_予備8, "工種別歩掛年度")
    End Get
    Set(value As String)
      If String.IsNullOrWhiteSpace(value) Then
        ' Clearing writes an empty 工種別歩掛年度= entry only when the key already exists, found either
        ' at the very start of the string or right after a semicolon. For example, A=1 cleared
        ' stays A=1, while A=1;工種別歩掛年度=V has its entry set to empty.
        If Not String.IsNullOrWhiteSpace(T031_M900_M_予備8) AndAlso (T031_M900_M_予備8.Contains(";工種別歩掛年度=") OrElse T031_M900_M_予備8.StartsWith("工種別歩掛年度=")) Then
          T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, "工種別歩掛年度=")
        End If
      Else
        T031_M900_M_予備8 = sd.PrmSet(T031_M900_M_予備8, $"工種別歩掛年度={value}")
      End If
    End Set
  End Property


  ''' <summary>
  ''' Integer-keyed settings that start as an empty instance. The setter stores whatever reference
  ''' it gets, including Nothing, and Clone handles Nothing by skipping the copy.
  ''' </summary>
  Private _T031_単価詳細設定_基礎01_20 As New Dictionary(Of Integer, String)
  Public Property T031_単価詳細設定_基礎01_20 As Dictionary(Of Integer, String)
    Set(value As Dictionary(Of Integer, String))
      _T031_単価詳細設定_基礎01_20 = value
      OnPropertyChanged("T031_単価詳細設定_基礎01_20")
    End Set
    Get
      Return _T031_単価詳細設定_基礎01_20
    End Get
  End Property

  ''' <summary>
  ''' Same contract as 基礎01_20, and Clone gives each copy its own instance of this dictionary as
  ''' well.
  ''' </summary>
  Private _T031_単価詳細設定_損料01_10 As New Dictionary(Of Integer, String)
  Public Property T031_単価詳細設定_損料01_10 As Dictionary(Of Integer, String)
    Set(value As Dictionary(Of Integer, String))
      _T031_単価詳細設定_損料01_10 = value
      OnPropertyChanged("T031_単価詳細設定_損料01_10")
    End Set
    Get
      Return _T031_単価詳細設定_損料01_10
    End Get
  End Property

  ''' <summary>
  ''' The backing field is Protected, so a derived class can write it directly and skip the
  ''' PropertyChanged that the setter raises.
  ''' </summary>
  Protected _T031_M035_M_予備7 As String
  Public Property T031_M035_M_予備7 As String
    Set(value As String)
      _T031_M035_M_予備7 = value
      OnPropertyChanged("T031_M035_M_予備7")
    End Set
    Get
      Return _T031_M035_M_予備7
    End Get
  End Property


  ''' <summary>
  ''' From here to the end of the region, values sit in plain backing fields with nullable numeric
  ''' or string types, and none of these setters raise PropertyChanged; Nothing stands for "not
  ''' set".
  ''' </summary>
  Private _T031_S010_率掛処理_Percent As Single?
  Public Property T031_S010_率掛処理_Percent As Single?
    Set(value As Single?)
      _T031_S010_率掛処理_Percent = value
    End Set
    Get
      Return _T031_S010_率掛処理_Percent
    End Get
  End Property

  ''' <summary>
  ''' Like the other Short? settings, the meaning of each code number lies with the code that reads
  ''' it; this class stores it unchecked.
  ''' </summary>
  Private _T031_I052_率掛処理区分 As Short?

  Public Property T031_I052_率掛処理区分 As Short?
    Set(value As Short?)
      _T031_I052_率掛処理区分 = value
    End Set
    Get
      Return _T031_I052_率掛処理区分
    End Get
  End Property

  Private _T031_S030_率掛処理_材料 As Single?
  Public Property T031_S030_率掛処理_材料 As Single?
    Set(value As Single?)
      _T031_S030_率掛処理_材料 = value
    End Set
    Get
      Return _T031_S030_率掛処理_材料
    End Get
  End Property

  Private _T031_S031_率掛処理_労務費 As Single?
  Public Property T031_S031_率掛処理_労務費 As Single?
    Set(value As Single?)
      _T031_S031_率掛処理_労務費 = value
    End Set
    Get
      Return _T031_S031_率掛処理_労務費
    End Get
  End Property

  Private _T031_S032_率掛処理_経費 As Single?
  Public Property T031_S032_率掛処理_経費 As Single?
    Set(value As Single?)
      _T031_S032_率掛処理_経費 = value
    End Set
    Get
      Return _T031_S032_率掛処理_経費
    End Get
  End Property

  Private _T031_S033_率掛処理_損料 As Single?
  Public Property T031_S033_率掛処理_損料 As Single?
    Set(value As Single?)
      _T031_S033_率掛処理_損料 = value
    End Set
    Get
      Return _T031_S033_率掛処理_損料
    End Get
  End Property

  Private _T031_S034_率掛処理_市場単価 As Single?
  Public Property T031_S034_率掛処理_市場単価 As Single?
    Set(value As Single?)
      _T031_S034_率掛処理_市場単価 = value
    End Set
    Get
      Return _T031_S034_率掛処理_市場単価
    End Get
  End Property

  Private _T031_S035_率掛処理_実行単価 As Single?
  Public Property T031_S035_率掛処理_実行単価 As Single?
    Set(value As Single?)
      _T031_S035_率掛処理_実行単価 = value
    End Set
    Get
      Return _T031_S035_率掛処理_実行単価
    End Get
  End Property


  Private _T031_L010_明細_直工_内訳表_含右大_N階層_階層数 As Integer?
  Public Property T031_L010_明細_直工_内訳表_含右大_N階層_階層数 As Integer?
    Set(value As Integer?)
      _T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = value
    End Set
    Get
      Return _T031_L010_明細_直工_内訳表_含右大_N階層_階層数
    End Get
  End Property

  Private _T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 As Short?
  Public Property T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 As Short?
    Set(value As Short?)
      _T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = value
    End Set
    Get
      Return _T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁
    End Get
  End Property

  Private _T031_I011_明細_直工_内訳表_含右大_階層_端数処理 As Short?
  Public Property T031_I011_明細_直工_内訳表_含右大_階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = value
    End Set
    Get
      Return _T031_I011_明細_直工_内訳表_含右大_階層_端数処理
    End Get
  End Property

  Private _T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 As Short?
  Public Property T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 As Short?
    Set(value As Short?)
      _T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = value
    End Set
    Get
      Return _T031_I015_明細_直工_内訳表_左大_N階層_丸め桁
    End Get
  End Property

  Private _T031_I016_明細_直工_内訳表_左大_N階層_端数処理 As Short?
  Public Property T031_I016_明細_直工_内訳表_左大_N階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = value
    End Set
    Get
      Return _T031_I016_明細_直工_内訳表_左大_N階層_端数処理
    End Get
  End Property

  Private _T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 As Short?
  Public Property T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = value
    End Set
    Get
      Return _T031_I061_表題_直工_内訳表_含右大_N階層_端数処理
    End Get
  End Property

  Private _T031_I062_表題_直工_内訳表_左大_N階層_端数処理 As Short?
  Public Property T031_I062_表題_直工_内訳表_左大_N階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = value
    End Set
    Get
      Return _T031_I062_表題_直工_内訳表_左大_N階層_端数処理
    End Get
  End Property

  Private _T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 As Short?
  Public Property T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 As Short?
    Set(value As Short?)
      _T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = value
    End Set
    Get
      Return _T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数
    End Get
  End Property

  Private _T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 As Short?
  Public Property T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 As Short?
    Set(value As Short?)
      _T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = value
    End Set
    Get
      Return _T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
    End Get
  End Property

  Private _T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 As Short?
  Public Property T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = value
    End Set
    Get
      Return _T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
    End Get
  End Property

  Private _T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 As Integer?
  Public Property T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 As Integer?
    Set(value As Integer?)
      _T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = value
    End Set
    Get
      Return _T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
    End Get
  End Property

  Private _T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 As Short?
  Public Property T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = value
    End Set
    Get
      Return _T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理
    End Get
  End Property

  Private _T031_I063_表題_共通仮設費_含右大_N階層_端数処理 As Short?
  Public Property T031_I063_表題_共通仮設費_含右大_N階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = value
    End Set
    Get
      Return _T031_I063_表題_共通仮設費_含右大_N階層_端数処理
    End Get
  End Property

  Private _T031_I064_表題_共通仮設費_左大_N階層_端数処理 As Short?
  Public Property T031_I064_表題_共通仮設費_左大_N階層_端数処理 As Short?
    Set(value As Short?)
      _T031_I064_表題_共通仮設費_左大_N階層_端数処理 = value
    End Set
    Get
      Return _T031_I064_表題_共通仮設費_左大_N階層_端数処理
    End Get
  End Property

  Private _T031_I030_明細_特別単価表_丸め桁 As Short?
  Public Property T031_I030_明細_特別単価表_丸め桁 As Short?
    Set(value As Short?)
      _T031_I030_明細_特別単価表_丸め桁 = value
    End Set
    Get
      Return _T031_I030_明細_特別単価表_丸め桁
    End Get
  End Property

  Private _T031_I031_明細_特別単価表_端数処理 As Short?
  Public Property T031_I031_明細_特別単価表_端数処理 As Short?
    Set(value As Short?)
      _T031_I031_明細_特別単価表_端数処理 = value
    End Set
    Get
      Return _T031_I031_明細_特別単価表_端数処理
    End Get
  End Property

  Private _T031_I032_表題_特別単価表_端数処理 As Short?
  Public Property T031_I032_表題_特別単価表_端数処理 As Short?
    Set(value As Short?)
      _T031_I032_表題_特別単価表_端数処理 = value
    End Set
    Get
      Return _T031_I032_表題_特別単価表_端数処理
    End Get
  End Property

  Private _T031_I033_表題_特別単価表_有効桁数 As Short?
  Public Property T031_I033_表題_特別単価表_有効桁数 As Short?
    Set(value As Short?)
      _T031_I033_表題_特別単価表_有効桁数 = value
    End Set
    Get
      Return _T031_I033_表題_特別単価表_有効桁数
    End Get
  End Property

  Private _T031_I070_単価表_明細数量端数処理強制_単価表 As Short?

  ''' <summary>
  ''' The 強制 settings are Short? codes, and the numbered 端数処理 settings that follow are strings; all
  ''' of them are stored exactly as given, with no validation.
  ''' </summary>
  Public Property T031_I070_単価表_明細数量端数処理強制_単価表 As Short?
    Set(value As Short?)
      _T031_I070_単価表_明細数量端数処理強制_単価表 = value
    End Set
    Get
      Return _T031_I070_単価表_明細数量端数処理強制_単価表
    End Get
  End Property


  Private _T031_I071_単価表_明細数量端数処理強制_機械運転 As Short?

  Public Property T031_I071_単価表_明細数量端数処理強制_機械運転 As Short?
    Set(value As Short?)
      _T031_I071_単価表_明細数量端数処理強制_機械運転 = value
    End Set
    Get
      Return _T031_I071_単価表_明細数量端数処理強制_機械運転
    End Get
  End Property


  Private _T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 As Short?

  Public Property T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 As Short?
    Set(value As Short?)
      _T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = value
    End Set
    Get
      Return _T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費
    End Get
  End Property


  Private _T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 As Short?

  Public Property T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 As Short?
    Set(value As Short?)
      _T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = value
    End Set
    Get
      Return _T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費
    End Get
  End Property


  Private _T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 As Short?

  Public Property T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 As Short?
    Set(value As Short?)
      _T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = value
    End Set
    Get
      Return _T031_I074_単価表_明細数量端数処理強制_基礎単価_経費
    End Get
  End Property


  Private _T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 As Short?

  Public Property T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 As Short?
    Set(value As Short?)
      _T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = value
    End Set
    Get
      Return _T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価
    End Get
  End Property


  Private _T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 As Short?

  Public Property T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 As Short?
    Set(value As Short?)
      _T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = value
    End Set
    Get
      Return _T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価
    End Get
  End Property


  Private _T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 As Short?
  Public Property T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 As Short?
    Set(value As Short?)
      _T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = value
    End Set
    Get
      Return _T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価
    End Get
  End Property


  Private _T031_I078_単価表_明細数量端数処理強制_損料単価 As Short?
  Public Property T031_I078_単価表_明細数量端数処理強制_損料単価 As Short?
    Set(value As Short?)
      _T031_I078_単価表_明細数量端数処理強制_損料単価 = value
    End Set
    Get
      Return _T031_I078_単価表_明細数量端数処理強制_損料単価
    End Get
  End Property

  Private _T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 As String
  Public Property T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 As String
    Set(value As String)
      _T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = value
    End Set
    Get
      Return _T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
    End Get
  End Property

  Private _T031_A021_単価表_明細数量端数処理2_機械運転 As String
  Public Property T031_A021_単価表_明細数量端数処理2_機械運転 As String
    Set(value As String)
      _T031_A021_単価表_明細数量端数処理2_機械運転 = value
    End Set
    Get
      Return _T031_A021_単価表_明細数量端数処理2_機械運転
    End Get
  End Property

  Private _T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 As String
  Public Property T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 As String
    Set(value As String)
      _T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = value
    End Set
    Get
      Return _T031_A022_単価表_明細数量端数処理3_基礎単価_材料費
    End Get
  End Property

  Private _T031_A023_単価表_明細数量端数処理4_基礎単価_労務 As String
  Public Property T031_A023_単価表_明細数量端数処理4_基礎単価_労務 As String
    Set(value As String)
      _T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = value
    End Set
    Get
      Return _T031_A023_単価表_明細数量端数処理4_基礎単価_労務
    End Get
  End Property

  Private _T031_A024_単価表_明細数量端数処理5_基礎単価_経費 As String
  Public Property T031_A024_単価表_明細数量端数処理5_基礎単価_経費 As String
    Set(value As String)
      _T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = value
    End Set
    Get
      Return _T031_A024_単価表_明細数量端数処理5_基礎単価_経費
    End Get
  End Property

  Private _T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 As String
  Public Property T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 As String
    Set(value As String)
      _T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = value
    End Set
    Get
      Return _T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価
    End Get
  End Property

  Private _T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 As String
  Public Property T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 As String
    Set(value As String)
      _T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = value
    End Set
    Get
      Return _T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価
    End Get
  End Property

  Private _T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 As String
  Public Property T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 As String
    Set(value As String)
      _T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = value
    End Set
    Get
      Return _T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価
    End Get
  End Property


  Private _T031_A028_単価表_明細数量端数処理9_損料単価 As String

  Public Property T031_A028_単価表_明細数量端数処理9_損料単価 As String
    Set(value As String)
      _T031_A028_単価表_明細数量端数処理9_損料単価 = value
    End Set
    Get
      Return _T031_A028_単価表_明細数量端数処理9_損料単価
    End Get
  End Property


  Private _T031_I020_明細_標準単価表_丸め桁 As Short?
  Public Property T031_I020_明細_標準単価表_丸め桁 As Short?
    Set(value As Short?)
      _T031_I020_明細_標準単価表_丸め桁 = value
    End Set
    Get
      Return _T031_I020_明細_標準単価表_丸め桁
    End Get
  End Property

  Private _T031_I021_明細_標準単価表_端数処理 As Short?
  Public Property T031_I021_明細_標準単価表_端数処理 As Short?
    Set(value As Short?)
      _T031_I021_明細_標準単価表_端数処理 = value
    End Set
    Get
      Return _T031_I021_明細_標準単価表_端数処理
    End Get
  End Property

  Private _T031_I022_表題_標準単価表_端数処理 As Short?
  Public Property T031_I022_表題_標準単価表_端数処理 As Short?
    Set(value As Short?)
      _T031_I022_表題_標準単価表_端数処理 = value
    End Set
    Get
      Return _T031_I022_表題_標準単価表_端数処理
    End Get
  End Property

  Private _T031_I023_表題_標準単価表_有効桁数 As Short?
  Public Property T031_I023_表題_標準単価表_有効桁数 As Short?
    Set(value As Short?)
      _T031_I023_表題_標準単価表_有効桁数 = value
    End Set
    Get
      Return _T031_I023_表題_標準単価表_有効桁数
    End Get
  End Property

  Private _T031_I040_明細_機械運転_丸め桁 As Short?
  Public Property T031_I040_明細_機械運転_丸め桁 As Short?
    Set(value As Short?)
      _T031_I040_明細_機械運転_丸め桁 = value
    End Set
    Get
      Return _T031_I040_明細_機械運転_丸め桁
    End Get
  End Property

  Private _T031_I041_明細_機械運転_端数処理 As Short?
  Public Property T031_I041_明細_機械運転_端数処理 As Short?
    Set(value As Short?)
      _T031_I041_明細_機械運転_端数処理 = value
    End Set
    Get
      Return _T031_I041_明細_機械運転_端数処理
    End Get
  End Property

  Private _T031_I042_表題_機械運転_端数処理 As Short?
  Public Property T031_I042_表題_機械運転_端数処理 As Short?
    Set(value As Short?)
      _T031_I042_表題_機械運転_端数処理 = value
    End Set
    Get
      Return _T031_I042_表題_機械運転_端数処理
    End Get
  End Property

  Private _T031_I043_表題_機械運転_有効桁数 As Short?
  Public Property T031_I043_表題_機械運転_有効桁数 As Short?
    Set(value As Short?)
      _T031_I043_表題_機械運転_有効桁数 = value
    End Set
    Get
      Return _T031_I043_表題_機械運転_有効桁数
    End Get
  End Property


  Private _T031_A030_機械運転_明細数量端数処理1_損料 As String
  ''' <summary>
  ''' Per-component settings for 機械運転 detail quantities, kept as strings and paired with the Short?
  ''' 強制 codes that follow.
  ''' </summary>
  Public Property T031_A030_機械運転_明細数量端数処理1_損料 As String
    Set(value As String)
      _T031_A030_機械運転_明細数量端数処理1_損料 = value
    End Set
    Get
      Return _T031_A030_機械運転_明細数量端数処理1_損料
    End Get
  End Property

  Private _T031_A031_機械運転_明細数量端数処理2_燃料 As String
  Public Property T031_A031_機械運転_明細数量端数処理2_燃料 As String
    Set(value As String)
      _T031_A031_機械運転_明細数量端数処理2_燃料 = value
    End Set
    Get
      Return _T031_A031_機械運転_明細数量端数処理2_燃料
    End Get
  End Property

  Private _T031_A032_機械運転_明細数量端数処理3_損耗費 As String
  Public Property T031_A032_機械運転_明細数量端数処理3_損耗費 As String
    Set(value As String)
      _T031_A032_機械運転_明細数量端数処理3_損耗費 = value
    End Set
    Get
      Return _T031_A032_機械運転_明細数量端数処理3_損耗費
    End Get
  End Property

  Private _T031_A033_機械運転_明細数量端数処理4_賃料 As String
  Public Property T031_A033_機械運転_明細数量端数処理4_賃料 As String
    Set(value As String)
      _T031_A033_機械運転_明細数量端数処理4_賃料 = value
    End Set
    Get
      Return _T031_A033_機械運転_明細数量端数処理4_賃料
    End Get
  End Property

  Private _T031_A034_機械運転_明細数量端数処理5_労務費 As String
  Public Property T031_A034_機械運転_明細数量端数処理5_労務費 As String
    Set(value As String)
      _T031_A034_機械運転_明細数量端数処理5_労務費 = value
    End Set
    Get
      Return _T031_A034_機械運転_明細数量端数処理5_労務費
    End Get
  End Property


  Private _T031_I080_機械運転_明細数量端数処理強制_損料 As Short?
  Public Property T031_I080_機械運転_明細数量端数処理強制_損料 As Short?
    Set(value As Short?)
      _T031_I080_機械運転_明細数量端数処理強制_損料 = value
    End Set
    Get
      Return _T031_I080_機械運転_明細数量端数処理強制_損料
    End Get
  End Property

  Private _T031_I081_機械運転_明細数量端数処理強制_燃料 As Short?
  Public Property T031_I081_機械運転_明細数量端数処理強制_燃料 As Short?
    Set(value As Short?)
      _T031_I081_機械運転_明細数量端数処理強制_燃料 = value
    End Set
    Get
      Return _T031_I081_機械運転_明細数量端数処理強制_燃料
    End Get
  End Property

  Private _T031_I082_機械運転_明細数量端数処理強制_損耗費 As Short?
  Public Property T031_I082_機械運転_明細数量端数処理強制_損耗費 As Short?
    Set(value As Short?)
      _T031_I082_機械運転_明細数量端数処理強制_損耗費 = value
    End Set
    Get
      Return _T031_I082_機械運転_明細数量端数処理強制_損耗費
    End Get
  End Property

  Private _T031_I083_機械運転_明細数量端数処理強制_賃料 As Short?
  Public Property T031_I083_機械運転_明細数量端数処理強制_賃料 As Short?
    Set(value As Short?)
      _T031_I083_機械運転_明細数量端数処理強制_賃料 = value
    End Set
    Get
      Return _T031_I083_機械運転_明細数量端数処理強制_賃料
    End Get
  End Property

  Private _T031_I084_機械運転_明細数量端数処理強制_労務費 As Short?
  Public Property T031_I084_機械運転_明細数量端数処理強制_労務費 As Short?
    Set(value As Short?)
      _T031_I084_機械運転_明細数量端数処理強制_労務費 = value
    End Set
    Get
      Return _T031_I084_機械運転_明細数量端数処理強制_労務費
    End Get
  End Property

  Private _T031_I085_諸雑費端数処理_合計金額1円の桁を0円に As Short?
  Public Property T031_I085_諸雑費端数処理_合計金額1円の桁を0円に As Short?
    Set(value As Short?)
      _T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = value
    End Set
    Get
      Return _T031_I085_諸雑費端数処理_合計金額1円の桁を0円に
    End Get
  End Property


  Private _T031_M010_基礎単価_賃料地域補正 As String
  ''' <summary>
  ''' The correction settings are free-form strings whose format is up to the code that reads them.
  ''' </summary>
  Public Property T031_M010_基礎単価_賃料地域補正 As String
    Set(value As String)
      _T031_M010_基礎単価_賃料地域補正 = value
    End Set
    Get
      Return _T031_M010_基礎単価_賃料地域補正
    End Get
  End Property

  Private _T031_M011_基礎単価_亜熱帯補正 As String
  Public Property T031_M011_基礎単価_亜熱帯補正 As String
    Set(value As String)
      _T031_M011_基礎単価_亜熱帯補正 = value
    End Set
    Get
      Return _T031_M011_基礎単価_亜熱帯補正
    End Get
  End Property

  Private _T031_M012_基礎単価_冬期補正 As String
  Public Property T031_M012_基礎単価_冬期補正 As String
    Set(value As String)
      _T031_M012_基礎単価_冬期補正 = value
    End Set
    Get
      Return _T031_M012_基礎単価_冬期補正
    End Get
  End Property

  Private _T031_M013_基礎単価_通勤補正 As String
  Public Property T031_M013_基礎単価_通勤補正 As String
    Set(value As String)
      _T031_M013_基礎単価_通勤補正 = value
    End Set
    Get
      Return _T031_M013_基礎単価_通勤補正
    End Get
  End Property

  Private _T031_M014_基礎単価_機械賃貸長期割引 As String
  Public Property T031_M014_基礎単価_機械賃貸長期割引 As String
    Set(value As String)
      _T031_M014_基礎単価_機械賃貸長期割引 = value
    End Set
    Get
      Return _T031_M014_基礎単価_機械賃貸長期割引
    End Get
  End Property

  Private _T031_I089_I_予備1 As Short?
  Public Property T031_I089_I_予備1 As Short?
    Set(value As Short?)
      _T031_I089_I_予備1 = value
    End Set
    Get
      Return _T031_I089_I_予備1
    End Get
  End Property

  Private _T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない As Short?
  Public Property T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない As Short?
    Set(value As Short?)
      _T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = value
    End Set
    Get
      Return _T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
    End Get
  End Property


  Private _T031_M020_損料単価_風浪海域補正 As String
  Public Property T031_M020_損料単価_風浪海域補正 As String
    Set(value As String)
      _T031_M020_損料単価_風浪海域補正 = value
    End Set
    Get
      Return _T031_M020_損料単価_風浪海域補正
    End Get
  End Property

  Private _T031_M021_損料単価_豪雪補正 As String
  Public Property T031_M021_損料単価_豪雪補正 As String
    Set(value As String)
      _T031_M021_損料単価_豪雪補正 = value
    End Set
    Get
      Return _T031_M021_損料単価_豪雪補正
    End Get
  End Property

  Private _T031_M022_損料単価_被災地補正 As String
  Public Property T031_M022_損料単価_被災地補正 As String
    Set(value As String)
      _T031_M022_損料単価_被災地補正 = value
    End Set
    Get
      Return _T031_M022_損料単価_被災地補正
    End Get
  End Property


  Private _T031_S020_労務補正_時間外 As Single?
  ''' <summary>
  ''' A Single? lets Nothing mean "no correction set", as distinct from an explicit 0.
  ''' </summary>
  Public Property T031_S020_労務補正_時間外 As Single?
    Set(value As Single?)
      _T031_S020_労務補正_時間外 = value
    End Set
    Get
      Return _T031_S020_労務補正_時間外
    End Get
  End Property

  Private _T031_S021_労務補正_深夜 As Single?
  Public Property T031_S021_労務補正_深夜 As Single?
    Set(value As Single?)
      _T031_S021_労務補正_深夜 = value
    End Set
    Get
      Return _T031_S021_労務補正_深夜
    End Get
  End Property

  Private _T031_S022_労務補正_休日 As Single?
  Public Property T031_S022_労務補正_休日 As Single?
    Set(value As Single?)
      _T031_S022_労務補正_休日 = value
    End Set
    Get
      Return _T031_S022_労務補正_休日
    End Get
  End Property

  Private _T031_M033_労務費一括割増 As String
  Public Property T031_M033_労務費一括割増 As String
    Set(value As String)
      _T031_M033_労務費一括割増 = value
    End Set
    Get
      Return _T031_M033_労務費一括割増
    End Get
  End Property

  Private _T031_A038_労務補正の端数処理 As String
  Public Property T031_A038_労務補正の端数処理 As String
    Set(value As String)
      _T031_A038_労務補正の端数処理 = value
    End Set
    Get
      Return _T031_A038_労務補正の端数処理
    End Get
  End Property


  Private _T031_M030_機械運転_港湾船舶供用ランク As String
  Public Property T031_M030_機械運転_港湾船舶供用ランク As String
    Set(value As String)
      _T031_M030_機械運転_港湾船舶供用ランク = value
    End Set
    Get
      Return _T031_M030_機械運転_港湾船舶供用ランク
    End Get
  End Property


  Private _T031_I060_単価表_歩掛_項目値 As Short?

  Public Property T031_I060_単価表_歩掛_項目値 As Short?
    Set(value As Short?)
      _T031_I060_単価表_歩掛_項目値 = value
    End Set
    Get
      Return _T031_I060_単価表_歩掛_項目値
    End Get
  End Property

  Private _T031_A016_県別仕様区分_子設計書基本情報_事業名称 As String
  Public Property T031_A016_県別仕様区分_子設計書基本情報_事業名称 As String
    Set(value As String)
      _T031_A016_県別仕様区分_子設計書基本情報_事業名称 = value
    End Set
    Get
      Return _T031_A016_県別仕様区分_子設計書基本情報_事業名称
    End Get
  End Property

  Private _T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 As String
  Public Property T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 As String
    Set(value As String)
      _T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = value
    End Set
    Get
      Return _T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
    End Get
  End Property

  Private _T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 As String
  Public Property T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 As String
    Set(value As String)
      _T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = value
    End Set
    Get
      Return _T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
    End Get
  End Property


  Private _T031_I066_諸雑費端数処理 As Short?
  Public Property T031_I066_諸雑費端数処理 As Short?
    Set(value As Short?)
      _T031_I066_諸雑費端数処理 = value
    End Set
    Get
      Return _T031_I066_諸雑費端数処理
    End Get
  End Property

  Private _T031_I056_マイナス金額端数処理 As Short?
  Public Property T031_I056_マイナス金額端数処理 As Short?
    Set(value As Short?)
      _T031_I056_マイナス金額端数処理 = value
    End Set
    Get
      Return _T031_I056_マイナス金額端数処理
    End Get
  End Property


  Private _T031_M031_端数処理_集計 As String
  ''' <summary>
  ''' Stored exactly as given; like the rest of this region it raises no notification.
  ''' </summary>
  Public Property T031_M031_端数処理_集計 As String
    Set(value As String)
      _T031_M031_端数処理_集計 = value
    End Set
    Get
      Return _T031_M031_端数処理_集計
    End Get
  End Property


#End Region


  Private _計算設定ChangedState As Boolean
  ''' <summary>
  ''' Plain flag with no notification and no tie to other members; callers set and clear it
  ''' themselves.
  ''' </summary>
  Public Property 計算設定ChangedState As Boolean
    Set(value As Boolean)
      _計算設定ChangedState = value
    End Set
    Get
      Return _計算設定ChangedState
    End Get
  End Property

  Private _Row_計算設定詳細 As Row_KeisanSettei_Header
  ''' <summary>
  ''' Holds only a reference, so after Clone the original and the copy point to the same
  ''' Row_KeisanSettei_Header object.
  ''' </summary>
  Public Property Row_計算設定詳細 As Row_KeisanSettei_Header
    Set(value As Row_KeisanSettei_Header)
      _Row_計算設定詳細 = value
    End Set
    Get
      Return _Row_計算設定詳細
    End Get
  End Property


  ''' <summary>
  ''' Replaces the whole M900 string. The property setter announces T031_M900_M_予備8, and a second
  ''' notification under the name T031_M900_計算設定 reaches listeners watching that name after a
  ''' wholesale change.
  ''' </summary>
  Public Sub SetT031_M900_予備8(strM900 As String)
    T031_M900_M_予備8 = strM900
    OnPropertyChanged("T031_M900_計算設定")
  End Sub

  Private _T041_コードの置き換え As String
  ''' <summary>
  ''' Plain string with notification. It is independent of get計算設定_コード置き換え, which reads its setting
  ''' from the M900 string instead.
  ''' </summary>
  Public Property T041_コードの置き換え As String
    Set(value As String)
      _T041_コードの置き換え = value
      OnPropertyChanged("T041_コードの置き換え")
    End Set
    Get
      Return _T041_コードの置き換え
    End Get
  End Property


  ''' <summary>
  ''' Copies the four 発注者マスター key fields into a new row; the Catch turns any exception during
  ''' construction into Nothing, so callers have to check for Nothing.
  ''' </summary>
  Public Function get発注者マスター() As row_HaccyuusyaMaster
    Try
      Dim row_発注者マスター As New row_HaccyuusyaMaster With {
        .Kaisou_HyoujyunUser = T031_A035_発注者マスター_階層標準ユーザー,
        .Kaisou_ID = T031_A035_発注者マスター_階層ID,
        .HyoujyunUser = T031_A036_発注者マスター_標準ユーザー,
        .ID = T031_A036_発注者マスター_ID
        }
      Return row_発注者マスター
    Catch ex As Exception
      Return Nothing
    End Try
  End Function


  ''' <summary>
  ''' Combines the 計算設定マスター keys with a keyword taken from the パラメータセンタ設定 entry of the M900 string;
  ''' any failure along the way returns Nothing.
  ''' </summary>
  Public Function get計算設定マスター() As Row_KeisanSetteiMaster
    Try
      Dim row_計算設定マスター As New Row_KeisanSetteiMaster
      row_計算設定マスター.HyoujyunUser = T031_A042_計算設定マスター_標準ユーザー
      row_計算設定マスター.ID = T031_A042_計算設定マスター_ID
      Dim sd As New DalviLin
      Dim v1 = sd.PrmGet(T031_M900_M_予備8, "パラメータセンタ設定")
      ' Two-level lookup: the パラメータセンタ設定 text is passed to Get_dicserializeValue together with the
      ' section 基本入力設定 and the item 経費区分_絞込キーワード.
      row_計算設定マスター.経費区分_絞込キーワード = sd.Get_dicserializeValue(v1, "基本入力設定", "経費区分_絞込キーワード")
      ' The raw keyword is overwritten with its KeywordHenkanToKey result, so the returned row
      ' carries only the converted form.
      row_計算設定マスター.経費区分_絞込キーワード = sd.KeywordHenkanToKey(row_計算設定マスター.経費区分_絞込キーワード)
      Return row_計算設定マスター
    Catch ex As Exception
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Follows the same lookup path as get計算設定マスター, with section 基礎単価機能設定 and item コードの置き換え, but it
  ''' has no Try/Catch, so exceptions reach the caller.
  ''' </summary>
  Public Function get計算設定_コード置き換え() As String
    Dim sd As New DalviLin
    Dim v1 = sd.PrmGet(T031_M900_M_予備8, "パラメータセンタ設定")
    Return sd.Get_dicserializeValue(v1, "基礎単価機能設定", "コードの置き換え")
  End Function


  ''' <summary>
  ''' Maps the 経費区分 fields onto a master row, sending 対象年月日 into the row's 歩掛年月日 rather than
  ''' T031_D000_歩掛年月日; any exception yields Nothing.
  ''' </summary>
  Public Function get経費区分マスター() As Row_KeihikubunMaster
    Try
      Dim row_経費区分マスター As New Row_KeihikubunMaster With {
        .Kaisou_HyoujyunUser = T031_A044_経費区分マスター_階層標準ユーザー,
        .Kaisou_ID = T031_A044_経費区分マスター_階層ID,
        .HyoujyunUser = T031_A007_経費区分マスター_標準ユーザー,
        .ID = T031_A001_経費区分マスター_ID,
        .Name = T031_A011_経費区分マスター_名称,
        .Kikaku = T031_A012_経費区分マスター_規格,
        .歩掛年月日 = T031_D001_経費区分マスター_対象年月日
        }
      Return row_経費区分マスター
    Catch ex As Exception
      Return Nothing
    End Try
  End Function


  Public Function Clone() As Row_T031_設計書_積算
    ' MemberwiseClone copies every field shallowly, the event's delegate field included, so
    ' handlers attached to the original also receive notifications raised by the copy, and
    ' reference members such as Row_計算設定詳細 stay shared.
    Dim otherObject As Row_T031_設計書_積算 = Me.MemberwiseClone()
    ' Only the two dictionaries are rebuilt, by copying their pairs into new instances, so later
    ' edits to one row's dictionary do not show in the other. The String values themselves are
    ' shared, which cannot leak changes because strings are immutable. A Nothing dictionary stays
    ' Nothing in the copy.
    If Me._T031_単価詳細設定_基礎01_20 IsNot Nothing Then
      otherObject._T031_単価詳細設定_基礎01_20 = Me._T031_単価詳細設定_基礎01_20.Select(Function(x) x).ToDictionary(Function(n) n.Key, Function(n) n.Value)
    End If
    If Me._T031_単価詳細設定_損料01_10 IsNot Nothing Then
      otherObject._T031_単価詳細設定_損料01_10 = Me._T031_単価詳細設定_損料01_10.Select(Function(x) x).ToDictionary(Function(n) n.Key, Function(n) n.Value)
    End If
    Return otherObject
  End Function

End Class
