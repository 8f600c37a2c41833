''' <summary>
''' Defines two row wrappers over Row_Base: Row_T040, which adds nothing, and Row_T130, which
''' exposes the columns of a DataSet_Hyoujyun.T130Row as typed properties. Each Row_T130 column
''' property has a private backing field. While OriginalDataRow is set, every read refreshes that
''' field from the row through the base class's GetDataRowValue or GetDataRowNullableValue. Every
''' write updates the backing field first and then passes the value to SetDataRowValue under the
''' same column name, so a read after a write returns what the row holds rather than the field. The
''' T130Row constructor copies L000_設計書No into L000 and attaches the row, while the parameterless
''' constructor attaches none, so reads return the backing fields as long as OriginalDataRow stays
''' Nothing.
''' </summary>
Public Class Row_T040
    Inherits Row_Base
    ''' <summary>
    ''' Adds no state or behaviour of its own, and any setup comes from the implicit Row_Base
    ''' constructor call.
    ''' </summary>
    Public Sub New()
    End Sub
End Class

Public Class Row_T130
    Inherits Row_Base
    ''' <summary>
    ''' Plain auto-property initialised to 0 and not bound to any column. It is copied once in the
    ''' row constructor, does not follow later changes to the row, and setting it writes nothing
    ''' back.
    ''' </summary>
    Public Property L000 As Integer = 0
    Dim dicI000 As Dictionary(Of String, Short)
    Dim dicM000 As Dictionary(Of String, String)
    ''' <summary>
    ''' Leaves OriginalDataRow as Row_Base has it. While it is Nothing, every getter returns its
    ''' backing field, but every setter still calls SetDataRowValue.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Binds the wrapper to dr_T130. dr_T130 must not be Nothing, because the next line reads
    ''' L000_設計書No from it and would throw NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal dr_T130 As DataSet_Hyoujyun.T130Row)
        L000 = dr_T130.L000_設計書No
        ' Once this is set, every getter below reads its column from dr_T130. Each backing field
        ' keeps its default until its property is first read or written.
        OriginalDataRow = dr_T130
    End Sub

    ''' <summary>
    ''' Pattern shared by every column property below: the getter pulls the column named by the
    ''' string literal and caches it in the field, and the setter caches the value and then forwards
    ''' it. The literal must match the row's column name exactly, so renaming the property does not
    ''' change which column it reads or writes.
    ''' </summary>
    Public Property A008() As String
        Get
            ' The read replaces the cache on every call, so a value assigned while a row is
            ' attached comes back only if the row holds it after SetDataRowValue has run.
            If (OriginalDataRow IsNot Nothing) Then _A008 = GetDataRowValue(Of String)("A008")
            Return _A008
        End Get
        Set(ByVal Value As String)
            ' The field is assigned before the row so that, when no row is attached, a later read
            ' still returns this value.
            _A008 = Value
            SetDataRowValue("A008", Value)
        End Set
    End Property
    ''' <summary>
    ''' Cache for A008. It is the returned value only while OriginalDataRow is Nothing, because with
    ''' a row attached every read overwrites it.
    ''' </summary>
    Dim _A008 As String

    Public Property A010() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A010 = GetDataRowValue(Of String)("A010")
            Return _A010
        End Get
        Set(ByVal Value As String)
            _A010 = Value
            SetDataRowValue("A010", Value)
        End Set
    End Property
    Dim _A010 As String

    Public Property A011() As String
        Get
            ' Same accessor pair as A008, using column "A011". When adding a column, copy a whole
            ' block and change the property name, the field name and both literals together.
            If (OriginalDataRow IsNot Nothing) Then _A011 = GetDataRowValue(Of String)("A011")
            Return _A011
        End Get
        Set(ByVal Value As String)
            _A011 = Value
            SetDataRowValue("A011", Value)
        End Set
    End Property
    Dim _A011 As String

    Public Property A012() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A012 = GetDataRowValue(Of String)("A012")
            Return _A012
        End Get
        Set(ByVal Value As String)
            _A012 = Value
            SetDataRowValue("A012", Value)
        End Set
    End Property
    Dim _A012 As String

    Public Property A013() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A013 = GetDataRowValue(Of String)("A013")
            Return _A013
        End Get
        Set(ByVal Value As String)
            _A013 = Value
            SetDataRowValue("A013", Value)
        End Set
    End Property
    Dim _A013 As String

    Public Property A015() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A015 = GetDataRowValue(Of String)("A015")
            Return _A015
        End Get
        Set(ByVal Value As String)
            _A015 = Value
            SetDataRowValue("A015", Value)
        End Set
    End Property
    Dim _A015 As String

    Public Property A016() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A016 = GetDataRowValue(Of String)("A016")
            Return _A016
        End Get
        Set(ByVal Value As String)
            _A016 = Value
            SetDataRowValue("A016", Value)
        End Set
    End Property
    Dim _A016 As String

    Public Property A017() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A017 = GetDataRowValue(Of String)("A017")
            Return _A017
        End Get
        Set(ByVal Value As String)
            _A017 = Value
            SetDataRowValue("A017", Value)
        End Set
    End Property
    Dim _A017 As String

    Public Property A020() As String
        Get
            ' Columns are addressed only by name, so the order of the blocks in this class has no
            ' effect on which column is read.
            If (OriginalDataRow IsNot Nothing) Then _A020 = GetDataRowValue(Of String)("A020")
            Return _A020
        End Get
        Set(ByVal Value As String)
            _A020 = Value
            SetDataRowValue("A020", Value)
        End Set
    End Property
    Dim _A020 As String

    Public Property A021() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A021 = GetDataRowValue(Of String)("A021")
            Return _A021
        End Get
        Set(ByVal Value As String)
            _A021 = Value
            SetDataRowValue("A021", Value)
        End Set
    End Property
    Dim _A021 As String

    Public Property A022() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A022 = GetDataRowValue(Of String)("A022")
            Return _A022
        End Get
        Set(ByVal Value As String)
            _A022 = Value
            SetDataRowValue("A022", Value)
        End Set
    End Property
    Dim _A022 As String

    Public Property A023() As String
        Get
            ' Getter and setter each carry their own copy of the literal. If the two ever
            ' differed, the property would read one column and write another with no compile-time
            ' error.
            If (OriginalDataRow IsNot Nothing) Then _A023 = GetDataRowValue(Of String)("A023")
            Return _A023
        End Get
        Set(ByVal Value As String)
            _A023 = Value
            SetDataRowValue("A023", Value)
        End Set
    End Property
    Dim _A023 As String

    Public Property A024() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A024 = GetDataRowValue(Of String)("A024")
            Return _A024
        End Get
        Set(ByVal Value As String)
            _A024 = Value
            SetDataRowValue("A024", Value)
        End Set
    End Property
    Dim _A024 As String

    Public Property A025() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A025 = GetDataRowValue(Of String)("A025")
            Return _A025
        End Get
        Set(ByVal Value As String)
            _A025 = Value
            SetDataRowValue("A025", Value)
        End Set
    End Property
    Dim _A025 As String

    Public Property A026() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A026 = GetDataRowValue(Of String)("A026")
            Return _A026
        End Get
        Set(ByVal Value As String)
            _A026 = Value
            SetDataRowValue("A026", Value)
        End Set
    End Property
    Dim _A026 As String

    Public Property A027() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A027 = GetDataRowValue(Of String)("A027")
            Return _A027
        End Get
        Set(ByVal Value As String)
            _A027 = Value
            SetDataRowValue("A027", Value)
        End Set
    End Property
    Dim _A027 As String

    Public Property A028() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A028 = GetDataRowValue(Of String)("A028")
            Return _A028
        End Get
        Set(ByVal Value As String)
            _A028 = Value
            SetDataRowValue("A028", Value)
        End Set
    End Property
    Dim _A028 As String

    Public Property A029() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A029 = GetDataRowValue(Of String)("A029")
            Return _A029
        End Get
        Set(ByVal Value As String)
            _A029 = Value
            SetDataRowValue("A029", Value)
        End Set
    End Property
    Dim _A029 As String

    Public Property A030() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A030 = GetDataRowValue(Of String)("A030")
            Return _A030
        End Get
        Set(ByVal Value As String)
            _A030 = Value
            SetDataRowValue("A030", Value)
        End Set
    End Property
    Dim _A030 As String

    Public Property A031() As String
        Get
            ' Each read of A031 is a fresh row lookup, so reading it repeatedly in a loop repeats
            ' that lookup. Copy it to a local when the row is not expected to change between
            ' reads.
            If (OriginalDataRow IsNot Nothing) Then _A031 = GetDataRowValue(Of String)("A031")
            Return _A031
        End Get
        Set(ByVal Value As String)
            _A031 = Value
            SetDataRowValue("A031", Value)
        End Set
    End Property
    Dim _A031 As String

    Public Property A032() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A032 = GetDataRowValue(Of String)("A032")
            Return _A032
        End Get
        Set(ByVal Value As String)
            _A032 = Value
            SetDataRowValue("A032", Value)
        End Set
    End Property
    Dim _A032 As String

    Public Property A033() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A033 = GetDataRowValue(Of String)("A033")
            Return _A033
        End Get
        Set(ByVal Value As String)
            _A033 = Value
            SetDataRowValue("A033", Value)
        End Set
    End Property
    Dim _A033 As String

    Public Property A034() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A034 = GetDataRowValue(Of String)("A034")
            Return _A034
        End Get
        Set(ByVal Value As String)
            _A034 = Value
            SetDataRowValue("A034", Value)
        End Set
    End Property
    Dim _A034 As String

    Public Property A035() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _A035 = GetDataRowValue(Of String)("A035")
            Return _A035
        End Get
        Set(ByVal Value As String)
            _A035 = Value
            SetDataRowValue("A035", Value)
        End Set
    End Property
    Dim _A035 As String

    ''' <summary>
    ''' Boolean column read with the non-nullable accessor, so the property type cannot express a
    ''' missing value. Whatever GetDataRowValue(Of Boolean) yields is returned as is.
    ''' </summary>
    Public Property Y010() As Boolean
        Get
            If (OriginalDataRow IsNot Nothing) Then _Y010 = GetDataRowValue(Of Boolean)("Y010")
            Return _Y010
        End Get
        Set(ByVal Value As Boolean)
            _Y010 = Value
            SetDataRowValue("Y010", Value)
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False, which is what a read returns while no row is attached and nothing has
    ''' been assigned.
    ''' </summary>
    Dim _Y010 As Boolean

    Public Property Y011() As Boolean
        Get
            If (OriginalDataRow IsNot Nothing) Then _Y011 = GetDataRowValue(Of Boolean)("Y011")
            Return _Y011
        End Get
        Set(ByVal Value As Boolean)
            _Y011 = Value
            SetDataRowValue("Y011", Value)
        End Set
    End Property
    Dim _Y011 As Boolean

    Public Property Y012() As Boolean
        Get
            If (OriginalDataRow IsNot Nothing) Then _Y012 = GetDataRowValue(Of Boolean)("Y012")
            Return _Y012
        End Get
        Set(ByVal Value As Boolean)
            _Y012 = Value
            SetDataRowValue("Y012", Value)
        End Set
    End Property
    Dim _Y012 As Boolean

    Public Property Y013() As Boolean
        Get
            If (OriginalDataRow IsNot Nothing) Then _Y013 = GetDataRowValue(Of Boolean)("Y013")
            Return _Y013
        End Get
        Set(ByVal Value As Boolean)
            _Y013 = Value
            SetDataRowValue("Y013", Value)
        End Set
    End Property
    Dim _Y013 As Boolean

    ''' <summary>
    ''' Binary column exposed as a byte array. The setter stores the caller's array reference in
    ''' _E010, so changing that array afterwards changes what a row-less read returns.
    ''' </summary>
    Public Property E010() As Byte()
        Get
            If (OriginalDataRow IsNot Nothing) Then _E010 = GetDataRowValue(Of Byte())("E010")
            Return _E010
        End Get
        Set(ByVal Value As Byte())
            _E010 = Value
            SetDataRowValue("E010", Value)
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing until a read with a row attached, or an assignment, fills it.
    ''' </summary>
    Dim _E010 As Byte()

    ''' <summary>
    ''' Date columns go through GetDataRowNullableValue, and the property type allows a read to
    ''' carry no value. Callers must check HasValue before using .Value, which throws
    ''' InvalidOperationException on an empty Nullable.
    ''' </summary>
    Public Property D010() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D010 = GetDataRowNullableValue(Of DateTime)("D010")
            Return _D010
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            ' Passing Nothing stores an empty Nullable in _D010 and hands the same empty value to
            ' SetDataRowValue, which decides how the row records it.
            _D010 = Value
            SetDataRowValue("D010", Value)
        End Set
    End Property
    Dim _D010 As Nullable(Of DateTime)

    Public Property D011() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D011 = GetDataRowNullableValue(Of DateTime)("D011")
            Return _D011
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D011 = Value
            SetDataRowValue("D011", Value)
        End Set
    End Property
    Dim _D011 As Nullable(Of DateTime)

    Public Property D012() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D012 = GetDataRowNullableValue(Of DateTime)("D012")
            Return _D012
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D012 = Value
            SetDataRowValue("D012", Value)
        End Set
    End Property
    Dim _D012 As Nullable(Of DateTime)

    Public Property D013() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D013 = GetDataRowNullableValue(Of DateTime)("D013")
            Return _D013
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D013 = Value
            SetDataRowValue("D013", Value)
        End Set
    End Property
    Dim _D013 As Nullable(Of DateTime)

    Public Property D014() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D014 = GetDataRowNullableValue(Of DateTime)("D014")
            Return _D014
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D014 = Value
            SetDataRowValue("D014", Value)
        End Set
    End Property
    Dim _D014 As Nullable(Of DateTime)

    Public Property D015() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D015 = GetDataRowNullableValue(Of DateTime)("D015")
            Return _D015
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D015 = Value
            SetDataRowValue("D015", Value)
        End Set
    End Property
    Dim _D015 As Nullable(Of DateTime)

    Public Property D016() As Nullable(Of DateTime)
        Get
            ' Example: with no row attached, setting D016 to a date and reading it back returns
            ' that date from _D016. After the row constructor has been used instead, the same read
            ' returns the row's D016 column regardless of _D016.
            If (OriginalDataRow IsNot Nothing) Then _D016 = GetDataRowNullableValue(Of DateTime)("D016")
            Return _D016
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D016 = Value
            SetDataRowValue("D016", Value)
        End Set
    End Property
    Dim _D016 As Nullable(Of DateTime)

    Public Property D017() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D017 = GetDataRowNullableValue(Of DateTime)("D017")
            Return _D017
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D017 = Value
            SetDataRowValue("D017", Value)
        End Set
    End Property
    Dim _D017 As Nullable(Of DateTime)

    Public Property D018() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D018 = GetDataRowNullableValue(Of DateTime)("D018")
            Return _D018
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D018 = Value
            SetDataRowValue("D018", Value)
        End Set
    End Property
    Dim _D018 As Nullable(Of DateTime)

    Public Property D019() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D019 = GetDataRowNullableValue(Of DateTime)("D019")
            Return _D019
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            _D019 = Value
            SetDataRowValue("D019", Value)
        End Set
    End Property
    Dim _D019 As Nullable(Of DateTime)

    Public Property D020() As Nullable(Of DateTime)
        Get
            If (OriginalDataRow IsNot Nothing) Then _D020 = GetDataRowNullableValue(Of DateTime)("D020")
            Return _D020
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            ' Setting D020 through this property is the only path here that keeps _D020 and the
            ' row in step. A change made directly on the row leaves _D020 stale until the next
            ' read refreshes it.
            _D020 = Value
            SetDataRowValue("D020", Value)
        End Set
    End Property
    Dim _D020 As Nullable(Of DateTime)

    ''' <summary>
    ''' Decimal columns pass through unchanged in both directions, unlike the L columns below, which
    ''' are converted on read.
    ''' </summary>
    Public Property C010() As Nullable(Of Decimal)
        Get
            If (OriginalDataRow IsNot Nothing) Then _C010 = GetDataRowNullableValue(Of Decimal)("C010")
            Return _C010
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _C010 = Value
            SetDataRowValue("C010", Value)
        End Set
    End Property
    Dim _C010 As Nullable(Of Decimal)

    Public Property C011() As Nullable(Of Decimal)
        Get
            If (OriginalDataRow IsNot Nothing) Then _C011 = GetDataRowNullableValue(Of Decimal)("C011")
            Return _C011
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _C011 = Value
            SetDataRowValue("C011", Value)
        End Set
    End Property
    Dim _C011 As Nullable(Of Decimal)

    Public Property C012() As Nullable(Of Decimal)
        Get
            If (OriginalDataRow IsNot Nothing) Then _C012 = GetDataRowNullableValue(Of Decimal)("C012")
            Return _C012
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            ' C012 sends a Decimal? to SetDataRowValue, so an empty value and 0 are distinct
            ' inputs here and reach the row as different values.
            _C012 = Value
            SetDataRowValue("C012", Value)
        End Set
    End Property
    Dim _C012 As Nullable(Of Decimal)

    Public Property C013() As Nullable(Of Decimal)
        Get
            If (OriginalDataRow IsNot Nothing) Then _C013 = GetDataRowNullableValue(Of Decimal)("C013")
            Return _C013
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _C013 = Value
            SetDataRowValue("C013", Value)
        End Set
    End Property
    Dim _C013 As Nullable(Of Decimal)

    Public Property C014() As Nullable(Of Decimal)
        Get
            If (OriginalDataRow IsNot Nothing) Then _C014 = GetDataRowNullableValue(Of Decimal)("C014")
            Return _C014
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _C014 = Value
            SetDataRowValue("C014", Value)
        End Set
    End Property
    Dim _C014 As Nullable(Of Decimal)

    Public Property C015() As Nullable(Of Decimal)
        Get
            If (OriginalDataRow IsNot Nothing) Then _C015 = GetDataRowNullableValue(Of Decimal)("C015")
            Return _C015
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _C015 = Value
            SetDataRowValue("C015", Value)
        End Set
    End Property
    Dim _C015 As Nullable(Of Decimal)

    ''' <summary>
    ''' Integer view of a column that is read as Decimal: the getter converts the nullable Decimal
    ''' to a nullable Integer, while the setter sends the Integer value on without conversion.
    ''' </summary>
    Public Property L001() As Nullable(Of Integer)
        Get
            ' CType keeps an empty Decimal? as an empty Integer? and rounds fractions to the
            ' nearest integer, with ties going to the even one (2.5 gives 2, 3.5 gives 4, 2.6
            ' gives 3). It throws OverflowException for values outside Integer's range, such as
            ' 3000000000.
            If (OriginalDataRow IsNot Nothing) Then _L001 = CType(GetDataRowNullableValue(Of Decimal)("L001"), Nullable(Of Integer))
            Return _L001
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ' Because the getter rounds, a fractional Decimal that other code placed in the row
            ' reads back here as a whole number. For example, 7.5 reads as 8, and assigning that 8
            ' back replaces the fraction in the row.
            _L001 = Value
            SetDataRowValue("L001", Value)
        End Set
    End Property
    Dim _L001 As Nullable(Of Integer)

    ''' <summary>
    ''' L010 through L029 repeat the L001 read through the same Decimal accessor and CType, so the
    ''' rounding and overflow rules of L001 apply to every one of them.
    ''' </summary>
    Public Property L010() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L010 = CType(GetDataRowNullableValue(Of Decimal)("L010"), Nullable(Of Integer))
            Return _L010
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L010 = Value
            SetDataRowValue("L010", Value)
        End Set
    End Property
    Dim _L010 As Nullable(Of Integer)

    Public Property L011() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L011 = CType(GetDataRowNullableValue(Of Decimal)("L011"), Nullable(Of Integer))
            Return _L011
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L011 = Value
            SetDataRowValue("L011", Value)
        End Set
    End Property
    Dim _L011 As Nullable(Of Integer)

    Public Property L012() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L012 = CType(GetDataRowNullableValue(Of Decimal)("L012"), Nullable(Of Integer))
            Return _L012
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L012 = Value
            SetDataRowValue("L012", Value)
        End Set
    End Property
    Dim _L012 As Nullable(Of Integer)

    Public Property L013() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L013 = CType(GetDataRowNullableValue(Of Decimal)("L013"), Nullable(Of Integer))
            Return _L013
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L013 = Value
            SetDataRowValue("L013", Value)
        End Set
    End Property
    Dim _L013 As Nullable(Of Integer)

    Public Property L014() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L014 = CType(GetDataRowNullableValue(Of Decimal)("L014"), Nullable(Of Integer))
            Return _L014
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L014 = Value
            SetDataRowValue("L014", Value)
        End Set
    End Property
    Dim _L014 As Nullable(Of Integer)

    Public Property L015() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L015 = CType(GetDataRowNullableValue(Of Decimal)("L015"), Nullable(Of Integer))
            Return _L015
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L015 = Value
            SetDataRowValue("L015", Value)
        End Set
    End Property
    Dim _L015 As Nullable(Of Integer)

    Public Property L020() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L020 = CType(GetDataRowNullableValue(Of Decimal)("L020"), Nullable(Of Integer))
            Return _L020
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L020 = Value
            SetDataRowValue("L020", Value)
        End Set
    End Property
    Dim _L020 As Nullable(Of Integer)

    Public Property L021() As Nullable(Of Integer)
        Get
            ' Negative ties also round to even: a row value of -0.5 reads as 0 and -1.5 reads as
            ' -2.
            If (OriginalDataRow IsNot Nothing) Then _L021 = CType(GetDataRowNullableValue(Of Decimal)("L021"), Nullable(Of Integer))
            Return _L021
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L021 = Value
            SetDataRowValue("L021", Value)
        End Set
    End Property
    Dim _L021 As Nullable(Of Integer)

    Public Property L022() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L022 = CType(GetDataRowNullableValue(Of Decimal)("L022"), Nullable(Of Integer))
            Return _L022
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L022 = Value
            SetDataRowValue("L022", Value)
        End Set
    End Property
    Dim _L022 As Nullable(Of Integer)

    Public Property L023() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L023 = CType(GetDataRowNullableValue(Of Decimal)("L023"), Nullable(Of Integer))
            Return _L023
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L023 = Value
            SetDataRowValue("L023", Value)
        End Set
    End Property
    Dim _L023 As Nullable(Of Integer)

    Public Property L024() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L024 = CType(GetDataRowNullableValue(Of Decimal)("L024"), Nullable(Of Integer))
            Return _L024
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L024 = Value
            SetDataRowValue("L024", Value)
        End Set
    End Property
    Dim _L024 As Nullable(Of Integer)

    Public Property L025() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L025 = CType(GetDataRowNullableValue(Of Decimal)("L025"), Nullable(Of Integer))
            Return _L025
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L025 = Value
            SetDataRowValue("L025", Value)
        End Set
    End Property
    Dim _L025 As Nullable(Of Integer)

    Public Property L026() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L026 = CType(GetDataRowNullableValue(Of Decimal)("L026"), Nullable(Of Integer))
            Return _L026
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L026 = Value
            SetDataRowValue("L026", Value)
        End Set
    End Property
    Dim _L026 As Nullable(Of Integer)

    Public Property L027() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L027 = CType(GetDataRowNullableValue(Of Decimal)("L027"), Nullable(Of Integer))
            Return _L027
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L027 = Value
            SetDataRowValue("L027", Value)
        End Set
    End Property
    Dim _L027 As Nullable(Of Integer)

    Public Property L028() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L028 = CType(GetDataRowNullableValue(Of Decimal)("L028"), Nullable(Of Integer))
            Return _L028
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L028 = Value
            SetDataRowValue("L028", Value)
        End Set
    End Property
    Dim _L028 As Nullable(Of Integer)

    Public Property L029() As Nullable(Of Integer)
        Get
            If (OriginalDataRow IsNot Nothing) Then _L029 = CType(GetDataRowNullableValue(Of Decimal)("L029"), Nullable(Of Integer))
            Return _L029
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _L029 = Value
            SetDataRowValue("L029", Value)
        End Set
    End Property
    Dim _L029 As Nullable(Of Integer)

    ''' <summary>
    ''' Int16 columns are typed Nullable(Of Int16) but read with the non-nullable accessor. With a
    ''' row attached, a read therefore always yields a value widened from Int16, never an empty
    ''' Nullable.
    ''' </summary>
    Public Property I000() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I000 = GetDataRowValue(Of Int16)("I000")
            Return _I000
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            ' An empty Nullable can still be assigned here. It stays in _I000 and is returned only
            ' while no row is attached.
            _I000 = Value
            SetDataRowValue("I000", Value)
        End Set
    End Property
    ''' <summary>
    ''' Starts empty, so a row-less read before any assignment returns a Nullable with no value.
    ''' </summary>
    Dim _I000 As Nullable(Of Int16)

    Public Property I010() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I010 = GetDataRowValue(Of Int16)("I010")
            Return _I010
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I010 = Value
            SetDataRowValue("I010", Value)
        End Set
    End Property
    Dim _I010 As Nullable(Of Int16)

    Public Property I011() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I011 = GetDataRowValue(Of Int16)("I011")
            Return _I011
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I011 = Value
            SetDataRowValue("I011", Value)
        End Set
    End Property
    Dim _I011 As Nullable(Of Int16)

    Public Property I012() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I012 = GetDataRowValue(Of Int16)("I012")
            Return _I012
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I012 = Value
            SetDataRowValue("I012", Value)
        End Set
    End Property
    Dim _I012 As Nullable(Of Int16)

    Public Property I013() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I013 = GetDataRowValue(Of Int16)("I013")
            Return _I013
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I013 = Value
            SetDataRowValue("I013", Value)
        End Set
    End Property
    Dim _I013 As Nullable(Of Int16)

    Public Property I014() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I014 = GetDataRowValue(Of Int16)("I014")
            Return _I014
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            ' The Int16 type limits values passed to this property to the range -32768 through
            ' 32767.
            _I014 = Value
            SetDataRowValue("I014", Value)
        End Set
    End Property
    Dim _I014 As Nullable(Of Int16)

    Public Property I015() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I015 = GetDataRowValue(Of Int16)("I015")
            Return _I015
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I015 = Value
            SetDataRowValue("I015", Value)
        End Set
    End Property
    Dim _I015 As Nullable(Of Int16)

    Public Property I016() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I016 = GetDataRowValue(Of Int16)("I016")
            Return _I016
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I016 = Value
            SetDataRowValue("I016", Value)
        End Set
    End Property
    Dim _I016 As Nullable(Of Int16)

    Public Property I017() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I017 = GetDataRowValue(Of Int16)("I017")
            Return _I017
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I017 = Value
            SetDataRowValue("I017", Value)
        End Set
    End Property
    Dim _I017 As Nullable(Of Int16)

    Public Property I018() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I018 = GetDataRowValue(Of Int16)("I018")
            Return _I018
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I018 = Value
            SetDataRowValue("I018", Value)
        End Set
    End Property
    Dim _I018 As Nullable(Of Int16)

    Public Property I019() As Nullable(Of Int16)
        Get
            If (OriginalDataRow IsNot Nothing) Then _I019 = GetDataRowValue(Of Int16)("I019")
            Return _I019
        End Get
        Set(ByVal Value As Nullable(Of Int16))
            _I019 = Value
            SetDataRowValue("I019", Value)
        End Set
    End Property
    Dim _I019 As Nullable(Of Int16)

    ''' <summary>
    ''' String columns M010 to M015 mirror the A group. The returned reference is whatever
    ''' GetDataRowValue(Of String) produces, with no trimming or default applied here.
    ''' </summary>
    Public Property M010() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _M010 = GetDataRowValue(Of String)("M010")
            Return _M010
        End Get
        Set(ByVal Value As String)
            ' Assigning Nothing stores Nothing in _M010 and forwards it to the row unchanged.
            _M010 = Value
            SetDataRowValue("M010", Value)
        End Set
    End Property
    Dim _M010 As String

    Public Property M011() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _M011 = GetDataRowValue(Of String)("M011")
            Return _M011
        End Get
        Set(ByVal Value As String)
            _M011 = Value
            SetDataRowValue("M011", Value)
        End Set
    End Property
    Dim _M011 As String

    Public Property M012() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _M012 = GetDataRowValue(Of String)("M012")
            Return _M012
        End Get
        Set(ByVal Value As String)
            _M012 = Value
            SetDataRowValue("M012", Value)
        End Set
    End Property
    Dim _M012 As String

    Public Property M013() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _M013 = GetDataRowValue(Of String)("M013")
            Return _M013
        End Get
        Set(ByVal Value As String)
            _M013 = Value
            SetDataRowValue("M013", Value)
        End Set
    End Property
    Dim _M013 As String

    Public Property M014() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _M014 = GetDataRowValue(Of String)("M014")
            Return _M014
        End Get
        Set(ByVal Value As String)
            _M014 = Value
            SetDataRowValue("M014", Value)
        End Set
    End Property
    Dim _M014 As String

    ''' <summary>
    ''' Last column accessor in the class. A new column goes after this block and follows the same
    ''' getter, setter and backing-field arrangement.
    ''' </summary>
    Public Property M015() As String
        Get
            If (OriginalDataRow IsNot Nothing) Then _M015 = GetDataRowValue(Of String)("M015")
            Return _M015
        End Get
        Set(ByVal Value As String)
            _M015 = Value
            SetDataRowValue("M015", Value)
        End Set
    End Property
    Dim _M015 As String

End Class
