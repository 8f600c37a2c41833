' Row_T000_T040 is a bindable in-memory row whose columns carry the T000 and T040 prefixes, each
' held in a private backing field behind a public property. Every setter compares the new value
' with the stored one and raises PropertyChanged only when they differ, using the matching public
' column constant as the property name. Three text getters (T040_A011_名称, T040_A012_規格,
' T040_A016_明細備考) do not always return their own field: they first look in the T040_M032_M_予備1
' field, and a non-empty entry found there takes precedence over the stored value.
Imports System.ComponentModel

''' <summary>
''' Implements INotifyPropertyChanged so that bound views update when a setter changes a value.
''' Change notification is the only behaviour besides storage and the three substituting getters.
''' </summary>
Public Class Row_T000_T040
  Implements INotifyPropertyChanged

  ''' <summary>
  ''' Each constant holds exactly the name of the property it belongs to, and setters pass it to
  ''' NotifyPropertyChanged. Listeners that match on property names therefore see these strings.
  ''' Renaming a property without changing its constant would make notifications carry a name that
  ''' no longer exists.
  ''' </summary>
  Public Const columnT000_L000_設計書No As String = "T000_L000_設計書No"
  Public Const columnT000_L001_設計書階層積算No As String = "T000_L001_設計書階層積算No"
  Public Const columnT000_L002_設計書階層カウントNo As String = "T000_L002_設計書階層カウントNo"
  Public Const columnT000_L004_設計書階層親No As String = "T000_L004_設計書階層親No"
  Public Const columnT000_L003_設計書階層行 As String = "T000_L003_設計書階層行"
  Public Const columnT000_L005_設計書階引用ID As String = "T000_L005_設計書階引用ID"
  Public Const columnT000_M900_M_予備1 As String = "T000_M900_M_予備1"
  Public Const columnT040_L000_設計書No As String = "T040_L000_設計書No"
  Public Const columnT040_L001_積算No As String = "T040_L001_積算No"
  Public Const columnT040_L002_階層ID As String = "T040_L002_階層ID"
  Public Const columnT040_D000_対象年月日 As String = "T040_D000_対象年月日"
  Public Const columnT040_A004_ユーザーID As String = "T040_A004_ユーザーID"
  Public Const columnT040_A006_区分 As String = "T040_A006_区分"
  Public Const columnT040_A007_標準ユーザー As String = "T040_A007_標準ユーザー"
  Public Const columnT040_A008_Type As String = "T040_A008_Type"
  Public Const columnT040_A010_カナ名 As String = "T040_A010_カナ名"
  Public Const columnT040_A011_名称 As String = "T040_A011_名称"
  Public Const columnT040_A012_規格 As String = "T040_A012_規格"
  Public Const columnT040_A013_備考 As String = "T040_A013_備考"
  Public Const columnT040_A014_単位 As String = "T040_A014_単位"
  Public Const columnT040_A015_キーワード_経費明細_最低制限価格_調整変数 As String = "T040_A015_キーワード_経費明細_最低制限価格_調整変数"
  Public Const columnT040_A016_明細備考 As String = "T040_A016_明細備考"
  Public Const columnT040_A018_施工箇所_メモ As String = "T040_A018_施工箇所_メモ"
  Public Const columnT040_A019_施工方法等 As String = "T040_A019_施工方法等"
  Public Const columnT040_D010_更新日 As String = "T040_D010_更新日"
  Public Const columnT040_C010_数量 As String = "T040_C010_数量"
  Public Const columnT040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる As String = "T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる"
  Public Const columnT040_C012_金額 As String = "T040_C012_金額"
  Public Const columnT040_C020_係数 As String = "T040_C020_係数"
  Public Const columnT040_I010_被系 As String = "T040_I010_被系"
  Public Const columnT040_I011_集計 As String = "T040_I011_集計"
  Public Const columnT040_M032_M_予備1 As String = "T040_M032_M_予備1"
  Public Const columnT040_M033_労務費一括割増 As String = "T040_M033_労務費一括割増"
  Public Const columnT040_A040_明細ユーザー集計区分 As String = "T040_A040_明細ユーザー集計区分"
  Public Const columnT040_M900_M_予備2 As String = "T040_M900_M_予備2"

  ''' <summary>
  ''' The constructor does nothing. Starting values come from the field initializers: String.Empty
  ''' for text fields, and Nothing (HasValue False) for the nullable number and date fields.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Every setter in this class calls this with a column constant. Called with no argument, it
  ''' would raise the event with a Nothing name, which binding code conventionally reads as "all
  ''' properties changed".
  ''' </summary>
  Private Sub NotifyPropertyChanged(Optional propertyName As String = Nothing)
    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
  End Sub
  ''' <summary>
  ''' The event is raised synchronously on the thread that runs the setter, so handlers run before
  ''' the setter returns.
  ''' </summary>
  Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
  ''' <summary>
  ''' The T000 and T040 number fields are Nullable(Of Int32), so a missing database value can be
  ''' held as Nothing rather than 0.
  ''' </summary>
  Private _T000_L000_設計書No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書No
  ''' </summary>
  Public Property T000_L000_設計書No As System.Nullable(Of System.Int32)
    Get
      Return _T000_L000_設計書No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      ' Object.Equals boxes both nullables. Two Nothing values are equal, so assigning Nothing to
      ' a field that is already Nothing raises no event. Nothing and 0 are not equal: changing 0
      ' to Nothing notifies.
      If Not (Object.Equals(value, _T000_L000_設計書No)) Then
        _T000_L000_設計書No = value
        NotifyPropertyChanged(columnT000_L000_設計書No)
      End If
    End Set
  End Property

  Private _T000_L001_設計書階層積算No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層積算No
  ''' </summary>
  Public Property T000_L001_設計書階層積算No As System.Nullable(Of System.Int32)
    Get
      Return _T000_L001_設計書階層積算No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T000_L001_設計書階層積算No)) Then
        _T000_L001_設計書階層積算No = value
        NotifyPropertyChanged(columnT000_L001_設計書階層積算No)
      End If
    End Set
  End Property

  Private _T000_L002_設計書階層カウントNo As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層カウントNo
  ''' </summary>
  Public Property T000_L002_設計書階層カウントNo As System.Nullable(Of System.Int32)
    Get
      Return _T000_L002_設計書階層カウントNo
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T000_L002_設計書階層カウントNo)) Then
        _T000_L002_設計書階層カウントNo = value
        NotifyPropertyChanged(columnT000_L002_設計書階層カウントNo)
      End If
    End Set
  End Property

  Private _T000_L004_設計書階層親No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層親No
  ''' </summary>
  Public Property T000_L004_設計書階層親No As System.Nullable(Of System.Int32)
    Get
      Return _T000_L004_設計書階層親No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T000_L004_設計書階層親No)) Then
        _T000_L004_設計書階層親No = value
        NotifyPropertyChanged(columnT000_L004_設計書階層親No)
      End If
    End Set
  End Property

  Private _T000_L003_設計書階層行 As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層行
  ''' </summary>
  Public Property T000_L003_設計書階層行 As System.Nullable(Of System.Int32)
    Get
      Return _T000_L003_設計書階層行
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T000_L003_設計書階層行)) Then
        _T000_L003_設計書階層行 = value
        NotifyPropertyChanged(columnT000_L003_設計書階層行)
      End If
    End Set
  End Property

  Private _T000_L005_設計書階引用ID As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階引用ID
  ''' </summary>
  Public Property T000_L005_設計書階引用ID As System.Nullable(Of System.Int32)
    Get
      Return _T000_L005_設計書階引用ID
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T000_L005_設計書階引用ID)) Then
        _T000_L005_設計書階引用ID = value
        NotifyPropertyChanged(columnT000_L005_設計書階引用ID)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Text fields start as String.Empty, not Nothing. Assigning Nothing later still counts as a
  ''' change, because Object.Equals(Nothing, "") is False.
  ''' </summary>
  Private _T000_M900_M_予備1 As String = String.Empty
  ''' <summary>
  '''   右メニュー表示文字列(-1なら「目次｜」)
  ''' </summary>
  Public Property T000_M900_M_予備1 As String
    Get
      Return _T000_M900_M_予備1
    End Get

    Set(ByVal value As String)
      ' String comparison here is ordinal and case-sensitive. For example, changing "abc" to "ABC"
      ' raises PropertyChanged, while assigning the same text again does not.
      If Not (Object.Equals(value, _T000_M900_M_予備1)) Then
        _T000_M900_M_予備1 = value
        NotifyPropertyChanged(columnT000_M900_M_予備1)
      End If
    End Set
  End Property

  Private _T040_L000_設計書No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書No
  ''' </summary>
  Public Property T040_L000_設計書No As System.Nullable(Of System.Int32)
    Get
      Return _T040_L000_設計書No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T040_L000_設計書No)) Then
        _T040_L000_設計書No = value
        NotifyPropertyChanged(columnT040_L000_設計書No)
      End If
    End Set
  End Property

  Private _T040_L001_積算No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   積算No
  ''' </summary>
  Public Property T040_L001_積算No As System.Nullable(Of System.Int32)
    Get
      Return _T040_L001_積算No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T040_L001_積算No)) Then
        _T040_L001_積算No = value
        NotifyPropertyChanged(columnT040_L001_積算No)
      End If
    End Set
  End Property

  Private _T040_L002_階層ID As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   階層ID
  ''' </summary>
  Public Property T040_L002_階層ID As System.Nullable(Of System.Int32)
    Get
      Return _T040_L002_階層ID
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T040_L002_階層ID)) Then
        _T040_L002_階層ID = value
        NotifyPropertyChanged(columnT040_L002_階層ID)
      End If
    End Set
  End Property

  ''' <summary>
  ''' DateTime equality compares only the tick count. Assigning the same instant with a different
  ''' DateTimeKind therefore counts as unchanged and raises no event.
  ''' </summary>
  Private _T040_D000_対象年月日 As System.Nullable(Of System.DateTime)
  ''' <summary>
  '''   対象年月日
  ''' </summary>
  Public Property T040_D000_対象年月日 As System.Nullable(Of System.DateTime)
    Get
      Return _T040_D000_対象年月日
    End Get

    Set(ByVal value As System.Nullable(Of System.DateTime))
      If Not (Object.Equals(value, _T040_D000_対象年月日)) Then
        _T040_D000_対象年月日 = value
        NotifyPropertyChanged(columnT040_D000_対象年月日)
      End If
    End Set
  End Property

  Private _T040_A004_ユーザーID As String = String.Empty
  ''' <summary>
  '''   ユーザーID
  ''' </summary>
  Public Property T040_A004_ユーザーID As String
    Get
      Return _T040_A004_ユーザーID
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A004_ユーザーID)) Then
        _T040_A004_ユーザーID = value
        NotifyPropertyChanged(columnT040_A004_ユーザーID)
      End If
    End Set
  End Property

  Private _T040_A006_区分 As String = String.Empty
  ''' <summary>
  '''   区分= Clsbld20.V2_KBN_xxxx
  ''' </summary>
  Public Property T040_A006_区分 As String
    Get
      Return _T040_A006_区分
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A006_区分)) Then
        _T040_A006_区分 = value
        NotifyPropertyChanged(columnT040_A006_区分)
      End If
    End Set
  End Property

  Private _T040_A007_標準ユーザー As String = String.Empty
  ''' <summary>
  '''   変動のキー文字=標準ユーザーにて設定する
  ''' </summary>
  Public Property T040_A007_標準ユーザー As String
    Get
      Return _T040_A007_標準ユーザー
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A007_標準ユーザー)) Then
        _T040_A007_標準ユーザー = value
        NotifyPropertyChanged(columnT040_A007_標準ユーザー)
      End If
    End Set
  End Property

  Private _T040_A008_Type As String = String.Empty
  ''' <summary>
  '''   拾い用のType
  ''' </summary>
  Public Property T040_A008_Type As String
    Get
      Return _T040_A008_Type
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A008_Type)) Then
        _T040_A008_Type = value
        NotifyPropertyChanged(columnT040_A008_Type)
      End If
    End Set
  End Property

  Private _T040_A010_カナ名 As String = String.Empty
  ''' <summary>
  '''   ワンタッチ名称
  ''' </summary>
  Public Property T040_A010_カナ名 As String
    Get
      Return _T040_A010_カナ名
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A010_カナ名)) Then
        _T040_A010_カナ名 = value
        NotifyPropertyChanged(columnT040_A010_カナ名)
      End If
    End Set
  End Property

  Private _T040_A011_名称 As String = String.Empty
  ''' <summary>
  '''   名称
  ''' </summary>
  Public Property T040_A011_名称 As String
    Get
      ' The substitution reads the private field of T040_M032_M_予備1, not its property. That field
      ' starts as String.Empty, so this branch runs unless the field has been explicitly set to
      ' Nothing.
      If Me._T040_M032_M_予備1 IsNot Nothing Then
        ' A new DalviLin instance is created on every read of this property, so the lookup is
        ' repeated each time a binding or caller reads the value.
        Dim strD = New FenleTra.Common.ObraNex.DalviLin
        ' PrmGet receives the whole T040_M032_M_予備1 text together with the key "A011", which
        ' selects the entry for this column. The sibling getters use "A012" and "A016" in the same
        ' way.
        Dim temp As String = strD.PrmGet(Me._T040_M032_M_予備1, "A011")
        ' An empty or Nothing result means there is no entry, and control falls through to the
        ' stored field.
        If String.IsNullOrEmpty(temp) = False Then
          ' When an entry exists, the caller gets the KeywordHenkanToKey result for it, not
          ' _T040_A011_名称, even if that field holds text.
          Return strD.KeywordHenkanToKey(temp)
        End If
      End If
      Return _T040_A011_名称
    End Get

    Set(ByVal value As String)
      ' The setter compares against the backing field, not against what the getter returns. While
      ' a substitution is active, a set can change the stored field and raise an event, yet a
      ' following read still returns the substituted text.
      If Not (Object.Equals(value, _T040_A011_名称)) Then
        _T040_A011_名称 = value
        NotifyPropertyChanged(columnT040_A011_名称)
      End If
    End Set
  End Property

  Private _T040_A012_規格 As String = String.Empty
  ''' <summary>
  '''   規格
  ''' </summary>
  Public Property T040_A012_規格 As String
    Get
      ' Works like the 名称 getter, but asks for the "A012" entry and falls back to _T040_A012_規格.
      If Me._T040_M032_M_予備1 IsNot Nothing Then
        Dim strD = New FenleTra.Common.ObraNex.DalviLin
        Dim temp As String = strD.PrmGet(Me._T040_M032_M_予備1, "A012")
        If String.IsNullOrEmpty(temp) = False Then
          Return strD.KeywordHenkanToKey(temp)
        End If
      End If
      Return _T040_A012_規格
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A012_規格)) Then
        _T040_A012_規格 = value
        NotifyPropertyChanged(columnT040_A012_規格)
      End If
    End Set
  End Property

  Private _T040_A013_備考 As String = String.Empty
  ''' <summary>
  '''   備考
  ''' </summary>
  Public Property T040_A013_備考 As String
    Get
      Return _T040_A013_備考
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A013_備考)) Then
        _T040_A013_備考 = value
        NotifyPropertyChanged(columnT040_A013_備考)
      End If
    End Set
  End Property

  Private _T040_A014_単位 As String = String.Empty
  ''' <summary>
  '''   単位
  ''' </summary>
  Public Property T040_A014_単位 As String
    Get
      Return _T040_A014_単位
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A014_単位)) Then
        _T040_A014_単位 = value
        NotifyPropertyChanged(columnT040_A014_単位)
      End If
    End Set
  End Property

  Private _T040_A015_キーワード_経費明細_最低制限価格_調整変数 As String = String.Empty
  ''' <summary>
  '''   キーワード_経費明細_最低制限価格_調整変数
  ''' </summary>
  Public Property T040_A015_キーワード_経費明細_最低制限価格_調整変数 As String
    Get
      Return _T040_A015_キーワード_経費明細_最低制限価格_調整変数
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A015_キーワード_経費明細_最低制限価格_調整変数)) Then
        _T040_A015_キーワード_経費明細_最低制限価格_調整変数 = value
        NotifyPropertyChanged(columnT040_A015_キーワード_経費明細_最低制限価格_調整変数)
      End If
    End Set
  End Property

  Private _T040_A016_明細備考 As String = String.Empty
  ''' <summary>
  '''   明細備考
  ''' </summary>
  Public Property T040_A016_明細備考 As String
    Get
      ' Works like the 名称 getter, but asks for the "A016" entry and falls back to _T040_A016_明細備考.
      If Me._T040_M032_M_予備1 IsNot Nothing Then
        Dim strD = New FenleTra.Common.ObraNex.DalviLin
        Dim temp As String = strD.PrmGet(Me._T040_M032_M_予備1, "A016")
        If String.IsNullOrEmpty(temp) = False Then
          Return strD.KeywordHenkanToKey(temp)
        End If
      End If
      Return _T040_A016_明細備考
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A016_明細備考)) Then
        _T040_A016_明細備考 = value
        NotifyPropertyChanged(columnT040_A016_明細備考)
      End If
    End Set
  End Property

  Private _T040_A018_施工箇所_メモ As String = String.Empty
  ''' <summary>
  '''   施工箇所(メモ)
  ''' </summary>
  Public Property T040_A018_施工箇所_メモ As String
    Get
      Return _T040_A018_施工箇所_メモ
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A018_施工箇所_メモ)) Then
        _T040_A018_施工箇所_メモ = value
        NotifyPropertyChanged(columnT040_A018_施工箇所_メモ)
      End If
    End Set
  End Property

  Private _T040_A019_施工方法等 As String = String.Empty
  ''' <summary>
  '''   施工方法等
  ''' </summary>
  Public Property T040_A019_施工方法等 As String
    Get
      Return _T040_A019_施工方法等
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A019_施工方法等)) Then
        _T040_A019_施工方法等 = value
        NotifyPropertyChanged(columnT040_A019_施工方法等)
      End If
    End Set
  End Property

  Private _T040_D010_更新日 As System.Nullable(Of System.DateTime)
  ''' <summary>
  '''   更新日
  ''' </summary>
  Public Property T040_D010_更新日 As System.Nullable(Of System.DateTime)
    Get
      Return _T040_D010_更新日
    End Get

    Set(ByVal value As System.Nullable(Of System.DateTime))
      If Not (Object.Equals(value, _T040_D010_更新日)) Then
        _T040_D010_更新日 = value
        NotifyPropertyChanged(columnT040_D010_更新日)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Quantities, prices, amounts and coefficients are Nullable(Of Decimal), so money and quantities
  ''' keep exact decimal digits with no binary rounding.
  ''' </summary>
  Private _T040_C010_数量 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   数量
  ''' </summary>
  Public Property T040_C010_数量 As System.Nullable(Of System.Decimal)
    Get
      Return _T040_C010_数量
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      ' Decimal equality ignores scale. For example, replacing 1.0 with 1.00 counts as unchanged
      ' and raises no event, and the stored value keeps the scale of 1.0.
      If Not (Object.Equals(value, _T040_C010_数量)) Then
        _T040_C010_数量 = value
        NotifyPropertyChanged(columnT040_C010_数量)
      End If
    End Set
  End Property

  Private _T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる
  ''' </summary>
  Public Property T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる As System.Nullable(Of System.Decimal)
    Get
      Return _T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる)) Then
        _T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = value
        NotifyPropertyChanged(columnT040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる)
      End If
    End Set
  End Property

  Private _T040_C012_金額 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   金額
  ''' </summary>
  Public Property T040_C012_金額 As System.Nullable(Of System.Decimal)
    Get
      Return _T040_C012_金額
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _T040_C012_金額)) Then
        _T040_C012_金額 = value
        NotifyPropertyChanged(columnT040_C012_金額)
      End If
    End Set
  End Property

  Private _T040_C020_係数 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   係数
  ''' </summary>
  Public Property T040_C020_係数 As System.Nullable(Of System.Decimal)
    Get
      Return _T040_C020_係数
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _T040_C020_係数)) Then
        _T040_C020_係数 = value
        NotifyPropertyChanged(columnT040_C020_係数)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Both flag fields are Nullable(Of Int16), so Nothing, 0 and 2 are three distinct states for the
  ''' equality check.
  ''' </summary>
  Private _T040_I010_被系 As System.Nullable(Of System.Int16)
  ''' <summary>
  '''   取込元(2以外*未使用)
  ''' </summary>
  Public Property T040_I010_被系 As System.Nullable(Of System.Int16)
    Get
      Return _T040_I010_被系
    End Get

    Set(ByVal value As System.Nullable(Of System.Int16))
      If Not (Object.Equals(value, _T040_I010_被系)) Then
        _T040_I010_被系 = value
        NotifyPropertyChanged(columnT040_I010_被系)
      End If
    End Set
  End Property

  Private _T040_I011_集計 As System.Nullable(Of System.Int16)
  ''' <summary>
  '''   集計(2以外*未使用)
  ''' </summary>
  Public Property T040_I011_集計 As System.Nullable(Of System.Int16)
    Get
      Return _T040_I011_集計
    End Get

    Set(ByVal value As System.Nullable(Of System.Int16))
      If Not (Object.Equals(value, _T040_I011_集計)) Then
        _T040_I011_集計 = value
        NotifyPropertyChanged(columnT040_I011_集計)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Three getters (名称, 規格, 明細備考) read this field directly to decide what they return.
  ''' </summary>
  Private _T040_M032_M_予備1 As String = String.Empty
  ''' <summary>
  '''   属性
  ''' </summary>
  Public Property T040_M032_M_予備1 As String
    Get
      Return _T040_M032_M_予備1
    End Get

    Set(ByVal value As String)
      ' Only this column's name is raised here. Listeners of T040_A011_名称, T040_A012_規格 and
      ' T040_A016_明細備考 get no notification when this value alters what those getters return.
      If Not (Object.Equals(value, _T040_M032_M_予備1)) Then
        _T040_M032_M_予備1 = value
        NotifyPropertyChanged(columnT040_M032_M_予備1)
      End If
    End Set
  End Property

  Private _T040_M033_労務費一括割増 As String = String.Empty
  ''' <summary>
  '''   労務費一括割増
  ''' </summary>
  Public Property T040_M033_労務費一括割増 As String
    Get
      Return _T040_M033_労務費一括割増
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_M033_労務費一括割増)) Then
        _T040_M033_労務費一括割増 = value
        NotifyPropertyChanged(columnT040_M033_労務費一括割増)
      End If
    End Set
  End Property

  Private _T040_A040_明細ユーザー集計区分 As String = String.Empty
  ''' <summary>
  '''   明細ユーザー集計区分
  ''' </summary>
  Public Property T040_A040_明細ユーザー集計区分 As String
    Get
      Return _T040_A040_明細ユーザー集計区分
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_A040_明細ユーザー集計区分)) Then
        _T040_A040_明細ユーザー集計区分 = value
        NotifyPropertyChanged(columnT040_A040_明細ユーザー集計区分)
      End If
    End Set
  End Property

  Private _T040_M900_M_予備2 As String = String.Empty
  ''' <summary>
  '''   予備2
  ''' </summary>
  Public Property T040_M900_M_予備2 As String
    Get
      Return _T040_M900_M_予備2
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T040_M900_M_予備2)) Then
        _T040_M900_M_予備2 = value
        NotifyPropertyChanged(columnT040_M900_M_予備2)
      End If
    End Set
  End Property

End Class
