' Wraps an ADO.NET DataRow behind typed properties. When a row is attached, the M900 and B000
' getters refresh their backing fields from OriginalDataRow; otherwise they return the field.
' Their setters update the field and, through SetDataRowValue, the row. GetDataRowValue and
' GetDataRowNullableValue turn DBNull, a missing row or a failed conversion into a default or an
' empty nullable. The M900 text also carries key/value pairs, which the indexed M900 property and
' the TypeKeyValue helpers handle through one DalviLin instance.
Imports System.ComponentModel

Public MustInherit Class Row_Base
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' When Nothing, the object is detached: getters return cached fields and SetDataRowValue
    ''' writes nothing.
    ''' </summary>
    Public Overridable Property OriginalDataRow As DataRow
    Public Overridable Property IsDeleteState As Boolean = False

#Region "コード"
    Protected _M900 As String
    Public Overridable Property M900 As String
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                ' With a row attached the column wins, so a DBNull M900 reads as Nothing and
                ' replaces any earlier cached value.
                _M900 = Me.GetDataRowValue(Of String)("M900")
            End If
            Return _M900
        End Get
        Set(ByVal value As String)
            _M900 = value
            SetDataRowValue("M900", value)
        End Set
    End Property

    Protected dalviLin As New FenleTra.Common.ObraNex.DalviLin
    ''' <summary>
    ''' 型付き文字列の取得設定
    ''' </summary>
    Public Overridable Property M900(ByVal KeyName As String) As String
        Get
            ' Blank or whitespace-only text short-circuits to "", so PrmGet only ever receives
            ' real text.
            If String.IsNullOrWhiteSpace(M900) Then
                Return ""
            End If
            Return dalviLin.PrmGet(M900, KeyName)
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                value = ""
            End If
            Dim temp As String = M900
            If temp Is Nothing Then
                temp = ""
            End If
            ' The pair is built as KeyName=value, so setting key "A" to Nothing passes "A=" to
            ' PrmSet. Its result goes back through the M900 setter, which also writes the row.
            M900 = dalviLin.PrmSet(temp, KeyName & "=" & value)
        End Set
    End Property

    Protected _B000 As Byte
    Public Overridable Property B000 As Byte
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                ' A DBNull B000 reads as 0, because GetDataRowValue returns the Byte default.
                _B000 = Me.GetDataRowValue(Of Byte)("B000")
            End If
            Return _B000
        End Get
        Set(ByVal value As Byte)
            _B000 = value
            SetDataRowValue("B000", value)
        End Set
    End Property
#End Region

#Region "フィールドアクセス用共通関数"

    ''' <summary>
    ''' Returns the default of T (Nothing for String, 0 for numbers) on no row, DBNull or a failed
    ''' conversion. IsNull sits outside the Try, so an unknown column name still raises.
    ''' </summary>
    Public Overridable Function GetDataRowValue(Of T)(ByVal FieldName As String) As T
        If (OriginalDataRow Is Nothing) Then
            Return Nothing
        End If
        If OriginalDataRow.IsNull(FieldName) Then
            Return Nothing
        End If
        Try
            Return CType(OriginalDataRow(FieldName), T)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Keeps null apart from zero: DBNull or an unconvertible value gives a nullable with no value,
    ''' while a stored 5 gives 5.
    ''' </summary>
    Public Overridable Function GetDataRowNullableValue(Of T As Structure)(ByVal FieldName As String) As T?
        If (OriginalDataRow Is Nothing) Then
            Return New T?
        End If
        If OriginalDataRow.IsNull(FieldName) Then
            Return New T?
        End If
        Try
            Return CType(OriginalDataRow(FieldName), T)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Nothing, including a Nullable with no value (it boxes to Nothing), is stored as
    ''' DBNull.Value. With no row attached the call does nothing.
    ''' </summary>
    Public Overridable Sub SetDataRowValue(ByVal FieldName As String, ByVal Value As Object)
        Try
            If OriginalDataRow Is Nothing Then Return
            If Value Is Nothing Then
                OriginalDataRow(FieldName) = DBNull.Value
            Else
                OriginalDataRow(FieldName) = Value
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Works like the indexed M900 getter but on any named column; no row, DBNull and blank text
    ''' all give "".
    ''' </summary>
    Public Overridable Function GetDataRowValue_TypeKeyValue(ByVal FieldName As String, ByVal KeyName As String) As String
        If (OriginalDataRow Is Nothing) Then
            Return ""
        End If
        If OriginalDataRow.IsNull(FieldName) Then
            Return ""
        End If

        Dim M900 As String = CType(OriginalDataRow(FieldName), String)
        If String.IsNullOrWhiteSpace(M900) Then
            Return ""
        End If
        Return dalviLin.PrmGet(M900, KeyName)
    End Function

    ''' <summary>
    ''' Read-modify-write on the named column: the current text (DBNull taken as "") gets
    ''' KeyName=Value merged in by PrmSet and is written back. Without a row the write is skipped.
    ''' </summary>
    Public Overridable Sub SetDataRowValue_TypeKeyValue(ByVal FieldName As String, ByVal KeyName As String, ByVal Value As Object)
        If Value Is Nothing Then
            Value = ""
        End If
        Dim M900 As String = GetDataRowValue(Of String)(FieldName)
        If M900 Is Nothing Then
            M900 = ""
        End If
        M900 = dalviLin.PrmSet(M900, KeyName & "=" & Value)

        SetDataRowValue(FieldName, M900)
    End Sub

#End Region

#Region "PropertyChanged"
    ''' <summary>
    ''' Raises PropertyChanged for the given name; subclasses call it themselves.
    ''' </summary>
    Protected Sub OnPropertyChanged(ByVal PropertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(PropertyName))
    End Sub
#End Region

End Class
