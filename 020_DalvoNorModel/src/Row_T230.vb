''' <summary>
''' Row_T230
''' </summary>
Public Class Row_T230
    Inherits Row_Base

#Region "    Variables"
    ''' <summary>
    ''' Backing fields for the column properties below. They are authoritative only while no data
    ''' row is attached; once one is attached, every getter overwrites its field from the row before
    ''' returning it.
    ''' </summary>
    Private _A008 As String
    ''' <summary>
    ''' Like _A008, each of the backing fields below has no initializer. Until its first set, or its
    ''' first get with a row attached, it holds the type's default: Nothing for the String, nullable
    ''' and array fields.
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
    ''' _L001 is declared apart from the L010 to L029 fields, but it is handled the same way: an
    ''' Integer? field that its getter fills from a Decimal read of the row.
    ''' </summary>
    Private _L001 As Integer?
    ''' <summary>
    ''' _I000 is declared here, ahead of the other groups, but its property uses the same
    ''' non-nullable Short read as I010 to I019.
    ''' </summary>
    Private _I000 As Short?
    ''' <summary>
    ''' The eleven date fields _D010 to _D020 are Date?. With no row attached, an unset date is
    ''' reported as Nothing rather than as Date's default value.
    ''' </summary>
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
    ''' The six amount fields _C010 to _C015 keep the full Decimal value they are given, scale
    ''' included. Nothing in this class rounds or rescales them.
    ''' </summary>
    Private _C010 As Decimal?
    Private _C011 As Decimal?
    Private _C012 As Decimal?
    Private _C013 As Decimal?
    Private _C014 As Decimal?
    Private _C015 As Decimal?
    ''' <summary>
    ''' _E010 is the only array-typed field. With no row attached, E010 returns this same array
    ''' object, so changing its elements after a set changes what later gets return.
    ''' </summary>
    Private _E010 As Byte()
    ''' <summary>
    ''' The yes/no fields are plain Boolean, so a record with no row attached reports False for any
    ''' flag never set. There is no separate "unknown" state.
    ''' </summary>
    Private _Y010 As Boolean
    ''' <summary>
    ''' _Y011 to _Y013 follow the same rule as _Y010: a get with a row attached always overwrites
    ''' them with True or False.
    ''' </summary>
    Private _Y011 As Boolean
    Private _Y012 As Boolean
    Private _Y013 As Boolean
    ''' <summary>
    ''' The whole-number fields are Integer? even though their getters read the column as Decimal;
    ''' see L001 for how that value is narrowed.
    ''' </summary>
    Private _L010 As Integer?
    ''' <summary>
    ''' _L010 to _L015, and after them _L020 to _L029, are each tied through their property to the
    ''' column with the same name. The field name and the literal column name have to be kept in
    ''' step by hand.
    ''' </summary>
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
    ''' <summary>
    ''' The short fields are Short?, but their getters use the non-nullable read, so Nothing is only
    ''' seen while no row is attached.
    ''' </summary>
    Private _I010 As Short?
    ''' <summary>
    ''' _I010 to _I019 are ten Short? fields. A Short holds only -32768 to 32767, so a setter
    ''' argument is already limited to that range before it reaches the row.
    ''' </summary>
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
    ''' _M010 to _M015 are text fields handled exactly like the A group, each tied to the column
    ''' named by its property.
    ''' </summary>
    Private _M010 As String
    Private _M011 As String
    Private _M012 As String
    Private _M013 As String
    Private _M014 As String
    Private _M015 As String
    ''' <summary>
    ''' Dim at class level declares a Private field. Neither constructor assigns dicI000, so it is
    ''' Nothing after construction, and any code that adds to it must create the dictionary first.
    ''' </summary>
    Dim dicI000 As Dictionary(Of String, Short)
    ''' <summary>
    ''' dicM000 maps String keys to String values. Like dicI000, it has no initializer and stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Dim dicM000 As Dictionary(Of String, String)

#End Region

#Region "    Constructors"


#End Region

#Region "    Properties"
    'A
    Public Property A008 As String
        Get
            ' Each read goes back to the attached row rather than trusting the field, so edits
            ' made directly on the row show up here. The field is refreshed on every get as a side
            ' effect.
            If OriginalDataRow IsNot Nothing Then
                ' The literal "A008" must match the row's column name exactly. Renaming the
                ' property leaves the column name unchanged, and each property below repeats this
                ' pairing with its own name.
                _A008 = GetDataRowValue(Of String)("A008")
            End If
            ' With no row attached, this returns whatever the setter last stored, or Nothing if it
            ' was never set.
            Return Me._A008
        End Get
        Set(ByVal value As String)
            ' The field is updated before the row. If SetDataRowValue throws, the field keeps the
            ' new value, but the next get with a row attached replaces it with the row's value
            ' again.
            Me._A008 = value
            ' No comparison with the current value is made, so assigning the value already held
            ' still calls SetDataRowValue.
            SetDataRowValue("A008", value)
        End Set
    End Property

    ''' <summary>
    ''' All properties below follow the read-through, write-through pattern of A008. Only the read
    ''' method and the value type differ by group.
    ''' </summary>
    Public Property A010 As String
        Get
            ' In this class only the constructor that takes a row assigns OriginalDataRow. So for
            ' a given instance this test gives the same answer on every call, unless code in
            ' Row_Base changes it.
            If OriginalDataRow IsNot Nothing Then
                _A010 = GetDataRowValue(Of String)("A010")
            End If
            ' Only a get refreshes the field. Code that looks at _A010 directly sees the value
            ' from the last get or set, which can lag behind later edits made on the row itself.
            Return Me._A010
        End Get
        Set(ByVal value As String)
            Me._A010 = value
            SetDataRowValue("A010", value)
        End Set
    End Property

    Public Property A011 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A011 = GetDataRowValue(Of String)("A011")
            End If
            Return Me._A011
        End Get
        Set(ByVal value As String)
            Me._A011 = value
            SetDataRowValue("A011", value)
        End Set
    End Property

    Public Property A012 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A012 = GetDataRowValue(Of String)("A012")
            End If
            Return Me._A012
        End Get
        Set(ByVal value As String)
            Me._A012 = value
            SetDataRowValue("A012", value)
        End Set
    End Property

    Public Property A013 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A013 = GetDataRowValue(Of String)("A013")
            End If
            Return Me._A013
        End Get
        Set(ByVal value As String)
            Me._A013 = value
            SetDataRowValue("A013", value)
        End Set
    End Property

    Public Property A015 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A015 = GetDataRowValue(Of String)("A015")
            End If
            Return Me._A015
        End Get
        Set(ByVal value As String)
            Me._A015 = value
            SetDataRowValue("A015", value)
        End Set
    End Property

    Public Property A016 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A016 = GetDataRowValue(Of String)("A016")
            End If
            Return Me._A016
        End Get
        Set(ByVal value As String)
            Me._A016 = value
            SetDataRowValue("A016", value)
        End Set
    End Property

    Public Property A017 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A017 = GetDataRowValue(Of String)("A017")
            End If
            Return Me._A017
        End Get
        Set(ByVal value As String)
            ' Setting a property to Nothing stores Nothing in the field and passes Nothing to
            ' SetDataRowValue. With no row attached, the next get then returns Nothing.
            Me._A017 = value
            SetDataRowValue("A017", value)
        End Set
    End Property

    Public Property A020 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A020 = GetDataRowValue(Of String)("A020")
            End If
            Return Me._A020
        End Get
        Set(ByVal value As String)
            Me._A020 = value
            SetDataRowValue("A020", value)
        End Set
    End Property

    Public Property A021 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A021 = GetDataRowValue(Of String)("A021")
            End If
            Return Me._A021
        End Get
        Set(ByVal value As String)
            Me._A021 = value
            SetDataRowValue("A021", value)
        End Set
    End Property

    Public Property A022 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A022 = GetDataRowValue(Of String)("A022")
            End If
            Return Me._A022
        End Get
        Set(ByVal value As String)
            Me._A022 = value
            SetDataRowValue("A022", value)
        End Set
    End Property

    Public Property A023 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A023 = GetDataRowValue(Of String)("A023")
            End If
            Return Me._A023
        End Get
        Set(ByVal value As String)
            Me._A023 = value
            SetDataRowValue("A023", value)
        End Set
    End Property

    Public Property A024 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A024 = GetDataRowValue(Of String)("A024")
            End If
            Return Me._A024
        End Get
        Set(ByVal value As String)
            Me._A024 = value
            SetDataRowValue("A024", value)
        End Set
    End Property

    Public Property A025 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A025 = GetDataRowValue(Of String)("A025")
            End If
            Return Me._A025
        End Get
        Set(ByVal value As String)
            Me._A025 = value
            SetDataRowValue("A025", value)
        End Set
    End Property

    Public Property A026 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A026 = GetDataRowValue(Of String)("A026")
            End If
            Return Me._A026
        End Get
        Set(ByVal value As String)
            Me._A026 = value
            SetDataRowValue("A026", value)
        End Set
    End Property

    Public Property A027 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A027 = GetDataRowValue(Of String)("A027")
            End If
            Return Me._A027
        End Get
        Set(ByVal value As String)
            Me._A027 = value
            SetDataRowValue("A027", value)
        End Set
    End Property

    Public Property A028 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A028 = GetDataRowValue(Of String)("A028")
            End If
            Return Me._A028
        End Get
        Set(ByVal value As String)
            Me._A028 = value
            SetDataRowValue("A028", value)
        End Set
    End Property

    Public Property A029 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A029 = GetDataRowValue(Of String)("A029")
            End If
            Return Me._A029
        End Get
        Set(ByVal value As String)
            Me._A029 = value
            SetDataRowValue("A029", value)
        End Set
    End Property

    Public Property A030 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A030 = GetDataRowValue(Of String)("A030")
            End If
            Return Me._A030
        End Get
        Set(ByVal value As String)
            Me._A030 = value
            SetDataRowValue("A030", value)
        End Set
    End Property

    Public Property A031 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A031 = GetDataRowValue(Of String)("A031")
            End If
            Return Me._A031
        End Get
        Set(ByVal value As String)
            Me._A031 = value
            SetDataRowValue("A031", value)
        End Set
    End Property

    Public Property A032 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A032 = GetDataRowValue(Of String)("A032")
            End If
            Return Me._A032
        End Get
        Set(ByVal value As String)
            Me._A032 = value
            SetDataRowValue("A032", value)
        End Set
    End Property

    Public Property A033 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A033 = GetDataRowValue(Of String)("A033")
            End If
            Return Me._A033
        End Get
        Set(ByVal value As String)
            Me._A033 = value
            SetDataRowValue("A033", value)
        End Set
    End Property

    Public Property A034 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A034 = GetDataRowValue(Of String)("A034")
            End If
            Return Me._A034
        End Get
        Set(ByVal value As String)
            Me._A034 = value
            SetDataRowValue("A034", value)
        End Set
    End Property

    Public Property A035 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A035 = GetDataRowValue(Of String)("A035")
            End If
            Return Me._A035
        End Get
        Set(ByVal value As String)
            ' A035 is the last A property. Each property carries its own copy of the read-through,
            ' write-through pattern, so a change to that pattern has to be made in every property
            ' separately.
            Me._A035 = value
            SetDataRowValue("A035", value)
        End Set
    End Property

    'Y
    Public Property Y010 As Boolean
        Get
            ' Read as non-nullable Boolean, so this property can never report a missing value.
            ' With no row attached and no value set, it is False.
            If OriginalDataRow IsNot Nothing Then
                _Y010 = GetDataRowValue(Of Boolean)("Y010")
            End If
            Return Me._Y010
        End Get
        Set(ByVal value As Boolean)
            Me._Y010 = value
            ' Only True or False can reach SetDataRowValue through this property, because its
            ' value is a plain Boolean. Clearing the column to an empty value is not possible from
            ' here.
            SetDataRowValue("Y010", value)
        End Set
    End Property

    Public Property Y011 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y011 = GetDataRowValue(Of Boolean)("Y011")
            End If
            Return Me._Y011
        End Get
        Set(ByVal value As Boolean)
            Me._Y011 = value
            SetDataRowValue("Y011", value)
        End Set
    End Property

    Public Property Y012 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y012 = GetDataRowValue(Of Boolean)("Y012")
            End If
            Return Me._Y012
        End Get
        Set(ByVal value As Boolean)
            Me._Y012 = value
            SetDataRowValue("Y012", value)
        End Set
    End Property

    Public Property Y013 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y013 = GetDataRowValue(Of Boolean)("Y013")
            End If
            Return Me._Y013
        End Get
        Set(ByVal value As Boolean)
            Me._Y013 = value
            SetDataRowValue("Y013", value)
        End Set
    End Property

    ''' <summary>
    ''' Both get and set hand over the array reference as it stands. Passing Nothing stores Nothing
    ''' in the field and passes Nothing on to the row.
    ''' </summary>
    Public Property E010 As Byte()
        Get
            If OriginalDataRow IsNot Nothing Then
                ' Whether GetDataRowValue(Of Byte()) returns the row's own array or a copy is
                ' decided in that method. Callers therefore cannot count on element edits to the
                ' returned array reaching the row without a set.
                _E010 = GetDataRowValue(Of Byte())("E010")
            End If
            Return Me._E010
        End Get
        Set(ByVal value As Byte())
            Me._E010 = value
            SetDataRowValue("E010", value)
        End Set
    End Property

    'D
    Public Property D010() As Date?
        Get
            ' The nullable read lets an empty date column come back as Nothing instead of a
            ' default date. The same holds for all date and amount properties below.
            If OriginalDataRow IsNot Nothing Then
                _D010 = GetDataRowNullableValue(Of Date)("D010")
            End If
            Return Me._D010
        End Get
        Set(ByVal Value As Date?)
            Me._D010 = Value
            ' Passing Nothing hands SetDataRowValue a Date? with no value. Turning that into an
            ' empty column is left to SetDataRowValue.
            SetDataRowValue("D010", Value)
        End Set
    End Property

    Public Property D011() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' The Date value is stored exactly as GetDataRowNullableValue returns it, time of
                ' day and Kind included. This class applies no time-zone or truncation step.
                _D011 = GetDataRowNullableValue(Of Date)("D011")
            End If
            Return Me._D011
        End Get
        Set(ByVal Value As Date?)
            Me._D011 = Value
            SetDataRowValue("D011", Value)
        End Set
    End Property

    Public Property D012() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D012 = GetDataRowNullableValue(Of Date)("D012")
            End If
            Return Me._D012
        End Get
        Set(ByVal Value As Date?)
            Me._D012 = Value
            SetDataRowValue("D012", Value)
        End Set
    End Property

    Public Property D013() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D013 = GetDataRowNullableValue(Of Date)("D013")
            End If
            Return Me._D013
        End Get
        Set(ByVal Value As Date?)
            Me._D013 = Value
            SetDataRowValue("D013", Value)
        End Set
    End Property

    Public Property D014() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D014 = GetDataRowNullableValue(Of Date)("D014")
            End If
            Return Me._D014
        End Get
        Set(ByVal Value As Date?)
            Me._D014 = Value
            SetDataRowValue("D014", Value)
        End Set
    End Property

    Public Property D015() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D015 = GetDataRowNullableValue(Of Date)("D015")
            End If
            Return Me._D015
        End Get
        Set(ByVal Value As Date?)
            Me._D015 = Value
            SetDataRowValue("D015", Value)
        End Set
    End Property

    Public Property D016() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D016 = GetDataRowNullableValue(Of Date)("D016")
            End If
            Return Me._D016
        End Get
        Set(ByVal Value As Date?)
            Me._D016 = Value
            SetDataRowValue("D016", Value)
        End Set
    End Property

    Public Property D017() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D017 = GetDataRowNullableValue(Of Date)("D017")
            End If
            Return Me._D017
        End Get
        Set(ByVal Value As Date?)
            Me._D017 = Value
            SetDataRowValue("D017", Value)
        End Set
    End Property

    Public Property D018() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D018 = GetDataRowNullableValue(Of Date)("D018")
            End If
            Return Me._D018
        End Get
        Set(ByVal Value As Date?)
            Me._D018 = Value
            SetDataRowValue("D018", Value)
        End Set
    End Property

    Public Property D019() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D019 = GetDataRowNullableValue(Of Date)("D019")
            End If
            Return Me._D019
        End Get
        Set(ByVal Value As Date?)
            Me._D019 = Value
            SetDataRowValue("D019", Value)
        End Set
    End Property

    Public Property D020() As Date?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D020 = GetDataRowNullableValue(Of Date)("D020")
            End If
            Return Me._D020
        End Get
        Set(ByVal Value As Date?)
            Me._D020 = Value
            SetDataRowValue("D020", Value)
        End Set
    End Property

    'C
    Public Property C010() As Decimal?
        Get
            ' The amounts are read as Decimal? and stored unchanged, so no rounding happens on
            ' this path.
            If OriginalDataRow IsNot Nothing Then
                _C010 = GetDataRowNullableValue(Of Decimal)("C010")
            End If
            Return Me._C010
        End Get
        Set(ByVal Value As Decimal?)
            Me._C010 = Value
            ' Decimal keeps trailing zeros in its scale, so 1.50 and 1.5 are passed on as given.
            ' If the column imposes a precision, that is applied outside this class.
            SetDataRowValue("C010", Value)
        End Set
    End Property

    Public Property C011() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C011 = GetDataRowNullableValue(Of Decimal)("C011")
            End If
            Return Me._C011
        End Get
        Set(ByVal Value As Decimal?)
            Me._C011 = Value
            SetDataRowValue("C011", Value)
        End Set
    End Property

    Public Property C012() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C012 = GetDataRowNullableValue(Of Decimal)("C012")
            End If
            Return Me._C012
        End Get
        Set(ByVal Value As Decimal?)
            Me._C012 = Value
            SetDataRowValue("C012", Value)
        End Set
    End Property

    Public Property C013() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C013 = GetDataRowNullableValue(Of Decimal)("C013")
            End If
            Return Me._C013
        End Get
        Set(ByVal Value As Decimal?)
            Me._C013 = Value
            SetDataRowValue("C013", Value)
        End Set
    End Property

    Public Property C014() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C014 = GetDataRowNullableValue(Of Decimal)("C014")
            End If
            Return Me._C014
        End Get
        Set(ByVal Value As Decimal?)
            Me._C014 = Value
            SetDataRowValue("C014", Value)
        End Set
    End Property

    Public Property C015() As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C015 = GetDataRowNullableValue(Of Decimal)("C015")
            End If
            Return Me._C015
        End Get
        Set(ByVal Value As Decimal?)
            Me._C015 = Value
            ' C015 is the last amount property. All six amount properties use the nullable read,
            ' so unlike the flags and the short values they can report an empty column as Nothing.
            SetDataRowValue("C015", Value)
        End Set
    End Property


    'L
    Public Property L001() As Integer?
        Get
            ' The column is read as Decimal? and implicitly narrowed to Integer? on assignment.
            ' Nothing stays Nothing. A fractional value is rounded to the nearest even whole
            ' number, e.g. 2.5 gives 2 and 3.5 gives 4. A value outside the Integer range throws
            ' OverflowException here, inside the getter. Every L property below does the same.
            If OriginalDataRow IsNot Nothing Then
                ' Assigning a Decimal? to an Integer? without an explicit conversion compiles only
                ' with Option Strict Off. Switching Option Strict On makes every L getter fail to
                ' compile until an explicit conversion is added.
                _L001 = GetDataRowNullableValue(Of Decimal)("L001")
            End If
            Return Me._L001
        End Get
        Set(ByVal Value As Integer?)
            Me._L001 = Value
            ' Any Integer written here converts to Decimal exactly, so only values stored in the
            ' column by other means can be affected by the rounding in the getter.
            SetDataRowValue("L001", Value)
        End Set
    End Property

    Public Property L010() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' Edge cases of the narrowing: -1.5 gives -2 and 2147483647.4 gives 2147483647,
                ' while 2147483647.5 rounds to the even 2147483648, which is outside Integer and
                ' throws.
                _L010 = GetDataRowNullableValue(Of Decimal)("L010")
            End If
            Return Me._L010
        End Get
        Set(ByVal Value As Integer?)
            Me._L010 = Value
            ' With no row attached, a set followed by a get returns the exact Integer given. The
            ' Decimal read and its rounding only happen when a row is attached.
            SetDataRowValue("L010", Value)
        End Set
    End Property

    Public Property L011() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' If the conversion throws, the assignment to _L011 never completes. The field
                ' keeps its previous value, and the exception reaches the caller of the getter.
                _L011 = GetDataRowNullableValue(Of Decimal)("L011")
            End If
            Return Me._L011
        End Get
        Set(ByVal Value As Integer?)
            Me._L011 = Value
            SetDataRowValue("L011", Value)
        End Set
    End Property

    Public Property L012() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L012 = GetDataRowNullableValue(Of Decimal)("L012")
            End If
            Return Me._L012
        End Get
        Set(ByVal Value As Integer?)
            Me._L012 = Value
            SetDataRowValue("L012", Value)
        End Set
    End Property

    Public Property L013() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L013 = GetDataRowNullableValue(Of Decimal)("L013")
            End If
            Return Me._L013
        End Get
        Set(ByVal Value As Integer?)
            Me._L013 = Value
            SetDataRowValue("L013", Value)
        End Set
    End Property

    Public Property L014() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L014 = GetDataRowNullableValue(Of Decimal)("L014")
            End If
            Return Me._L014
        End Get
        Set(ByVal Value As Integer?)
            Me._L014 = Value
            SetDataRowValue("L014", Value)
        End Set
    End Property

    Public Property L015() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L015 = GetDataRowNullableValue(Of Decimal)("L015")
            End If
            Return Me._L015
        End Get
        Set(ByVal Value As Integer?)
            Me._L015 = Value
            SetDataRowValue("L015", Value)
        End Set
    End Property

    Public Property L020() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' L020 begins the second L block. Apart from its column name it matches L010, so
                ' both blocks share the same range limits and rounding.
                _L020 = GetDataRowNullableValue(Of Decimal)("L020")
            End If
            Return Me._L020
        End Get
        Set(ByVal Value As Integer?)
            Me._L020 = Value
            SetDataRowValue("L020", Value)
        End Set
    End Property

    Public Property L021() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L021 = GetDataRowNullableValue(Of Decimal)("L021")
            End If
            Return Me._L021
        End Get
        Set(ByVal Value As Integer?)
            Me._L021 = Value
            SetDataRowValue("L021", Value)
        End Set
    End Property

    Public Property L022() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L022 = GetDataRowNullableValue(Of Decimal)("L022")
            End If
            Return Me._L022
        End Get
        Set(ByVal Value As Integer?)
            Me._L022 = Value
            SetDataRowValue("L022", Value)
        End Set
    End Property

    Public Property L023() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L023 = GetDataRowNullableValue(Of Decimal)("L023")
            End If
            Return Me._L023
        End Get
        Set(ByVal Value As Integer?)
            Me._L023 = Value
            SetDataRowValue("L023", Value)
        End Set
    End Property

    Public Property L024() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L024 = GetDataRowNullableValue(Of Decimal)("L024")
            End If
            Return Me._L024
        End Get
        Set(ByVal Value As Integer?)
            Me._L024 = Value
            SetDataRowValue("L024", Value)
        End Set
    End Property

    Public Property L025() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L025 = GetDataRowNullableValue(Of Decimal)("L025")
            End If
            Return Me._L025
        End Get
        Set(ByVal Value As Integer?)
            Me._L025 = Value
            SetDataRowValue("L025", Value)
        End Set
    End Property

    Public Property L026() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L026 = GetDataRowNullableValue(Of Decimal)("L026")
            End If
            Return Me._L026
        End Get
        Set(ByVal Value As Integer?)
            Me._L026 = Value
            SetDataRowValue("L026", Value)
        End Set
    End Property

    Public Property L027() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L027 = GetDataRowNullableValue(Of Decimal)("L027")
            End If
            Return Me._L027
        End Get
        Set(ByVal Value As Integer?)
            Me._L027 = Value
            SetDataRowValue("L027", Value)
        End Set
    End Property

    Public Property L028() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L028 = GetDataRowNullableValue(Of Decimal)("L028")
            End If
            Return Me._L028
        End Get
        Set(ByVal Value As Integer?)
            Me._L028 = Value
            SetDataRowValue("L028", Value)
        End Set
    End Property

    Public Property L029() As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L029 = GetDataRowNullableValue(Of Decimal)("L029")
            End If
            Return Me._L029
        End Get
        Set(ByVal Value As Integer?)
            Me._L029 = Value
            ' L029 is the last whole-number property. A value written here goes to SetDataRowValue
            ' as Integer?, while the column is read back as Decimal and narrowed again.
            SetDataRowValue("L029", Value)
        End Set
    End Property

    'I
    Public Property I000() As Short?
        Get
            ' The read is typed as non-nullable Short. Once a row is attached, this property
            ' therefore always has a value, even right after being set to Nothing. The value it
            ' takes when the column is empty is decided by GetDataRowValue.
            If OriginalDataRow IsNot Nothing Then
                _I000 = GetDataRowValue(Of Short)("I000")
            End If
            Return Me._I000
        End Get
        Set(ByVal Value As Short?)
            Me._I000 = Value
            SetDataRowValue("I000", Value)
        End Set
    End Property

    ''' <summary>
    ''' Same non-nullable read as I000. A Nothing written through the setter is not seen again while
    ''' a row is attached. This applies to I010 through I019.
    ''' </summary>
    Public Property I010() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I010 = GetDataRowValue(Of Short)("I010")
            End If
            Return Me._I010
        End Get
        Set(ByVal Value As Short?)
            Me._I010 = Value
            SetDataRowValue("I010", Value)
        End Set
    End Property

    Public Property I011() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' The getter overwrites a Nothing field with a Short. So code that tests
                ' I011.HasValue to detect an empty column gets True whenever a row is attached.
                _I011 = GetDataRowValue(Of Short)("I011")
            End If
            Return Me._I011
        End Get
        Set(ByVal Value As Short?)
            Me._I011 = Value
            SetDataRowValue("I011", Value)
        End Set
    End Property

    Public Property I012() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I012 = GetDataRowValue(Of Short)("I012")
            End If
            Return Me._I012
        End Get
        Set(ByVal Value As Short?)
            Me._I012 = Value
            SetDataRowValue("I012", Value)
        End Set
    End Property

    Public Property I013() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I013 = GetDataRowValue(Of Short)("I013")
            End If
            Return Me._I013
        End Get
        Set(ByVal Value As Short?)
            Me._I013 = Value
            SetDataRowValue("I013", Value)
        End Set
    End Property

    Public Property I014() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I014 = GetDataRowValue(Of Short)("I014")
            End If
            Return Me._I014
        End Get
        Set(ByVal Value As Short?)
            Me._I014 = Value
            SetDataRowValue("I014", Value)
        End Set
    End Property

    Public Property I015() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I015 = GetDataRowValue(Of Short)("I015")
            End If
            Return Me._I015
        End Get
        Set(ByVal Value As Short?)
            Me._I015 = Value
            SetDataRowValue("I015", Value)
        End Set
    End Property

    Public Property I016() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I016 = GetDataRowValue(Of Short)("I016")
            End If
            Return Me._I016
        End Get
        Set(ByVal Value As Short?)
            Me._I016 = Value
            SetDataRowValue("I016", Value)
        End Set
    End Property

    Public Property I017() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I017 = GetDataRowValue(Of Short)("I017")
            End If
            Return Me._I017
        End Get
        Set(ByVal Value As Short?)
            Me._I017 = Value
            SetDataRowValue("I017", Value)
        End Set
    End Property

    Public Property I018() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I018 = GetDataRowValue(Of Short)("I018")
            End If
            Return Me._I018
        End Get
        Set(ByVal Value As Short?)
            Me._I018 = Value
            SetDataRowValue("I018", Value)
        End Set
    End Property

    Public Property I019() As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I019 = GetDataRowValue(Of Short)("I019")
            End If
            Return Me._I019
        End Get
        Set(ByVal Value As Short?)
            Me._I019 = Value
            SetDataRowValue("I019", Value)
        End Set
    End Property

    'M
    Public Property M010 As String
        Get
            ' The M text properties behave exactly like the A text properties. With no row
            ' attached, an unset one returns Nothing.
            If OriginalDataRow IsNot Nothing Then
                _M010 = GetDataRowValue(Of String)("M010")
            End If
            Return Me._M010
        End Get
        Set(ByVal value As String)
            Me._M010 = value
            ' No length or format check is made in this class before the string is stored in the
            ' field and passed to SetDataRowValue.
            SetDataRowValue("M010", value)
        End Set
    End Property

    Public Property M011 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M011 = GetDataRowValue(Of String)("M011")
            End If
            Return Me._M011
        End Get
        Set(ByVal value As String)
            Me._M011 = value
            SetDataRowValue("M011", value)
        End Set
    End Property

    Public Property M012 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M012 = GetDataRowValue(Of String)("M012")
            End If
            Return Me._M012
        End Get
        Set(ByVal value As String)
            Me._M012 = value
            SetDataRowValue("M012", value)
        End Set
    End Property

    Public Property M013 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M013 = GetDataRowValue(Of String)("M013")
            End If
            Return Me._M013
        End Get
        Set(ByVal value As String)
            Me._M013 = value
            SetDataRowValue("M013", value)
        End Set
    End Property

    Public Property M014 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M014 = GetDataRowValue(Of String)("M014")
            End If
            Return Me._M014
        End Get
        Set(ByVal value As String)
            Me._M014 = value
            SetDataRowValue("M014", value)
        End Set
    End Property

    Public Property M015 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M015 = GetDataRowValue(Of String)("M015")
            End If
            Return Me._M015
        End Get
        Set(ByVal value As String)
            Me._M015 = value
            ' As with every setter here, the field is written even when no row is attached. A
            ' detached record keeps M015 in memory until it is overwritten.
            SetDataRowValue("M015", value)
        End Set
    End Property


#End Region

#Region "    其他"

    ''' <summary>
    ''' L000 is a plain auto-property and is not linked to the data row. It is copied once from the
    ''' row in the constructor, later edits to that column are not seen here, and assigning L000
    ''' does not write to the row.
    ''' </summary>
    Public Property L000 As Integer

    ''' <summary>
    ''' 自DataRow中讀取資料指定欄位值
    ''' </summary>
    Public Sub New(ByVal dr_T230 As DataSet_User.T230Row)
        ' A Nothing argument fails here with NullReferenceException, before any row is attached.
        ' L000 is taken as a snapshot of the row's column at construction time.
        L000 = dr_T230.L000_設計書No
        ' From this point every getter reads from this row and every setter writes to it. Nothing
        ' in this class detaches it afterwards.
        OriginalDataRow = dr_T230
    End Sub

    ''' <summary>
    ''' Builds a record with no row attached, so every property acts as an in-memory field. Text and
    ''' nullable values start as Nothing, flags as False, and L000 as 0.
    ''' </summary>
    Public Sub New()
        ' This overload assigns no OriginalDataRow, so unlike the other constructor it reads L000
        ' from no row.
        MyBase.New()
        ' A detached record reports L000 as 0 until a caller assigns it. As in the other
        ' constructor, no column is written for L000.
        L000 = 0
    End Sub
#End Region

#Region "Override"

#End Region


End Class
