''' <summary>
''' Wraps one T131 row of DataSet_Hyoujyun as a typed object in which each property pairs a private
''' backing field with a DataSet column of the same name. When OriginalDataRow is set, every
''' property getter except L000 rereads its column through the base class helpers and refreshes its
''' field. The row therefore holds the current value and the field only the last one seen; without a
''' row, getters return whatever was last stored. Setters update the field first and then pass the
''' value to SetDataRowValue under the column name. The row-taking constructor fills L000 and L001
''' before it attaches the row.
''' </summary>
Public Class Row_T131
    Inherits Row_Base

#Region "_列挙型"


#End Region

#Region "Privateメンバー"
    '----------------------------------------------------------------------------------------------------
    'DataSetに定義されている項目です。
    '----------------------------------------------------------------------------------------------------

    Private _A008 As String
    ''' <summary>
    ''' The A fields hold String columns. Their numbering has gaps (no A009, A014, A018 or A019),
    ''' matching the property list below. A new column needs a field, a property and its column-name
    ''' string added together.
    ''' </summary>
    Private _A010 As String
    Private _A011 As String
    Private _A012 As String
    Private _A013 As String
    Private _A015 As String
    Private _A016 As String
    Private _A017 As String
    Private _A020 As String
    Private _A021 As String
    Private _A022 As String
    Private _A023 As String
    Private _A024 As String
    Private _A025 As String
    Private _A026 As String
    Private _A027 As String
    Private _A028 As String
    Private _A029 As String
    Private _A030 As String
    Private _A031 As String
    Private _A032 As String
    Private _A033 As String
    Private _A034 As String
    Private _A035 As String
    ''' <summary>
    ''' The Y fields are plain Boolean, not nullable, so without a row they read False until set.
    ''' None of these four can represent a missing value.
    ''' </summary>
    Private _Y010 As Boolean
    Private _Y011 As Boolean
    Private _Y012 As Boolean
    Private _Y013 As Boolean
    ''' <summary>
    ''' E010 holds a byte array. Without an attached row, the getter returns the same array
    ''' reference the setter received, so a caller that changes that array afterwards changes what
    ''' later reads return.
    ''' </summary>
    Private _E010 As Byte()
    ''' <summary>
    ''' The D fields are Date? and read through GetDataRowNullableValue rather than GetDataRowValue.
    ''' Their nullable type leaves room for Nothing even when a row is attached.
    ''' </summary>
    Private _D000 As Date?
    Private _D010 As Date?
    Private _D011 As Date?
    Private _D012 As Date?
    Private _D013 As Date?
    Private _D014 As Date?
    Private _D015 As Date?
    Private _D016 As Date?
    Private _D017 As Date?
    Private _D018 As Date?
    Private _D019 As Date?
    Private _D020 As Date?
    ''' <summary>
    ''' The C fields carry Decimal? values. They use the same read helper that the L group uses
    ''' before narrowing to Integer?.
    ''' </summary>
    Private _C010 As Decimal?
    Private _C011 As Decimal?
    Private _C012 As Decimal?
    Private _C013 As Decimal?
    Private _C014 As Decimal?
    Private _C015 As Decimal?
    ''' <summary>
    ''' Because _L001 is Public, callers can read the cached value without going through the L001
    ''' getter, its row lookup and its Decimal-to-Integer conversion. It reflects only the last get,
    ''' set or constructor assignment, not later changes in the row.
    ''' </summary>
    Public _L001 As Integer? ' 墨字では項目複数回参照するため、遅延ロード解除で対応
    ''' <summary>
    ''' The L fields are Integer?, but their getters read the columns as Decimal? and then convert.
    ''' The field type and the read type therefore differ; the L001 getter shows the conversion.
    ''' </summary>
    Private _L010 As Integer?
    Private _L011 As Integer?
    Private _L012 As Integer?
    Private _L013 As Integer?
    Private _L014 As Integer?
    Private _L015 As Integer?
    Private _L020 As Integer?
    Private _L021 As Integer?
    Private _L022 As Integer?
    Private _L023 As Integer?
    Private _L024 As Integer?
    Private _L025 As Integer?
    Private _L026 As Integer?
    Private _L027 As Integer?
    Private _L028 As Integer?
    Private _L029 As Integer?
    Private _I000 As Short?
    Private _I010 As Short?
    Private _I011 As Short?
    Private _I012 As Short?
    Private _I013 As Short?
    Private _I014 As Short?
    Private _I015 As Short?
    Private _I016 As Short?
    Private _I017 As Short?
    Private _I018 As Short?
    Private _I019 As Short?
    ''' <summary>
    ''' The M fields are Strings in three runs: M010–M015, M100–M119 and M150–M159. Each run is
    ''' handled exactly like the A group.
    ''' </summary>
    Private _M010 As String
    Private _M011 As String
    Private _M012 As String
    Private _M013 As String
    Private _M014 As String
    Private _M015 As String
    Private _M100 As String
    Private _M101 As String
    Private _M102 As String
    Private _M103 As String
    Private _M104 As String
    Private _M105 As String
    Private _M106 As String
    Private _M107 As String
    Private _M108 As String
    Private _M109 As String
    Private _M110 As String
    Private _M111 As String
    Private _M112 As String
    Private _M113 As String
    Private _M114 As String
    Private _M115 As String
    Private _M116 As String
    Private _M117 As String
    Private _M118 As String
    Private _M119 As String
    Private _M150 As String
    Private _M151 As String
    Private _M152 As String
    Private _M153 As String
    Private _M154 As String
    Private _M155 As String
    Private _M156 As String
    Private _M157 As String
    Private _M158 As String
    Private _M159 As String

    Private dicI000 As Dictionary(Of String, Short)
    Private dicM000 As Dictionary(Of String, String)



    '----------------------------------------------------------------------------------------------------
#End Region


#Region " コンストラクタ "

    ''' <summary>
    ''' Builds a detached object. L000 starts at 0 and this constructor does not assign
    ''' OriginalDataRow, so whether getters read a row depends only on what Row_Base leaves there.
    ''' Otherwise the getters return their backing fields, which start as Nothing, False or 0
    ''' according to their type.
    ''' </summary>
    Public Sub New()
        ' Assigning L000 goes through its property, which only stores _L000. No row write happens
        ' for it.
        Me.L000 = 0
    End Sub

    ''' <summary>
    ''' Attaches an existing T131Row, and the order of the steps matters. L000 and L001 are copied
    ''' from the typed row first, and only then is OriginalDataRow set; from that point every getter
    ''' except L000 reads from dr_T131.
    ''' </summary>
    Public Sub New(ByVal dr_T131 As DataSet_Hyoujyun.T131Row)
        ' L000 is copied from the typed column L000_設計書No and is held only in the field. Later
        ' edits to that column in the row are not seen through L000.
        Me.L000 = dr_T131.L000_設計書No
        ' The L001 setter runs here before this constructor assigns OriginalDataRow, so it stores
        ' _L001 and calls SetDataRowValue before the row is attached. Once the row is attached,
        ' the L001 getter ignores this cached value and rereads column L001.
        Me.L001 = dr_T131.L001_積算No
        ' From here on getters read the row. Passing Nothing for dr_T131 would already have thrown
        ' a NullReferenceException at the L000_設計書No access above.
        OriginalDataRow = dr_T131
    End Sub

#End Region

#Region " プロパティ "
    ''' <summary>
    ''' Backing field for the only property that has no link to the row.
    ''' </summary>
    Private _L000 As Integer
    ''' <summary>
    ''' The getter and setter touch nothing but _L000. L000 behaves the same whether or not a row is
    ''' attached and never writes back to the DataSet.
    ''' </summary>
    Public Property L000 As Integer
        Get

            Return _L000
        End Get
        Set(ByVal Value As Integer)

            ' There is no range check: any Integer is accepted, including the 0 from the
            ' parameterless constructor or a negative number.
            _L000 = Value

        End Set
    End Property

#End Region

#Region " プロパティ "
    ''' <summary>
    ''' This is the pattern for every row-backed property below. The getter refreshes the field from
    ''' the row only when OriginalDataRow is set, then returns the field. The same field therefore
    ''' serves as a cache when a row is attached and as the only storage when none is.
    ''' </summary>
    Public Property A008() As String
        Get
            ' The check looks at OriginalDataRow alone. An attached row always wins over any value
            ' held in _A008, including one just assigned through the setter.
            If OriginalDataRow IsNot Nothing Then
                ' This column key must match the one in the setter below. A different string in
                ' either place would send reads and writes to different columns.
                _A008 = GetDataRowValue(Of String)("A008")
            End If
            Return _A008
        End Get
        Set(ByVal Value As String)
            ' The field is assigned before the row write, so if SetDataRowValue throws, _A008
            ' already holds the new value. With a row attached, the next get overwrites it with
            ' whatever the row still contains.
            _A008 = Value
            SetDataRowValue("A008", Value)
        End Set
    End Property
    ''' <summary>
    ''' With no row attached, a get returns the last value assigned through this setter, or Nothing
    ''' if none was assigned.
    ''' </summary>
    Public Property A010() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A010 = GetDataRowValue(Of String)("A010")
            End If
            Return _A010
        End Get
        Set(ByVal Value As String)
            _A010 = Value
            SetDataRowValue("A010", Value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing is passed straight to SetDataRowValue. No String property in this class checks for
    ''' null or empty strings, so how Nothing is stored is decided by the base helper.
    ''' </summary>
    Public Property A011() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A011 = GetDataRowValue(Of String)("A011")
            End If
            Return _A011
        End Get
        Set(ByVal Value As String)
            _A011 = Value
            SetDataRowValue("A011", Value)
        End Set
    End Property
    Public Property A012() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A012 = GetDataRowValue(Of String)("A012")
            End If
            Return _A012
        End Get
        Set(ByVal Value As String)
            _A012 = Value
            SetDataRowValue("A012", Value)
        End Set
    End Property
    Public Property A013() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A013 = GetDataRowValue(Of String)("A013")
            End If
            Return _A013
        End Get
        Set(ByVal Value As String)
            _A013 = Value
            SetDataRowValue("A013", Value)
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes address the column only by its literal string. Renaming the property does
    ''' not rename the column, so the string has to be changed separately if the column changes.
    ''' </summary>
    Public Property A015() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A015 = GetDataRowValue(Of String)("A015")
            End If
            Return _A015
        End Get
        Set(ByVal Value As String)
            _A015 = Value
            SetDataRowValue("A015", Value)
        End Set
    End Property
    Public Property A016() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A016 = GetDataRowValue(Of String)("A016")
            End If
            Return _A016
        End Get
        Set(ByVal Value As String)
            _A016 = Value
            SetDataRowValue("A016", Value)
        End Set
    End Property
    Public Property A017() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A017 = GetDataRowValue(Of String)("A017")
            End If
            Return _A017
        End Get
        Set(ByVal Value As String)
            _A017 = Value
            SetDataRowValue("A017", Value)
        End Set
    End Property
    ''' <summary>
    ''' A020 starts the unbroken run A020–A035. After A017 the numbering jumps, so there is no A018
    ''' or A019 property to call.
    ''' </summary>
    Public Property A020() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A020 = GetDataRowValue(Of String)("A020")
            End If
            Return _A020
        End Get
        Set(ByVal Value As String)
            _A020 = Value
            SetDataRowValue("A020", Value)
        End Set
    End Property
    Public Property A021() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A021 = GetDataRowValue(Of String)("A021")
            End If
            Return _A021
        End Get
        Set(ByVal Value As String)
            _A021 = Value
            SetDataRowValue("A021", Value)
        End Set
    End Property
    Public Property A022() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A022 = GetDataRowValue(Of String)("A022")
            End If
            Return _A022
        End Get
        Set(ByVal Value As String)
            _A022 = Value
            SetDataRowValue("A022", Value)
        End Set
    End Property
    Public Property A023() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A023 = GetDataRowValue(Of String)("A023")
            End If
            Return _A023
        End Get
        Set(ByVal Value As String)
            _A023 = Value
            SetDataRowValue("A023", Value)
        End Set
    End Property
    ''' <summary>
    ''' With a row attached, each get also writes the field. Reading A024 therefore changes _A024,
    ''' even though callers see only the returned value.
    ''' </summary>
    Public Property A024() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A024 = GetDataRowValue(Of String)("A024")
            End If
            Return _A024
        End Get
        Set(ByVal Value As String)
            _A024 = Value
            SetDataRowValue("A024", Value)
        End Set
    End Property
    Public Property A025() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A025 = GetDataRowValue(Of String)("A025")
            End If
            Return _A025
        End Get
        Set(ByVal Value As String)
            _A025 = Value
            SetDataRowValue("A025", Value)
        End Set
    End Property
    Public Property A026() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A026 = GetDataRowValue(Of String)("A026")
            End If
            Return _A026
        End Get
        Set(ByVal Value As String)
            _A026 = Value
            SetDataRowValue("A026", Value)
        End Set
    End Property
    ''' <summary>
    ''' On a detached object the getter never reaches the base class helpers, so it cannot fail on a
    ''' missing column. Only attached objects depend on a column named A027 existing.
    ''' </summary>
    Public Property A027() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A027 = GetDataRowValue(Of String)("A027")
            End If
            Return _A027
        End Get
        Set(ByVal Value As String)
            _A027 = Value
            SetDataRowValue("A027", Value)
        End Set
    End Property
    Public Property A028() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A028 = GetDataRowValue(Of String)("A028")
            End If
            Return _A028
        End Get
        Set(ByVal Value As String)
            _A028 = Value
            SetDataRowValue("A028", Value)
        End Set
    End Property
    Public Property A029() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A029 = GetDataRowValue(Of String)("A029")
            End If
            Return _A029
        End Get
        Set(ByVal Value As String)
            _A029 = Value
            SetDataRowValue("A029", Value)
        End Set
    End Property
    Public Property A030() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A030 = GetDataRowValue(Of String)("A030")
            End If
            Return _A030
        End Get
        Set(ByVal Value As String)
            _A030 = Value
            SetDataRowValue("A030", Value)
        End Set
    End Property
    Public Property A031() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A031 = GetDataRowValue(Of String)("A031")
            End If
            Return _A031
        End Get
        Set(ByVal Value As String)
            _A031 = Value
            SetDataRowValue("A031", Value)
        End Set
    End Property
    Public Property A032() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A032 = GetDataRowValue(Of String)("A032")
            End If
            Return _A032
        End Get
        Set(ByVal Value As String)
            _A032 = Value
            SetDataRowValue("A032", Value)
        End Set
    End Property
    Public Property A033() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A033 = GetDataRowValue(Of String)("A033")
            End If
            Return _A033
        End Get
        Set(ByVal Value As String)
            _A033 = Value
            SetDataRowValue("A033", Value)
        End Set
    End Property
    Public Property A034() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A034 = GetDataRowValue(Of String)("A034")
            End If
            Return _A034
        End Get
        Set(ByVal Value As String)
            _A034 = Value
            SetDataRowValue("A034", Value)
        End Set
    End Property
    ''' <summary>
    ''' This is the last of the String A group. The Y group that follows uses the same pattern with
    ''' GetDataRowValue(Of Boolean).
    ''' </summary>
    Public Property A035() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A035 = GetDataRowValue(Of String)("A035")
            End If
            Return _A035
        End Get
        Set(ByVal Value As String)
            _A035 = Value
            SetDataRowValue("A035", Value)
        End Set
    End Property
    ''' <summary>
    ''' With a row attached, the result of GetDataRowValue(Of Boolean) goes into a non-nullable
    ''' field. Turning a database null into a Boolean is left entirely to that helper.
    ''' </summary>
    Public Property Y010() As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y010 = GetDataRowValue(Of Boolean)("Y010")
            End If
            Return _Y010
        End Get
        Set(ByVal Value As Boolean)
            ' Without a row, assigning False cannot be told apart from never assigning, because
            ' _Y010 starts as False.
            _Y010 = Value
            SetDataRowValue("Y010", Value)
        End Set
    End Property
    Public Property Y011() As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y011 = GetDataRowValue(Of Boolean)("Y011")
            End If
            Return _Y011
        End Get
        Set(ByVal Value As Boolean)
            _Y011 = Value
            SetDataRowValue("Y011", Value)
        End Set
    End Property
    ''' <summary>
    ''' Boolean reads go through GetDataRowValue rather than the nullable helper used by the D and C
    ''' groups, so the Y group never has a Nothing state.
    ''' </summary>
    Public Property Y012() As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y012 = GetDataRowValue(Of Boolean)("Y012")
            End If
            Return _Y012
        End Get
        Set(ByVal Value As Boolean)
            _Y012 = Value
            SetDataRowValue("Y012", Value)
        End Set
    End Property
    Public Property Y013() As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y013 = GetDataRowValue(Of Boolean)("Y013")
            End If
            Return _Y013
        End Get
        Set(ByVal Value As Boolean)
            _Y013 = Value
            SetDataRowValue("Y013", Value)
        End Set
    End Property
    ''' <summary>
    ''' The byte array is read and written as one object. This class never copies, trims or checks
    ''' its length, and an empty array or Nothing is passed along unchanged.
    ''' </summary>
    Public Property E010() As Byte()
        Get
            If OriginalDataRow IsNot Nothing Then
                _E010 = GetDataRowValue(Of Byte())("E010")
            End If
            Return _E010
        End Get
        Set(ByVal Value As Byte())
            _E010 = Value
            SetDataRowValue("E010", Value)
        End Set
    End Property
    ''' <summary>
    ''' SetDataRowValue receives the Date? as given, so clearing a date means assigning Nothing.
    ''' This class never substitutes a default date.
    ''' </summary>
    Public Property D000() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' The helper is given the underlying type Date rather than Date?, and its result
                ' is stored in the nullable field.
                _D000 = GetDataRowNullableValue(Of Date)("D000")
            End If
            Return _D000
        End Get
        Set(ByVal Value As Date?)
            _D000 = Value
            SetDataRowValue("D000", Value)
        End Set
    End Property
    ''' <summary>
    ''' D010 through D020 form an unbroken run after D000; there are no properties D001–D009.
    ''' </summary>
    Public Property D010() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D010 = GetDataRowNullableValue(Of Date)("D010")
            End If
            Return _D010
        End Get
        Set(ByVal Value As Date?)
            _D010 = Value
            SetDataRowValue("D010", Value)
        End Set
    End Property
    Public Property D011() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D011 = GetDataRowNullableValue(Of Date)("D011")
            End If
            Return _D011
        End Get
        Set(ByVal Value As Date?)
            _D011 = Value
            SetDataRowValue("D011", Value)
        End Set
    End Property
    Public Property D012() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D012 = GetDataRowNullableValue(Of Date)("D012")
            End If
            Return _D012
        End Get
        Set(ByVal Value As Date?)
            _D012 = Value
            SetDataRowValue("D012", Value)
        End Set
    End Property
    Public Property D013() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D013 = GetDataRowNullableValue(Of Date)("D013")
            End If
            Return _D013
        End Get
        Set(ByVal Value As Date?)
            _D013 = Value
            SetDataRowValue("D013", Value)
        End Set
    End Property
    Public Property D014() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D014 = GetDataRowNullableValue(Of Date)("D014")
            End If
            Return _D014
        End Get
        Set(ByVal Value As Date?)
            _D014 = Value
            SetDataRowValue("D014", Value)
        End Set
    End Property
    Public Property D015() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D015 = GetDataRowNullableValue(Of Date)("D015")
            End If
            Return _D015
        End Get
        Set(ByVal Value As Date?)
            _D015 = Value
            SetDataRowValue("D015", Value)
        End Set
    End Property
    ''' <summary>
    ''' With a row attached, each read replaces _D016, so a date set while the object was detached
    ''' is lost from the field once a row is attached and the property is read.
    ''' </summary>
    Public Property D016() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D016 = GetDataRowNullableValue(Of Date)("D016")
            End If
            Return _D016
        End Get
        Set(ByVal Value As Date?)
            _D016 = Value
            SetDataRowValue("D016", Value)
        End Set
    End Property
    Public Property D017() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D017 = GetDataRowNullableValue(Of Date)("D017")
            End If
            Return _D017
        End Get
        Set(ByVal Value As Date?)
            _D017 = Value
            SetDataRowValue("D017", Value)
        End Set
    End Property
    Public Property D018() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D018 = GetDataRowNullableValue(Of Date)("D018")
            End If
            Return _D018
        End Get
        Set(ByVal Value As Date?)
            _D018 = Value
            SetDataRowValue("D018", Value)
        End Set
    End Property
    Public Property D019() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D019 = GetDataRowNullableValue(Of Date)("D019")
            End If
            Return _D019
        End Get
        Set(ByVal Value As Date?)
            _D019 = Value
            SetDataRowValue("D019", Value)
        End Set
    End Property
    Public Property D020() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D020 = GetDataRowNullableValue(Of Date)("D020")
            End If
            Return _D020
        End Get
        Set(ByVal Value As Date?)
            _D020 = Value
            SetDataRowValue("D020", Value)
        End Set
    End Property
    ''' <summary>
    ''' Decimal values are returned as read, with no rounding or change of scale. The L group reads
    ''' the same way but then narrows to Integer.
    ''' </summary>
    Public Property C010() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C010 = GetDataRowNullableValue(Of Decimal)("C010")
            End If
            Return _C010
        End Get
        Set(ByVal Value As Decimal?)
            _C010 = Value
            SetDataRowValue("C010", Value)
        End Set
    End Property
    Public Property C011() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C011 = GetDataRowNullableValue(Of Decimal)("C011")
            End If
            Return _C011
        End Get
        Set(ByVal Value As Decimal?)
            _C011 = Value
            SetDataRowValue("C011", Value)
        End Set
    End Property
    Public Property C012() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C012 = GetDataRowNullableValue(Of Decimal)("C012")
            End If
            Return _C012
        End Get
        Set(ByVal Value As Decimal?)
            _C012 = Value
            SetDataRowValue("C012", Value)
        End Set
    End Property
    Public Property C013() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C013 = GetDataRowNullableValue(Of Decimal)("C013")
            End If
            Return _C013
        End Get
        Set(ByVal Value As Decimal?)
            _C013 = Value
            SetDataRowValue("C013", Value)
        End Set
    End Property
    ''' <summary>
    ''' Here 0 and Nothing are distinct: 0 is a value and Nothing means no value, and this class
    ''' never turns one into the other.
    ''' </summary>
    Public Property C014() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C014 = GetDataRowNullableValue(Of Decimal)("C014")
            End If
            Return _C014
        End Get
        Set(ByVal Value As Decimal?)
            _C014 = Value
            SetDataRowValue("C014", Value)
        End Set
    End Property
    Public Property C015() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C015 = GetDataRowNullableValue(Of Decimal)("C015")
            End If
            Return _C015
        End Get
        Set(ByVal Value As Decimal?)
            _C015 = Value
            SetDataRowValue("C015", Value)
        End Set
    End Property
    ''' <summary>
    ''' Reads column L001 as Decimal? and converts it with CType to Integer?. Nothing converts to
    ''' Nothing. Other values round to the nearest whole number with ties going to even, so 12.5
    ''' becomes 12 and 13.5 becomes 14. A value outside the Integer range throws OverflowException.
    ''' </summary>
    Public Property L001() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' Each call repeats the row read and the conversion. Reading the public _L001
                ' field instead skips both, but its value may be stale.
                _L001 = CType(GetDataRowNullableValue(Of Decimal)("L001"), Integer?)
            End If
            Return _L001
        End Get
        Set(ByVal Value As Integer?)
            ' The row-taking constructor also calls this setter before the row is attached, so any
            ' change here affects construction too.
            _L001 = Value
            SetDataRowValue("L001", Value)
        End Set
    End Property
    ''' <summary>
    ''' This uses the same Decimal-to-Integer path as L001: a column value of 2.5 reads as 2 and 3.5
    ''' as 4. Fractional data in L010–L015 is therefore rounded on every get without any warning.
    ''' </summary>
    Public Property L010() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L010 = CType(GetDataRowNullableValue(Of Decimal)("L010"), Integer?)
            End If
            Return _L010
        End Get
        Set(ByVal Value As Integer?)
            _L010 = Value
            SetDataRowValue("L010", Value)
        End Set
    End Property
    Public Property L011() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L011 = CType(GetDataRowNullableValue(Of Decimal)("L011"), Integer?)
            End If
            Return _L011
        End Get
        Set(ByVal Value As Integer?)
            _L011 = Value
            SetDataRowValue("L011", Value)
        End Set
    End Property
    Public Property L012() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L012 = CType(GetDataRowNullableValue(Of Decimal)("L012"), Integer?)
            End If
            Return _L012
        End Get
        Set(ByVal Value As Integer?)
            _L012 = Value
            SetDataRowValue("L012", Value)
        End Set
    End Property
    Public Property L013() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L013 = CType(GetDataRowNullableValue(Of Decimal)("L013"), Integer?)
            End If
            Return _L013
        End Get
        Set(ByVal Value As Integer?)
            _L013 = Value
            SetDataRowValue("L013", Value)
        End Set
    End Property
    Public Property L014() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L014 = CType(GetDataRowNullableValue(Of Decimal)("L014"), Integer?)
            End If
            Return _L014
        End Get
        Set(ByVal Value As Integer?)
            _L014 = Value
            SetDataRowValue("L014", Value)
        End Set
    End Property
    Public Property L015() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L015 = CType(GetDataRowNullableValue(Of Decimal)("L015"), Integer?)
            End If
            Return _L015
        End Get
        Set(ByVal Value As Integer?)
            _L015 = Value
            SetDataRowValue("L015", Value)
        End Set
    End Property
    ''' <summary>
    ''' L020–L029 use the same conversion. If any of them holds a value above 2,147,483,647, the
    ''' getter throws instead of returning.
    ''' </summary>
    Public Property L020() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L020 = CType(GetDataRowNullableValue(Of Decimal)("L020"), Integer?)
            End If
            Return _L020
        End Get
        Set(ByVal Value As Integer?)
            _L020 = Value
            SetDataRowValue("L020", Value)
        End Set
    End Property
    Public Property L021() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L021 = CType(GetDataRowNullableValue(Of Decimal)("L021"), Integer?)
            End If
            Return _L021
        End Get
        Set(ByVal Value As Integer?)
            _L021 = Value
            SetDataRowValue("L021", Value)
        End Set
    End Property
    Public Property L022() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L022 = CType(GetDataRowNullableValue(Of Decimal)("L022"), Integer?)
            End If
            Return _L022
        End Get
        Set(ByVal Value As Integer?)
            _L022 = Value
            SetDataRowValue("L022", Value)
        End Set
    End Property
    Public Property L023() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L023 = CType(GetDataRowNullableValue(Of Decimal)("L023"), Integer?)
            End If
            Return _L023
        End Get
        Set(ByVal Value As Integer?)
            _L023 = Value
            SetDataRowValue("L023", Value)
        End Set
    End Property
    Public Property L024() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L024 = CType(GetDataRowNullableValue(Of Decimal)("L024"), Integer?)
            End If
            Return _L024
        End Get
        Set(ByVal Value As Integer?)
            _L024 = Value
            SetDataRowValue("L024", Value)
        End Set
    End Property
    Public Property L025() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L025 = CType(GetDataRowNullableValue(Of Decimal)("L025"), Integer?)
            End If
            Return _L025
        End Get
        Set(ByVal Value As Integer?)
            _L025 = Value
            SetDataRowValue("L025", Value)
        End Set
    End Property
    Public Property L026() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L026 = CType(GetDataRowNullableValue(Of Decimal)("L026"), Integer?)
            End If
            Return _L026
        End Get
        Set(ByVal Value As Integer?)
            _L026 = Value
            SetDataRowValue("L026", Value)
        End Set
    End Property
    ''' <summary>
    ''' The Integer? returned is a separate value, so changing it in the caller affects neither
    ''' _L027 nor the row.
    ''' </summary>
    Public Property L027() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L027 = CType(GetDataRowNullableValue(Of Decimal)("L027"), Integer?)
            End If
            Return _L027
        End Get
        Set(ByVal Value As Integer?)
            _L027 = Value
            SetDataRowValue("L027", Value)
        End Set
    End Property
    Public Property L028() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L028 = CType(GetDataRowNullableValue(Of Decimal)("L028"), Integer?)
            End If
            Return _L028
        End Get
        Set(ByVal Value As Integer?)
            _L028 = Value
            SetDataRowValue("L028", Value)
        End Set
    End Property
    Public Property L029() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L029 = CType(GetDataRowNullableValue(Of Decimal)("L029"), Integer?)
            End If
            Return _L029
        End Get
        Set(ByVal Value As Integer?)
            _L029 = Value
            SetDataRowValue("L029", Value)
        End Set
    End Property
    ''' <summary>
    ''' The property type is Short?, but the getter reads with GetDataRowValue(Of Short), so with a
    ''' row attached the result always has a value. HasValue is False only before a row is attached,
    ''' or after Nothing is assigned while detached.
    ''' </summary>
    Public Property I000() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I000 = GetDataRowValue(Of Short)("I000")
            End If
            Return _I000
        End Get
        Set(ByVal Value As Short?)
            ' Assigning Nothing is allowed here and is forwarded to SetDataRowValue. With a row
            ' attached, though, the next get reads a Short again, so Nothing does not come back
            ' through this property.
            _I000 = Value
            SetDataRowValue("I000", Value)
        End Set
    End Property
    ''' <summary>
    ''' I010–I019 follow the I000 pattern. Values read back fall within the Short range of -32768 to
    ''' 32767.
    ''' </summary>
    Public Property I010() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I010 = GetDataRowValue(Of Short)("I010")
            End If
            Return _I010
        End Get
        Set(ByVal Value As Short?)
            _I010 = Value
            SetDataRowValue("I010", Value)
        End Set
    End Property
    Public Property I011() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I011 = GetDataRowValue(Of Short)("I011")
            End If
            Return _I011
        End Get
        Set(ByVal Value As Short?)
            _I011 = Value
            SetDataRowValue("I011", Value)
        End Set
    End Property
    Public Property I012() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I012 = GetDataRowValue(Of Short)("I012")
            End If
            Return _I012
        End Get
        Set(ByVal Value As Short?)
            _I012 = Value
            SetDataRowValue("I012", Value)
        End Set
    End Property
    Public Property I013() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I013 = GetDataRowValue(Of Short)("I013")
            End If
            Return _I013
        End Get
        Set(ByVal Value As Short?)
            _I013 = Value
            SetDataRowValue("I013", Value)
        End Set
    End Property
    Public Property I014() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I014 = GetDataRowValue(Of Short)("I014")
            End If
            Return _I014
        End Get
        Set(ByVal Value As Short?)
            _I014 = Value
            SetDataRowValue("I014", Value)
        End Set
    End Property
    ''' <summary>
    ''' The refresh happens before the Return, so the returned value and _I015 are equal at the
    ''' moment the getter ends.
    ''' </summary>
    Public Property I015() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I015 = GetDataRowValue(Of Short)("I015")
            End If
            Return _I015
        End Get
        Set(ByVal Value As Short?)
            _I015 = Value
            SetDataRowValue("I015", Value)
        End Set
    End Property
    Public Property I016() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I016 = GetDataRowValue(Of Short)("I016")
            End If
            Return _I016
        End Get
        Set(ByVal Value As Short?)
            _I016 = Value
            SetDataRowValue("I016", Value)
        End Set
    End Property
    Public Property I017() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I017 = GetDataRowValue(Of Short)("I017")
            End If
            Return _I017
        End Get
        Set(ByVal Value As Short?)
            _I017 = Value
            SetDataRowValue("I017", Value)
        End Set
    End Property
    Public Property I018() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I018 = GetDataRowValue(Of Short)("I018")
            End If
            Return _I018
        End Get
        Set(ByVal Value As Short?)
            _I018 = Value
            SetDataRowValue("I018", Value)
        End Set
    End Property
    Public Property I019() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I019 = GetDataRowValue(Of Short)("I019")
            End If
            Return _I019
        End Get
        Set(ByVal Value As Short?)
            _I019 = Value
            SetDataRowValue("I019", Value)
        End Set
    End Property
    ''' <summary>
    ''' M010 is the first of the M String runs. As in the A group, there is no trimming, length
    ''' check or empty-string handling.
    ''' </summary>
    Public Property M010() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M010 = GetDataRowValue(Of String)("M010")
            End If
            Return _M010
        End Get
        Set(ByVal Value As String)
            _M010 = Value
            SetDataRowValue("M010", Value)
        End Set
    End Property
    Public Property M011() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M011 = GetDataRowValue(Of String)("M011")
            End If
            Return _M011
        End Get
        Set(ByVal Value As String)
            _M011 = Value
            SetDataRowValue("M011", Value)
        End Set
    End Property
    Public Property M012() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M012 = GetDataRowValue(Of String)("M012")
            End If
            Return _M012
        End Get
        Set(ByVal Value As String)
            _M012 = Value
            SetDataRowValue("M012", Value)
        End Set
    End Property
    Public Property M013() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M013 = GetDataRowValue(Of String)("M013")
            End If
            Return _M013
        End Get
        Set(ByVal Value As String)
            _M013 = Value
            SetDataRowValue("M013", Value)
        End Set
    End Property
    Public Property M014() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M014 = GetDataRowValue(Of String)("M014")
            End If
            Return _M014
        End Get
        Set(ByVal Value As String)
            _M014 = Value
            SetDataRowValue("M014", Value)
        End Set
    End Property
    Public Property M015() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M015 = GetDataRowValue(Of String)("M015")
            End If
            Return _M015
        End Get
        Set(ByVal Value As String)
            _M015 = Value
            SetDataRowValue("M015", Value)
        End Set
    End Property
    ''' <summary>
    ''' M100 begins the twenty-property run M100–M119. No properties exist between M015 and M100, so
    ''' code that addresses these by number must skip that gap.
    ''' </summary>
    Public Property M100() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M100 = GetDataRowValue(Of String)("M100")
            End If
            Return _M100
        End Get
        Set(ByVal Value As String)
            _M100 = Value
            SetDataRowValue("M100", Value)
        End Set
    End Property
    Public Property M101() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M101 = GetDataRowValue(Of String)("M101")
            End If
            Return _M101
        End Get
        Set(ByVal Value As String)
            _M101 = Value
            SetDataRowValue("M101", Value)
        End Set
    End Property
    Public Property M102() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M102 = GetDataRowValue(Of String)("M102")
            End If
            Return _M102
        End Get
        Set(ByVal Value As String)
            _M102 = Value
            SetDataRowValue("M102", Value)
        End Set
    End Property
    Public Property M103() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M103 = GetDataRowValue(Of String)("M103")
            End If
            Return _M103
        End Get
        Set(ByVal Value As String)
            _M103 = Value
            SetDataRowValue("M103", Value)
        End Set
    End Property
    Public Property M104() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M104 = GetDataRowValue(Of String)("M104")
            End If
            Return _M104
        End Get
        Set(ByVal Value As String)
            _M104 = Value
            SetDataRowValue("M104", Value)
        End Set
    End Property
    Public Property M105() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M105 = GetDataRowValue(Of String)("M105")
            End If
            Return _M105
        End Get
        Set(ByVal Value As String)
            _M105 = Value
            SetDataRowValue("M105", Value)
        End Set
    End Property
    Public Property M106() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M106 = GetDataRowValue(Of String)("M106")
            End If
            Return _M106
        End Get
        Set(ByVal Value As String)
            _M106 = Value
            SetDataRowValue("M106", Value)
        End Set
    End Property
    Public Property M107() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M107 = GetDataRowValue(Of String)("M107")
            End If
            Return _M107
        End Get
        Set(ByVal Value As String)
            _M107 = Value
            SetDataRowValue("M107", Value)
        End Set
    End Property
    Public Property M108() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M108 = GetDataRowValue(Of String)("M108")
            End If
            Return _M108
        End Get
        Set(ByVal Value As String)
            _M108 = Value
            SetDataRowValue("M108", Value)
        End Set
    End Property
    Public Property M109() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M109 = GetDataRowValue(Of String)("M109")
            End If
            Return _M109
        End Get
        Set(ByVal Value As String)
            _M109 = Value
            SetDataRowValue("M109", Value)
        End Set
    End Property
    Public Property M110() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M110 = GetDataRowValue(Of String)("M110")
            End If
            Return _M110
        End Get
        Set(ByVal Value As String)
            _M110 = Value
            SetDataRowValue("M110", Value)
        End Set
    End Property
    Public Property M111() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M111 = GetDataRowValue(Of String)("M111")
            End If
            Return _M111
        End Get
        Set(ByVal Value As String)
            _M111 = Value
            SetDataRowValue("M111", Value)
        End Set
    End Property
    Public Property M112() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M112 = GetDataRowValue(Of String)("M112")
            End If
            Return _M112
        End Get
        Set(ByVal Value As String)
            _M112 = Value
            SetDataRowValue("M112", Value)
        End Set
    End Property
    Public Property M113() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M113 = GetDataRowValue(Of String)("M113")
            End If
            Return _M113
        End Get
        Set(ByVal Value As String)
            _M113 = Value
            SetDataRowValue("M113", Value)
        End Set
    End Property
    ''' <summary>
    ''' Setters never compare the new value with the old one. Assigning the same string again still
    ''' calls SetDataRowValue.
    ''' </summary>
    Public Property M114() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M114 = GetDataRowValue(Of String)("M114")
            End If
            Return _M114
        End Get
        Set(ByVal Value As String)
            _M114 = Value
            SetDataRowValue("M114", Value)
        End Set
    End Property
    Public Property M115() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M115 = GetDataRowValue(Of String)("M115")
            End If
            Return _M115
        End Get
        Set(ByVal Value As String)
            _M115 = Value
            SetDataRowValue("M115", Value)
        End Set
    End Property
    Public Property M116() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M116 = GetDataRowValue(Of String)("M116")
            End If
            Return _M116
        End Get
        Set(ByVal Value As String)
            _M116 = Value
            SetDataRowValue("M116", Value)
        End Set
    End Property
    Public Property M117() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M117 = GetDataRowValue(Of String)("M117")
            End If
            Return _M117
        End Get
        Set(ByVal Value As String)
            _M117 = Value
            SetDataRowValue("M117", Value)
        End Set
    End Property
    Public Property M118() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M118 = GetDataRowValue(Of String)("M118")
            End If
            Return _M118
        End Get
        Set(ByVal Value As String)
            _M118 = Value
            SetDataRowValue("M118", Value)
        End Set
    End Property
    Public Property M119() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M119 = GetDataRowValue(Of String)("M119")
            End If
            Return _M119
        End Get
        Set(ByVal Value As String)
            _M119 = Value
            SetDataRowValue("M119", Value)
        End Set
    End Property
    ''' <summary>
    ''' M150–M159 is the last run of ten, and it jumps straight from M119 to M150.
    ''' </summary>
    Public Property M150() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M150 = GetDataRowValue(Of String)("M150")
            End If
            Return _M150
        End Get
        Set(ByVal Value As String)
            _M150 = Value
            SetDataRowValue("M150", Value)
        End Set
    End Property
    Public Property M151() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M151 = GetDataRowValue(Of String)("M151")
            End If
            Return _M151
        End Get
        Set(ByVal Value As String)
            _M151 = Value
            SetDataRowValue("M151", Value)
        End Set
    End Property
    Public Property M152() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M152 = GetDataRowValue(Of String)("M152")
            End If
            Return _M152
        End Get
        Set(ByVal Value As String)
            _M152 = Value
            SetDataRowValue("M152", Value)
        End Set
    End Property
    Public Property M153() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M153 = GetDataRowValue(Of String)("M153")
            End If
            Return _M153
        End Get
        Set(ByVal Value As String)
            _M153 = Value
            SetDataRowValue("M153", Value)
        End Set
    End Property
    Public Property M154() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M154 = GetDataRowValue(Of String)("M154")
            End If
            Return _M154
        End Get
        Set(ByVal Value As String)
            _M154 = Value
            SetDataRowValue("M154", Value)
        End Set
    End Property
    Public Property M155() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M155 = GetDataRowValue(Of String)("M155")
            End If
            Return _M155
        End Get
        Set(ByVal Value As String)
            _M155 = Value
            SetDataRowValue("M155", Value)
        End Set
    End Property
    ''' <summary>
    ''' Each getter touches only its own field and column, so the order in which properties are read
    ''' makes no difference.
    ''' </summary>
    Public Property M156() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M156 = GetDataRowValue(Of String)("M156")
            End If
            Return _M156
        End Get
        Set(ByVal Value As String)
            _M156 = Value
            SetDataRowValue("M156", Value)
        End Set
    End Property
    Public Property M157() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M157 = GetDataRowValue(Of String)("M157")
            End If
            Return _M157
        End Get
        Set(ByVal Value As String)
            _M157 = Value
            SetDataRowValue("M157", Value)
        End Set
    End Property
    Public Property M158() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M158 = GetDataRowValue(Of String)("M158")
            End If
            Return _M158
        End Get
        Set(ByVal Value As String)
            _M158 = Value
            SetDataRowValue("M158", Value)
        End Set
    End Property
    ''' <summary>
    ''' This is the final property. Adding another column means a field in the Private region, a
    ''' property like this one, and matching key strings in both accessors.
    ''' </summary>
    Public Property M159() As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M159 = GetDataRowValue(Of String)("M159")
            End If
            Return _M159
        End Get
        Set(ByVal Value As String)
            _M159 = Value
            SetDataRowValue("M159", Value)
        End Set
    End Property
#End Region

End Class
