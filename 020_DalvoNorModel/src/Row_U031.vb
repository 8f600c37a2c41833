Imports System.ComponentModel.DataAnnotations
Imports FenleTra
Imports FenleTra.DataClasses

''' <summary>
''' One work record of the U031 table, keyed by L000 and L001. Each column property pairs a private
''' backing field with a column of the same name. While OriginalDataRow is set, every getter
''' re-reads its column and overwrites its field, so the row holds the value that counts and the
''' field only keeps the last value read. Without a row, the field is the only store, so a record
''' can be filled in before it is bound to a table.
''' </summary>
Public Class Row_U031
    Inherits Row_Base

    ''' <summary>
    ''' Backing fields take their property's name with a leading underscore, and each property
    ''' passes its own name to the row helpers as a string literal. Renaming a property or field
    ''' does not rename the column. The literal must still match a column of U031 for the row read
    ''' and write to reach it.
    ''' </summary>
    Private _A001 As String
    ''' <summary>
    ''' _A006 to _A008 start as Nothing, like every String field here, so unset text reads as
    ''' Nothing rather than as text of length zero.
    ''' </summary>
    Private _A006 As String
    Private _A007 As String
    Private _A008 As String

    ''' <summary>
    ''' The L fields are Integer? but are read from the row as Decimal?, so each read narrows a
    ''' decimal to an integer; see L006 for how that rounds.
    ''' </summary>
    Private _L006 As Integer?
    ''' <summary>
    ''' _L007 shares _L006's type and read path. Like every L field, it starts as Nothing rather
    ''' than 0.
    ''' </summary>
    Private _L007 As Integer?

    Private _I000 As Short?
    Private _I001 As Short?
    Private _I002 As Short?
    Private _I003 As Short?
    Private _I004 As Short?
    Private _I005 As Short?

    ''' <summary>
    ''' _D000 and _D001 start as Nothing, so a detached record reports no date until a setter runs.
    ''' </summary>
    Private _D000 As Date?
    Private _D001 As Date?

    ''' <summary>
    ''' _D010 to _D015 are a second run of Date? fields, separate from _D000 and _D001, and no field
    ''' exists for D002 to D009.
    ''' </summary>
    Private _D010 As Date?
    Private _D011 As Date?
    Private _D012 As Date?
    Private _D013 As Date?
    Private _D014 As Date?
    Private _D015 As Date?

    ''' <summary>
    ''' This field is typed Object while E010 exposes Object(). The array is held as a plain Object
    ''' and converted back to Object() when the property returns it.
    ''' </summary>
    Private _E010 As [Object]

    ''' <summary>
    ''' C fields stay Decimal from row to property, so their reads involve no narrowing or rounding,
    ''' unlike the L fields.
    ''' </summary>
    Private _C010 As Decimal?
    ''' <summary>
    ''' Decimal holds 28 to 29 significant digits in base ten. A value such as 0.1 is therefore
    ''' exact here, unlike in the Single? fields further down.
    ''' </summary>
    Private _C011 As Decimal?

    ''' <summary>
    ''' _I010 and _I011 begin the I010 to I018 group. _I014 and _I019 are not declared anywhere in
    ''' the class.
    ''' </summary>
    Private _I010 As Short?
    Private _I011 As Short?

    ''' <summary>
    ''' _L010 sits among Short? fields but is Integer?. It spans -2,147,483,648 to 2,147,483,647
    ''' rather than the -32,768 to 32,767 of its neighbours.
    ''' </summary>
    Private _L010 As Integer?
    Private _I015 As Short?
    Private _I016 As Short?
    Private _I012 As Short?
    Private _I013 As Short?

    ''' <summary>
    ''' _L011 is the second Integer? field inside the I010 to I018 group, and _I017 and _I018 after
    ''' it complete that group.
    ''' </summary>
    Private _L011 As Integer?
    Private _I017 As Short?
    Private _I018 As Short?


    ''' <summary>
    ''' _I020 to _I023, _I030 to _I033 and _I040 to _I043 are blocks of four Short? fields, and no
    ''' field exists for the numbers between the blocks.
    ''' </summary>
    Private _I020 As Short?
    Private _I021 As Short?
    Private _I022 As Short?
    Private _I023 As Short?


    Private _I030 As Short?
    Private _I031 As Short?
    Private _I032 As Short?
    Private _I033 As Short?


    Private _I040 As Short?
    Private _I041 As Short?
    Private _I042 As Short?
    Private _I043 As Short?

    ''' <summary>
    ''' _I050 to _I089 run without gaps, with one field for each number from 50 to 89.
    ''' </summary>
    Private _I050 As Short?
    Private _I051 As Short?
    Private _I052 As Short?
    Private _I053 As Short?
    Private _I054 As Short?
    Private _I055 As Short?
    Private _I056 As Short?
    Private _I057 As Short?
    Private _I058 As Short?
    Private _I059 As Short?
    Private _I060 As Short?
    Private _I061 As Short?
    Private _I062 As Short?
    Private _I063 As Short?
    Private _I064 As Short?
    Private _I065 As Short?
    Private _I066 As Short?
    Private _I067 As Short?
    Private _I068 As Short?
    Private _I069 As Short?
    Private _I070 As Short?
    Private _I071 As Short?
    Private _I072 As Short?
    Private _I073 As Short?
    Private _I074 As Short?
    Private _I075 As Short?
    Private _I076 As Short?
    Private _I077 As Short?
    Private _I078 As Short?
    Private _I079 As Short?
    Private _I080 As Short?
    Private _I081 As Short?
    Private _I082 As Short?
    Private _I083 As Short?
    Private _I084 As Short?
    Private _I085 As Short?
    Private _I086 As Short?
    Private _I087 As Short?
    Private _I088 As Short?
    Private _I089 As Short?

    ''' <summary>
    ''' _L020 to _L039 run without gaps. Each starts as Nothing and changes only through its setter
    ''' or through a read while a row is attached.
    ''' </summary>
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
    Private _L030 As Integer?
    Private _L031 As Integer?
    Private _L032 As Integer?
    Private _L033 As Integer?
    Private _L034 As Integer?
    Private _L035 As Integer?
    Private _L036 As Integer?
    Private _L037 As Integer?
    Private _L038 As Integer?
    Private _L039 As Integer?

    ''' <summary>
    ''' _A010 to _A049 run without gaps: forty String fields, one for each number from 10 to 49.
    ''' </summary>
    Private _A010 As String
    Private _A011 As String
    Private _A012 As String
    Private _A013 As String
    Private _A014 As String
    Private _A015 As String
    Private _A016 As String
    Private _A017 As String
    Private _A018 As String
    Private _A019 As String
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
    Private _A036 As String
    Private _A037 As String
    Private _A038 As String
    Private _A039 As String
    Private _A040 As String
    Private _A041 As String
    Private _A042 As String
    Private _A043 As String
    Private _A044 As String
    Private _A045 As String
    Private _A046 As String
    Private _A047 As String
    Private _A048 As String
    Private _A049 As String

    ''' <summary>
    ''' _M010 to _M015, _M020 to _M025 and _M030 to _M035 are three blocks of six String fields with
    ''' the same layout.
    ''' </summary>
    Private _M010 As String
    Private _M011 As String
    Private _M012 As String
    Private _M013 As String
    Private _M014 As String
    Private _M015 As String

    Private _M020 As String
    Private _M021 As String
    Private _M022 As String
    Private _M023 As String
    Private _M024 As String
    Private _M025 As String

    Private _M030 As String
    Private _M031 As String
    Private _M032 As String
    Private _M033 As String
    Private _M034 As String
    Private _M035 As String


    ''' <summary>
    ''' _M100 to _M119 is the largest run of M fields, twenty in all.
    ''' </summary>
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

    ''' <summary>
    ''' _M150 to _M159 are ten fields, the last String fields before the Single? ones.
    ''' </summary>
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

    ''' <summary>
    ''' S fields are Single?, which carries about seven significant digits. Whole numbers above
    ''' 16,777,216 (2^24) are not all representable: 16,777,217 stored here reads back as
    ''' 16,777,216.
    ''' </summary>
    Private _S010 As Single?
    ''' <summary>
    ''' S010 stands alone before the S020 to S024 and S030 to S039 runs. No field exists for S011 to
    ''' S019 or S025 to S029.
    ''' </summary>
    Private _S020 As Single?
    Private _S021 As Single?
    Private _S022 As Single?
    Private _S023 As Single?
    Private _S024 As Single?
    Private _S030 As Single?
    Private _S031 As Single?
    Private _S032 As Single?
    Private _S033 As Single?
    Private _S034 As Single?
    Private _S035 As Single?
    Private _S036 As Single?
    Private _S037 As Single?
    Private _S038 As Single?
    Private _S039 As Single?

    Private dicI000 As Dictionary(Of String, Short)
    Private dicM000 As Dictionary(Of String, String)

    ''' <summary>
    ''' Key values that are not tied to the row. Neither L000 nor L001 touches OriginalDataRow, so
    ''' changing them after construction does not write the row, and a later change in the row does
    ''' not show here. Both constructors replace the initializer value of 0.
    ''' </summary>
    Public Property L000 As Integer = 0
    Public Property L001 As Integer

    ''' <summary>
    ''' Detached record with no row. Every column property works from its backing field alone until
    ''' a row is attached.
    ''' </summary>
    Public Sub New()
        ' This runs after the property initializer, so a new detached record starts with L000 = 1,
        ' not 0. L001 keeps the Integer default of 0.
        L000 = 1
    End Sub

    ''' <summary>
    ''' Binds to an existing typed row. Only the two key columns are copied here; the other columns
    ''' are read on demand through OriginalDataRow.
    ''' </summary>
    Public Sub New(dr_U031 As DataSet_Sagyo.U031Row)
        ' Typed DataSet accessors for value-type columns throw StrongTypingException when the
        ' column holds DBNull. The row passed in therefore needs both key columns filled, or
        ' construction fails here before any row is attached.
        L000 = dr_U031.L000_設計書No
        L001 = dr_U031.L001_積算No
        ' Attaching the row switches every getter to read from it. No backing field is filled at
        ' this point; each one is filled on its first read.
        Me.OriginalDataRow = dr_U031
    End Sub



    ''' <summary>
    ''' A001 shows the pattern every column property below follows: read from the row when one is
    ''' attached, otherwise from the field, and write to both on set.
    ''' </summary>
    Public Property A001 As String
        Get
            ' The getter also writes state, because it refreshes the field on every read while a
            ' row is attached. A value assigned before a row was attached is replaced by the row's
            ' value at the first read afterwards.
            If OriginalDataRow IsNot Nothing Then _A001 = Me.GetDataRowValue(Of String)("A001")
            ' The returned value is always the field. With a row attached, it is what
            ' GetDataRowValue just produced. Without one, it is the last value set, or Nothing if
            ' A001 has never been set or read.
            Return _A001
        End Get
        Set(ByVal Value As String)
            ' The field is assigned before the row write, so a detached record keeps the value
            ' even though there is no row for SetDataRowValue to update.
            _A001 = Value
            ' While a row is attached, the next read comes from the row, not from _A001. What
            ' SetDataRowValue leaves in the column is what the getter returns.
            SetDataRowValue("A001", Value)
        End Set
    End Property

    ''' <summary>
    ''' No property exists for A002 to A005, so A006 follows A001 directly. Reading A006 twice with
    ''' a row attached calls GetDataRowValue twice and rewrites _A006 each time, so nothing is
    ''' cached between reads.
    ''' </summary>
    Public Property A006 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A006 = Me.GetDataRowValue(Of String)("A006")
            Return _A006
        End Get
        Set(ByVal Value As String)
            _A006 = Value
            SetDataRowValue("A006", Value)
        End Set
    End Property

    ''' <summary>
    ''' If OriginalDataRow is later set back to Nothing, this getter returns _A007 again. That field
    ''' holds whichever came last: the value last read from the row or the value last set.
    ''' </summary>
    Public Property A007 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A007 = Me.GetDataRowValue(Of String)("A007")
            Return _A007
        End Get
        Set(ByVal Value As String)
            _A007 = Value
            SetDataRowValue("A007", Value)
        End Set
    End Property
    ''' <summary>
    ''' The getter and setter each carry their own copy of the "A008" literal. Changing one without
    ''' the other would make the property read one column and write another. No A009 property
    ''' follows.
    ''' </summary>
    Public Property A008 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A008 = Me.GetDataRowValue(Of String)("A008")
            Return _A008
        End Get
        Set(ByVal Value As String)
            _A008 = Value
            SetDataRowValue("A008", Value)
        End Set
    End Property


    ''' <summary>
    ''' L006 shows the read rule shared by L007, L010, L011 and L020 to L039.
    ''' </summary>
    Public Property L006 As Integer?
        Get
            ' The row value arrives as Decimal? and is narrowed to Integer? on assignment. A
            ' fraction rounds to the nearest even integer (2.5 gives 2, 3.5 gives 4, 2.6 gives 3).
            ' A value outside the Integer range raises OverflowException at this read, and Nothing
            ' stays Nothing.
            If OriginalDataRow IsNot Nothing Then _L006 = GetDataRowNullableValue(Of Decimal)("L006")
            Return _L006
        End Get
        Set(ByVal Value As Integer?)
            ' The setter passes the Integer? on unchanged; only the read path goes through
            ' Decimal, so a whole number written here reads back equal.
            _L006 = Value
            SetDataRowValue("L006", Value)
        End Set
    End Property

    ''' <summary>
    ''' Worked through the read, a column value of -1.5 reaches _L007 as -2, and 0.5 reaches it as
    ''' 0, each taking the even neighbour.
    ''' </summary>
    Public Property L007 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L007 = GetDataRowNullableValue(Of Decimal)("L007")
            Return _L007
        End Get
        Set(ByVal Value As Integer?)
            ' The value is stored exactly as given, so a detached record returns this Integer?
            ' unchanged. The rounding on the read side matters only once a row is attached and the
            ' value comes back as Decimal.
            _L007 = Value
            SetDataRowValue("L007", Value)
        End Set
    End Property


    Public Property I000 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I000 = Me.GetDataRowValue(Of Short)("I000")
            ' With no row, an I000 that was never set returns Nothing. A test such as If I000 = 0
            ' Then is then False, because comparing Nothing with 0 yields Nothing rather than
            ' True.
            Return _I000
        End Get
        Set(ByVal Value As Short?)
            ' Nothing is accepted and passed on to SetDataRowValue, even though the read path asks
            ' for a plain Short.
            _I000 = Value
            SetDataRowValue("I000", Value)
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic lifts arithmetic over Short?, so I001 + 1S gives Nothing while I001 is Nothing,
    ''' rather than treating the missing value as 0 or throwing.
    ''' </summary>
    Public Property I001 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I001 = Me.GetDataRowValue(Of Short)("I001")
            Return _I001
        End Get
        Set(ByVal Value As Short?)
            _I001 = Value
            SetDataRowValue("I001", Value)
        End Set
    End Property

    ''' <summary>
    ''' Short arithmetic is overflow-checked by default in Visual Basic. Adding 20,000 + 20,000 with
    ''' both operands Short throws OverflowException, while the same sum after widening to Integer
    ''' is 40,000.
    ''' </summary>
    Public Property I002 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I002 = Me.GetDataRowValue(Of Short)("I002")
            Return _I002
        End Get
        Set(ByVal Value As Short?)
            _I002 = Value
            SetDataRowValue("I002", Value)
        End Set
    End Property

    ''' <summary>
    ''' Reading I003.Value while it is Nothing throws InvalidOperationException. GetValueOrDefault()
    ''' returns 0 instead, which cannot be told apart from a stored 0.
    ''' </summary>
    Public Property I003 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I003 = Me.GetDataRowValue(Of Short)("I003")
            Return _I003
        End Get
        Set(ByVal Value As Short?)
            _I003 = Value
            SetDataRowValue("I003", Value)
        End Set
    End Property

    ''' <summary>
    ''' The setter writes _I004 before calling SetDataRowValue. If that call throws, the field holds
    ''' the new value while the row keeps its old one, and the next read with the row attached puts
    ''' the row's value back into _I004.
    ''' </summary>
    Public Property I004 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I004 = Me.GetDataRowValue(Of Short)("I004")
            Return _I004
        End Get
        Set(ByVal Value As Short?)
            _I004 = Value
            SetDataRowValue("I004", Value)
        End Set
    End Property
    ''' <summary>
    ''' I005 is the last of the I000 to I005 run. No property exists for I006 to I009, and the next
    ''' Short? properties start at I010.
    ''' </summary>
    Public Property I005 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I005 = Me.GetDataRowValue(Of Short)("I005")
            Return _I005
        End Get
        Set(ByVal Value As Short?)
            _I005 = Value
            SetDataRowValue("I005", Value)
        End Set
    End Property

    ''' <summary>
    ''' D000 and D001, and D010 to D015 below, share one rule: Date? on both read and write, with no
    ''' conversion in the property.
    ''' </summary>
    Public Property D000 As Date?
        Get
            ' Whatever Date? the helper returns is stored unchanged. The property neither drops
            ' the time of day nor converts between local and universal time.
            If OriginalDataRow IsNot Nothing Then _D000 = GetDataRowNullableValue(Of Date)("D000")
            Return _D000
        End Get
        Set(ByVal Value As Date?)
            _D000 = Value
            SetDataRowValue("D000", Value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing and Date.MinValue stay distinct. Setting Date.MinValue stores a value whose HasValue
    ''' is True, while setting Nothing leaves HasValue False.
    ''' </summary>
    Public Property D001 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D001 = GetDataRowNullableValue(Of Date)("D001")
            Return _D001
        End Get
        Set(ByVal Value As Date?)
            _D001 = Value
            SetDataRowValue("D001", Value)
        End Set
    End Property


    ''' <summary>
    ''' Date equality includes the time of day, so two D010 values on the same day but a minute
    ''' apart compare as unequal.
    ''' </summary>
    Public Property D010 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D010 = GetDataRowNullableValue(Of Date)("D010")
            Return _D010
        End Get
        Set(ByVal Value As Date?)
            _D010 = Value
            SetDataRowValue("D010", Value)
        End Set
    End Property
    ''' <summary>
    ''' While a row is attached, the field is not consulted before the helper call. Each read of
    ''' D011 therefore goes back to the row instead of returning a value captured earlier.
    ''' </summary>
    Public Property D011 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D011 = GetDataRowNullableValue(Of Date)("D011")
            Return _D011
        End Get
        Set(ByVal Value As Date?)
            _D011 = Value
            SetDataRowValue("D011", Value)
        End Set
    End Property
    ''' <summary>
    ''' Date equality and ordering look only at ticks, not at Kind. A local and a universal value
    ''' with the same ticks therefore compare equal here even though they name different instants.
    ''' </summary>
    Public Property D012 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D012 = GetDataRowNullableValue(Of Date)("D012")
            Return _D012
        End Get
        Set(ByVal Value As Date?)
            _D012 = Value
            SetDataRowValue("D012", Value)
        End Set
    End Property
    ''' <summary>
    ''' Reading D013.Value while it is Nothing throws InvalidOperationException. GetValueOrDefault()
    ''' returns Date.MinValue instead.
    ''' </summary>
    Public Property D013 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D013 = GetDataRowNullableValue(Of Date)("D013")
            Return _D013
        End Get
        Set(ByVal Value As Date?)
            _D013 = Value
            SetDataRowValue("D013", Value)
        End Set
    End Property
    ''' <summary>
    ''' As with every property here, a failing SetDataRowValue leaves _D014 updated but the row
    ''' unchanged. The next read with the row attached restores the row's date into _D014.
    ''' </summary>
    Public Property D014 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D014 = GetDataRowNullableValue(Of Date)("D014")
            Return _D014
        End Get
        Set(ByVal Value As Date?)
            _D014 = Value
            SetDataRowValue("D014", Value)
        End Set
    End Property
    ''' <summary>
    ''' D015 is the last of the D010 to D015 block, and no D016 or later property exists.
    ''' </summary>
    Public Property D015 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D015 = GetDataRowNullableValue(Of Date)("D015")
            Return _D015
        End Get
        Set(ByVal Value As Date?)
            _D015 = Value
            SetDataRowValue("D015", Value)
        End Set
    End Property


    ''' <summary>
    ''' E010 holds a whole array in one column; the row is asked for it as Object() and the result
    ''' is stored in the Object-typed field.
    ''' </summary>
    Public Property E010 As [Object]()
        Get
            If OriginalDataRow IsNot Nothing Then _E010 = Me.GetDataRowValue(Of [Object]())("E010")
            ' The return converts the Object-typed field to Object(). A field holding Nothing
            ' returns Nothing, and a field holding anything that does not convert to Object()
            ' would fail here with InvalidCastException.
            Return _E010
        End Get
        Set(ByVal Value As [Object]())
            ' Only the array reference is stored, not a copy, so element changes the caller makes
            ' afterwards show in the next detached read. Array covariance also lets a String() be
            ' passed in, after which storing a non-String element into that array throws
            ' ArrayTypeMismatchException.
            _E010 = Value
            SetDataRowValue("E010", Value)
        End Set
    End Property


    ''' <summary>
    ''' C010 and C011 keep the full Decimal value on read and write; there is no rounding step like
    ''' the one on the L properties.
    ''' </summary>
    Public Property C010 As Decimal?
        Get
            ' A column value of 12.345 comes back as 12.345 here, where an L property reading the
            ' same value would return 12.
            If OriginalDataRow IsNot Nothing Then _C010 = GetDataRowNullableValue(Of Decimal)("C010")
            Return _C010
        End Get
        Set(ByVal Value As Decimal?)
            ' Decimal keeps the scale it is given. Setting 2.50 stores a value equal to 2.5 that
            ' still prints with two decimal places in a detached read.
            _C010 = Value
            SetDataRowValue("C010", Value)
        End Set
    End Property
    ''' <summary>
    ''' Decimal arithmetic on C011 throws OverflowException beyond about 7.9E+28 instead of losing
    ''' precision quietly. An operand of Nothing makes the lifted result Nothing.
    ''' </summary>
    Public Property C011 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then _C011 = GetDataRowNullableValue(Of Decimal)("C011")
            Return _C011
        End Get
        Set(ByVal Value As Decimal?)
            _C011 = Value
            SetDataRowValue("C011", Value)
        End Set
    End Property

    ''' <summary>
    ''' I010 to I018 are declared out of numeric order (L010 and L011 sit between them), but each
    ''' property still names only its own column.
    ''' </summary>
    Public Property I010 As Short?
        Get
            ' The read goes through GetDataRowValue(Of Short) like I000, not through the nullable
            ' helper used by L010 and L011, which sit between the I010 to I018 properties.
            If OriginalDataRow IsNot Nothing Then _I010 = Me.GetDataRowValue(Of Short)("I010")
            Return _I010
        End Get
        Set(ByVal Value As Short?)
            _I010 = Value
            SetDataRowValue("I010", Value)
        End Set
    End Property
    ''' <summary>
    ''' An Integer such as 40000 cannot reach this setter. Its conversion to Short fails with
    ''' OverflowException before the setter body runs, and a constant 40000 is rejected by the
    ''' compiler.
    ''' </summary>
    Public Property I011 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I011 = Me.GetDataRowValue(Of Short)("I011")
            Return _I011
        End Get
        Set(ByVal Value As Short?)
            _I011 = Value
            SetDataRowValue("I011", Value)
        End Set
    End Property

    Public Property L010 As Integer?
        Get
            ' Same Decimal-to-Integer narrowing on read as L006, so a fractional column value
            ' rounds to the nearest even integer.
            If OriginalDataRow IsNot Nothing Then _L010 = GetDataRowNullableValue(Of Decimal)("L010")
            Return _L010
        End Get
        Set(ByVal Value As Integer?)
            _L010 = Value
            SetDataRowValue("L010", Value)
        End Set
    End Property
    ''' <summary>
    ''' I015 = x and I015 &lt;&gt; x are both False inside an If while I015 is Nothing. Each
    ''' comparison yields Nothing, which If treats as False.
    ''' </summary>
    Public Property I015 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I015 = Me.GetDataRowValue(Of Short)("I015")
            Return _I015
        End Get
        Set(ByVal Value As Short?)
            _I015 = Value
            SetDataRowValue("I015", Value)
        End Set
    End Property
    ''' <summary>
    ''' GetValueOrDefault(-1S) lets a caller tell an unset I016 from a stored 0, since the
    ''' parameterless GetValueOrDefault() returns 0 for both.
    ''' </summary>
    Public Property I016 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I016 = Me.GetDataRowValue(Of Short)("I016")
            Return _I016
        End Get
        Set(ByVal Value As Short?)
            _I016 = Value
            SetDataRowValue("I016", Value)
        End Set
    End Property

    ''' <summary>
    ''' The setter checks no range beyond the Short type's own. A negative value such as -5 is
    ''' stored and, while detached, read back unchanged.
    ''' </summary>
    Public Property I012 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I012 = Me.GetDataRowValue(Of Short)("I012")
            Return _I012
        End Get
        Set(ByVal Value As Short?)
            _I012 = Value
            SetDataRowValue("I012", Value)
        End Set
    End Property
    ''' <summary>
    ''' Each read with a row attached is a fresh helper call. A loop that reads I013 on every pass
    ''' makes one call per pass, while reading it once into a local makes one call.
    ''' </summary>
    Public Property I013 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I013 = Me.GetDataRowValue(Of Short)("I013")
            Return _I013
        End Get
        Set(ByVal Value As Short?)
            _I013 = Value
            SetDataRowValue("I013", Value)
        End Set
    End Property

    ''' <summary>
    ''' Worked through the read, a column value of 4.5 gives 4 and 5.5 gives 6. A value of
    ''' 2,147,483,647.5 rounds to 2,147,483,648, one past Integer.MaxValue, and the read throws
    ''' OverflowException.
    ''' </summary>
    Public Property L011 As Integer?
        Get
            ' Same Decimal-to-Integer narrowing on read as L006.
            If OriginalDataRow IsNot Nothing Then _L011 = GetDataRowNullableValue(Of Decimal)("L011")
            Return _L011
        End Get
        Set(ByVal Value As Integer?)
            _L011 = Value
            SetDataRowValue("L011", Value)
        End Set
    End Property
    ''' <summary>
    ''' I017 and I018 close the I010 group, which has eight members in all.
    ''' </summary>
    Public Property I017 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I017 = Me.GetDataRowValue(Of Short)("I017")
            Return _I017
        End Get
        Set(ByVal Value As Short?)
            _I017 = Value
            SetDataRowValue("I017", Value)
        End Set
    End Property

    ''' <summary>
    ''' I018 is written as Short? unchanged. A value of 32,767 reads back as 32,767 in a detached
    ''' record, and 32,768 cannot be set at all.
    ''' </summary>
    Public Property I018 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I018 = Me.GetDataRowValue(Of Short)("I018")
            Return _I018
        End Get
        Set(ByVal Value As Short?)
            _I018 = Value
            SetDataRowValue("I018", Value)
        End Set
    End Property

    ''' <summary>
    ''' I020 to I023 form a block of four, and no property exists for I024 to I029.
    ''' </summary>
    Public Property I020 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I020 = Me.GetDataRowValue(Of Short)("I020")
            Return _I020
        End Get
        Set(ByVal Value As Short?)
            _I020 = Value
            SetDataRowValue("I020", Value)
        End Set
    End Property
    ''' <summary>
    ''' With no row attached, a set followed by a get returns the same value. Setting 12 reads back
    ''' 12, and setting Nothing reads back Nothing.
    ''' </summary>
    Public Property I021 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I021 = Me.GetDataRowValue(Of Short)("I021")
            Return _I021
        End Get
        Set(ByVal Value As Short?)
            _I021 = Value
            SetDataRowValue("I021", Value)
        End Set
    End Property
    ''' <summary>
    ''' Summing I020 to I023 yields Nothing if any one of them is Nothing, because + is lifted over
    ''' nullable operands. For example, 3 + Nothing + 4 gives Nothing, not 7.
    ''' </summary>
    Public Property I022 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I022 = Me.GetDataRowValue(Of Short)("I022")
            Return _I022
        End Get
        Set(ByVal Value As Short?)
            _I022 = Value
            SetDataRowValue("I022", Value)
        End Set
    End Property
    ''' <summary>
    ''' Converting a Double to Short for this setter rounds half to even, so 2.5 becomes 2 and 3.5
    ''' becomes 4 before the value arrives here.
    ''' </summary>
    Public Property I023 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I023 = Me.GetDataRowValue(Of Short)("I023")
            Return _I023
        End Get
        Set(ByVal Value As Short?)
            _I023 = Value
            SetDataRowValue("I023", Value)
        End Set
    End Property


    ''' <summary>
    ''' I030 to I033 repeat the shape of the I020 block: four Short? properties with the same read
    ''' and write path, and no I034 to I039.
    ''' </summary>
    Public Property I030 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I030 = Me.GetDataRowValue(Of Short)("I030")
            Return _I030
        End Get
        Set(ByVal Value As Short?)
            _I030 = Value
            SetDataRowValue("I030", Value)
        End Set
    End Property
    ''' <summary>
    ''' An unset I031 boxes to Nothing, so passing it where Object is expected gives Nothing. A set
    ''' value boxes as a plain Short.
    ''' </summary>
    Public Property I031 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I031 = Me.GetDataRowValue(Of Short)("I031")
            Return _I031
        End Get
        Set(ByVal Value As Short?)
            _I031 = Value
            SetDataRowValue("I031", Value)
        End Set
    End Property
    ''' <summary>
    ''' I032.Equals(Nothing) is True for an unset value, unlike I032 = Nothing, which yields
    ''' Nothing. I032 Is Nothing is also allowed on a nullable and gives True.
    ''' </summary>
    Public Property I032 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I032 = Me.GetDataRowValue(Of Short)("I032")
            Return _I032
        End Get
        Set(ByVal Value As Short?)
            _I032 = Value
            SetDataRowValue("I032", Value)
        End Set
    End Property
    ''' <summary>
    ''' Converting True to Short for this setter gives -1 in Visual Basic, not 1, so a Boolean
    ''' assigned here stores -1 or 0.
    ''' </summary>
    Public Property I033 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I033 = Me.GetDataRowValue(Of Short)("I033")
            Return _I033
        End Get
        Set(ByVal Value As Short?)
            _I033 = Value
            SetDataRowValue("I033", Value)
        End Set
    End Property


    ''' <summary>
    ''' I040 to I043 are the third block of four. Each reads through GetDataRowValue(Of Short) and
    ''' writes its Short? unchanged.
    ''' </summary>
    Public Property I040 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I040 = Me.GetDataRowValue(Of Short)("I040")
            Return _I040
        End Get
        Set(ByVal Value As Short?)
            _I040 = Value
            SetDataRowValue("I040", Value)
        End Set
    End Property
    ''' <summary>
    ''' Ordering comparisons are lifted too. While I041 is Nothing, both I041 &gt; 0 and I041 &lt;=
    ''' 0 yield Nothing, so neither condition holds inside an If.
    ''' </summary>
    Public Property I041 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I041 = Me.GetDataRowValue(Of Short)("I041")
            Return _I041
        End Get
        Set(ByVal Value As Short?)
            _I041 = Value
            SetDataRowValue("I041", Value)
        End Set
    End Property
    ''' <summary>
    ''' Visual Basic's / on two Short values returns Double, so I042 / I043 with 7 and 2 gives 3.5,
    ''' while \ gives the Short 3. With a zero divisor, \ throws DivideByZeroException.
    ''' </summary>
    Public Property I042 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I042 = Me.GetDataRowValue(Of Short)("I042")
            Return _I042
        End Get
        Set(ByVal Value As Short?)
            _I042 = Value
            SetDataRowValue("I042", Value)
        End Set
    End Property
    ''' <summary>
    ''' I043 is the last of I040 to I043. No property exists for I044 to I049, and I050 begins the
    ''' next run.
    ''' </summary>
    Public Property I043 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I043 = Me.GetDataRowValue(Of Short)("I043")
            Return _I043
        End Get
        Set(ByVal Value As Short?)
            _I043 = Value
            SetDataRowValue("I043", Value)
        End Set
    End Property


    ''' <summary>
    ''' I050 to I089 are forty Short? columns that follow I000's read path. A value outside -32,768
    ''' to 32,767 cannot be assigned through them.
    ''' </summary>
    Public Property I050 As Short?
        Get
            ' Each property from here to I089 repeats its own number in both literals. Adding a
            ' column by copying a block means changing both strings and the field name together.
            If OriginalDataRow IsNot Nothing Then _I050 = Me.GetDataRowValue(Of Short)("I050")
            Return _I050
        End Get
        Set(ByVal Value As Short?)
            _I050 = Value
            SetDataRowValue("I050", Value)
        End Set
    End Property
    ''' <summary>
    ''' Mod keeps the sign of the dividend, so with I051 at -7, I051 Mod 3 is -1, not 2.
    ''' </summary>
    Public Property I051 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I051 = Me.GetDataRowValue(Of Short)("I051")
            Return _I051
        End Get
        Set(ByVal Value As Short?)
            _I051 = Value
            SetDataRowValue("I051", Value)
        End Set
    End Property
    ''' <summary>
    ''' Short.MinValue has no positive counterpart. Negating an I052 of -32,768 throws
    ''' OverflowException under the default checks.
    ''' </summary>
    Public Property I052 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I052 = Me.GetDataRowValue(Of Short)("I052")
            Return _I052
        End Get
        Set(ByVal Value As Short?)
            _I052 = Value
            SetDataRowValue("I052", Value)
        End Set
    End Property
    ''' <summary>
    ''' Converting a String such as "12" for this setter succeeds under Option Strict Off, while
    ''' "abc" throws InvalidCastException before the setter runs.
    ''' </summary>
    Public Property I053 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I053 = Me.GetDataRowValue(Of Short)("I053")
            Return _I053
        End Get
        Set(ByVal Value As Short?)
            _I053 = Value
            SetDataRowValue("I053", Value)
        End Set
    End Property
    ''' <summary>
    ''' Comparer(Of Short?).Default ranks Nothing below every value, so sorting records by I054 puts
    ''' unset entries first.
    ''' </summary>
    Public Property I054 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I054 = Me.GetDataRowValue(Of Short)("I054")
            Return _I054
        End Get
        Set(ByVal Value As Short?)
            _I054 = Value
            SetDataRowValue("I054", Value)
        End Set
    End Property
    ''' <summary>
    ''' If OriginalDataRow is cleared later, this getter falls back to _I055. That field then holds
    ''' the last value read from the row or set, whichever came last.
    ''' </summary>
    Public Property I055 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I055 = Me.GetDataRowValue(Of Short)("I055")
            Return _I055
        End Get
        Set(ByVal Value As Short?)
            _I055 = Value
            SetDataRowValue("I055", Value)
        End Set
    End Property
    ''' <summary>
    ''' A detached read of I056 calls no helper at all. The If test on OriginalDataRow is the only
    ''' work done before the field is returned.
    ''' </summary>
    Public Property I056 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I056 = Me.GetDataRowValue(Of Short)("I056")
            Return _I056
        End Get
        Set(ByVal Value As Short?)
            _I056 = Value
            SetDataRowValue("I056", Value)
        End Set
    End Property
    ''' <summary>
    ''' Short converts to Single and Double exactly, so every I057 value survives a move into an S
    ''' property. The 2^24 limit of Single is never reached within the Short range.
    ''' </summary>
    Public Property I057 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I057 = Me.GetDataRowValue(Of Short)("I057")
            Return _I057
        End Get
        Set(ByVal Value As Short?)
            _I057 = Value
            SetDataRowValue("I057", Value)
        End Set
    End Property
    ''' <summary>
    ''' Reading I058.Value on Nothing throws InvalidOperationException. If(I058, 0S) is a shorter
    ''' way to supply a default.
    ''' </summary>
    Public Property I058 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I058 = Me.GetDataRowValue(Of Short)("I058")
            Return _I058
        End Get
        Set(ByVal Value As Short?)
            _I058 = Value
            SetDataRowValue("I058", Value)
        End Set
    End Property
    ''' <summary>
    ''' Setting I059 to the value it already holds still writes the field and calls SetDataRowValue,
    ''' because the property does no comparison first.
    ''' </summary>
    Public Property I059 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I059 = Me.GetDataRowValue(Of Short)("I059")
            Return _I059
        End Get
        Set(ByVal Value As Short?)
            _I059 = Value
            SetDataRowValue("I059", Value)
        End Set
    End Property
    ''' <summary>
    ''' Widening before arithmetic avoids the Short overflow check. With I060 at 100, CInt(I060) *
    ''' 1000 gives 100,000, whereas I060 * 1000S throws OverflowException.
    ''' </summary>
    Public Property I060 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I060 = Me.GetDataRowValue(Of Short)("I060")
            Return _I060
        End Get
        Set(ByVal Value As Short?)
            _I060 = Value
            SetDataRowValue("I060", Value)
        End Set
    End Property
    ''' <summary>
    ''' Any Short? value, including 0, -1 and Nothing, passes through this setter unchanged. No
    ''' default is substituted for Nothing.
    ''' </summary>
    Public Property I061 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I061 = Me.GetDataRowValue(Of Short)("I061")
            Return _I061
        End Get
        Set(ByVal Value As Short?)
            _I061 = Value
            SetDataRowValue("I061", Value)
        End Set
    End Property
    ''' <summary>
    ''' The literal "I062" is matched against column names by the row helpers, not by the compiler.
    ''' A mistyped literal would compile and be noticed only when the property runs.
    ''' </summary>
    Public Property I062 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I062 = Me.GetDataRowValue(Of Short)("I062")
            Return _I062
        End Get
        Set(ByVal Value As Short?)
            _I062 = Value
            SetDataRowValue("I062", Value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing and 0 behave differently in a detached record. Setting 0 makes HasValue True, and
    ''' setting Nothing leaves it False, even though GetValueOrDefault returns 0 for both.
    ''' </summary>
    Public Property I063 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I063 = Me.GetDataRowValue(Of Short)("I063")
            Return _I063
        End Get
        Set(ByVal Value As Short?)
            _I063 = Value
            SetDataRowValue("I063", Value)
        End Set
    End Property
    ''' <summary>
    ''' Each attached read reassigns _I064 even when the row value is unchanged, so the field
    ''' matches the row after every read.
    ''' </summary>
    Public Property I064 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I064 = Me.GetDataRowValue(Of Short)("I064")
            Return _I064
        End Get
        Set(ByVal Value As Short?)
            _I064 = Value
            SetDataRowValue("I064", Value)
        End Set
    End Property
    ''' <summary>
    ''' A count stored here tops out at 32,767. Adding 1 to that value as Short throws
    ''' OverflowException.
    ''' </summary>
    Public Property I065 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I065 = Me.GetDataRowValue(Of Short)("I065")
            Return _I065
        End Get
        Set(ByVal Value As Short?)
            _I065 = Value
            SetDataRowValue("I065", Value)
        End Set
    End Property
    ''' <summary>
    ''' Short.Parse on user text yields a Short that assigns straight into I066. Text such as
    ''' "40000" fails in the parse with OverflowException before the setter is reached.
    ''' </summary>
    Public Property I066 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I066 = Me.GetDataRowValue(Of Short)("I066")
            Return _I066
        End Get
        Set(ByVal Value As Short?)
            _I066 = Value
            SetDataRowValue("I066", Value)
        End Set
    End Property
    ''' <summary>
    ''' Lifted equality between two properties, such as I067 = I068, yields Nothing when either is
    ''' unset. Two unset values therefore do not compare as equal under =.
    ''' </summary>
    Public Property I067 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I067 = Me.GetDataRowValue(Of Short)("I067")
            Return _I067
        End Get
        Set(ByVal Value As Short?)
            _I067 = Value
            SetDataRowValue("I067", Value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable.Equals(I067, I068), by contrast, is True when both are unset and False when only
    ''' one is.
    ''' </summary>
    Public Property I068 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I068 = Me.GetDataRowValue(Of Short)("I068")
            Return _I068
        End Get
        Set(ByVal Value As Short?)
            _I068 = Value
            SetDataRowValue("I068", Value)
        End Set
    End Property
    ''' <summary>
    ''' The getter makes one check on OriginalDataRow per read and the setter makes none. Whether a
    ''' row is attached at the moment of each get decides where that read comes from.
    ''' </summary>
    Public Property I069 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I069 = Me.GetDataRowValue(Of Short)("I069")
            Return _I069
        End Get
        Set(ByVal Value As Short?)
            _I069 = Value
            SetDataRowValue("I069", Value)
        End Set
    End Property
    ''' <summary>
    ''' Summing I070 to I079 in a Short accumulator overflows once the total passes 32,767, for
    ''' example with ten values of 4,000. An Integer accumulator holds the 40,000.
    ''' </summary>
    Public Property I070 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I070 = Me.GetDataRowValue(Of Short)("I070")
            Return _I070
        End Get
        Set(ByVal Value As Short?)
            _I070 = Value
            SetDataRowValue("I070", Value)
        End Set
    End Property
    ''' <summary>
    ''' CType(I071, Integer?) widens and keeps Nothing as Nothing, whereas converting to a plain
    ''' Integer needs I071 to have a value.
    ''' </summary>
    Public Property I071 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I071 = Me.GetDataRowValue(Of Short)("I071")
            Return _I071
        End Get
        Set(ByVal Value As Short?)
            _I071 = Value
            SetDataRowValue("I071", Value)
        End Set
    End Property
    ''' <summary>
    ''' I072 takes no part in the key. Setting it leaves L000 and L001 as they are.
    ''' </summary>
    Public Property I072 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I072 = Me.GetDataRowValue(Of Short)("I072")
            Return _I072
        End Get
        Set(ByVal Value As Short?)
            _I072 = Value
            SetDataRowValue("I072", Value)
        End Set
    End Property
    ''' <summary>
    ''' Assigning a Decimal converts to Short with half-to-even rounding, so 7.5D stores 8 and 6.5D
    ''' stores 6.
    ''' </summary>
    Public Property I073 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I073 = Me.GetDataRowValue(Of Short)("I073")
            Return _I073
        End Get
        Set(ByVal Value As Short?)
            _I073 = Value
            SetDataRowValue("I073", Value)
        End Set
    End Property
    ''' <summary>
    ''' Formatting needs the underlying Short. I074.Value.ToString("D3") gives "007" for 7 and
    ''' throws for an unset I074.
    ''' </summary>
    Public Property I074 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I074 = Me.GetDataRowValue(Of Short)("I074")
            Return _I074
        End Get
        Set(ByVal Value As Short?)
            _I074 = Value
            SetDataRowValue("I074", Value)
        End Set
    End Property
    ''' <summary>
    ''' Math.Abs on a value of -32,768 throws OverflowException, since 32,768 is outside the Short
    ''' range. Every other I075 value has a Short absolute value.
    ''' </summary>
    Public Property I075 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I075 = Me.GetDataRowValue(Of Short)("I075")
            Return _I075
        End Get
        Set(ByVal Value As Short?)
            _I075 = Value
            SetDataRowValue("I075", Value)
        End Set
    End Property
    ''' <summary>
    ''' Short is a value type. A caller that reads I076 into a local and changes the local leaves
    ''' both _I076 and the row as they were.
    ''' </summary>
    Public Property I076 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I076 = Me.GetDataRowValue(Of Short)("I076")
            Return _I076
        End Get
        Set(ByVal Value As Short?)
            _I076 = Value
            SetDataRowValue("I076", Value)
        End Set
    End Property
    ''' <summary>
    ''' Setting I077 refreshes no other property. Only the field and the column named by this
    ''' literal are written.
    ''' </summary>
    Public Property I077 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I077 = Me.GetDataRowValue(Of Short)("I077")
            Return _I077
        End Get
        Set(ByVal Value As Short?)
            _I077 = Value
            SetDataRowValue("I077", Value)
        End Set
    End Property
    ''' <summary>
    ''' The getter writes _I078 even though it is a read. A debugger evaluating I078 while a row is
    ''' attached therefore also runs the helper and updates the field.
    ''' </summary>
    Public Property I078 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I078 = Me.GetDataRowValue(Of Short)("I078")
            Return _I078
        End Get
        Set(ByVal Value As Short?)
            _I078 = Value
            SetDataRowValue("I078", Value)
        End Set
    End Property
    ''' <summary>
    ''' CShort(32,767.5) rounds half to even to 32,768 and throws OverflowException before reaching
    ''' I079. CShort(32,766.5) rounds to 32,766 and passes.
    ''' </summary>
    Public Property I079 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I079 = Me.GetDataRowValue(Of Short)("I079")
            Return _I079
        End Get
        Set(ByVal Value As Short?)
            _I079 = Value
            SetDataRowValue("I079", Value)
        End Set
    End Property
    ''' <summary>
    ''' Because the getter both fetches and stores, a read can fail with whatever the helper raises.
    ''' Such a failure leaves _I080 holding its previous value, since the assignment never
    ''' completes.
    ''' </summary>
    Public Property I080 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I080 = Me.GetDataRowValue(Of Short)("I080")
            Return _I080
        End Get
        Set(ByVal Value As Short?)
            _I080 = Value
            SetDataRowValue("I080", Value)
        End Set
    End Property

    ''' <summary>
    ''' I081 through I089 follow the I050 pattern. Adding one more needs a new field, a new property
    ''' and matching literals, all under the same number.
    ''' </summary>
    Public Property I081 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I081 = Me.GetDataRowValue(Of Short)("I081")
            Return _I081
        End Get
        Set(ByVal Value As Short?)
            _I081 = Value
            SetDataRowValue("I081", Value)
        End Set
    End Property
    ''' <summary>
    ''' Shift counts on Short are masked to four bits. With I082 at 1, I082 &lt;&lt; 16 gives 1, not
    ''' 0, because 16 And 15 is 0.
    ''' </summary>
    Public Property I082 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I082 = Me.GetDataRowValue(Of Short)("I082")
            Return _I082
        End Get
        Set(ByVal Value As Short?)
            _I082 = Value
            SetDataRowValue("I082", Value)
        End Set
    End Property
    ''' <summary>
    ''' Integer division of a negative value truncates toward zero, so with I083 at -7, I083 \ 2
    ''' gives -3.
    ''' </summary>
    Public Property I083 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I083 = Me.GetDataRowValue(Of Short)("I083")
            Return _I083
        End Get
        Set(ByVal Value As Short?)
            _I083 = Value
            SetDataRowValue("I083", Value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing supplied by a caller stays Nothing in _I084. Only a later row read can replace it,
    ''' and only while a row is attached.
    ''' </summary>
    Public Property I084 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I084 = Me.GetDataRowValue(Of Short)("I084")
            Return _I084
        End Get
        Set(ByVal Value As Short?)
            _I084 = Value
            SetDataRowValue("I084", Value)
        End Set
    End Property
    ''' <summary>
    ''' The Short range is not symmetric: -32,768 is a valid I085, while +32,768 is not.
    ''' </summary>
    Public Property I085 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I085 = Me.GetDataRowValue(Of Short)("I085")
            Return _I085
        End Get
        Set(ByVal Value As Short?)
            _I085 = Value
            SetDataRowValue("I085", Value)
        End Set
    End Property
    ''' <summary>
    ''' A HasValue check before .Value is needed on both paths. A detached record can hold Nothing,
    ''' and nothing in the property turns it into a number.
    ''' </summary>
    Public Property I086 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I086 = Me.GetDataRowValue(Of Short)("I086")
            Return _I086
        End Get
        Set(ByVal Value As Short?)
            _I086 = Value
            SetDataRowValue("I086", Value)
        End Set
    End Property
    ''' <summary>
    ''' Converting I087 to Byte? narrows. Values 0 to 255 pass, while -1 or 256 throw
    ''' OverflowException on conversion.
    ''' </summary>
    Public Property I087 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I087 = Me.GetDataRowValue(Of Short)("I087")
            Return _I087
        End Get
        Set(ByVal Value As Short?)
            _I087 = Value
            SetDataRowValue("I087", Value)
        End Set
    End Property
    ''' <summary>
    ''' Reading I088 through reflection or data binding by name still runs this getter, with the
    ''' same helper call and field write as a direct read.
    ''' </summary>
    Public Property I088 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I088 = Me.GetDataRowValue(Of Short)("I088")
            Return _I088
        End Get
        Set(ByVal Value As Short?)
            _I088 = Value
            SetDataRowValue("I088", Value)
        End Set
    End Property
    ''' <summary>
    ''' I089 is the last of the I050 to I089 run. No I090 property exists, and the L020 to L039
    ''' block follows.
    ''' </summary>
    Public Property I089 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I089 = Me.GetDataRowValue(Of Short)("I089")
            Return _I089
        End Get
        Set(ByVal Value As Short?)
            _I089 = Value
            SetDataRowValue("I089", Value)
        End Set
    End Property

    ''' <summary>
    ''' L020 to L039 form a block of twenty Integer? columns read like L006. Each read rounds a
    ''' decimal column value to the nearest even integer and overflows past the Integer range.
    ''' </summary>
    Public Property L020 As Integer?
        Get
            ' Half-to-even rounding keeps no state, so a column value of 6.5 reads as 6 on every
            ' read, not alternately 6 and 7.
            If OriginalDataRow IsNot Nothing Then _L020 = GetDataRowNullableValue(Of Decimal)("L020")
            Return _L020
        End Get
        Set(ByVal Value As Integer?)
            _L020 = Value
            SetDataRowValue("L020", Value)
        End Set
    End Property
    ''' <summary>
    ''' A column value of 7.5 reads as 8 and -2.5 as -2. A value of 9.49 reads as 9, since only
    ''' exact halves go to the even neighbour.
    ''' </summary>
    Public Property L021 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L021 = GetDataRowNullableValue(Of Decimal)("L021")
            Return _L021
        End Get
        Set(ByVal Value As Integer?)
            _L021 = Value
            SetDataRowValue("L021", Value)
        End Set
    End Property
    ''' <summary>
    ''' At the bottom edge, -2,147,483,648.5 rounds to the even -2,147,483,648 and reads without
    ''' error, while -2,147,483,649 throws OverflowException on read.
    ''' </summary>
    Public Property L022 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L022 = GetDataRowNullableValue(Of Decimal)("L022")
            Return _L022
        End Get
        Set(ByVal Value As Integer?)
            _L022 = Value
            SetDataRowValue("L022", Value)
        End Set
    End Property
    ''' <summary>
    ''' A detached record never rounds. The setter takes an Integer?, so the field holds whole
    ''' numbers only and returns them unchanged.
    ''' </summary>
    Public Property L023 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L023 = GetDataRowNullableValue(Of Decimal)("L023")
            Return _L023
        End Get
        Set(ByVal Value As Integer?)
            _L023 = Value
            SetDataRowValue("L023", Value)
        End Set
    End Property
    ''' <summary>
    ''' Integer arithmetic is overflow-checked. Adding 1,500,000,000 + 1,000,000,000 as Integer
    ''' values throws OverflowException, while widening to Long first gives 2,500,000,000.
    ''' </summary>
    Public Property L024 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L024 = GetDataRowNullableValue(Of Decimal)("L024")
            Return _L024
        End Get
        Set(ByVal Value As Integer?)
            _L024 = Value
            SetDataRowValue("L024", Value)
        End Set
    End Property
    ''' <summary>
    ''' Integer / Integer returns Double in Visual Basic, so L025 / L026 with 7 and 2 gives 3.5.
    ''' L025 \ L026 gives 3, and -7 \ 2 gives -3.
    ''' </summary>
    Public Property L025 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L025 = GetDataRowNullableValue(Of Decimal)("L025")
            Return _L025
        End Get
        Set(ByVal Value As Integer?)
            _L025 = Value
            SetDataRowValue("L025", Value)
        End Set
    End Property
    ''' <summary>
    ''' The column can hold a fraction that this property cannot return. A column value of 12.75
    ''' reads as 13, and the fraction is visible only through the row itself.
    ''' </summary>
    Public Property L026 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L026 = GetDataRowNullableValue(Of Decimal)("L026")
            Return _L026
        End Get
        Set(ByVal Value As Integer?)
            _L026 = Value
            SetDataRowValue("L026", Value)
        End Set
    End Property

    ''' <summary>
    ''' Moving an L027 value into an S property is a widening conversion in Visual Basic, yet it can
    ''' still lose digits: 123,456,789 becomes 123,456,792 as Single.
    ''' </summary>
    Public Property L027 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L027 = GetDataRowNullableValue(Of Decimal)("L027")
            Return _L027
        End Get
        Set(ByVal Value As Integer?)
            _L027 = Value
            SetDataRowValue("L027", Value)
        End Set
    End Property
    ''' <summary>
    ''' When the read throws OverflowException for a large column value, _L028 keeps its previous
    ''' value, because the assignment never completes.
    ''' </summary>
    Public Property L028 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L028 = GetDataRowNullableValue(Of Decimal)("L028")
            Return _L028
        End Get
        Set(ByVal Value As Integer?)
            _L028 = Value
            SetDataRowValue("L028", Value)
        End Set
    End Property
    ''' <summary>
    ''' Lifted arithmetic applies, so L029 + L030 is Nothing when either operand is Nothing. A total
    ''' over this block becomes Nothing as soon as one member is unset.
    ''' </summary>
    Public Property L029 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L029 = GetDataRowNullableValue(Of Decimal)("L029")
            Return _L029
        End Get
        Set(ByVal Value As Integer?)
            _L029 = Value
            SetDataRowValue("L029", Value)
        End Set
    End Property
    ''' <summary>
    ''' L030 = 0 yields Nothing rather than False for an unset value. If(L030, 0) = 0 treats unset
    ''' as zero explicitly.
    ''' </summary>
    Public Property L030 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L030 = GetDataRowNullableValue(Of Decimal)("L030")
            Return _L030
        End Get
        Set(ByVal Value As Integer?)
            _L030 = Value
            SetDataRowValue("L030", Value)
        End Set
    End Property
    ''' <summary>
    ''' Each property here rounds and checks range on its own read. One out-of-range column makes
    ''' only its own property throw, and the others still read.
    ''' </summary>
    Public Property L031 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L031 = GetDataRowNullableValue(Of Decimal)("L031")
            Return _L031
        End Get
        Set(ByVal Value As Integer?)
            _L031 = Value
            SetDataRowValue("L031", Value)
        End Set
    End Property
    ''' <summary>
    ''' Integer.MaxValue, 2,147,483,647, is stored without change while detached. The read path can
    ''' return it too, since that value needs no rounding.
    ''' </summary>
    Public Property L032 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L032 = GetDataRowNullableValue(Of Decimal)("L032")
            Return _L032
        End Get
        Set(ByVal Value As Integer?)
            _L032 = Value
            SetDataRowValue("L032", Value)
        End Set
    End Property
    ''' <summary>
    ''' Comparer(Of Integer?).Default ranks Nothing below every value, including Integer.MinValue,
    ''' so sorting on L033 puts unset entries first.
    ''' </summary>
    Public Property L033 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L033 = GetDataRowNullableValue(Of Decimal)("L033")
            Return _L033
        End Get
        Set(ByVal Value As Integer?)
            _L033 = Value
            SetDataRowValue("L033", Value)
        End Set
    End Property

    ''' <summary>
    ''' Integer? widens to Long? and Decimal? without loss, so L034 can be copied into a C property
    ''' directly. Assigning a C value back is a narrowing conversion that rounds half to even.
    ''' </summary>
    Public Property L034 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L034 = GetDataRowNullableValue(Of Decimal)("L034")
            Return _L034
        End Get
        Set(ByVal Value As Integer?)
            _L034 = Value
            SetDataRowValue("L034", Value)
        End Set
    End Property
    ''' <summary>
    ''' If OriginalDataRow is later cleared, this getter returns _L035 as last read or set. A value
    ''' that was rounded on an earlier read stays rounded.
    ''' </summary>
    Public Property L035 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L035 = GetDataRowNullableValue(Of Decimal)("L035")
            Return _L035
        End Get
        Set(ByVal Value As Integer?)
            _L035 = Value
            SetDataRowValue("L035", Value)
        End Set
    End Property
    ''' <summary>
    ''' Reading .Value while L036 is Nothing throws InvalidOperationException. GetValueOrDefault()
    ''' returns 0, the same as a stored 0.
    ''' </summary>
    Public Property L036 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L036 = GetDataRowNullableValue(Of Decimal)("L036")
            Return _L036
        End Get
        Set(ByVal Value As Integer?)
            _L036 = Value
            SetDataRowValue("L036", Value)
        End Set
    End Property
    ''' <summary>
    ''' The setter passes Integer? to SetDataRowValue while the getter asks for Decimal. Changing
    ''' either type alone alters only one direction of the round trip.
    ''' </summary>
    Public Property L037 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L037 = GetDataRowNullableValue(Of Decimal)("L037")
            Return _L037
        End Get
        Set(ByVal Value As Integer?)
            _L037 = Value
            SetDataRowValue("L037", Value)
        End Set
    End Property
    ''' <summary>
    ''' A column value of -0.5 reads as 0 here, and -1.5 as -2, following the same even-neighbour
    ''' rule as positive halves.
    ''' </summary>
    Public Property L038 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L038 = GetDataRowNullableValue(Of Decimal)("L038")
            Return _L038
        End Get
        Set(ByVal Value As Integer?)
            _L038 = Value
            SetDataRowValue("L038", Value)
        End Set
    End Property
    ''' <summary>
    ''' L039 is the last of the L020 to L039 block. No L040 property exists, and the text properties
    ''' begin with A010.
    ''' </summary>
    Public Property L039 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L039 = GetDataRowNullableValue(Of Decimal)("L039")
            Return _L039
        End Get
        Set(ByVal Value As Integer?)
            _L039 = Value
            SetDataRowValue("L039", Value)
        End Set
    End Property

    ''' <summary>
    ''' A010 to A049, and the M blocks below, are text columns. These properties apply no conversion
    ''' of their own; how a null column reads is up to GetDataRowValue.
    ''' </summary>
    Public Property A010 As String
        Get
            ' Text read from the row is stored in the field as returned, and the property neither
            ' trims nor pads it.
            If OriginalDataRow IsNot Nothing Then _A010 = Me.GetDataRowValue(Of String)("A010")
            Return _A010
        End Get
        Set(ByVal Value As String)
            _A010 = Value
            SetDataRowValue("A010", Value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing and text of length zero are kept apart in _A011. Both still compare equal to each
    ''' other under Visual Basic's = operator, while A011 Is Nothing is True only for Nothing.
    ''' </summary>
    Public Property A011 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A011 = Me.GetDataRowValue(Of String)("A011")
            Return _A011
        End Get
        Set(ByVal Value As String)
            _A011 = Value
            SetDataRowValue("A011", Value)
        End Set
    End Property
    ''' <summary>
    ''' Len(A012) returns 0 when the value is Nothing, while A012.Length throws
    ''' NullReferenceException in that case.
    ''' </summary>
    Public Property A012 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A012 = Me.GetDataRowValue(Of String)("A012")
            Return _A012
        End Get
        Set(ByVal Value As String)
            _A012 = Value
            SetDataRowValue("A012", Value)
        End Set
    End Property
    ''' <summary>
    ''' String.IsNullOrEmpty(A013) covers both Nothing and text of length zero in one test.
    ''' </summary>
    Public Property A013 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A013 = Me.GetDataRowValue(Of String)("A013")
            Return _A013
        End Get
        Set(ByVal Value As String)
            _A013 = Value
            SetDataRowValue("A013", Value)
        End Set
    End Property
    ''' <summary>
    ''' Strings are immutable, so returning the field's reference gives callers no way to alter the
    ''' stored text. Only the setter changes it.
    ''' </summary>
    Public Property A014 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A014 = Me.GetDataRowValue(Of String)("A014")
            Return _A014
        End Get
        Set(ByVal Value As String)
            _A014 = Value
            SetDataRowValue("A014", Value)
        End Set
    End Property
    ''' <summary>
    ''' Under the default Option Compare Binary, the = comparison is case-sensitive. A015 = "abc" is
    ''' False when the stored text is "ABC".
    ''' </summary>
    Public Property A015 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A015 = Me.GetDataRowValue(Of String)("A015")
            Return _A015
        End Get
        Set(ByVal Value As String)
            _A015 = Value
            SetDataRowValue("A015", Value)
        End Set
    End Property
    ''' <summary>
    ''' Leading and trailing spaces are kept. Setting "A " stores "A ", and a read returns it with
    ''' the space.
    ''' </summary>
    Public Property A016 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A016 = Me.GetDataRowValue(Of String)("A016")
            Return _A016
        End Get
        Set(ByVal Value As String)
            _A016 = Value
            SetDataRowValue("A016", Value)
        End Set
    End Property
    ''' <summary>
    ''' Concatenating with &amp; treats Nothing as no text, so "x" &amp; A017 gives "x" for an unset
    ''' value instead of throwing.
    ''' </summary>
    Public Property A017 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A017 = Me.GetDataRowValue(Of String)("A017")
            Return _A017
        End Get
        Set(ByVal Value As String)
            _A017 = Value
            SetDataRowValue("A017", Value)
        End Set
    End Property
    ''' <summary>
    ''' Assigning a number here under Option Strict Off converts with the current culture. For
    ''' example, 1.5 becomes "1.5" or "1,5" depending on the culture's decimal separator.
    ''' </summary>
    Public Property A018 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A018 = Me.GetDataRowValue(Of String)("A018")
            Return _A018
        End Get
        Set(ByVal Value As String)
            _A018 = Value
            SetDataRowValue("A018", Value)
        End Set
    End Property
    ''' <summary>
    ''' Assigning True under Option Strict Off stores the text "True", not "1" or "-1".
    ''' </summary>
    Public Property A019 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A019 = Me.GetDataRowValue(Of String)("A019")
            Return _A019
        End Get
        Set(ByVal Value As String)
            _A019 = Value
            SetDataRowValue("A019", Value)
        End Set
    End Property
    ''' <summary>
    ''' A020.Length counts UTF-16 code units. One character outside the Basic Multilingual Plane
    ''' counts as 2 when text is measured before it is set.
    ''' </summary>
    Public Property A020 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A020 = Me.GetDataRowValue(Of String)("A020")
            Return _A020
        End Get
        Set(ByVal Value As String)
            _A020 = Value
            SetDataRowValue("A020", Value)
        End Set
    End Property

    ''' <summary>
    ''' Full-width and half-width forms of the same letter are different characters, so they compare
    ''' unequal under the default binary comparison.
    ''' </summary>
    Public Property A021 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A021 = Me.GetDataRowValue(Of String)("A021")
            Return _A021
        End Get
        Set(ByVal Value As String)
            _A021 = Value
            SetDataRowValue("A021", Value)
        End Set
    End Property
    ''' <summary>
    ''' If OriginalDataRow is later cleared, A022 falls back to _A022, which holds the last text
    ''' read from the row or set.
    ''' </summary>
    Public Property A022 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A022 = Me.GetDataRowValue(Of String)("A022")
            Return _A022
        End Get
        Set(ByVal Value As String)
            _A022 = Value
            SetDataRowValue("A022", Value)
        End Set
    End Property
    ''' <summary>
    ''' String.Equals(A023, "") is False for Nothing, unlike the = operator. The chosen test decides
    ''' how an unset A023 counts.
    ''' </summary>
    Public Property A023 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A023 = Me.GetDataRowValue(Of String)("A023")
            Return _A023
        End Get
        Set(ByVal Value As String)
            _A023 = Value
            SetDataRowValue("A023", Value)
        End Set
    End Property
    ''' <summary>
    ''' Setting A024 to the text it already holds still calls SetDataRowValue, because the property
    ''' makes no comparison first.
    ''' </summary>
    Public Property A024 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A024 = Me.GetDataRowValue(Of String)("A024")
            Return _A024
        End Get
        Set(ByVal Value As String)
            _A024 = Value
            SetDataRowValue("A024", Value)
        End Set
    End Property
    Public Property A025 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A025 = Me.GetDataRowValue(Of String)("A025")
            Return _A025
        End Get
        Set(ByVal Value As String)
            _A025 = Value
            SetDataRowValue("A025", Value)
        End Set
    End Property
    ''' <summary>
    ''' A failing SetDataRowValue leaves _A026 holding the new text while the row keeps the old. The
    ''' next attached read restores the row's text.
    ''' </summary>
    Public Property A026 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A026 = Me.GetDataRowValue(Of String)("A026")
            Return _A026
        End Get
        Set(ByVal Value As String)
            _A026 = Value
            SetDataRowValue("A026", Value)
        End Set
    End Property
    Public Property A027 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A027 = Me.GetDataRowValue(Of String)("A027")
            Return _A027
        End Get
        Set(ByVal Value As String)
            _A027 = Value
            SetDataRowValue("A027", Value)
        End Set
    End Property
    ''' <summary>
    ''' No length check runs in this property. Text of any length is stored in _A028 and passed to
    ''' SetDataRowValue as is.
    ''' </summary>
    Public Property A028 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A028 = Me.GetDataRowValue(Of String)("A028")
            Return _A028
        End Get
        Set(ByVal Value As String)
            _A028 = Value
            SetDataRowValue("A028", Value)
        End Set
    End Property
    Public Property A029 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A029 = Me.GetDataRowValue(Of String)("A029")
            Return _A029
        End Get
        Set(ByVal Value As String)
            _A029 = Value
            SetDataRowValue("A029", Value)
        End Set
    End Property
    ''' <summary>
    ''' A030 ends the first half of the A010 to A049 run. The properties from A031 on follow the
    ''' same read and write shape.
    ''' </summary>
    Public Property A030 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A030 = Me.GetDataRowValue(Of String)("A030")
            Return _A030
        End Get
        Set(ByVal Value As String)
            _A030 = Value
            SetDataRowValue("A030", Value)
        End Set
    End Property

    ''' <summary>
    ''' String.Compare with StringComparison.OrdinalIgnoreCase matches "abc" with "ABC", unlike the
    ''' default = comparison applied to A031.
    ''' </summary>
    Public Property A031 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A031 = Me.GetDataRowValue(Of String)("A031")
            Return _A031
        End Get
        Set(ByVal Value As String)
            _A031 = Value
            SetDataRowValue("A031", Value)
        End Set
    End Property
    Public Property A032 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A032 = Me.GetDataRowValue(Of String)("A032")
            Return _A032
        End Get
        Set(ByVal Value As String)
            _A032 = Value
            SetDataRowValue("A032", Value)
        End Set
    End Property
    ''' <summary>
    ''' A033 can be assigned from any String expression, including another property such as A032.
    ''' Only the reference is copied.
    ''' </summary>
    Public Property A033 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A033 = Me.GetDataRowValue(Of String)("A033")
            Return _A033
        End Get
        Set(ByVal Value As String)
            _A033 = Value
            SetDataRowValue("A033", Value)
        End Set
    End Property
    Public Property A034 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A034 = Me.GetDataRowValue(Of String)("A034")
            Return _A034
        End Get
        Set(ByVal Value As String)
            _A034 = Value
            SetDataRowValue("A034", Value)
        End Set
    End Property
    ''' <summary>
    ''' Converting A035 to a number is left to the caller. CInt(A035) turns "12" into 12 and throws
    ''' InvalidCastException for "abc".
    ''' </summary>
    Public Property A035 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A035 = Me.GetDataRowValue(Of String)("A035")
            Return _A035
        End Get
        Set(ByVal Value As String)
            _A035 = Value
            SetDataRowValue("A035", Value)
        End Set
    End Property
    Public Property A036 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A036 = Me.GetDataRowValue(Of String)("A036")
            Return _A036
        End Get
        Set(ByVal Value As String)
            _A036 = Value
            SetDataRowValue("A036", Value)
        End Set
    End Property
    Public Property A037 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A037 = Me.GetDataRowValue(Of String)("A037")
            Return _A037
        End Get
        Set(ByVal Value As String)
            _A037 = Value
            SetDataRowValue("A037", Value)
        End Set
    End Property
    Public Property A038 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A038 = Me.GetDataRowValue(Of String)("A038")
            Return _A038
        End Get
        Set(ByVal Value As String)
            _A038 = Value
            SetDataRowValue("A038", Value)
        End Set
    End Property
    Public Property A039 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A039 = Me.GetDataRowValue(Of String)("A039")
            Return _A039
        End Get
        Set(ByVal Value As String)
            _A039 = Value
            SetDataRowValue("A039", Value)
        End Set
    End Property
    Public Property A040 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A040 = Me.GetDataRowValue(Of String)("A040")
            Return _A040
        End Get
        Set(ByVal Value As String)
            _A040 = Value
            SetDataRowValue("A040", Value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing set here is stored as Nothing. No other value is substituted on the way into _A041
    ''' or SetDataRowValue.
    ''' </summary>
    Public Property A041 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A041 = Me.GetDataRowValue(Of String)("A041")
            Return _A041
        End Get
        Set(ByVal Value As String)
            _A041 = Value
            SetDataRowValue("A041", Value)
        End Set
    End Property
    Public Property A042 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A042 = Me.GetDataRowValue(Of String)("A042")
            Return _A042
        End Get
        Set(ByVal Value As String)
            _A042 = Value
            SetDataRowValue("A042", Value)
        End Set
    End Property
    ''' <summary>
    ''' Text containing line breaks is stored unchanged. The property does not turn vbCrLf into vbLf
    ''' or the reverse.
    ''' </summary>
    Public Property A043 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A043 = Me.GetDataRowValue(Of String)("A043")
            Return _A043
        End Get
        Set(ByVal Value As String)
            _A043 = Value
            SetDataRowValue("A043", Value)
        End Set
    End Property
    Public Property A044 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A044 = Me.GetDataRowValue(Of String)("A044")
            Return _A044
        End Get
        Set(ByVal Value As String)
            _A044 = Value
            SetDataRowValue("A044", Value)
        End Set
    End Property
    Public Property A045 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A045 = Me.GetDataRowValue(Of String)("A045")
            Return _A045
        End Get
        Set(ByVal Value As String)
            _A045 = Value
            SetDataRowValue("A045", Value)
        End Set
    End Property
    Public Property A046 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A046 = Me.GetDataRowValue(Of String)("A046")
            Return _A046
        End Get
        Set(ByVal Value As String)
            _A046 = Value
            SetDataRowValue("A046", Value)
        End Set
    End Property
    ''' <summary>
    ''' Setting A047 and then reading it while detached returns the same String instance that was
    ''' passed in, because only the reference is stored.
    ''' </summary>
    Public Property A047 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A047 = Me.GetDataRowValue(Of String)("A047")
            Return _A047
        End Get
        Set(ByVal Value As String)
            _A047 = Value
            SetDataRowValue("A047", Value)
        End Set
    End Property
    Public Property A048 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A048 = Me.GetDataRowValue(Of String)("A048")
            Return _A048
        End Get
        Set(ByVal Value As String)
            _A048 = Value
            SetDataRowValue("A048", Value)
        End Set
    End Property
    ''' <summary>
    ''' A049 is the last of A010 to A049. No A050 property exists, and the M text properties follow.
    ''' </summary>
    Public Property A049 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A049 = Me.GetDataRowValue(Of String)("A049")
            Return _A049
        End Get
        Set(ByVal Value As String)
            _A049 = Value
            SetDataRowValue("A049", Value)
        End Set
    End Property

    ''' <summary>
    ''' The M columns come in blocks M010–M015, M020–M025, M030–M035, M100–M119 and M150–M159. No
    ''' property exists for a number in the gaps, so such a column is not reachable through this
    ''' class.
    ''' </summary>
    Public Property M010 As String
        Get
            ' The M properties share the A pattern exactly; only the letter and number in the
            ' literal differ.
            If OriginalDataRow IsNot Nothing Then _M010 = Me.GetDataRowValue(Of String)("M010")
            Return _M010
        End Get
        Set(ByVal Value As String)
            _M010 = Value
            SetDataRowValue("M010", Value)
        End Set
    End Property
    ''' <summary>
    ''' IsNothing(M011) and M011 Is Nothing both test for Nothing only, and any stored text, however
    ''' short, makes them False.
    ''' </summary>
    Public Property M011 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M011 = Me.GetDataRowValue(Of String)("M011")
            Return _M011
        End Get
        Set(ByVal Value As String)
            _M011 = Value
            SetDataRowValue("M011", Value)
        End Set
    End Property
    Public Property M012 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M012 = Me.GetDataRowValue(Of String)("M012")
            Return _M012
        End Get
        Set(ByVal Value As String)
            _M012 = Value
            SetDataRowValue("M012", Value)
        End Set
    End Property
    ''' <summary>
    ''' Upper- and lower-case forms of the same text are different values here, because the property
    ''' does no case folding.
    ''' </summary>
    Public Property M013 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M013 = Me.GetDataRowValue(Of String)("M013")
            Return _M013
        End Get
        Set(ByVal Value As String)
            _M013 = Value
            SetDataRowValue("M013", Value)
        End Set
    End Property
    Public Property M014 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M014 = Me.GetDataRowValue(Of String)("M014")
            Return _M014
        End Get
        Set(ByVal Value As String)
            _M014 = Value
            SetDataRowValue("M014", Value)
        End Set
    End Property
    ''' <summary>
    ''' M015 is the last of M010 to M015, and M020 begins the next block of six.
    ''' </summary>
    Public Property M015 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M015 = Me.GetDataRowValue(Of String)("M015")
            Return _M015
        End Get
        Set(ByVal Value As String)
            _M015 = Value
            SetDataRowValue("M015", Value)
        End Set
    End Property

    ''' <summary>
    ''' M020 to M025 mirror M010 to M015 in shape. Each reads its own column when a row is attached.
    ''' </summary>
    Public Property M020 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M020 = Me.GetDataRowValue(Of String)("M020")
            Return _M020
        End Get
        Set(ByVal Value As String)
            _M020 = Value
            SetDataRowValue("M020", Value)
        End Set
    End Property
    Public Property M021 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M021 = Me.GetDataRowValue(Of String)("M021")
            Return _M021
        End Get
        Set(ByVal Value As String)
            _M021 = Value
            SetDataRowValue("M021", Value)
        End Set
    End Property
    Public Property M022 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M022 = Me.GetDataRowValue(Of String)("M022")
            Return _M022
        End Get
        Set(ByVal Value As String)
            _M022 = Value
            SetDataRowValue("M022", Value)
        End Set
    End Property
    ''' <summary>
    ''' If OriginalDataRow is later cleared, M023 returns the last text read from the row or set,
    ''' whichever came last.
    ''' </summary>
    Public Property M023 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M023 = Me.GetDataRowValue(Of String)("M023")
            Return _M023
        End Get
        Set(ByVal Value As String)
            _M023 = Value
            SetDataRowValue("M023", Value)
        End Set
    End Property
    Public Property M024 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M024 = Me.GetDataRowValue(Of String)("M024")
            Return _M024
        End Get
        Set(ByVal Value As String)
            _M024 = Value
            SetDataRowValue("M024", Value)
        End Set
    End Property
    Public Property M025 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M025 = Me.GetDataRowValue(Of String)("M025")
            Return _M025
        End Get
        Set(ByVal Value As String)
            _M025 = Value
            SetDataRowValue("M025", Value)
        End Set
    End Property


    ''' <summary>
    ''' M030 to M035 are the third block of six text properties with the same read and write path.
    ''' </summary>
    Public Property M030 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M030 = Me.GetDataRowValue(Of String)("M030")
            Return _M030
        End Get
        Set(ByVal Value As String)
            _M030 = Value
            SetDataRowValue("M030", Value)
        End Set
    End Property
    Public Property M031 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M031 = Me.GetDataRowValue(Of String)("M031")
            Return _M031
        End Get
        Set(ByVal Value As String)
            _M031 = Value
            SetDataRowValue("M031", Value)
        End Set
    End Property
    Public Property M032 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M032 = Me.GetDataRowValue(Of String)("M032")
            Return _M032
        End Get
        Set(ByVal Value As String)
            _M032 = Value
            SetDataRowValue("M032", Value)
        End Set
    End Property
    ''' <summary>
    ''' A failing SetDataRowValue leaves _M033 with the new text and the row with the old. The next
    ''' attached read puts the row's text back.
    ''' </summary>
    Public Property M033 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M033 = Me.GetDataRowValue(Of String)("M033")
            Return _M033
        End Get
        Set(ByVal Value As String)
            _M033 = Value
            SetDataRowValue("M033", Value)
        End Set
    End Property
    Public Property M034 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M034 = Me.GetDataRowValue(Of String)("M034")
            Return _M034
        End Get
        Set(ByVal Value As String)
            _M034 = Value
            SetDataRowValue("M034", Value)
        End Set
    End Property

    Public Property M035 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M035 = Me.GetDataRowValue(Of String)("M035")
            Return _M035
        End Get
        Set(ByVal Value As String)
            _M035 = Value
            SetDataRowValue("M035", Value)
        End Set
    End Property


    ''' <summary>
    ''' M100 opens the twenty-member block. No M property takes part in the key, so L000 and L001 do
    ''' not change when one is set.
    ''' </summary>
    Public Property M100 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M100 = Me.GetDataRowValue(Of String)("M100")
            Return _M100
        End Get
        Set(ByVal Value As String)
            _M100 = Value
            SetDataRowValue("M100", Value)
        End Set
    End Property
    Public Property M101 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M101 = Me.GetDataRowValue(Of String)("M101")
            Return _M101
        End Get
        Set(ByVal Value As String)
            _M101 = Value
            SetDataRowValue("M101", Value)
        End Set
    End Property
    Public Property M102 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M102 = Me.GetDataRowValue(Of String)("M102")
            Return _M102
        End Get
        Set(ByVal Value As String)
            _M102 = Value
            SetDataRowValue("M102", Value)
        End Set
    End Property
    ''' <summary>
    ''' Len(M103) returns 0 for Nothing, so it can measure the text without a Nothing check, unlike
    ''' M103.Length.
    ''' </summary>
    Public Property M103 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M103 = Me.GetDataRowValue(Of String)("M103")
            Return _M103
        End Get
        Set(ByVal Value As String)
            _M103 = Value
            SetDataRowValue("M103", Value)
        End Set
    End Property
    Public Property M104 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M104 = Me.GetDataRowValue(Of String)("M104")
            Return _M104
        End Get
        Set(ByVal Value As String)
            _M104 = Value
            SetDataRowValue("M104", Value)
        End Set
    End Property
    Public Property M105 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M105 = Me.GetDataRowValue(Of String)("M105")
            Return _M105
        End Get
        Set(ByVal Value As String)
            _M105 = Value
            SetDataRowValue("M105", Value)
        End Set
    End Property
    Public Property M106 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M106 = Me.GetDataRowValue(Of String)("M106")
            Return _M106
        End Get
        Set(ByVal Value As String)
            _M106 = Value
            SetDataRowValue("M106", Value)
        End Set
    End Property


    ''' <summary>
    ''' Each literal here is matched with column names only at run time. A mistyped literal such as
    ''' "M170" for "M107" would compile and be noticed only when the property runs.
    ''' </summary>
    Public Property M107 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M107 = Me.GetDataRowValue(Of String)("M107")
            Return _M107
        End Get
        Set(ByVal Value As String)
            _M107 = Value
            SetDataRowValue("M107", Value)
        End Set
    End Property
    Public Property M108 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M108 = Me.GetDataRowValue(Of String)("M108")
            Return _M108
        End Get
        Set(ByVal Value As String)
            _M108 = Value
            SetDataRowValue("M108", Value)
        End Set
    End Property
    Public Property M109 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M109 = Me.GetDataRowValue(Of String)("M109")
            Return _M109
        End Get
        Set(ByVal Value As String)
            _M109 = Value
            SetDataRowValue("M109", Value)
        End Set
    End Property
    ''' <summary>
    ''' Text assigned from a number under Option Strict Off is formatted with the current culture
    ''' before it reaches _M110.
    ''' </summary>
    Public Property M110 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M110 = Me.GetDataRowValue(Of String)("M110")
            Return _M110
        End Get
        Set(ByVal Value As String)
            _M110 = Value
            SetDataRowValue("M110", Value)
        End Set
    End Property
    Public Property M111 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M111 = Me.GetDataRowValue(Of String)("M111")
            Return _M111
        End Get
        Set(ByVal Value As String)
            _M111 = Value
            SetDataRowValue("M111", Value)
        End Set
    End Property
    Public Property M112 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M112 = Me.GetDataRowValue(Of String)("M112")
            Return _M112
        End Get
        Set(ByVal Value As String)
            _M112 = Value
            SetDataRowValue("M112", Value)
        End Set
    End Property

    ''' <summary>
    ''' Reading M113 through reflection or data binding runs this same getter, with its helper call
    ''' and field write.
    ''' </summary>
    Public Property M113 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M113 = Me.GetDataRowValue(Of String)("M113")
            Return _M113
        End Get
        Set(ByVal Value As String)
            _M113 = Value
            SetDataRowValue("M113", Value)
        End Set
    End Property
    Public Property M114 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M114 = Me.GetDataRowValue(Of String)("M114")
            Return _M114
        End Get
        Set(ByVal Value As String)
            _M114 = Value
            SetDataRowValue("M114", Value)
        End Set
    End Property
    Public Property M115 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M115 = Me.GetDataRowValue(Of String)("M115")
            Return _M115
        End Get
        Set(ByVal Value As String)
            _M115 = Value
            SetDataRowValue("M115", Value)
        End Set
    End Property
    ''' <summary>
    ''' Setting M116 to the text it already holds still writes the field and calls SetDataRowValue.
    ''' </summary>
    Public Property M116 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M116 = Me.GetDataRowValue(Of String)("M116")
            Return _M116
        End Get
        Set(ByVal Value As String)
            _M116 = Value
            SetDataRowValue("M116", Value)
        End Set
    End Property
    Public Property M117 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M117 = Me.GetDataRowValue(Of String)("M117")
            Return _M117
        End Get
        Set(ByVal Value As String)
            _M117 = Value
            SetDataRowValue("M117", Value)
        End Set
    End Property
    Public Property M118 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M118 = Me.GetDataRowValue(Of String)("M118")
            Return _M118
        End Get
        Set(ByVal Value As String)
            _M118 = Value
            SetDataRowValue("M118", Value)
        End Set
    End Property
    ''' <summary>
    ''' M119 is the last of M100 to M119, and the ten-member M150 block follows.
    ''' </summary>
    Public Property M119 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M119 = Me.GetDataRowValue(Of String)("M119")
            Return _M119
        End Get
        Set(ByVal Value As String)
            _M119 = Value
            SetDataRowValue("M119", Value)
        End Set
    End Property


    ''' <summary>
    ''' M150 begins the last text block. Each of its ten properties reads through GetDataRowValue(Of
    ''' String) like the A properties.
    ''' </summary>
    Public Property M150 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M150 = Me.GetDataRowValue(Of String)("M150")
            Return _M150
        End Get
        Set(ByVal Value As String)
            _M150 = Value
            SetDataRowValue("M150", Value)
        End Set
    End Property
    Public Property M151 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M151 = Me.GetDataRowValue(Of String)("M151")
            Return _M151
        End Get
        Set(ByVal Value As String)
            _M151 = Value
            SetDataRowValue("M151", Value)
        End Set
    End Property
    Public Property M152 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M152 = Me.GetDataRowValue(Of String)("M152")
            Return _M152
        End Get
        Set(ByVal Value As String)
            _M152 = Value
            SetDataRowValue("M152", Value)
        End Set
    End Property
    ''' <summary>
    ''' The stored text keeps its exact characters, including spaces at either end, since neither
    ''' the read nor the write path trims.
    ''' </summary>
    Public Property M153 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M153 = Me.GetDataRowValue(Of String)("M153")
            Return _M153
        End Get
        Set(ByVal Value As String)
            _M153 = Value
            SetDataRowValue("M153", Value)
        End Set
    End Property
    Public Property M154 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M154 = Me.GetDataRowValue(Of String)("M154")
            Return _M154
        End Get
        Set(ByVal Value As String)
            _M154 = Value
            SetDataRowValue("M154", Value)
        End Set
    End Property
    Public Property M155 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M155 = Me.GetDataRowValue(Of String)("M155")
            Return _M155
        End Get
        Set(ByVal Value As String)
            _M155 = Value
            SetDataRowValue("M155", Value)
        End Set
    End Property

    ''' <summary>
    ''' The returned String is the same instance the field holds, and being immutable it cannot be
    ''' altered through that reference.
    ''' </summary>
    Public Property M156 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M156 = Me.GetDataRowValue(Of String)("M156")
            Return _M156
        End Get
        Set(ByVal Value As String)
            _M156 = Value
            SetDataRowValue("M156", Value)
        End Set
    End Property
    Public Property M157 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M157 = Me.GetDataRowValue(Of String)("M157")
            Return _M157
        End Get
        Set(ByVal Value As String)
            _M157 = Value
            SetDataRowValue("M157", Value)
        End Set
    End Property
    Public Property M158 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M158 = Me.GetDataRowValue(Of String)("M158")
            Return _M158
        End Get
        Set(ByVal Value As String)
            _M158 = Value
            SetDataRowValue("M158", Value)
        End Set
    End Property
    ''' <summary>
    ''' M159 is the last text property of the class, and no M160 property exists.
    ''' </summary>
    Public Property M159 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M159 = Me.GetDataRowValue(Of String)("M159")
            Return _M159
        End Get
        Set(ByVal Value As String)
            _M159 = Value
            SetDataRowValue("M159", Value)
        End Set
    End Property

    ''' <summary>
    ''' S010 and S020 to S039 are read and written as Single? with no conversion in the property.
    ''' Precision is bounded by Single, as noted at the field declarations.
    ''' </summary>
    Public Property S010 As Single?
        Get
            ' A Single? from the helper is stored unchanged. Widening it to Double afterwards
            ' shows its binary value, so a stored 0.1 appears as 0.100000001490116.
            If OriginalDataRow IsNot Nothing Then _S010 = GetDataRowNullableValue(Of Single)("S010")
            Return _S010
        End Get
        Set(ByVal Value As Single?)
            _S010 = Value
            SetDataRowValue("S010", Value)
        End Set
    End Property
    ''' <summary>
    ''' NaN can be stored, and its HasValue is True. A NaN value compares unequal even to itself, so
    ''' an equality test on S020 never matches it.
    ''' </summary>
    Public Property S020 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S020 = GetDataRowNullableValue(Of Single)("S020")
            Return _S020
        End Get
        Set(ByVal Value As Single?)
            _S020 = Value
            SetDataRowValue("S020", Value)
        End Set
    End Property
    ''' <summary>
    ''' The Single nearest 1/3 widens to about 0.333333343. Comparing S021 with the Double 1/3 by =
    ''' therefore gives False.
    ''' </summary>
    Public Property S021 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S021 = GetDataRowNullableValue(Of Single)("S021")
            Return _S021
        End Get
        Set(ByVal Value As Single?)
            _S021 = Value
            SetDataRowValue("S021", Value)
        End Set
    End Property
    ''' <summary>
    ''' Converting S022 to Integer with CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes
    ''' 4.
    ''' </summary>
    Public Property S022 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S022 = GetDataRowNullableValue(Of Single)("S022")
            Return _S022
        End Get
        Set(ByVal Value As Single?)
            _S022 = Value
            SetDataRowValue("S022", Value)
        End Set
    End Property
    ''' <summary>
    ''' Lifted arithmetic applies, so S023 * 2 is Nothing while S023 is Nothing.
    ''' </summary>
    Public Property S023 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S023 = GetDataRowNullableValue(Of Single)("S023")
            Return _S023
        End Get
        Set(ByVal Value As Single?)
            _S023 = Value
            SetDataRowValue("S023", Value)
        End Set
    End Property
    ''' <summary>
    ''' S024 is the last of S020 to S024, and no S025 to S029 property exists.
    ''' </summary>
    Public Property S024 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S024 = GetDataRowNullableValue(Of Single)("S024")
            Return _S024
        End Get
        Set(ByVal Value As Single?)
            _S024 = Value
            SetDataRowValue("S024", Value)
        End Set
    End Property
    ''' <summary>
    ''' S030 to S039 form a run of ten Single? properties with the same read and write path.
    ''' </summary>
    Public Property S030 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S030 = GetDataRowNullableValue(Of Single)("S030")
            Return _S030
        End Get
        Set(ByVal Value As Single?)
            _S030 = Value
            SetDataRowValue("S030", Value)
        End Set
    End Property
    ''' <summary>
    ''' 0.1F = 0.1 is False in Visual Basic, because the Single widens to 0.100000001490116 before
    ''' the comparison. Comparing two Single values, or using a tolerance, avoids that mismatch.
    ''' </summary>
    Public Property S031 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S031 = GetDataRowNullableValue(Of Single)("S031")
            Return _S031
        End Get
        Set(ByVal Value As Single?)
            _S031 = Value
            SetDataRowValue("S031", Value)
        End Set
    End Property
    ''' <summary>
    ''' Floating-point division by zero does not throw. 1 / 0 gives positive infinity, which
    ''' converts to Single and can be stored here like any other value.
    ''' </summary>
    Public Property S032 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S032 = GetDataRowNullableValue(Of Single)("S032")
            Return _S032
        End Get
        Set(ByVal Value As Single?)
            _S032 = Value
            SetDataRowValue("S032", Value)
        End Set
    End Property
    ''' <summary>
    ''' Reading .Value while S033 is Nothing throws InvalidOperationException. GetValueOrDefault()
    ''' returns 0, the same as a stored 0.
    ''' </summary>
    Public Property S033 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S033 = GetDataRowNullableValue(Of Single)("S033")
            Return _S033
        End Get
        Set(ByVal Value As Single?)
            _S033 = Value
            SetDataRowValue("S033", Value)
        End Set
    End Property
    ''' <summary>
    ''' Assigning a Decimal such as 0.1D converts to the nearest Single, so the exactness of a C
    ''' property is lost on the way in.
    ''' </summary>
    Public Property S034 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S034 = GetDataRowNullableValue(Of Single)("S034")
            Return _S034
        End Get
        Set(ByVal Value As Single?)
            _S034 = Value
            SetDataRowValue("S034", Value)
        End Set
    End Property
    ''' <summary>
    ''' Negative zero compares equal to zero with =, so an equality test on S035 cannot tell -0.0F
    ''' from 0.0F.
    ''' </summary>
    Public Property S035 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S035 = GetDataRowNullableValue(Of Single)("S035")
            Return _S035
        End Get
        Set(ByVal Value As Single?)
            _S035 = Value
            SetDataRowValue("S035", Value)
        End Set
    End Property
    ''' <summary>
    ''' If OriginalDataRow is later cleared, S036 returns the last value read from the row or set,
    ''' whichever came last.
    ''' </summary>
    Public Property S036 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S036 = GetDataRowNullableValue(Of Single)("S036")
            Return _S036
        End Get
        Set(ByVal Value As Single?)
            _S036 = Value
            SetDataRowValue("S036", Value)
        End Set
    End Property
    ''' <summary>
    ''' A failing SetDataRowValue leaves _S037 with the new value and the row with the old. The next
    ''' attached read restores the row's value.
    ''' </summary>
    Public Property S037 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S037 = GetDataRowNullableValue(Of Single)("S037")
            Return _S037
        End Get
        Set(ByVal Value As Single?)
            _S037 = Value
            SetDataRowValue("S037", Value)
        End Set
    End Property
    ''' <summary>
    ''' Single carries about seven significant digits, so 1234.5678 stored here reads back as about
    ''' 1234.568 when shown to seven digits.
    ''' </summary>
    Public Property S038 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S038 = GetDataRowNullableValue(Of Single)("S038")
            Return _S038
        End Get
        Set(ByVal Value As Single?)
            _S038 = Value
            SetDataRowValue("S038", Value)
        End Set
    End Property
    ''' <summary>
    ''' S039 is the last Single? property and the last member of the class, with the same getter and
    ''' setter shape as S010.
    ''' </summary>
    Public Property S039 As Single?
        Get
            If OriginalDataRow IsNot Nothing Then _S039 = GetDataRowNullableValue(Of Single)("S039")
            Return _S039
        End Get
        Set(ByVal Value As Single?)
            _S039 = Value
            SetDataRowValue("S039", Value)
        End Set
    End Property
End Class
