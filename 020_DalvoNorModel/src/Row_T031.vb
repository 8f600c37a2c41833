''' <summary>
'''  単価種目D データ保持テーブル
''' </summary>
Public Class Row_T031
    Inherits Row_Base

    ''' <summary>
    ''' Leaves the row detached, so L006 through I005 keep values only in their backing fields until
    ''' OriginalDataRow is set.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Attaches the T031 row first. L000 and L001 are plain properties copied from its typed
    ''' columns and are not written back when changed.
    ''' </summary>
    Public Sub New(ByVal drT031 As DataSet_Sekkeisyo.T031Row)
        Me.OriginalDataRow = drT031
        L000 = drT031.L000_設計書No
        L001 = drT031.L001_積算No
    End Sub

    ''' <summary>
    ''' Takes a U031 row of the same shape. The column properties look fields up by short names such
    ''' as "L006" and "I001", so any row given must have columns with exactly those names, or
    ''' DataRow.IsNull throws ArgumentException.
    ''' </summary>
    Public Sub New(ByVal drU031 As DataSet_Sagyo.U031Row)
        Me.OriginalDataRow = drU031
        L000 = drU031.L000_設計書No
        L001 = drU031.L001_積算No
    End Sub

    ''' <summary>
    ''' 設計書No
    ''' </summary>
    Public Property L000 As Integer
    ''' <summary>
    '''  積算No
    ''' </summary>
    Public Property L001 As Integer
    ''' <summary>
    ''' 金額種目(単価)
    ''' </summary>
    Private _L006 As Nullable(Of Integer)
    Public Property L006 As Nullable(Of Integer)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                ' GetDataRowNullableValue keeps DBNull apart from 0, so an empty L006 column reads
                ' as no value rather than 0.
                _L006 = Me.GetDataRowNullableValue(Of Integer)("L006")
            End If
            Return _L006
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _L006 = value
            ' Nothing boxes to Nothing and SetDataRowValue stores DBNull. A value such as 12 is
            ' stored as the Integer 12.
            SetDataRowValue("L006", value)
        End Set
    End Property
    ''' <summary>
    ''' 金額種目(金額)
    ''' </summary>
    Private _L007 As Nullable(Of Integer)
    Public Property L007 As Nullable(Of Integer)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                ' Same read path as L006: with a row attached, the column value replaces the
                ' cached field on every get.
                _L007 = Me.GetDataRowNullableValue(Of Integer)("L007")
            End If
            Return _L007
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _L007 = value
            SetDataRowValue("L007", value)
        End Set
    End Property

    ''' <summary>
    ''' 代価No(レベル0)
    ''' </summary>
    Private _I000 As Nullable(Of Short)
    Public Property I000 As Nullable(Of Short)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _I000 = Me.GetDataRowValue(Of Short)("I000")
            End If
            Return _I000
        End Get
        Set(ByVal value As Nullable(Of Short))
            _I000 = value
            SetDataRowValue("I000", value)
        End Set
    End Property
    ''' <summary>
    ''' 代価No(レベル1)
    ''' </summary>
    Private _I001 As Nullable(Of Short)
    Public Property I001 As Nullable(Of Short)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                ' With a row attached, DBNull gives a nullable with no value, and a failed
                ' conversion also yields no value.
                _I001 = Me.GetDataRowNullableValue(Of Short)("I001")
            End If
            Return _I001
        End Get
        Set(ByVal value As Nullable(Of Short))
            _I001 = value
            SetDataRowValue("I001", value)
        End Set
    End Property
    ''' <summary>
    ''' 代価No(レベル2)
    ''' </summary>
    Private _I002 As Nullable(Of Short)
    Public Property I002 As Nullable(Of Short)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _I002 = Me.GetDataRowNullableValue(Of Short)("I002")
            End If
            Return _I002
        End Get
        Set(ByVal value As Nullable(Of Short))
            _I002 = value
            SetDataRowValue("I002", value)
        End Set
    End Property
    ''' <summary>
    ''' 代価No(レベル3)
    ''' </summary>
    Private _I003 As Nullable(Of Short)
    Public Property I003 As Nullable(Of Short)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _I003 = Me.GetDataRowNullableValue(Of Short)("I003")
            End If
            Return _I003
        End Get
        Set(ByVal value As Nullable(Of Short))
            _I003 = value
            SetDataRowValue("I003", value)
        End Set
    End Property
    ''' <summary>
    ''' 代価No(レベル4)
    ''' </summary>
    Private _I004 As Nullable(Of Short)
    Public Property I004 As Nullable(Of Short)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _I004 = Me.GetDataRowNullableValue(Of Short)("I004")
            End If
            Return _I004
        End Get
        Set(ByVal value As Nullable(Of Short))
            _I004 = value
            SetDataRowValue("I004", value)
        End Set
    End Property
    ''' <summary>
    ''' 代価No(レベル5)
    ''' </summary>
    Private _I005 As Nullable(Of Short)
    Public Property I005 As Nullable(Of Short)
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _I005 = Me.GetDataRowNullableValue(Of Short)("I005")
            End If
            Return _I005
        End Get
        Set(ByVal value As Nullable(Of Short))
            _I005 = value
            ' As with each setter here, the cached field changes even with no row attached, so a
            ' detached object still keeps assigned values.
            SetDataRowValue("I005", value)
        End Set
    End Property

End Class
