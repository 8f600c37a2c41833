Imports FenleTra

Imports System.ComponentModel.DataAnnotations
Imports FenleTra.Utils
Imports FenleTra.Statistics

''' <summary>
''' Wraps one DataSet_Sagyo.U030Row. Every property except L000 follows the same pattern: while a
''' row is attached, a read goes to the row; a write always updates the backing field and is also
''' passed to SetDataRowValue.
''' </summary>
Public Class Row_U030
  Inherits Row_Base
  '---------------------------------------------------------------------
  Public Sub New()
    ' No row is attached here. Each property therefore returns only what was last assigned to it:
    ' Nothing for the String, Byte() and Nullable members, and False for the Y flags.
    L000 = 0
  End Sub
  '-------------------------------------------------------------------------------
  Public Sub New(ByVal dr_U030 As DataSet_Sagyo.U030Row)
    ' L000 is copied once from L000_設計書No. It is an auto-property with no SetDataRowValue call, so
    ' later changes to that column do not reach L000, and assigning L000 does not change the row.
    L000 = dr_U030.L000_設計書No
    ' From here on, every getter re-reads its column on each access. A value assigned through a
    ' setter is only seen again if the row holds it afterwards.
    OriginalDataRow = dr_U030
  End Sub
  '---------------------------------------------------------------------
  Public Property L000 As Integer
  '---------------------------------------------------------------------
  Public Property A008 As String
    Get
      ' The cached field is refreshed on every read while attached. It is the sole source of the
      ' value only when OriginalDataRow is Nothing.
      If OriginalDataRow IsNot Nothing Then
        ' The literal is the column name handed to the row accessors. The property name and the
        ' literal are separate strings, so keep the literal in step with the U030 table if either
        ' one is renamed.
        _A008 = GetDataRowValue(Of String)("A008")
      End If
      ' While detached and never assigned, _A008 still holds its default of Nothing, so a caller
      ' that expects text must check for Nothing before using the result.
      Return _A008
    End Get
    Set(value As String)
      ' The field is assigned before the row is touched. With no row attached, this field alone
      ' holds the value.
      _A008 = value
      ' If SetDataRowValue throws, _A008 already holds the new value. While attached, the next
      ' read replaces it with the row's value, so the failed write stops showing through the
      ' getter.
      SetDataRowValue("A008", value)
    End Set
  End Property
  Private _A008 As String
  '---------------------------------------------------------------------
  Public Property A010 As String
    Get
      ' The test runs on every access rather than once, so the getter follows whatever
      ' OriginalDataRow holds at the moment of the call.
      If OriginalDataRow IsNot Nothing Then
        _A010 = GetDataRowValue(Of String)("A010")
      End If
      ' If OriginalDataRow is ever Nothing after a row was attached, this returns the last value
      ' read from the row or assigned. It does not fall back to a fresh default.
      Return _A010
    End Get
    Set(value As String)
      _A010 = value
      ' The string goes to SetDataRowValue exactly as given. This class does no trimming, no
      ' length check and no Nothing-to-empty conversion first.
      SetDataRowValue("A010", value)
    End Set
  End Property
  Private _A010 As String
  '---------------------------------------------------------------------
  Public Property A011 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Each getter reads only its own column. A011 never consults A010 or any other property,
        ' so the A properties can be read or set in any order.
        _A011 = GetDataRowValue(Of String)("A011")
      End If
      ' A String is immutable, so a caller holding the returned value cannot alter _A011 through
      ' it.
      Return _A011
    End Get
    Set(value As String)
      _A011 = value
      ' Assigning the same value twice still calls SetDataRowValue twice, because no comparison
      ' with the current value is made here.
      SetDataRowValue("A011", value)
    End Set
  End Property
  Private _A011 As String
  '---------------------------------------------------------------------
  Public Property A012 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' This path never calls SetDataRowValue, so reading A012 leaves the row as it was.
        _A012 = GetDataRowValue(Of String)("A012")
      End If
      Return _A012
    End Get
    Set(value As String)
      _A012 = value
      ' The literal here must match the one the getter reads. Otherwise a write would land in a
      ' different column from the one read back.
      SetDataRowValue("A012", value)
    End Set
  End Property
  Private _A012 As String
  '---------------------------------------------------------------------
  Public Property A013 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _A013 = GetDataRowValue(Of String)("A013")
      End If
      Return _A013
    End Get
    Set(value As String)
      _A013 = value
      ' Setting A013 touches neither L000 nor any other property. Each setter in this class writes
      ' exactly one column.
      SetDataRowValue("A013", value)
    End Set
  End Property
  Private _A013 As String
  '---------------------------------------------------------------------
  Public Property A015 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' A015 to A020 carry no summary and follow A008 exactly. Only the column literal differs
        ' from one property to the next.
        _A015 = GetDataRowValue(Of String)("A015")
      End If
      Return _A015
    End Get
    Set(value As String)
      _A015 = value
      SetDataRowValue("A015", value)
    End Set
  End Property
  Private _A015 As String
  '---------------------------------------------------------------------
  Public Property A016 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _A016 = GetDataRowValue(Of String)("A016")
      End If
      Return _A016
    End Get
    Set(value As String)
      _A016 = value
      SetDataRowValue("A016", value)
    End Set
  End Property
  Private _A016 As String
  '---------------------------------------------------------------------
  Public Property A017 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _A017 = GetDataRowValue(Of String)("A017")
      End If
      Return _A017
    End Get
    Set(value As String)
      _A017 = value
      SetDataRowValue("A017", value)
    End Set
  End Property
  Private _A017 As String
  '---------------------------------------------------------------------
  Public Property A020 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' A020 is the last A property without a summary. A021 onward have summaries but are
        ' handled the same way.
        _A020 = GetDataRowValue(Of String)("A020")
      End If
      Return _A020
    End Get
    Set(value As String)
      _A020 = value
      SetDataRowValue("A020", value)
    End Set
  End Property
  Private _A020 As String

  ''' <summary>失注検討表の書式Noを参照します。(中継用)</summary>
  Public Property A021 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Nothing in this class links A021 to L010, although both summaries name 失注検討表. Each is
        ' read and written on its own.
        _A021 = GetDataRowValue(Of String)("A021")
      End If
      Return _A021
    End Get
    Set(value As String)
      _A021 = value
      ' Assigning A021 changes no flag, so keeping a format number consistent with its L flag is
      ' left to callers.
      SetDataRowValue("A021", value)
    End Set
  End Property
  Private _A021 As String
  '---------------------------------------------------------------------
  ''' <summary>見積書の書式Noを参照します。</summary>
  Public Property A022 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' By its summary this pairs with L011, yet the two are independent columns. A022 can hold
        ' a value while L011 is Nothing or zero.
        _A022 = GetDataRowValue(Of String)("A022")
      End If
      Return _A022
    End Get
    Set(value As String)
      _A022 = value
      SetDataRowValue("A022", value)
    End Set
  End Property
  Private _A022 As String
  '---------------------------------------------------------------------
  ''' <summary>共通記録表の書式NO (中継用)</summary>
  Public Property A023 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' A023 and A035 both mention 共通記録表 in their summaries, as do L012 and L027. They are four
        ' separate columns, and a write to one leaves the others unchanged.
        _A023 = GetDataRowValue(Of String)("A023")
      End If
      Return _A023
    End Get
    Set(value As String)
      _A023 = value
      SetDataRowValue("A023", value)
    End Set
  End Property
  Private _A023 As String
  '---------------------------------------------------------------------
  ''' <summary>見積原価計算書の書式Noを参照します。(中継用)</summary>
  Public Property A024 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The value is a String, so a format number arrives as text and is not parsed or
        ' range-checked here.
        _A024 = GetDataRowValue(Of String)("A024")
      End If
      Return _A024
    End Get
    Set(value As String)
      _A024 = value
      SetDataRowValue("A024", value)
    End Set
  End Property
  Private _A024 As String
  '---------------------------------------------------------------------
  ''' <summary>入札内訳書の書式Noを参照します。</summary>
  Public Property A025 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' By its summary this relates to L014, but the getter does not consult L014. A025 is
        ' returned whether or not that flag is set.
        _A025 = GetDataRowValue(Of String)("A025")
      End If
      Return _A025
    End Get
    Set(value As String)
      _A025 = value
      SetDataRowValue("A025", value)
    End Set
  End Property
  Private _A025 As String
  '---------------------------------------------------------------------
  ''' <summary>入札時積算内訳書の書式Noを参照します。</summary>
  Public Property A026 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _A026 = GetDataRowValue(Of String)("A026")
      End If
      Return _A026
    End Get
    Set(value As String)
      _A026 = value
      SetDataRowValue("A026", value)
    End Set
  End Property
  Private _A026 As String
  '---------------------------------------------------------------------
  ''' <summary>契約時積算内訳書の書式Noを参照します。</summary>
  Public Property A027 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' By its summary this matches L020. The value passes through as text with no format check.
        _A027 = GetDataRowValue(Of String)("A027")
      End If
      Return _A027
    End Get
    Set(value As String)
      _A027 = value
      SetDataRowValue("A027", value)
    End Set
  End Property
  Private _A027 As String
  '---------------------------------------------------------------------
  ''' <summary>実行予算書の書式Noを参照します。</summary>
  Public Property A028 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The summary topic is shared with L021 and with the I012 category, but none of those
        ' properties is read when A028 is.
        _A028 = GetDataRowValue(Of String)("A028")
      End If
      Return _A028
    End Get
    Set(value As String)
      _A028 = value
      SetDataRowValue("A028", value)
    End Set
  End Property
  Private _A028 As String
  '---------------------------------------------------------------------
  ''' <summary>実行予算書 (売上高調整用作業) を参照します。</summary>
  Public Property A029 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The summary names the same work as I013's category 30. They are separate columns read
        ' through different type arguments: String here and Short there.
        _A029 = GetDataRowValue(Of String)("A029")
      End If
      Return _A029
    End Get
    Set(value As String)
      _A029 = value
      SetDataRowValue("A029", value)
    End Set
  End Property
  Private _A029 As String
  '---------------------------------------------------------------------
  ''' <summary>入金データの書式Noを参照します。</summary>
  Public Property A030 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' By its summary this matches L022, and like the others it is read and written
        ' independently.
        _A030 = GetDataRowValue(Of String)("A030")
      End If
      Return _A030
    End Get
    Set(value As String)
      _A030 = value
      SetDataRowValue("A030", value)
    End Set
  End Property
  Private _A030 As String
  '---------------------------------------------------------------------
  ''' <summary>グルーピングデータの書式Noを参照します。</summary>
  Public Property A031 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _A031 = GetDataRowValue(Of String)("A031")
      End If
      Return _A031
    End Get
    Set(value As String)
      _A031 = value
      SetDataRowValue("A031", value)
    End Set
  End Property
  Private _A031 As String
  '---------------------------------------------------------------------
  ''' <summary>CP-IS用データCSVデータの書式Noを参照します。(中継用)</summary>
  Public Property A032 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' By its summary this pairs with L024. Only the A032 column is involved in this getter and
        ' setter.
        _A032 = GetDataRowValue(Of String)("A032")
      End If
      Return _A032
    End Get
    Set(value As String)
      _A032 = value
      SetDataRowValue("A032", value)
    End Set
  End Property
  Private _A032 As String
  '---------------------------------------------------------------------
  ''' <summary>FAX確認書の書式Noを参照します。</summary>
  Public Property A033 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' By its summary this pairs with L025, and nothing here ties the two together.
        _A033 = GetDataRowValue(Of String)("A033")
      End If
      Return _A033
    End Get
    Set(value As String)
      _A033 = value
      SetDataRowValue("A033", value)
    End Set
  End Property
  Private _A033 As String
  '---------------------------------------------------------------------
  ''' <summary>納品書の書式Noを参照します。</summary>
  Public Property A034 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' By its summary this pairs with L026, and nothing here ties the two together.
        _A034 = GetDataRowValue(Of String)("A034")
      End If
      Return _A034
    End Get
    Set(value As String)
      _A034 = value
      SetDataRowValue("A034", value)
    End Set
  End Property
  Private _A034 As String
  '---------------------------------------------------------------------
  ''' <summary>共通記録表の書式Noを参照します。</summary>
  Public Property A035 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' This is the last A property. It shares a summary topic with A023 but not a column.
        _A035 = GetDataRowValue(Of String)("A035")
      End If
      Return _A035
    End Get
    Set(value As String)
      _A035 = value
      ' This write goes to the A035 column only, never to A023.
      SetDataRowValue("A035", value)
    End Set
  End Property
  Private _A035 As String
  '---------------------------------------------------------------------
  ''' <summary>積算を行っているか</summary>
  Public Property Y010 As Boolean
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The Y columns are read as plain Boolean. While attached, the getter returns True or
        ' False from the row rather than the cached field.
        _Y010 = GetDataRowValue(Of Boolean)("Y010")
      End If
      ' While detached this is False until assigned, which cannot be told apart from an explicit
      ' False.
      Return _Y010
    End Get
    Set(value As Boolean)
      _Y010 = value
      ' A Boolean cannot hold Nothing, so every write passes either True or False on to the row.
      SetDataRowValue("Y010", value)
    End Set
  End Property
  Private _Y010 As Boolean
  '---------------------------------------------------------------------
  ''' <summary>作業計画を行っているか</summary>
  Public Property Y011 As Boolean
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The property type leaves no way to report an absent value. Whatever the accessor returns
        ' is used directly as a Boolean.
        _Y011 = GetDataRowValue(Of Boolean)("Y011")
      End If
      Return _Y011
    End Get
    Set(value As Boolean)
      _Y011 = value
      SetDataRowValue("Y011", value)
    End Set
  End Property
  Private _Y011 As Boolean
  '---------------------------------------------------------------------
  ''' <summary>入札時積算を行っているか</summary>
  Public Property Y012 As Boolean
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Y012 and Y011 are independent flags, so setting one leaves the other as it was.
        _Y012 = GetDataRowValue(Of Boolean)("Y012")
      End If
      Return _Y012
    End Get
    Set(value As Boolean)
      _Y012 = value
      SetDataRowValue("Y012", value)
    End Set
  End Property
  Private _Y012 As Boolean
  '---------------------------------------------------------------------
  ''' <summary>契約時積算と実証予算を行っているか</summary>
  Public Property Y013 As Boolean
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The summary covers two activities, yet this is a single Boolean column. As far as this
        ' property shows, both are on or both are off.
        _Y013 = GetDataRowValue(Of Boolean)("Y013")
      End If
      Return _Y013
    End Get
    Set(value As Boolean)
      _Y013 = value
      SetDataRowValue("Y013", value)
    End Set
  End Property
  Private _Y013 As Boolean
  '---------------------------------------------------------------------
  ''' <summary>作業選択画面の設定</summary>
  Public Property E010 As Byte()
    Get
      If OriginalDataRow IsNot Nothing Then
        ' _E010 receives the array reference the accessor yields, and the getter hands out that
        ' same reference. A caller that modifies the returned array therefore also changes the
        ' contents of _E010.
        _E010 = GetDataRowValue(Of Byte())("E010")
      End If
      ' Nothing is returned while detached and unassigned, so test for Nothing before reading
      ' Length or indexing.
      Return _E010
    End Get
    Set(value As Byte())
      ' Only the reference is stored. Changing the caller's array after this assignment also
      ' changes what _E010 holds, and the getter returns that while detached.
      _E010 = value
      SetDataRowValue("E010", value)
    End Set
  End Property
  Private _E010 As Byte()
  '---------------------------------------------------------------------
  Public Property D010 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The D and C columns use the nullable accessor. The cached field is overwritten on each
        ' read, so assigning a value and then reading it returns whatever the row reports, not the
        ' assigned value itself.
        _D010 = GetDataRowNullableValue(Of DateTime)("D010")
      End If
      ' In VB, comparing this with another Nullable(Of DateTime) by = yields Nothing when either
      ' side lacks a value, and an If treats that result as False.
      Return _D010
    End Get
    Set(value As Nullable(Of DateTime))
      _D010 = value
      SetDataRowValue("D010", value)
    End Set
  End Property
  Private _D010 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D011 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The Nullable(Of DateTime) from the accessor is stored without conversion. No rounding
        ' happens here, unlike the L columns.
        _D011 = GetDataRowNullableValue(Of DateTime)("D011")
      End If
      ' Nothing is returned at least while detached and unassigned. Test HasValue before reading
      ' Value, which throws InvalidOperationException on an empty Nullable.
      Return _D011
    End Get
    Set(value As Nullable(Of DateTime))
      _D011 = value
      SetDataRowValue("D011", value)
    End Set
  End Property
  Private _D011 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D012 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Time of day and DateTimeKind are kept as the row or caller supplied them. Nothing here
        ' truncates to a date or converts time zones.
        _D012 = GetDataRowNullableValue(Of DateTime)("D012")
      End If
      Return _D012
    End Get
    Set(value As Nullable(Of DateTime))
      _D012 = value
      ' Passing Nothing clears _D012 and forwards an empty Nullable. How the row stores that is
      ' decided by SetDataRowValue.
      SetDataRowValue("D012", value)
    End Set
  End Property
  Private _D012 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D013 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' D011 to D020 repeat D010's pattern. None of them checks its order against another date
        ' column, so D013 may hold a date earlier than D012.
        _D013 = GetDataRowNullableValue(Of DateTime)("D013")
      End If
      Return _D013
    End Get
    Set(value As Nullable(Of DateTime))
      _D013 = value
      SetDataRowValue("D013", value)
    End Set
  End Property
  Private _D013 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D014 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        _D014 = GetDataRowNullableValue(Of DateTime)("D014")
      End If
      Return _D014
    End Get
    Set(value As Nullable(Of DateTime))
      _D014 = value
      SetDataRowValue("D014", value)
    End Set
  End Property
  Private _D014 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D015 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        _D015 = GetDataRowNullableValue(Of DateTime)("D015")
      End If
      Return _D015
    End Get
    Set(value As Nullable(Of DateTime))
      _D015 = value
      SetDataRowValue("D015", value)
    End Set
  End Property
  Private _D015 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D016 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Because the column is read on each access, a change to the D016 column made elsewhere
        ' shows up on the next read.
        _D016 = GetDataRowNullableValue(Of DateTime)("D016")
      End If
      Return _D016
    End Get
    Set(value As Nullable(Of DateTime))
      _D016 = value
      SetDataRowValue("D016", value)
    End Set
  End Property
  Private _D016 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D017 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        _D017 = GetDataRowNullableValue(Of DateTime)("D017")
      End If
      Return _D017
    End Get
    Set(value As Nullable(Of DateTime))
      _D017 = value
      SetDataRowValue("D017", value)
    End Set
  End Property
  Private _D017 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D018 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        _D018 = GetDataRowNullableValue(Of DateTime)("D018")
      End If
      Return _D018
    End Get
    Set(value As Nullable(Of DateTime))
      _D018 = value
      SetDataRowValue("D018", value)
    End Set
  End Property
  Private _D018 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D019 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        _D019 = GetDataRowNullableValue(Of DateTime)("D019")
      End If
      Return _D019
    End Get
    Set(value As Nullable(Of DateTime))
      _D019 = value
      SetDataRowValue("D019", value)
    End Set
  End Property
  Private _D019 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property D020 As Nullable(Of DateTime)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' This is the last D property. Like the others it has no default date, only Nothing while
        ' detached and unset.
        _D020 = GetDataRowNullableValue(Of DateTime)("D020")
      End If
      Return _D020
    End Get
    Set(value As Nullable(Of DateTime))
      _D020 = value
      SetDataRowValue("D020", value)
    End Set
  End Property
  Private _D020 As Nullable(Of DateTime)
  '---------------------------------------------------------------------
  Public Property C010 As Nullable(Of Decimal)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The value is read as Nullable(Of Decimal) into a field of the same type, so fractional
        ' digits are kept. For example, 1.25 stays 1.25, whereas an L property would return 1.
        _C010 = GetDataRowNullableValue(Of Decimal)("C010")
      End If
      Return _C010
    End Get
    Set(value As Nullable(Of Decimal))
      _C010 = value
      ' Decimal holds 28 or 29 significant digits in base ten, so amounts reach SetDataRowValue
      ' without the binary rounding a Double would add.
      SetDataRowValue("C010", value)
    End Set
  End Property
  Private _C010 As Nullable(Of Decimal)
  '---------------------------------------------------------------------
  Public Property C011 As Nullable(Of Decimal)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' C011 to C013 carry no summary and behave exactly like C010. They use the same nullable
        ' accessor as the D columns, with Decimal as the type argument.
        _C011 = GetDataRowNullableValue(Of Decimal)("C011")
      End If
      Return _C011
    End Get
    Set(value As Nullable(Of Decimal))
      _C011 = value
      SetDataRowValue("C011", value)
    End Set
  End Property
  Private _C011 As Nullable(Of Decimal)
  '---------------------------------------------------------------------
  Public Property C012 As Nullable(Of Decimal)
    Get
      If OriginalDataRow IsNot Nothing Then
        _C012 = GetDataRowNullableValue(Of Decimal)("C012")
      End If
      Return _C012
    End Get
    Set(value As Nullable(Of Decimal))
      _C012 = value
      SetDataRowValue("C012", value)
    End Set
  End Property
  Private _C012 As Nullable(Of Decimal)
  '---------------------------------------------------------------------
  Public Property C013 As Nullable(Of Decimal)
    Get
      If OriginalDataRow IsNot Nothing Then
        _C013 = GetDataRowNullableValue(Of Decimal)("C013")
      End If
      Return _C013
    End Get
    Set(value As Nullable(Of Decimal))
      _C013 = value
      SetDataRowValue("C013", value)
    End Set
  End Property
  Private _C013 As Nullable(Of Decimal)
  '---------------------------------------------------------------------
  ''' <summary>原価単価項目の採用区分 (入力用)</summary>
  Public Property C014 As Nullable(Of Decimal)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The summary calls this a 区分, yet it is typed Decimal. No code here limits it to whole
        ' numbers or to a fixed set of codes.
        _C014 = GetDataRowNullableValue(Of Decimal)("C014")
      End If
      Return _C014
    End Get
    Set(value As Nullable(Of Decimal))
      _C014 = value
      SetDataRowValue("C014", value)
    End Set
  End Property
  Private _C014 As Nullable(Of Decimal)
  '---------------------------------------------------------------------
  ''' <summary>新原価管理システム使用 (入力用)</summary>
  Public Property C015 As Nullable(Of Decimal)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' This is also a Decimal input value. The class does not interpret it, so any meaning of
        ' particular numbers lies with callers.
        _C015 = GetDataRowNullableValue(Of Decimal)("C015")
      End If
      Return _C015
    End Get
    Set(value As Nullable(Of Decimal))
      _C015 = value
      SetDataRowValue("C015", value)
    End Set
  End Property
  Private _C015 As Nullable(Of Decimal)
  '---------------------------------------------------------------------
  ''' <summary>実行予算書様式</summary>
  Public Property L001 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The L columns are read as Nullable(Of Decimal) and narrowed implicitly to Nullable(Of
        ' Integer). VB rounds half to even here, so 2.5 becomes 2 and 3.5 becomes 4. A value
        ' outside the Integer range raises an overflow on the read. Nothing stays Nothing.
        _L001 = GetDataRowNullableValue(Of Decimal)("L001")
      End If
      ' This returns the narrowed Integer. The Decimal read from the row is not kept, so its
      ' fractional part cannot be recovered through this object.
      Return _L001
    End Get
    Set(value As Nullable(Of Integer))
      _L001 = value
      ' The setter passes Nullable(Of Integer), while the getter expects the column to come back
      ' as Decimal. A round trip only returns the same number if the row holds it as a whole
      ' value.
      SetDataRowValue("L001", value)
    End Set
  End Property
  Private _L001 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>失注検討表を使用しているか</summary>
  Public Property L010 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Same Decimal-to-Integer narrowing as L001: a fractional value read from the column is
        ' rounded half to even before it is returned.
        _L010 = GetDataRowNullableValue(Of Decimal)("L010")
      End If
      Return _L010
    End Get
    Set(value As Nullable(Of Integer))
      _L010 = value
      ' An Integer always widens to Decimal exactly, so any value written here can be held in the
      ' Decimal type the getter reads back.
      SetDataRowValue("L010", value)
    End Set
  End Property
  Private _L010 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>見積書を使用しているか</summary>
  Public Property L011 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Traced: a row value of 1.5 returns 2, 0.5 returns 0 and -1.5 returns -2, because the
        ' conversion rounds to the nearest even integer.
        _L011 = GetDataRowNullableValue(Of Decimal)("L011")
      End If
      Return _L011
    End Get
    Set(value As Nullable(Of Integer))
      _L011 = value
      SetDataRowValue("L011", value)
    End Set
  End Property
  Private _L011 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>共通記録表を使用しているか</summary>
  Public Property L012 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' A column value of 2147483648 does not fit an Integer, so this read throws instead of
        ' returning. Values from -2147483648 to 2147483647 pass.
        _L012 = GetDataRowNullableValue(Of Decimal)("L012")
      End If
      Return _L012
    End Get
    Set(value As Nullable(Of Integer))
      _L012 = value
      SetDataRowValue("L012", value)
    End Set
  End Property
  Private _L012 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>見積原価計算書を使用しているか</summary>
  Public Property L013 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Whole values such as 0 and 1 pass through unchanged. The narrowing only alters numbers
        ' that have a fractional part.
        _L013 = GetDataRowNullableValue(Of Decimal)("L013")
      End If
      Return _L013
    End Get
    Set(value As Nullable(Of Integer))
      _L013 = value
      SetDataRowValue("L013", value)
    End Set
  End Property
  Private _L013 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>入札内訳書を使用しているか</summary>
  Public Property L014 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The summary reads as yes or no, but the property is Nullable(Of Integer). It can be
        ' Nothing or any whole number, and no code here maps it to a Boolean.
        _L014 = GetDataRowNullableValue(Of Decimal)("L014")
      End If
      Return _L014
    End Get
    Set(value As Nullable(Of Integer))
      _L014 = value
      SetDataRowValue("L014", value)
    End Set
  End Property
  Private _L014 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>入札時積算内訳書を使用しているか</summary>
  Public Property L015 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        _L015 = GetDataRowNullableValue(Of Decimal)("L015")
      End If
      Return _L015
    End Get
    Set(value As Nullable(Of Integer))
      _L015 = value
      SetDataRowValue("L015", value)
    End Set
  End Property
  Private _L015 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>契約時積算内訳書を使用しているか</summary>
  Public Property L020 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        _L020 = GetDataRowNullableValue(Of Decimal)("L020")
      End If
      Return _L020
    End Get
    Set(value As Nullable(Of Integer))
      _L020 = value
      SetDataRowValue("L020", value)
    End Set
  End Property
  Private _L020 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>実行予算書を使用しているか</summary>
  Public Property L021 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The narrowing runs on every read, so each access repeats the Decimal conversion and the
        ' range check.
        _L021 = GetDataRowNullableValue(Of Decimal)("L021")
      End If
      Return _L021
    End Get
    Set(value As Nullable(Of Integer))
      _L021 = value
      SetDataRowValue("L021", value)
    End Set
  End Property
  Private _L021 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>入金データを使用しているか</summary>
  Public Property L022 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        _L022 = GetDataRowNullableValue(Of Decimal)("L022")
      End If
      Return _L022
    End Get
    Set(value As Nullable(Of Integer))
      _L022 = value
      SetDataRowValue("L022", value)
    End Set
  End Property
  Private _L022 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>グルーピングデータを使用しているか</summary>
  Public Property L023 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        _L023 = GetDataRowNullableValue(Of Decimal)("L023")
      End If
      Return _L023
    End Get
    Set(value As Nullable(Of Integer))
      _L023 = value
      SetDataRowValue("L023", value)
    End Set
  End Property
  Private _L023 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>CP-IS用データを使用しているか</summary>
  Public Property L024 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        _L024 = GetDataRowNullableValue(Of Decimal)("L024")
      End If
      Return _L024
    End Get
    Set(value As Nullable(Of Integer))
      _L024 = value
      SetDataRowValue("L024", value)
    End Set
  End Property
  Private _L024 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>FAX確認書を使用しているか(20180424)</summary>
  Public Property L025 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' L025 to L029 use the same Decimal read and Integer narrowing as L001, so the same
        ' half-to-even rule applies. For example, 4.5 is returned as 4.
        _L025 = GetDataRowNullableValue(Of Decimal)("L025")
      End If
      Return _L025
    End Get
    Set(value As Nullable(Of Integer))
      _L025 = value
      SetDataRowValue("L025", value)
    End Set
  End Property
  Private _L025 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>納品書を使用しているか(20180424)</summary>
  Public Property L026 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        _L026 = GetDataRowNullableValue(Of Decimal)("L026")
      End If
      Return _L026
    End Get
    Set(value As Nullable(Of Integer))
      _L026 = value
      SetDataRowValue("L026", value)
    End Set
  End Property
  Private _L026 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>共通記録表を使用しているか(20180621)</summary>
  Public Property L027 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' L027 and L012 share a summary topic but read different columns, so setting one leaves
        ' the other unchanged.
        _L027 = GetDataRowNullableValue(Of Decimal)("L027")
      End If
      Return _L027
    End Get
    Set(value As Nullable(Of Integer))
      _L027 = value
      SetDataRowValue("L027", value)
    End Set
  End Property
  Private _L027 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>失格判定時事後審査型総合評価落札方式行使用(20220322)</summary>
  Public Property L028 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The summary names a rule for a bidding method, but the class only stores the number. Any
        ' Integer or Nothing is accepted and returned.
        _L028 = GetDataRowNullableValue(Of Decimal)("L028")
      End If
      Return _L028
    End Get
    Set(value As Nullable(Of Integer))
      _L028 = value
      SetDataRowValue("L028", value)
    End Set
  End Property
  Private _L028 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>誓約書を使用しているか(20241030)</summary>
  Public Property L029 As Nullable(Of Integer)
    Get
      If OriginalDataRow IsNot Nothing Then
        _L029 = GetDataRowNullableValue(Of Decimal)("L029")
      End If
      Return _L029
    End Get
    Set(value As Nullable(Of Integer))
      _L029 = value
      ' This forwards Nullable(Of Integer), as every L setter does, which differs from the Decimal
      ' type the getter reads.
      SetDataRowValue("L029", value)
    End Set
  End Property
  Private _L029 As Nullable(Of Integer)
  '---------------------------------------------------------------------
  ''' <summary>原価管理台帳兼実行予算書区分</summary>
  Public Property I000 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Unlike the D, C and L columns, this uses the non-nullable accessor. The resulting Short
        ' is wrapped in a Nullable that has a value.
        _I000 = GetDataRowValue(Of Short)("I000")
      End If
      ' While attached, HasValue is True after every read. For example, a row value of 0 comes
      ' back as 0, not as Nothing.
      Return _I000
    End Get
    Set(value As Nullable(Of Short))
      ' Assigning Nothing while attached clears the field, but the next read replaces it with the
      ' Short from the row. The property shows Nothing only while no row is attached.
      _I000 = value
      SetDataRowValue("I000", value)
    End Set
  End Property
  Private _I000 As Nullable(Of Short)
  '---------------------------------------------------------------------
  Private dicI000 As Dictionary(Of String, Short)
  '---------------------------------------------------------------------
  ''' <summary>入力支援区分</summary>
  Public Property I010 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Read as a plain Short, as for I000, so a null result is only possible while detached.
        _I010 = GetDataRowValue(Of Short)("I010")
      End If
      ' The value is a Short, so only -32768 to 32767 can be returned, and larger category numbers
      ' cannot be represented.
      Return _I010
    End Get
    Set(value As Nullable(Of Short))
      _I010 = value
      SetDataRowValue("I010", value)
    End Set
  End Property
  Private _I010 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>支援区分 (10:契約時積算内訳書)</summary>
  Public Property I011 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Read as a plain Short. The number in the summary (10) labels this category and is not a
        ' default value.
        _I011 = GetDataRowValue(Of Short)("I011")
      End If
      Return _I011
    End Get
    Set(value As Nullable(Of Short))
      _I011 = value
      ' Writing I011 leaves I010, I012 and I013 as they are. No code here keeps the 支援区分 columns
      ' consistent with one another.
      SetDataRowValue("I011", value)
    End Set
  End Property
  Private _I011 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>支援区分 (20:実行予算書)</summary>
  Public Property I012 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Read as a plain Short. The number in the summary (20) labels this category and is not a
        ' default value.
        _I012 = GetDataRowValue(Of Short)("I012")
      End If
      Return _I012
    End Get
    Set(value As Nullable(Of Short))
      _I012 = value
      SetDataRowValue("I012", value)
    End Set
  End Property
  Private _I012 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>支援区分 (30:売上高調整用作業) 実行予算書で行う</summary>
  Public Property I013 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' Read as a plain Short. The number in the summary (30) labels this category and is not a
        ' default value.
        _I013 = GetDataRowValue(Of Short)("I013")
      End If
      Return _I013
    End Get
    Set(value As Nullable(Of Short))
      _I013 = value
      SetDataRowValue("I013", value)
    End Set
  End Property
  Private _I013 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>予備</summary>
  Public Property I014 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The spare I014 to I019 columns follow the same plain-Short read as I000. They only
        ' become Nothing while no row is attached.
        _I014 = GetDataRowValue(Of Short)("I014")
      End If
      Return _I014
    End Get
    Set(value As Nullable(Of Short))
      _I014 = value
      SetDataRowValue("I014", value)
    End Set
  End Property
  Private _I014 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>予備</summary>
  Public Property I015 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        _I015 = GetDataRowValue(Of Short)("I015")
      End If
      Return _I015
    End Get
    Set(value As Nullable(Of Short))
      _I015 = value
      SetDataRowValue("I015", value)
    End Set
  End Property
  Private _I015 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>予備</summary>
  Public Property I016 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The spare columns are still fully wired to the row, so a write reaches SetDataRowValue
        ' like any other property.
        _I016 = GetDataRowValue(Of Short)("I016")
      End If
      Return _I016
    End Get
    Set(value As Nullable(Of Short))
      _I016 = value
      SetDataRowValue("I016", value)
    End Set
  End Property
  Private _I016 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>予備</summary>
  Public Property I017 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        _I017 = GetDataRowValue(Of Short)("I017")
      End If
      Return _I017
    End Get
    Set(value As Nullable(Of Short))
      _I017 = value
      SetDataRowValue("I017", value)
    End Set
  End Property
  Private _I017 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>予備</summary>
  Public Property I018 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        _I018 = GetDataRowValue(Of Short)("I018")
      End If
      Return _I018
    End Get
    Set(value As Nullable(Of Short))
      _I018 = value
      SetDataRowValue("I018", value)
    End Set
  End Property
  Private _I018 As Nullable(Of Short)
  '---------------------------------------------------------------------
  ''' <summary>予備</summary>
  Public Property I019 As Nullable(Of Short)
    Get
      If OriginalDataRow IsNot Nothing Then
        _I019 = GetDataRowValue(Of Short)("I019")
      End If
      Return _I019
    End Get
    Set(value As Nullable(Of Short))
      _I019 = value
      SetDataRowValue("I019", value)
    End Set
  End Property
  Private _I019 As Nullable(Of Short)
  '---------------------------------------------------------------------
  Public Property M010 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' The M columns are read as String through the non-nullable accessor, like the A columns.
        ' While attached, the cached field is always replaced by the row's value on read.
        _M010 = GetDataRowValue(Of String)("M010")
      End If
      Return _M010
    End Get
    Set(value As String)
      _M010 = value
      SetDataRowValue("M010", value)
    End Set
  End Property
  Private _M010 As String
  Private dicM000 As Dictionary(Of String, String)
  '---------------------------------------------------------------------
  Public Property M011 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' M011 to M015 follow M010. Any string, including Nothing or an empty one, is forwarded
        ' without checks.
        _M011 = GetDataRowValue(Of String)("M011")
      End If
      Return _M011
    End Get
    Set(value As String)
      _M011 = value
      ' Each M setter writes a single column. M011 does not update M010 or any later M column.
      SetDataRowValue("M011", value)
    End Set
  End Property
  Private _M011 As String
  '---------------------------------------------------------------------
  Public Property M012 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _M012 = GetDataRowValue(Of String)("M012")
      End If
      Return _M012
    End Get
    Set(value As String)
      _M012 = value
      SetDataRowValue("M012", value)
    End Set
  End Property
  Private _M012 As String
  '---------------------------------------------------------------------
  Public Property M013 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _M013 = GetDataRowValue(Of String)("M013")
      End If
      Return _M013
    End Get
    Set(value As String)
      _M013 = value
      SetDataRowValue("M013", value)
    End Set
  End Property
  Private _M013 As String
  '---------------------------------------------------------------------
  Public Property M014 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        _M014 = GetDataRowValue(Of String)("M014")
      End If
      Return _M014
    End Get
    Set(value As String)
      _M014 = value
      SetDataRowValue("M014", value)
    End Set
  End Property
  Private _M014 As String
  '---------------------------------------------------------------------
  Public Property M015 As String
    Get
      If OriginalDataRow IsNot Nothing Then
        ' M015 is the last column this class exposes. Another U030 column would need its own
        ' property, backing field and matching literal in the same pattern.
        _M015 = GetDataRowValue(Of String)("M015")
      End If
      Return _M015
    End Get
    Set(value As String)
      _M015 = value
      SetDataRowValue("M015", value)
    End Set
  End Property
  ''' <summary>
  ''' This is the backing field for M015, Nothing until a write or an attached read fills it.
  ''' </summary>
  Private _M015 As String
  '---------------------------------------------------------------------
End Class
