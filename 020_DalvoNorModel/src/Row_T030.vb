' Presents one row of design-document data as an object with a typed property per column, so
' callers read and write fields by name instead of indexing the row. The row comes from either the
' T030 table of DataSet_Sekkeisyo or the U030 table of DataSet_Sagyo. A constructor copies the
' row's L000_設計書No into L000 and keeps the row in OriginalDataRow, which is inherited from
' Row_Base. Every column property follows one two-way path: while OriginalDataRow is set, the
' getter reloads its private field from the row through the base-class readers, and the setter
' stores the value in that field and then hands it to SetDataRowValue under the column's name.
' Without a row, the private fields alone hold the values.
Imports System.ComponentModel.DataAnnotations
Imports FenleTra
Imports FenleTra.WPF

''' <summary>
''' Inherits OriginalDataRow and the GetDataRowValue, GetDataRowNullableValue and SetDataRowValue
''' helpers from Row_Base. Every column property below depends on those members and passes its own
''' column name to them as a string literal.
''' </summary>
Public Class Row_T030
    Inherits Row_Base

    ''' <summary>
    ''' Builds an instance with no row. This constructor does not assign OriginalDataRow, so unless
    ''' Row_Base gives it a value, every getter skips the row and returns its private field. That
    ''' field starts as Nothing for the String, Byte() and nullable groups and as False for the
    ''' Boolean Y group.
    ''' </summary>
    Public Sub New()
        ' L000 is an Integer and already defaults to 0. This line sets the starting value that
        ' both row constructors pass through after chaining here.
        Me.L000 = 0
    End Sub

    ''' <summary>
    ''' Wraps a T030 row. Chaining to New() first means L000 is 0 for a moment before the row's
    ''' value replaces it.
    ''' </summary>
    Public Sub New(dr_T030 As DataSet_Sekkeisyo.T030Row)
        Me.New()
        ' L000 is copied once here as a plain Integer. Later changes to L000 are not written back
        ' to the row, and later changes to the row's L000_設計書No are not seen through L000.
        Me.L000 = dr_T030.L000_設計書No
        ' Assigned after L000 is copied, so from here on every column getter reads from this row.
        ' The properties identify columns only by name strings, which lets the same property code
        ' serve a row of either table.
        OriginalDataRow = dr_T030
    End Sub

    ''' <summary>
    ''' Does the same as the T030 constructor for a U030 row of DataSet_Sagyo. The typed U030Row
    ''' exposes L000_設計書No just as T030Row does, so L000 is filled the same way from either source.
    ''' </summary>
    Public Sub New(dr_U030 As DataSet_Sagyo.U030Row)
        Me.New()
        Me.L000 = dr_U030.L000_設計書No
        ' Without this assignment the instance would stay without a row. Getters would then return
        ' only their private fields, while setters would still call SetDataRowValue.
        OriginalDataRow = dr_U030
    End Sub

    ''' <summary>
    ''' Holds the 設計書No as a plain auto-property. Unlike the column properties below, it has no
    ''' private field of its own and no link to OriginalDataRow.
    ''' </summary>
    Public Property L000 As Integer ' 設計書No

#Region "プロパティ"

#Region "A"

    ''' <summary>
    ''' This private field plays two roles. It stores the value while no row is attached, and it
    ''' caches the last value read from the row once one is.
    ''' </summary>
    Dim _A008 As String
    Public Property A008 As String
        Get
            ' The row check runs on every get. With a row attached, the field is overwritten on
            ' each read, so callers see whatever GetDataRowValue returns for the column, which is
            ' not necessarily the last value assigned through the setter.
            If OriginalDataRow IsNot Nothing Then
                ' The literal "A008" is the only link between this property and its column.
                ' Renaming the property leaves it reading the same column, while changing the
                ' string makes it address a different or missing column.
                _A008 = GetDataRowValue(Of String)("A008")
            End If
            ' Reached with or without a row. Example: on an instance with no row, setting A008 to
            ' "abc" and then reading it returns "abc" straight from _A008, because the If block is
            ' skipped.
            Return _A008
        End Get
        Set(value As String)
            ' The field is written before the row. If SetDataRowValue throws, _A008 already holds
            ' the new value: with no row, that value is what the next get returns; with a row
            ' attached, the next get overwrites it from the row again.
            _A008 = value
            ' Called whether or not OriginalDataRow is set. The setter has no row check of its
            ' own, so any handling of the case with no row rests with SetDataRowValue.
            Me.SetDataRowValue("A008", value)
        End Set
    End Property

    Dim _A010 As String
    ''' <summary>
    ''' A010 through A035 repeat the A008 shape, each with its own column string. The numbering
    ''' skips A009, A014, A018 and A019, so each literal must be checked against its column rather
    ''' than inferred from a sequence.
    ''' </summary>
    Public Property A010 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A010 = GetDataRowValue(Of String)("A010")
            End If
            Return _A010
        End Get
        Set(value As String)
            _A010 = value
            Me.SetDataRowValue("A010", value)
        End Set
    End Property

    Dim _A011 As String
    Public Property A011 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A011 = GetDataRowValue(Of String)("A011")
            End If
            Return _A011
        End Get
        Set(value As String)
            _A011 = value
            Me.SetDataRowValue("A011", value)
        End Set
    End Property

    Dim _A012 As String
    Public Property A012 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A012 = GetDataRowValue(Of String)("A012")
            End If
            Return _A012
        End Get
        Set(value As String)
            _A012 = value
            Me.SetDataRowValue("A012", value)
        End Set
    End Property

    Dim _A013 As String
    Public Property A013 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A013 = GetDataRowValue(Of String)("A013")
            End If
            Return _A013
        End Get
        Set(value As String)
            _A013 = value
            Me.SetDataRowValue("A013", value)
        End Set
    End Property

    Dim _A015 As String
    Public Property A015 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A015 = GetDataRowValue(Of String)("A015")
            End If
            Return _A015
        End Get
        Set(value As String)
            _A015 = value
            Me.SetDataRowValue("A015", value)
        End Set
    End Property

    Dim _A016 As String
    Public Property A016 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A016 = GetDataRowValue(Of String)("A016")
            End If
            Return _A016
        End Get
        Set(value As String)
            _A016 = value
            Me.SetDataRowValue("A016", value)
        End Set
    End Property

    Dim _A017 As String
    Public Property A017 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A017 = GetDataRowValue(Of String)("A017")
            End If
            Return _A017
        End Get
        Set(value As String)
            _A017 = value
            Me.SetDataRowValue("A017", value)
        End Set
    End Property

    Dim _A020 As String
    Public Property A020 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A020 = GetDataRowValue(Of String)("A020")
            End If
            Return _A020
        End Get
        Set(value As String)
            _A020 = value
            Me.SetDataRowValue("A020", value)
        End Set
    End Property

    Dim _A021 As String
    Public Property A021 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A021 = GetDataRowValue(Of String)("A021")
            End If
            Return _A021
        End Get
        Set(value As String)
            _A021 = value
            Me.SetDataRowValue("A021", value)
        End Set
    End Property

    Dim _A022 As String
    Public Property A022 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A022 = GetDataRowValue(Of String)("A022")
            End If
            Return _A022
        End Get
        Set(value As String)
            _A022 = value
            Me.SetDataRowValue("A022", value)
        End Set
    End Property

    Dim _A023 As String
    Public Property A023 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A023 = GetDataRowValue(Of String)("A023")
            End If
            Return _A023
        End Get
        Set(value As String)
            _A023 = value
            Me.SetDataRowValue("A023", value)
        End Set
    End Property

    Dim _A024 As String
    Public Property A024 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A024 = GetDataRowValue(Of String)("A024")
            End If
            Return _A024
        End Get
        Set(value As String)
            _A024 = value
            Me.SetDataRowValue("A024", value)
        End Set
    End Property

    Dim _A025 As String
    Public Property A025 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A025 = GetDataRowValue(Of String)("A025")
            End If
            Return _A025
        End Get
        Set(value As String)
            _A025 = value
            Me.SetDataRowValue("A025", value)
        End Set
    End Property

    Dim _A026 As String
    Public Property A026 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A026 = GetDataRowValue(Of String)("A026")
            End If
            Return _A026
        End Get
        Set(value As String)
            _A026 = value
            Me.SetDataRowValue("A026", value)
        End Set
    End Property

    Dim _A027 As String
    Public Property A027 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A027 = GetDataRowValue(Of String)("A027")
            End If
            Return _A027
        End Get
        Set(value As String)
            _A027 = value
            Me.SetDataRowValue("A027", value)
        End Set
    End Property

    Dim _A028 As String
    Public Property A028 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A028 = GetDataRowValue(Of String)("A028")
            End If
            Return _A028
        End Get
        Set(value As String)
            _A028 = value
            Me.SetDataRowValue("A028", value)
        End Set
    End Property

    Dim _A029 As String
    Public Property A029 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A029 = GetDataRowValue(Of String)("A029")
            End If
            Return _A029
        End Get
        Set(value As String)
            _A029 = value
            Me.SetDataRowValue("A029", value)
        End Set
    End Property

    Dim _A030 As String
    Public Property A030 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A030 = GetDataRowValue(Of String)("A030")
            End If
            Return _A030
        End Get
        Set(value As String)
            _A030 = value
            Me.SetDataRowValue("A030", value)
        End Set
    End Property


    ''' <summary>
    ''' To add a column to this group, add a private field, a property and a matching string literal
    ''' in the same shape. The getter and setter must name the same column, or reads and writes will
    ''' address different columns.
    ''' </summary>
    Dim _A031 As String
    Public Property A031 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A031 = GetDataRowValue(Of String)("A031")
            End If
            Return _A031
        End Get
        Set(value As String)
            _A031 = value
            Me.SetDataRowValue("A031", value)
        End Set
    End Property

    Dim _A032 As String
    Public Property A032 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A032 = GetDataRowValue(Of String)("A032")
            End If
            Return _A032
        End Get
        Set(value As String)
            _A032 = value
            Me.SetDataRowValue("A032", value)
        End Set
    End Property

    Dim _A033 As String
    Public Property A033 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A033 = GetDataRowValue(Of String)("A033")
            End If
            Return _A033
        End Get
        Set(value As String)
            _A033 = value
            Me.SetDataRowValue("A033", value)
        End Set
    End Property

    Dim _A034 As String
    Public Property A034 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A034 = GetDataRowValue(Of String)("A034")
            End If
            Return _A034
        End Get
        Set(value As String)
            _A034 = value
            Me.SetDataRowValue("A034", value)
        End Set
    End Property

    Dim _A035 As String
    Public Property A035 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _A035 = GetDataRowValue(Of String)("A035")
            End If
            Return _A035
        End Get
        Set(value As String)
            ' Last of the String A group. The Y group that follows uses the same shape with a
            ' Boolean field, which cannot hold Nothing.
            _A035 = value
            Me.SetDataRowValue("A035", value)
        End Set
    End Property

#End Region

#Region "Y"

    ''' <summary>
    ''' The Y fields are Boolean rather than Boolean?, so an instance with no row reports False for
    ''' every Y column until it is set. The getter reads with GetDataRowValue(Of Boolean), not the
    ''' nullable reader the D, C and L groups use.
    ''' </summary>
    Dim _Y010 As Boolean
    Public Property Y010 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y010 = GetDataRowValue(Of Boolean)("Y010")
            End If
            Return _Y010
        End Get
        Set(value As Boolean)
            _Y010 = value
            ' The setter takes a plain Boolean, so Nothing cannot be assigned to a Y column
            ' through this property; only True or False reaches SetDataRowValue.
            Me.SetDataRowValue("Y010", value)
        End Set
    End Property

    Dim _Y011 As Boolean
    Public Property Y011 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y011 = GetDataRowValue(Of Boolean)("Y011")
            End If
            Return _Y011
        End Get
        Set(value As Boolean)
            _Y011 = value
            Me.SetDataRowValue("Y011", value)
        End Set
    End Property

    Dim _Y012 As Boolean
    Public Property Y012 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y012 = GetDataRowValue(Of Boolean)("Y012")
            End If
            Return _Y012
        End Get
        Set(value As Boolean)
            _Y012 = value
            Me.SetDataRowValue("Y012", value)
        End Set
    End Property

    Dim _Y013 As Boolean
    Public Property Y013 As Boolean
        Get
            If OriginalDataRow IsNot Nothing Then
                _Y013 = GetDataRowValue(Of Boolean)("Y013")
            End If
            Return _Y013
        End Get
        Set(value As Boolean)
            _Y013 = value
            Me.SetDataRowValue("Y013", value)
        End Set
    End Property


#End Region

#Region "E"

    ''' <summary>
    ''' The E column holds a byte array, and the setter stores the caller's array reference in
    ''' _E010. On an instance with no row, later changes to that array's elements therefore show
    ''' through E010. With a row attached, the next get replaces _E010 with whatever the row reader
    ''' returns.
    ''' </summary>
    Dim _E010 As Byte()
    Public Property E010 As Byte()
        Get
            If OriginalDataRow IsNot Nothing Then
                _E010 = GetDataRowValue(Of Byte())("E010")
            End If
            Return _E010
        End Get
        Set(value As Byte())
            _E010 = value
            Me.SetDataRowValue("E010", value)
        End Set
    End Property

#End Region

#Region "D"

    ''' <summary>
    ''' Date columns use DateTime? fields, so the property can carry Nothing for a date that has no
    ''' value. Reads go through GetDataRowNullableValue rather than GetDataRowValue.
    ''' </summary>
    Dim _D010 As DateTime?
    Public Property D010 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' The reader gets the non-nullable DateTime as its type argument, while its result
                ' goes into a DateTime? field. The D011 to D020 getters below use the same
                ' pairing.
                _D010 = GetDataRowNullableValue(Of DateTime)("D010")
            End If
            Return _D010
        End Get
        Set(value As DateTime?)
            _D010 = value
            ' A Nothing assignment is passed on to SetDataRowValue as Nothing, so how a missing
            ' date is stored in the row is decided there.
            Me.SetDataRowValue("D010", value)
        End Set
    End Property

    Dim _D011 As DateTime?
    Public Property D011 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D011 = GetDataRowNullableValue(Of DateTime)("D011")
            End If
            Return _D011
        End Get
        Set(value As DateTime?)
            _D011 = value
            Me.SetDataRowValue("D011", value)
        End Set
    End Property

    Dim _D012 As DateTime?
    Public Property D012 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D012 = GetDataRowNullableValue(Of DateTime)("D012")
            End If
            Return _D012
        End Get
        Set(value As DateTime?)
            _D012 = value
            Me.SetDataRowValue("D012", value)
        End Set
    End Property

    Dim _D013 As DateTime?
    Public Property D013 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D013 = GetDataRowNullableValue(Of DateTime)("D013")
            End If
            Return _D013
        End Get
        Set(value As DateTime?)
            _D013 = value
            Me.SetDataRowValue("D013", value)
        End Set
    End Property

    Dim _D014 As DateTime?
    Public Property D014 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D014 = GetDataRowNullableValue(Of DateTime)("D014")
            End If
            Return _D014
        End Get
        Set(value As DateTime?)
            _D014 = value
            Me.SetDataRowValue("D014", value)
        End Set
    End Property

    Dim _D015 As DateTime?
    Public Property D015 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D015 = GetDataRowNullableValue(Of DateTime)("D015")
            End If
            Return _D015
        End Get
        Set(value As DateTime?)
            _D015 = value
            Me.SetDataRowValue("D015", value)
        End Set
    End Property

    Dim _D016 As DateTime?
    Public Property D016 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D016 = GetDataRowNullableValue(Of DateTime)("D016")
            End If
            Return _D016
        End Get
        Set(value As DateTime?)
            _D016 = value
            Me.SetDataRowValue("D016", value)
        End Set
    End Property

    Dim _D017 As DateTime?
    Public Property D017 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D017 = GetDataRowNullableValue(Of DateTime)("D017")
            End If
            Return _D017
        End Get
        Set(value As DateTime?)
            _D017 = value
            Me.SetDataRowValue("D017", value)
        End Set
    End Property

    Dim _D018 As DateTime?
    Public Property D018 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D018 = GetDataRowNullableValue(Of DateTime)("D018")
            End If
            Return _D018
        End Get
        Set(value As DateTime?)
            _D018 = value
            Me.SetDataRowValue("D018", value)
        End Set
    End Property

    Dim _D019 As DateTime?
    Public Property D019 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D019 = GetDataRowNullableValue(Of DateTime)("D019")
            End If
            Return _D019
        End Get
        Set(value As DateTime?)
            _D019 = value
            Me.SetDataRowValue("D019", value)
        End Set
    End Property

    ''' <summary>
    ''' D010 through D020 run without gaps. Each getter and setter still names its column
    ''' explicitly, so reordering properties has no effect on which column each one reads.
    ''' </summary>
    Dim _D020 As DateTime?
    Public Property D020 As DateTime?
        Get
            If OriginalDataRow IsNot Nothing Then
                _D020 = GetDataRowNullableValue(Of DateTime)("D020")
            End If
            Return _D020
        End Get
        Set(value As DateTime?)
            _D020 = value
            Me.SetDataRowValue("D020", value)
        End Set
    End Property

#End Region

#Region "C"

    ''' <summary>
    ''' Decimal? columns follow the date pattern, using GetDataRowNullableValue(Of Decimal) so that
    ''' an absent amount can surface as Nothing.
    ''' </summary>
    Dim _C010 As Decimal?
    Public Property C010 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C010 = GetDataRowNullableValue(Of Decimal)("C010")
            End If
            Return _C010
        End Get
        Set(value As Decimal?)
            _C010 = value
            ' Called without the Me qualifier used in the other groups. In Visual Basic this
            ' resolves to the same inherited SetDataRowValue.
            SetDataRowValue("C010", value)
        End Set
    End Property


    Dim _C011 As Decimal?
    Public Property C011 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C011 = GetDataRowNullableValue(Of Decimal)("C011")
            End If
            Return _C011
        End Get
        Set(value As Decimal?)
            _C011 = value
            SetDataRowValue("C011", value)
        End Set
    End Property


    Dim _C012 As Decimal?
    Public Property C012 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C012 = GetDataRowNullableValue(Of Decimal)("C012")
            End If
            Return _C012
        End Get
        Set(value As Decimal?)
            _C012 = value
            SetDataRowValue("C012", value)
        End Set
    End Property

    Dim _C013 As Decimal?
    Public Property C013 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C013 = GetDataRowNullableValue(Of Decimal)("C013")
            End If
            Return _C013
        End Get
        Set(value As Decimal?)
            _C013 = value
            SetDataRowValue("C013", value)
        End Set
    End Property

    Dim _C014 As Decimal?
    Public Property C014 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C014 = GetDataRowNullableValue(Of Decimal)("C014")
            End If
            Return _C014
        End Get
        Set(value As Decimal?)
            _C014 = value
            SetDataRowValue("C014", value)
        End Set
    End Property

    Dim _C015 As Decimal?
    Public Property C015 As Decimal?
        Get
            If OriginalDataRow IsNot Nothing Then
                _C015 = GetDataRowNullableValue(Of Decimal)("C015")
            End If
            Return _C015
        End Get
        Set(value As Decimal?)
            _C015 = value
            SetDataRowValue("C015", value)
        End Set
    End Property

#End Region

#Region "L"

    ''' <summary>
    ''' The L fields are Integer?, but they are filled from GetDataRowNullableValue(Of Decimal)
    ''' rather than from an Integer reader. Each get therefore converts a Decimal? to an Integer?.
    ''' </summary>
    Dim _L001 As Integer?
    Public Property L001 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' This narrowing conversion compiles only with Option Strict Off. Visual Basic
                ' rounds Decimal to Integer to the nearest even number, so a row value of 12.5
                ' reads back as 12, 13.5 as 14 and 12.4 as 12. A value outside the Integer range
                ' throws OverflowException, and Nothing converts to Nothing.
                _L001 = GetDataRowNullableValue(Of Decimal)("L001")
            End If
            Return _L001
        End Get
        Set(value As Integer?)
            _L001 = value
            ' The value handed to SetDataRowValue is the Integer? exactly as assigned. Only the
            ' read path goes through Decimal, so a write followed by a read can differ only by
            ' what the row does with the value.
            Me.SetDataRowValue("L001", value)
        End Set
    End Property

    Dim _L010 As Integer?
    Public Property L010 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L010 = GetDataRowNullableValue(Of Decimal)("L010")
            End If
            Return _L010
        End Get
        Set(value As Integer?)
            _L010 = value
            Me.SetDataRowValue("L010", value)
        End Set
    End Property

    Dim _L011 As Integer?
    Public Property L011 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L011 = GetDataRowNullableValue(Of Decimal)("L011")
            End If
            Return _L011
        End Get
        Set(value As Integer?)
            _L011 = value
            Me.SetDataRowValue("L011", value)
        End Set
    End Property

    Dim _L012 As Integer?
    Public Property L012 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L012 = GetDataRowNullableValue(Of Decimal)("L012")
            End If
            Return _L012
        End Get
        Set(value As Integer?)
            _L012 = value
            Me.SetDataRowValue("L012", value)
        End Set
    End Property

    Dim _L013 As Integer?
    Public Property L013 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L013 = GetDataRowNullableValue(Of Decimal)("L013")
            End If
            Return _L013
        End Get
        Set(value As Integer?)
            _L013 = value
            Me.SetDataRowValue("L013", value)
        End Set
    End Property

    Dim _L014 As Integer?
    Public Property L014 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L014 = GetDataRowNullableValue(Of Decimal)("L014")
            End If
            Return _L014
        End Get
        Set(value As Integer?)
            _L014 = value
            Me.SetDataRowValue("L014", value)
        End Set
    End Property

    Dim _L015 As Integer?
    Public Property L015 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L015 = GetDataRowNullableValue(Of Decimal)("L015")
            End If
            Return _L015
        End Get
        Set(value As Integer?)
            _L015 = value
            Me.SetDataRowValue("L015", value)
        End Set
    End Property

    ''' <summary>
    ''' The L numbering jumps from L015 to L020 and has no L002 to L009. As in the A group, each
    ''' literal names its column on its own.
    ''' </summary>
    Dim _L020 As Integer?
    Public Property L020 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L020 = GetDataRowNullableValue(Of Decimal)("L020")
            End If
            Return _L020
        End Get
        Set(value As Integer?)
            _L020 = value
            Me.SetDataRowValue("L020", value)
        End Set
    End Property

    Dim _L021 As Integer?
    Public Property L021 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L021 = GetDataRowNullableValue(Of Decimal)("L021")
            End If
            Return _L021
        End Get
        Set(value As Integer?)
            _L021 = value
            Me.SetDataRowValue("L021", value)
        End Set
    End Property

    Dim _L022 As Integer?
    Public Property L022 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L022 = GetDataRowNullableValue(Of Decimal)("L022")
            End If
            Return _L022
        End Get
        Set(value As Integer?)
            _L022 = value
            Me.SetDataRowValue("L022", value)
        End Set
    End Property

    Dim _L023 As Integer?
    Public Property L023 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L023 = GetDataRowNullableValue(Of Decimal)("L023")
            End If
            Return _L023
        End Get
        Set(value As Integer?)
            _L023 = value
            Me.SetDataRowValue("L023", value)
        End Set
    End Property

    Dim _L024 As Integer?
    Public Property L024 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L024 = GetDataRowNullableValue(Of Decimal)("L024")
            End If
            Return _L024
        End Get
        Set(value As Integer?)
            _L024 = value
            Me.SetDataRowValue("L024", value)
        End Set
    End Property

    Dim _L025 As Integer?
    Public Property L025 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L025 = GetDataRowNullableValue(Of Decimal)("L025")
            End If
            Return _L025
        End Get
        Set(value As Integer?)
            _L025 = value
            Me.SetDataRowValue("L025", value)
        End Set
    End Property

    Dim _L026 As Integer?
    Public Property L026 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L026 = GetDataRowNullableValue(Of Decimal)("L026")
            End If
            Return _L026
        End Get
        Set(value As Integer?)
            _L026 = value
            Me.SetDataRowValue("L026", value)
        End Set
    End Property

    Dim _L027 As Integer?
    Public Property L027 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L027 = GetDataRowNullableValue(Of Decimal)("L027")
            End If
            Return _L027
        End Get
        Set(value As Integer?)
            _L027 = value
            Me.SetDataRowValue("L027", value)
        End Set
    End Property

    Dim _L028 As Integer?
    Public Property L028 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L028 = GetDataRowNullableValue(Of Decimal)("L028")
            End If
            Return _L028
        End Get
        Set(value As Integer?)
            _L028 = value
            Me.SetDataRowValue("L028", value)
        End Set
    End Property

    Dim _L029 As Integer?
    Public Property L029 As Integer?
        Get
            If OriginalDataRow IsNot Nothing Then
                _L029 = GetDataRowNullableValue(Of Decimal)("L029")
            End If
            Return _L029
        End Get
        Set(value As Integer?)
            _L029 = value
            Me.SetDataRowValue("L029", value)
        End Set
    End Property

#End Region

#Region "I"

    Dim _I000 As Short?
    Public Property I000 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                ' When this branch is skipped because no row is attached, _I000 stays Nothing and
                ' the getter returns Nothing until a value is assigned.
                _I000 = GetDataRowValue(Of Short)("I000")
            End If
            Return _I000
        End Get
        Set(value As Short?)
            _I000 = value
            Me.SetDataRowValue("I000", value)
        End Set
    End Property

    Dim _I010 As Short?
    Public Property I010 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I010 = GetDataRowValue(Of Short)("I010")
            End If
            Return _I010
        End Get
        Set(value As Short?)
            _I010 = value
            Me.SetDataRowValue("I010", value)
        End Set
    End Property

    Dim _I011 As Short?
    Public Property I011 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I011 = GetDataRowValue(Of Short)("I011")
            End If
            Return _I011
        End Get
        Set(value As Short?)
            _I011 = value
            Me.SetDataRowValue("I011", value)
        End Set
    End Property

    Dim _I012 As Short?
    Public Property I012 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I012 = GetDataRowValue(Of Short)("I012")
            End If
            Return _I012
        End Get
        Set(value As Short?)
            _I012 = value
            Me.SetDataRowValue("I012", value)
        End Set
    End Property


    Dim _I013 As Short?
    Public Property I013 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I013 = GetDataRowValue(Of Short)("I013")
            End If
            Return _I013
        End Get
        Set(value As Short?)
            _I013 = value
            Me.SetDataRowValue("I013", value)
        End Set
    End Property

    Dim _I014 As Short?
    Public Property I014 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I014 = GetDataRowValue(Of Short)("I014")
            End If
            Return _I014
        End Get
        Set(value As Short?)
            _I014 = value
            Me.SetDataRowValue("I014", value)
        End Set
    End Property

    Dim _I015 As Short?
    Public Property I015 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I015 = GetDataRowValue(Of Short)("I015")
            End If
            Return _I015
        End Get
        Set(value As Short?)
            _I015 = value
            Me.SetDataRowValue("I015", value)
        End Set
    End Property

    Dim _I016 As Short?
    Public Property I016 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I016 = GetDataRowValue(Of Short)("I016")
            End If
            Return _I016
        End Get
        Set(value As Short?)
            _I016 = value
            Me.SetDataRowValue("I016", value)
        End Set
    End Property

    Dim _I017 As Short?
    Public Property I017 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I017 = GetDataRowValue(Of Short)("I017")
            End If
            Return _I017
        End Get
        Set(value As Short?)
            _I017 = value
            Me.SetDataRowValue("I017", value)
        End Set
    End Property

    Dim _I018 As Short?
    Public Property I018 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I018 = GetDataRowValue(Of Short)("I018")
            End If
            Return _I018
        End Get
        Set(value As Short?)
            _I018 = value
            Me.SetDataRowValue("I018", value)
        End Set
    End Property

    Dim _I019 As Short?
    Public Property I019 As Short?
        Get
            If OriginalDataRow IsNot Nothing Then
                _I019 = GetDataRowValue(Of Short)("I019")
            End If
            Return _I019
        End Get
        Set(value As Short?)
            _I019 = value
            Me.SetDataRowValue("I019", value)
        End Set
    End Property

#End Region

#Region "M"

    ''' <summary>
    ''' The M group returns to the String shape of the A group. On an instance with no row, each M
    ''' column returns Nothing until it is set.
    ''' </summary>
    Dim _M010 As String
    Public Property M010 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M010 = GetDataRowValue(Of String)("M010")
            End If
            Return _M010
        End Get
        Set(value As String)
            _M010 = value
            Me.SetDataRowValue("M010", value)
        End Set
    End Property

    Dim _M011 As String
    Public Property M011 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M011 = GetDataRowValue(Of String)("M011")
            End If
            Return _M011
        End Get
        Set(value As String)
            _M011 = value
            Me.SetDataRowValue("M011", value)
        End Set
    End Property

    Dim _M012 As String
    Public Property M012 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M012 = GetDataRowValue(Of String)("M012")
            End If
            Return _M012
        End Get
        Set(value As String)
            _M012 = value
            Me.SetDataRowValue("M012", value)
        End Set
    End Property

    Dim _M013 As String
    Public Property M013 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M013 = GetDataRowValue(Of String)("M013")
            End If
            Return _M013
        End Get
        Set(value As String)
            _M013 = value
            Me.SetDataRowValue("M013", value)
        End Set
    End Property

    Dim _M014 As String
    Public Property M014 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M014 = GetDataRowValue(Of String)("M014")
            End If
            Return _M014
        End Get
        Set(value As String)
            _M014 = value
            ' The M setters, like every other column setter here, assign the field first and then
            ' call SetDataRowValue. Any code that reads _M014 directly therefore sees the new
            ' value even if the row write fails.
            Me.SetDataRowValue("M014", value)
        End Set
    End Property

    Dim _M015 As String
    Public Property M015 As String
        Get
            If OriginalDataRow IsNot Nothing Then
                _M015 = GetDataRowValue(Of String)("M015")
            End If
            Return _M015
        End Get
        Set(value As String)
            _M015 = value
            Me.SetDataRowValue("M015", value)
        End Set
    End Property

#End Region

    Dim dicI000 As Dictionary(Of String, Short)
    Dim dicM000 As Dictionary(Of String, String)

#End Region

End Class
