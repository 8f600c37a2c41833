' Wraps one row of a typed DataSet's T231 table in an object with one property per column, so
' callers read and write columns through typed members instead of through the DataRow. Every
' column property except L000 keeps a private backing field and follows one pattern. While
' OriginalDataRow is set, a read pulls the column's current value into the field and returns it,
' and a write stores the value in the field and then passes it to SetDataRowValue under the same
' column name. While no row is attached, the backing fields are the only storage, so the object
' behaves as a plain detached record. In this class the row is attached by the constructor that
' takes a T231Row, which also copies the key column into L000. String, Boolean, Byte() and Short
' columns use GetDataRowValue, and Date, Decimal and Integer columns use GetDataRowNullableValue,
' and that choice decides whether a read can return Nothing.
Option Explicit On
Option Strict On

Imports FenleTra.WPF
Imports FenleTra.Common.DataRowExtensions

''' <summary>
''' Every column property goes through OriginalDataRow and the GetDataRowValue,
''' GetDataRowNullableValue and SetDataRowValue helpers. The only link between a property and its
''' column is the string literal passed to those helpers. Renaming a property therefore leaves its
''' column unchanged, and the compiler does not catch a literal that matches no T231 column name.
''' </summary>
Public Class Row_T231
    Inherits Row_Base

    ''' <summary>
    ''' Creates a detached instance: OriginalDataRow is not assigned here. While it is Nothing, each
    ''' getter returns its backing field, which starts at the type default: Nothing for String,
    ''' Byte() and the nullable types, and False for Boolean.
    ''' </summary>
    Sub New()
        L000 = 0
    End Sub

    ''' <summary>
    ''' Attaches the instance to an existing typed row. L000 is copied once from the row's
    ''' L000_設計書No column and is not read again, so a later change to that column in the DataRow
    ''' does not appear in L000.
    ''' </summary>
    Sub New(dr_T231 As DataSet_User.T231Row)
        ' dr_T231 must not be Nothing. This member access would throw NullReferenceException
        ' before OriginalDataRow is assigned, and construction would fail.
        L000 = dr_T231.L000_設計書No
        ' From here on, every column getter reads from dr_T231 and every setter writes to it. What
        ' getters report is the DataRow's content, not whatever the backing fields held before.
        OriginalDataRow = dr_T231
    End Sub

    ''' <summary>
    ''' Plain auto-property with no column link: unlike every other property it never calls the row
    ''' helpers. Assigning it changes only this object, never the DataRow, and it holds 0 or the
    ''' copied key until it is assigned.
    ''' </summary>
    Public Property L000 As Integer

    ''' <summary>
    ''' Backing field for A008. It is the only storage while no row is attached, and a copy that
    ''' every read overwrites while a row is attached.
    ''' </summary>
    Private _A008 As String

    Public Property A008 As String
        Get
            ' The field is refreshed on every read, not only the first. If other code writes the
            ' DataRow's A008 column directly, the next read returns that value. For example, if
            ' the field holds "x" from an earlier set and the column now holds "y", this returns
            ' "y" and leaves "y" in the field.
            If OriginalDataRow IsNot Nothing Then _A008 = GetDataRowValue(Of String)("A008")
            Return _A008
        End Get
        Set(value As String)
            ' The field is assigned before SetDataRowValue runs. If that call throws, the field
            ' already holds the new value while the row keeps the old one, and the next read with
            ' a row attached puts the row's old value back into the field.
            _A008 = value
            ' The column name is a literal equal to the property name. A property added by copying
            ' this block must have the property name, the field name and both literals changed
            ' together, or it will read and write another column.
            SetDataRowValue("A008", value)
        End Set
    End Property

    Private _A010 As String

    Public Property A010 As String
        Get
            ' Each read is a new lookup by column name through GetDataRowValue. Reading a property
            ' many times repeats the lookup each time, and the backing field saves no work while a
            ' row is attached.
            If OriginalDataRow IsNot Nothing Then _A010 = GetDataRowValue(Of String)("A010")
            Return _A010
        End Get
        Set(value As String)
            ' A set on a detached instance changes only the backing field as far as this class
            ' goes. What SetDataRowValue does when OriginalDataRow is Nothing is decided inside
            ' that helper, not here.
            _A010 = value
            SetDataRowValue("A010", value)
        End Set
    End Property

    Private _A011 As String

    Public Property A011 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A011 = GetDataRowValue(Of String)("A011")
            Return _A011
        End Get
        Set(value As String)
            _A011 = value
            SetDataRowValue("A011", value)
        End Set
    End Property

    Private _A012 As String

    Public Property A012 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A012 = GetDataRowValue(Of String)("A012")
            Return _A012
        End Get
        Set(value As String)
            _A012 = value
            SetDataRowValue("A012", value)
        End Set
    End Property

    Private _A013 As String

    Public Property A013 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A013 = GetDataRowValue(Of String)("A013")
            Return _A013
        End Get
        Set(value As String)
            _A013 = value
            SetDataRowValue("A013", value)
        End Set
    End Property

    Private _A015 As String

    Public Property A015 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A015 = GetDataRowValue(Of String)("A015")
            Return _A015
        End Get
        Set(value As String)
            _A015 = value
            SetDataRowValue("A015", value)
        End Set
    End Property

    Private _A016 As String

    Public Property A016 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A016 = GetDataRowValue(Of String)("A016")
            Return _A016
        End Get
        Set(value As String)
            _A016 = value
            SetDataRowValue("A016", value)
        End Set
    End Property

    Private _A017 As String

    Public Property A017 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A017 = GetDataRowValue(Of String)("A017")
            Return _A017
        End Get
        Set(value As String)
            _A017 = value
            SetDataRowValue("A017", value)
        End Set
    End Property

    Private _A020 As String

    Public Property A020 As String
        Get
            ' String columns are read with GetDataRowValue(Of String). Whatever that helper
            ' returns for the column, including Nothing, is stored and returned unchanged, with no
            ' trimming, defaulting or length check in this property.
            If OriginalDataRow IsNot Nothing Then _A020 = GetDataRowValue(Of String)("A020")
            Return _A020
        End Get
        Set(value As String)
            _A020 = value
            SetDataRowValue("A020", value)
        End Set
    End Property

    Private _A021 As String

    Public Property A021 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A021 = GetDataRowValue(Of String)("A021")
            Return _A021
        End Get
        Set(value As String)
            _A021 = value
            SetDataRowValue("A021", value)
        End Set
    End Property

    Private _A022 As String

    Public Property A022 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A022 = GetDataRowValue(Of String)("A022")
            Return _A022
        End Get
        Set(value As String)
            _A022 = value
            SetDataRowValue("A022", value)
        End Set
    End Property

    Private _A023 As String

    Public Property A023 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A023 = GetDataRowValue(Of String)("A023")
            Return _A023
        End Get
        Set(value As String)
            _A023 = value
            SetDataRowValue("A023", value)
        End Set
    End Property

    Private _A024 As String

    Public Property A024 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A024 = GetDataRowValue(Of String)("A024")
            Return _A024
        End Get
        Set(value As String)
            _A024 = value
            SetDataRowValue("A024", value)
        End Set
    End Property

    Private _A025 As String

    Public Property A025 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A025 = GetDataRowValue(Of String)("A025")
            Return _A025
        End Get
        Set(value As String)
            _A025 = value
            SetDataRowValue("A025", value)
        End Set
    End Property

    Private _A026 As String

    Public Property A026 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A026 = GetDataRowValue(Of String)("A026")
            Return _A026
        End Get
        Set(value As String)
            _A026 = value
            SetDataRowValue("A026", value)
        End Set
    End Property

    Private _A027 As String

    Public Property A027 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A027 = GetDataRowValue(Of String)("A027")
            Return _A027
        End Get
        Set(value As String)
            _A027 = value
            SetDataRowValue("A027", value)
        End Set
    End Property

    Private _A028 As String

    Public Property A028 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A028 = GetDataRowValue(Of String)("A028")
            Return _A028
        End Get
        Set(value As String)
            _A028 = value
            SetDataRowValue("A028", value)
        End Set
    End Property

    Private _A029 As String

    Public Property A029 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A029 = GetDataRowValue(Of String)("A029")
            Return _A029
        End Get
        Set(value As String)
            _A029 = value
            SetDataRowValue("A029", value)
        End Set
    End Property

    Private _A030 As String

    Public Property A030 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A030 = GetDataRowValue(Of String)("A030")
            Return _A030
        End Get
        Set(value As String)
            _A030 = value
            SetDataRowValue("A030", value)
        End Set
    End Property

    Private _A031 As String

    Public Property A031 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A031 = GetDataRowValue(Of String)("A031")
            Return _A031
        End Get
        Set(value As String)
            _A031 = value
            SetDataRowValue("A031", value)
        End Set
    End Property

    Private _A032 As String

    Public Property A032 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A032 = GetDataRowValue(Of String)("A032")
            Return _A032
        End Get
        Set(value As String)
            _A032 = value
            SetDataRowValue("A032", value)
        End Set
    End Property

    Private _A033 As String

    Public Property A033 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A033 = GetDataRowValue(Of String)("A033")
            Return _A033
        End Get
        Set(value As String)
            _A033 = value
            SetDataRowValue("A033", value)
        End Set
    End Property

    Private _A034 As String

    Public Property A034 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A034 = GetDataRowValue(Of String)("A034")
            Return _A034
        End Get
        Set(value As String)
            _A034 = value
            SetDataRowValue("A034", value)
        End Set
    End Property

    Private _A035 As String

    Public Property A035 As String
        Get
            If OriginalDataRow IsNot Nothing Then _A035 = GetDataRowValue(Of String)("A035")
            Return _A035
        End Get
        Set(value As String)
            _A035 = value
            SetDataRowValue("A035", value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean backing field. Because a Boolean cannot hold Nothing, a detached instance that was
    ''' never set reports False rather than "no value".
    ''' </summary>
    Private _Y010 As Boolean

    Public Property Y010 As Boolean
        Get
            ' Boolean uses the non-nullable reader, so this property cannot report a missing
            ' value. Whatever GetDataRowValue(Of Boolean) yields for the column arrives here as a
            ' plain True or False.
            If OriginalDataRow IsNot Nothing Then _Y010 = GetDataRowValue(Of Boolean)("Y010")
            Return _Y010
        End Get
        Set(value As Boolean)
            _Y010 = value
            SetDataRowValue("Y010", value)
        End Set
    End Property

    Private _Y011 As Boolean

    Public Property Y011 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then _Y011 = GetDataRowValue(Of Boolean)("Y011")
            Return _Y011
        End Get
        Set(value As Boolean)
            ' The setter takes a plain Boolean, so it always passes True or False and never
            ' Nothing. Through this property the Y columns cannot be written back to null.
            _Y011 = value
            SetDataRowValue("Y011", value)
        End Set
    End Property

    Private _Y012 As Boolean

    Public Property Y012 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then _Y012 = GetDataRowValue(Of Boolean)("Y012")
            Return _Y012
        End Get
        Set(value As Boolean)
            _Y012 = value
            SetDataRowValue("Y012", value)
        End Set
    End Property

    Private _Y013 As Boolean

    Public Property Y013 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then _Y013 = GetDataRowValue(Of Boolean)("Y013")
            Return _Y013
        End Get
        Set(value As Boolean)
            _Y013 = value
            SetDataRowValue("Y013", value)
        End Set
    End Property

    ''' <summary>
    ''' Byte array backing field. Unlike the value-type fields it holds a reference, and Nothing is
    ''' a possible value both before any set and whenever the reader returns Nothing.
    ''' </summary>
    Private _E010 As Byte()

    Public Property E010 As Byte()
        Get
            ' This property adds no copy of its own. It stores and returns the reference it gets
            ' from GetDataRowValue(Of Byte()), and on set it passes the caller's reference to
            ' SetDataRowValue.
            If OriginalDataRow IsNot Nothing Then _E010 = GetDataRowValue(Of Byte())("E010")
            Return _E010
        End Get
        Set(value As Byte())
            _E010 = value
            SetDataRowValue("E010", value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable Date field. Nothing means no date, and it is the starting value on a detached
    ''' instance.
    ''' </summary>
    Private _D010 As Date?

    Public Property D010 As Date?
        Get
            ' Dates use GetDataRowNullableValue with the underlying Date as type argument, so the
            ' result is a Date? that can be Nothing. Callers must check HasValue before using
            ' .Value, which throws InvalidOperationException when there is no value.
            If OriginalDataRow IsNot Nothing Then _D010 = GetDataRowNullableValue(Of Date)("D010")
            Return _D010
        End Get
        Set(value As Date?)
            _D010 = value
            ' The Date? is passed as is. How Nothing ends up in the column is decided by
            ' SetDataRowValue.
            SetDataRowValue("D010", value)
        End Set
    End Property

    Private _D011 As Date?

    Public Property D011 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D011 = GetDataRowNullableValue(Of Date)("D011")
            Return _D011
        End Get
        Set(value As Date?)
            _D011 = value
            SetDataRowValue("D011", value)
        End Set
    End Property

    Private _D012 As Date?

    Public Property D012 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D012 = GetDataRowNullableValue(Of Date)("D012")
            Return _D012
        End Get
        Set(value As Date?)
            _D012 = value
            SetDataRowValue("D012", value)
        End Set
    End Property

    Private _D013 As Date?

    Public Property D013 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D013 = GetDataRowNullableValue(Of Date)("D013")
            Return _D013
        End Get
        Set(value As Date?)
            _D013 = value
            SetDataRowValue("D013", value)
        End Set
    End Property

    Private _D014 As Date?

    Public Property D014 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D014 = GetDataRowNullableValue(Of Date)("D014")
            Return _D014
        End Get
        Set(value As Date?)
            _D014 = value
            SetDataRowValue("D014", value)
        End Set
    End Property

    Private _D015 As Date?

    Public Property D015 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D015 = GetDataRowNullableValue(Of Date)("D015")
            Return _D015
        End Get
        Set(value As Date?)
            _D015 = value
            SetDataRowValue("D015", value)
        End Set
    End Property

    Private _D016 As Date?

    Public Property D016 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D016 = GetDataRowNullableValue(Of Date)("D016")
            Return _D016
        End Get
        Set(value As Date?)
            _D016 = value
            SetDataRowValue("D016", value)
        End Set
    End Property

    Private _D017 As Date?

    Public Property D017 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D017 = GetDataRowNullableValue(Of Date)("D017")
            Return _D017
        End Get
        Set(value As Date?)
            _D017 = value
            SetDataRowValue("D017", value)
        End Set
    End Property

    Private _D018 As Date?

    Public Property D018 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D018 = GetDataRowNullableValue(Of Date)("D018")
            Return _D018
        End Get
        Set(value As Date?)
            _D018 = value
            SetDataRowValue("D018", value)
        End Set
    End Property

    Private _D019 As Date?

    Public Property D019 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D019 = GetDataRowNullableValue(Of Date)("D019")
            Return _D019
        End Get
        Set(value As Date?)
            _D019 = value
            SetDataRowValue("D019", value)
        End Set
    End Property

    Private _D020 As Date?

    ''' <summary>
    ''' D010 through D020 are eleven Date? columns with the same nullable read and unconverted
    ''' write. The behaviour described for D010 holds for each of them.
    ''' </summary>
    Public Property D020 As Date?
        Get
            If OriginalDataRow IsNot Nothing Then _D020 = GetDataRowNullableValue(Of Date)("D020")
            Return _D020
        End Get
        Set(value As Date?)
            _D020 = value
            SetDataRowValue("D020", value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable Decimal field, Nothing on a detached instance until set.
    ''' </summary>
    Private _C010 As Decimal?

    Public Property C010 As Decimal?
        Get
            ' The Decimal? from GetDataRowNullableValue is returned with no conversion in this
            ' property. The L properties below pass the same reader's result through CType to
            ' Integer? instead.
            If OriginalDataRow IsNot Nothing Then _C010 = GetDataRowNullableValue(Of Decimal)("C010")
            Return _C010
        End Get
        Set(value As Decimal?)
            _C010 = value
            SetDataRowValue("C010", value)
        End Set
    End Property

    Private _C011 As Decimal?

    Public Property C011 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then _C011 = GetDataRowNullableValue(Of Decimal)("C011")
            Return _C011
        End Get
        Set(value As Decimal?)
            _C011 = value
            SetDataRowValue("C011", value)
        End Set
    End Property

    Private _C012 As Decimal?

    Public Property C012 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then _C012 = GetDataRowNullableValue(Of Decimal)("C012")
            Return _C012
        End Get
        Set(value As Decimal?)
            _C012 = value
            SetDataRowValue("C012", value)
        End Set
    End Property

    Private _C013 As Decimal?

    Public Property C013 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then _C013 = GetDataRowNullableValue(Of Decimal)("C013")
            Return _C013
        End Get
        Set(value As Decimal?)
            _C013 = value
            SetDataRowValue("C013", value)
        End Set
    End Property

    Private _C014 As Decimal?

    Public Property C014 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then _C014 = GetDataRowNullableValue(Of Decimal)("C014")
            Return _C014
        End Get
        Set(value As Decimal?)
            _C014 = value
            SetDataRowValue("C014", value)
        End Set
    End Property

    Private _C015 As Decimal?

    Public Property C015 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then _C015 = GetDataRowNullableValue(Of Decimal)("C015")
            Return _C015
        End Get
        Set(value As Decimal?)
            _C015 = value
            SetDataRowValue("C015", value)
        End Set
    End Property

    ''' <summary>
    ''' Integer? field, Nothing on a detached instance until set.
    ''' </summary>
    Private _L001 As Integer?

    Public Property L001 As Integer?
        Get
            ' The L columns are read as Decimal? and narrowed to Integer? with CType, which Option
            ' Strict On requires to be explicit. The lifted conversion keeps Nothing as Nothing
            ' and rounds a fraction to the nearest even integer (2.5 gives 2, 3.5 gives 4, 2.6
            ' gives 3). It throws OverflowException for a value outside the Integer range, such as
            ' 3000000000.
            If OriginalDataRow IsNot Nothing Then _L001 = CType(GetDataRowNullableValue(Of Decimal)("L001"), Integer?)
            Return _L001
        End Get
        Set(value As Integer?)
            _L001 = value
            ' The setter writes the Integer? without conversion, while the getter asks for the
            ' column as Decimal and converts back. A whole number such as 7 therefore comes back
            ' as 7 whenever the reader can produce that column as a Decimal.
            SetDataRowValue("L001", value)
        End Set
    End Property

    Private _L010 As Integer?

    Public Property L010 As Integer?
        Get
            ' Because rounding happens on every read, a fractional value written to L010 by other
            ' code is never reported as a fraction here, and the rounded value replaces the
            ' backing field.
            If OriginalDataRow IsNot Nothing Then _L010 = CType(GetDataRowNullableValue(Of Decimal)("L010"), Integer?)
            Return _L010
        End Get
        Set(value As Integer?)
            _L010 = value
            SetDataRowValue("L010", value)
        End Set
    End Property

    Private _L011 As Integer?

    Public Property L011 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L011 = CType(GetDataRowNullableValue(Of Decimal)("L011"), Integer?)
            Return _L011
        End Get
        Set(value As Integer?)
            _L011 = value
            SetDataRowValue("L011", value)
        End Set
    End Property

    Private _L012 As Integer?

    Public Property L012 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L012 = CType(GetDataRowNullableValue(Of Decimal)("L012"), Integer?)
            Return _L012
        End Get
        Set(value As Integer?)
            _L012 = value
            SetDataRowValue("L012", value)
        End Set
    End Property

    Private _L013 As Integer?

    Public Property L013 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L013 = CType(GetDataRowNullableValue(Of Decimal)("L013"), Integer?)
            Return _L013
        End Get
        Set(value As Integer?)
            _L013 = value
            SetDataRowValue("L013", value)
        End Set
    End Property

    Private _L014 As Integer?

    Public Property L014 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L014 = CType(GetDataRowNullableValue(Of Decimal)("L014"), Integer?)
            Return _L014
        End Get
        Set(value As Integer?)
            _L014 = value
            SetDataRowValue("L014", value)
        End Set
    End Property

    Private _L015 As Integer?

    Public Property L015 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L015 = CType(GetDataRowNullableValue(Of Decimal)("L015"), Integer?)
            Return _L015
        End Get
        Set(value As Integer?)
            _L015 = value
            SetDataRowValue("L015", value)
        End Set
    End Property

    Private _L020 As Integer?

    Public Property L020 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L020 = CType(GetDataRowNullableValue(Of Decimal)("L020"), Integer?)
            Return _L020
        End Get
        Set(value As Integer?)
            _L020 = value
            SetDataRowValue("L020", value)
        End Set
    End Property

    Private _L021 As Integer?

    Public Property L021 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L021 = CType(GetDataRowNullableValue(Of Decimal)("L021"), Integer?)
            Return _L021
        End Get
        Set(value As Integer?)
            _L021 = value
            SetDataRowValue("L021", value)
        End Set
    End Property

    Private _L022 As Integer?

    Public Property L022 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L022 = CType(GetDataRowNullableValue(Of Decimal)("L022"), Integer?)
            Return _L022
        End Get
        Set(value As Integer?)
            _L022 = value
            SetDataRowValue("L022", value)
        End Set
    End Property

    Private _L023 As Integer?

    Public Property L023 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L023 = CType(GetDataRowNullableValue(Of Decimal)("L023"), Integer?)
            Return _L023
        End Get
        Set(value As Integer?)
            _L023 = value
            SetDataRowValue("L023", value)
        End Set
    End Property

    Private _L024 As Integer?

    Public Property L024 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L024 = CType(GetDataRowNullableValue(Of Decimal)("L024"), Integer?)
            Return _L024
        End Get
        Set(value As Integer?)
            _L024 = value
            SetDataRowValue("L024", value)
        End Set
    End Property

    Private _L025 As Integer?

    Public Property L025 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L025 = CType(GetDataRowNullableValue(Of Decimal)("L025"), Integer?)
            Return _L025
        End Get
        Set(value As Integer?)
            _L025 = value
            SetDataRowValue("L025", value)
        End Set
    End Property

    Private _L026 As Integer?

    Public Property L026 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L026 = CType(GetDataRowNullableValue(Of Decimal)("L026"), Integer?)
            Return _L026
        End Get
        Set(value As Integer?)
            _L026 = value
            SetDataRowValue("L026", value)
        End Set
    End Property

    Private _L027 As Integer?

    Public Property L027 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L027 = CType(GetDataRowNullableValue(Of Decimal)("L027"), Integer?)
            Return _L027
        End Get
        Set(value As Integer?)
            _L027 = value
            SetDataRowValue("L027", value)
        End Set
    End Property

    Private _L028 As Integer?

    Public Property L028 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then _L028 = CType(GetDataRowNullableValue(Of Decimal)("L028"), Integer?)
            Return _L028
        End Get
        Set(value As Integer?)
            _L028 = value
            SetDataRowValue("L028", value)
        End Set
    End Property

    Private _L029 As Integer?

    Public Property L029 As Integer?
        Get
            ' L001, L010 through L015 and L020 through L029 share the same Decimal read, CType
            ' narrowing and overflow rule, so an out-of-range value in any of these columns makes
            ' its getter throw.
            If OriginalDataRow IsNot Nothing Then _L029 = CType(GetDataRowNullableValue(Of Decimal)("L029"), Integer?)
            Return _L029
        End Get
        Set(value As Integer?)
            _L029 = value
            SetDataRowValue("L029", value)
        End Set
    End Property

    Private _I000 As Short?

    Public Property I000 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I000 = GetDataRowValue(Of Short)("I000")
            Return _I000
        End Get
        Set(value As Short?)
            _I000 = value
            ' Nothing is accepted here. With a row attached, the next read still returns a Short
            ' from GetDataRowValue, so setting Nothing and reading back does not give Nothing.
            SetDataRowValue("I000", value)
        End Set
    End Property

    Private _I010 As Short?

    Public Property I010 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I010 = GetDataRowValue(Of Short)("I010")
            Return _I010
        End Get
        Set(value As Short?)
            _I010 = value
            SetDataRowValue("I010", value)
        End Set
    End Property

    Private _I011 As Short?

    Public Property I011 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I011 = GetDataRowValue(Of Short)("I011")
            Return _I011
        End Get
        Set(value As Short?)
            _I011 = value
            SetDataRowValue("I011", value)
        End Set
    End Property

    Private _I012 As Short?

    Public Property I012 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I012 = GetDataRowValue(Of Short)("I012")
            Return _I012
        End Get
        Set(value As Short?)
            _I012 = value
            SetDataRowValue("I012", value)
        End Set
    End Property

    Private _I013 As Short?

    Public Property I013 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I013 = GetDataRowValue(Of Short)("I013")
            Return _I013
        End Get
        Set(value As Short?)
            _I013 = value
            SetDataRowValue("I013", value)
        End Set
    End Property

    Private _I014 As Short?

    Public Property I014 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I014 = GetDataRowValue(Of Short)("I014")
            Return _I014
        End Get
        Set(value As Short?)
            _I014 = value
            SetDataRowValue("I014", value)
        End Set
    End Property

    Private _I015 As Short?

    Public Property I015 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I015 = GetDataRowValue(Of Short)("I015")
            Return _I015
        End Get
        Set(value As Short?)
            _I015 = value
            SetDataRowValue("I015", value)
        End Set
    End Property

    Private _I016 As Short?

    Public Property I016 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I016 = GetDataRowValue(Of Short)("I016")
            Return _I016
        End Get
        Set(value As Short?)
            _I016 = value
            SetDataRowValue("I016", value)
        End Set
    End Property

    Private _I017 As Short?

    Public Property I017 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I017 = GetDataRowValue(Of Short)("I017")
            Return _I017
        End Get
        Set(value As Short?)
            _I017 = value
            SetDataRowValue("I017", value)
        End Set
    End Property

    Private _I018 As Short?

    Public Property I018 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I018 = GetDataRowValue(Of Short)("I018")
            Return _I018
        End Get
        Set(value As Short?)
            _I018 = value
            SetDataRowValue("I018", value)
        End Set
    End Property

    Private _I019 As Short?

    Public Property I019 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then _I019 = GetDataRowValue(Of Short)("I019")
            Return _I019
        End Get
        Set(value As Short?)
            _I019 = value
            SetDataRowValue("I019", value)
        End Set
    End Property

    ''' <summary>
    ''' String field for the first M column. M010 to M015, M100 to M119 and M150 to M159 all use the
    ''' plain String reader and writer, the same as the A columns.
    ''' </summary>
    Private _M010 As String

    Public Property M010 As String
        Get
            ' No length or format check is made on the string. Any limit on what the column
            ' accepts is applied by SetDataRowValue and the DataColumn, not by this property.
            If OriginalDataRow IsNot Nothing Then _M010 = GetDataRowValue(Of String)("M010")
            Return _M010
        End Get
        Set(value As String)
            _M010 = value
            SetDataRowValue("M010", value)
        End Set
    End Property

    Private _M011 As String

    Public Property M011 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M011 = GetDataRowValue(Of String)("M011")
            Return _M011
        End Get
        Set(value As String)
            ' Setters are independent of one another. Writing one M column changes no other
            ' property and runs no cross-column check, so any consistency between columns is left
            ' to callers.
            _M011 = value
            SetDataRowValue("M011", value)
        End Set
    End Property

    Private _M012 As String

    Public Property M012 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M012 = GetDataRowValue(Of String)("M012")
            Return _M012
        End Get
        Set(value As String)
            _M012 = value
            SetDataRowValue("M012", value)
        End Set
    End Property

    Private _M013 As String

    Public Property M013 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M013 = GetDataRowValue(Of String)("M013")
            Return _M013
        End Get
        Set(value As String)
            _M013 = value
            SetDataRowValue("M013", value)
        End Set
    End Property

    Private _M014 As String

    Public Property M014 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M014 = GetDataRowValue(Of String)("M014")
            Return _M014
        End Get
        Set(value As String)
            _M014 = value
            SetDataRowValue("M014", value)
        End Set
    End Property

    Private _M015 As String

    Public Property M015 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M015 = GetDataRowValue(Of String)("M015")
            Return _M015
        End Get
        Set(value As String)
            _M015 = value
            SetDataRowValue("M015", value)
        End Set
    End Property

    Private _M100 As String

    ''' <summary>
    ''' Start of the M100 block: twenty String columns, M100 through M119, each handled exactly like
    ''' M010.
    ''' </summary>
    Public Property M100 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M100 = GetDataRowValue(Of String)("M100")
            Return _M100
        End Get
        Set(value As String)
            _M100 = value
            SetDataRowValue("M100", value)
        End Set
    End Property

    Private _M101 As String

    Public Property M101 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M101 = GetDataRowValue(Of String)("M101")
            Return _M101
        End Get
        Set(value As String)
            _M101 = value
            SetDataRowValue("M101", value)
        End Set
    End Property

    Private _M102 As String

    Public Property M102 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M102 = GetDataRowValue(Of String)("M102")
            Return _M102
        End Get
        Set(value As String)
            _M102 = value
            SetDataRowValue("M102", value)
        End Set
    End Property

    Private _M103 As String

    Public Property M103 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M103 = GetDataRowValue(Of String)("M103")
            Return _M103
        End Get
        Set(value As String)
            _M103 = value
            SetDataRowValue("M103", value)
        End Set
    End Property

    Private _M104 As String

    Public Property M104 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M104 = GetDataRowValue(Of String)("M104")
            Return _M104
        End Get
        Set(value As String)
            _M104 = value
            SetDataRowValue("M104", value)
        End Set
    End Property

    Private _M105 As String

    Public Property M105 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M105 = GetDataRowValue(Of String)("M105")
            Return _M105
        End Get
        Set(value As String)
            _M105 = value
            SetDataRowValue("M105", value)
        End Set
    End Property

    Private _M106 As String

    Public Property M106 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M106 = GetDataRowValue(Of String)("M106")
            Return _M106
        End Get
        Set(value As String)
            _M106 = value
            SetDataRowValue("M106", value)
        End Set
    End Property

    Private _M107 As String

    Public Property M107 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M107 = GetDataRowValue(Of String)("M107")
            Return _M107
        End Get
        Set(value As String)
            _M107 = value
            SetDataRowValue("M107", value)
        End Set
    End Property

    Private _M108 As String

    Public Property M108 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M108 = GetDataRowValue(Of String)("M108")
            Return _M108
        End Get
        Set(value As String)
            _M108 = value
            SetDataRowValue("M108", value)
        End Set
    End Property

    Private _M109 As String

    Public Property M109 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M109 = GetDataRowValue(Of String)("M109")
            Return _M109
        End Get
        Set(value As String)
            _M109 = value
            SetDataRowValue("M109", value)
        End Set
    End Property

    Private _M110 As String

    Public Property M110 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M110 = GetDataRowValue(Of String)("M110")
            Return _M110
        End Get
        Set(value As String)
            _M110 = value
            SetDataRowValue("M110", value)
        End Set
    End Property

    Private _M111 As String

    Public Property M111 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M111 = GetDataRowValue(Of String)("M111")
            Return _M111
        End Get
        Set(value As String)
            _M111 = value
            SetDataRowValue("M111", value)
        End Set
    End Property

    Private _M112 As String

    Public Property M112 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M112 = GetDataRowValue(Of String)("M112")
            Return _M112
        End Get
        Set(value As String)
            _M112 = value
            SetDataRowValue("M112", value)
        End Set
    End Property

    Private _M113 As String

    Public Property M113 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M113 = GetDataRowValue(Of String)("M113")
            Return _M113
        End Get
        Set(value As String)
            _M113 = value
            SetDataRowValue("M113", value)
        End Set
    End Property

    Private _M114 As String

    Public Property M114 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M114 = GetDataRowValue(Of String)("M114")
            Return _M114
        End Get
        Set(value As String)
            _M114 = value
            SetDataRowValue("M114", value)
        End Set
    End Property

    Private _M115 As String

    Public Property M115 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M115 = GetDataRowValue(Of String)("M115")
            Return _M115
        End Get
        Set(value As String)
            _M115 = value
            SetDataRowValue("M115", value)
        End Set
    End Property

    Private _M116 As String

    Public Property M116 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M116 = GetDataRowValue(Of String)("M116")
            Return _M116
        End Get
        Set(value As String)
            _M116 = value
            SetDataRowValue("M116", value)
        End Set
    End Property

    Private _M117 As String

    Public Property M117 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M117 = GetDataRowValue(Of String)("M117")
            Return _M117
        End Get
        Set(value As String)
            _M117 = value
            SetDataRowValue("M117", value)
        End Set
    End Property

    Private _M118 As String

    Public Property M118 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M118 = GetDataRowValue(Of String)("M118")
            Return _M118
        End Get
        Set(value As String)
            _M118 = value
            SetDataRowValue("M118", value)
        End Set
    End Property

    Private _M119 As String

    Public Property M119 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M119 = GetDataRowValue(Of String)("M119")
            Return _M119
        End Get
        Set(value As String)
            _M119 = value
            SetDataRowValue("M119", value)
        End Set
    End Property

    Private _M150 As String

    ''' <summary>
    ''' M150 through M159 are ten more String columns with the same handling. Adding another column
    ''' means a new field, a new property and matching column-name literals in both accessors.
    ''' </summary>
    Public Property M150 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M150 = GetDataRowValue(Of String)("M150")
            Return _M150
        End Get
        Set(value As String)
            _M150 = value
            SetDataRowValue("M150", value)
        End Set
    End Property

    Private _M151 As String

    Public Property M151 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M151 = GetDataRowValue(Of String)("M151")
            Return _M151
        End Get
        Set(value As String)
            _M151 = value
            SetDataRowValue("M151", value)
        End Set
    End Property

    Private _M152 As String

    Public Property M152 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M152 = GetDataRowValue(Of String)("M152")
            Return _M152
        End Get
        Set(value As String)
            _M152 = value
            SetDataRowValue("M152", value)
        End Set
    End Property

    Private _M153 As String

    Public Property M153 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M153 = GetDataRowValue(Of String)("M153")
            Return _M153
        End Get
        Set(value As String)
            _M153 = value
            SetDataRowValue("M153", value)
        End Set
    End Property

    Private _M154 As String

    Public Property M154 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M154 = GetDataRowValue(Of String)("M154")
            Return _M154
        End Get
        Set(value As String)
            _M154 = value
            SetDataRowValue("M154", value)
        End Set
    End Property

    Private _M155 As String

    Public Property M155 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M155 = GetDataRowValue(Of String)("M155")
            Return _M155
        End Get
        Set(value As String)
            _M155 = value
            SetDataRowValue("M155", value)
        End Set
    End Property

    Private _M156 As String

    Public Property M156 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M156 = GetDataRowValue(Of String)("M156")
            Return _M156
        End Get
        Set(value As String)
            _M156 = value
            SetDataRowValue("M156", value)
        End Set
    End Property

    Private _M157 As String

    Public Property M157 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M157 = GetDataRowValue(Of String)("M157")
            Return _M157
        End Get
        Set(value As String)
            _M157 = value
            SetDataRowValue("M157", value)
        End Set
    End Property

    Private _M158 As String

    Public Property M158 As String
        Get
            If OriginalDataRow IsNot Nothing Then _M158 = GetDataRowValue(Of String)("M158")
            Return _M158
        End Get
        Set(value As String)
            _M158 = value
            SetDataRowValue("M158", value)
        End Set
    End Property

    Private _M159 As String

    Public Property M159 As String
        Get
            ' Like every other getter, this one refreshes _M159 from the row on each read while
            ' attached. A value assigned while detached is replaced as soon as a row is present.
            If OriginalDataRow IsNot Nothing Then _M159 = GetDataRowValue(Of String)("M159")
            Return _M159
        End Get
        Set(value As String)
            _M159 = value
            SetDataRowValue("M159", value)
        End Set
    End Property

    ''' <summary>
    ''' Maps String keys to Short values. It is declared without an initializer, so it is Nothing
    ''' until assigned.
    ''' </summary>
    Private dicI000 As Dictionary(Of String, Short)

    ''' <summary>
    ''' F000:外貨コード、M000:外貨通貨名
    ''' </summary>
    Private dicM000 As Dictionary(Of String, String)

End Class
