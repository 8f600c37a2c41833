Imports System.ComponentModel

''' <summary>
''' Estimate grouping row: expense-category and calculation-setting choices for one 積算No. Most
''' setters raise PropertyChanged on every assignment, without checking whether the value changed.
''' </summary>
Public Class Row_複数設計書
    Implements INotifyPropertyChanged
    ''' <summary>
    ''' Setters for 積算No, 表題_L001 and 明細_L001 pass a string literal to OnPropertyChanged rather than
    ''' a _変数名文字 property. The literal must be edited by hand if the property is renamed. Integer
    ''' backing fields start at 0 until assigned.
    ''' </summary>
    Public Property 積算No As Integer
        Get
            Return _積算No
        End Get
        Set(value As Integer)
            ' The field is written before the event is raised, so a handler that reads 積算No back
            ' during PropertyChanged already gets the new value.
            _積算No = value
            Call OnPropertyChanged("積算No")
        End Set
    End Property
    Private _積算No As Integer
    Public Property 表題_L001 As Integer
        Get
            Return _表題_L001
        End Get
        Set(value As Integer)
            _表題_L001 = value
            ' The event fires on every assignment, so reassigning the current value still notifies
            ' listeners once per call.
            Call OnPropertyChanged("表題_L001")
        End Set
    End Property
    Private _表題_L001 As Integer
    Public Property 明細_L001 As Integer
        Get
            Return _明細_L001
        End Get
        Set(value As Integer)
            _明細_L001 = value
            Call OnPropertyChanged("明細_L001")
        End Set
    End Property
    Private _明細_L001 As Integer
    Public Property 工事費番号 As Integer
        Get
            Return _工事費番号
        End Get
        Set(value As Integer)
            ' Same order as the other setters: store first, then notify. A listener reacting to
            ' the change therefore never sees the old number.
            _工事費番号 = value
            ' The event name comes from the matching _変数名文字 property. That literal must equal the
            ' property name, or listeners bound by name miss the change.
            Call OnPropertyChanged(工事費番号_変数名文字)
        End Set
    End Property
    Private _工事費番号 As Integer
    ''' <summary>
    ''' Typed Object but always returns a String. Passing it to OnPropertyChanged(String) is a
    ''' narrowing conversion, which compiles only with Option Strict Off.
    ''' </summary>
    Public ReadOnly Property 工事費番号_変数名文字 As Object
        Get
            Return "工事費番号"
        End Get
    End Property
    ''' <summary>
    ''' String properties start as Nothing until a setter runs, so the getters can return Nothing
    ''' for a freshly created row.
    ''' </summary>
    Public Property 工事費名 As String
        Get
            Return _工事費名
        End Get
        Set(value As String)
            _工事費名 = value
            ' Each _変数名文字 property returns its own property's name. A binding keyed on 工事費名
            ' refreshes only if this literal stays identical to the property name.
            Call OnPropertyChanged(工事費名_変数名文字)
        End Set
    End Property
    Private _工事費名 As String
    Public ReadOnly Property 工事費名_変数名文字 As Object
        Get
            Return "工事費名"
        End Get
    End Property
    Public Property グループ名 As String
        Get
            Return _グループ名
        End Get
        Set(value As String)
            ' Assigning グループ名 raises only グループ名; no other property is re-announced, even though it
            ' sits beside the 工事費 fields.
            _グループ名 = value
            Call OnPropertyChanged(グループ名_変数名文字)
        End Set
    End Property
    Private _グループ名 As String
    Public ReadOnly Property グループ名_変数名文字 As Object
        Get
            Return "グループ名"
        End Get
    End Property
    Public Property 経費区分_階層標準ユーザー As String
        Get
            Return _経費区分_階層標準ユーザー
        End Get
        Set(value As String)
            ' The six 経費区分 string properties (階層標準ユーザー, 階層ID, 区分, 標準ユーザー, タイプ, ID) plus 経費区分名 each
            ' notify on their own. Filling all seven fires seven events in the order the setters
            ' are called. Listeners can see a partly updated set between events.
            _経費区分_階層標準ユーザー = value
            Call OnPropertyChanged(経費区分_階層標準ユーザー_変数名文字)
        End Set
    End Property
    Private _経費区分_階層標準ユーザー As String
    Public ReadOnly Property 経費区分_階層標準ユーザー_変数名文字 As Object
        Get
            Return "経費区分_階層標準ユーザー"
        End Get
    End Property
    Public Property 経費区分_階層ID As String
        Get
            Return _経費区分_階層ID
        End Get
        Set(value As String)
            ' No cross-check ties 経費区分_階層ID to 経費区分_ID or 経費区分名; each is stored as given.
            _経費区分_階層ID = value
            Call OnPropertyChanged(経費区分_階層ID_変数名文字)
        End Set
    End Property
    Private _経費区分_階層ID As String
    Public ReadOnly Property 経費区分_階層ID_変数名文字 As Object
        Get
            Return "経費区分_階層ID"
        End Get
    End Property
    Public Property 経費区分_区分 As String
        Get
            Return _経費区分_区分
        End Get
        Set(value As String)
            _経費区分_区分 = value
            Call OnPropertyChanged(経費区分_区分_変数名文字)
        End Set
    End Property
    Private _経費区分_区分 As String
    Public ReadOnly Property 経費区分_区分_変数名文字 As Object
        Get
            Return "経費区分_区分"
        End Get
    End Property
    Public Property 経費区分_標準ユーザー As String
        Get
            Return _経費区分_標準ユーザー
        End Get
        Set(value As String)
            _経費区分_標準ユーザー = value
            Call OnPropertyChanged(経費区分_標準ユーザー_変数名文字)
        End Set
    End Property
    Private _経費区分_標準ユーザー As String
    Public ReadOnly Property 経費区分_標準ユーザー_変数名文字 As Object
        Get
            Return "経費区分_標準ユーザー"
        End Get
    End Property
    Public Property 経費区分_タイプ As String
        Get
            Return _経費区分_タイプ
        End Get
        Set(value As String)
            _経費区分_タイプ = value
            Call OnPropertyChanged(経費区分_タイプ_変数名文字)
        End Set
    End Property
    Private _経費区分_タイプ As String
    Public ReadOnly Property 経費区分_タイプ_変数名文字 As Object
        Get
            Return "経費区分_タイプ"
        End Get
    End Property
    Public Property 経費区分_ID As String
        Get
            Return _経費区分_ID
        End Get
        Set(value As String)
            _経費区分_ID = value
            Call OnPropertyChanged(経費区分_ID_変数名文字)
        End Set
    End Property
    Private _経費区分_ID As String
    Public ReadOnly Property 経費区分_ID_変数名文字 As Object
        Get
            Return "経費区分_ID"
        End Get
    End Property
    Public Property 経費区分名 As String
        Get
            Return _経費区分名
        End Get
        Set(value As String)
            _経費区分名 = value
            Call OnPropertyChanged(経費区分名_変数名文字)
        End Set
    End Property
    Private _経費区分名 As String
    Public ReadOnly Property 経費区分名_変数名文字 As Object
        Get
            Return "経費区分名"
        End Get
    End Property
    ''' <summary>
    ''' The three 経費区分マスター_ properties raise no PropertyChanged, so bound views do not refresh when
    ''' they change. The dates hold Date.MinValue until assigned.
    ''' </summary>
    Public Property 経費区分マスター_対象年月日 As Date
        Get
            Return _経費区分マスター_対象年月日
        End Get
        Set(value As Date)
            ' The value is stored with no event and no validation. Any Date, including
            ' Date.MinValue, is accepted.
            _経費区分マスター_対象年月日 = value
        End Set
    End Property
    Private _経費区分マスター_対象年月日 As Date
    Public Property 経費区分マスター_更新日 As Date
        Get
            Return _経費区分マスター_更新日
        End Get
        Set(value As Date)
            _経費区分マスター_更新日 = value
        End Set
    End Property
    Private _経費区分マスター_更新日 As Date
    Public Property 経費区分マスター_更新番号 As Integer
        Get
            Return _経費区分マスター_更新番号
        End Get
        Set(value As Integer)
            ' Like the two dates above, this Integer stays 0 until assigned and never notifies.
            _経費区分マスター_更新番号 = value
        End Set
    End Property
    Private _経費区分マスター_更新番号 As Integer
    ''' <summary>
    ''' The three 計算設定 properties follow the same store-then-notify pattern as the 経費区分 group.
    ''' Setting all three raises three separate events.
    ''' </summary>
    Public Property 計算設定_標準ユーザー As String
        Get
            Return _計算設定_標準ユーザー
        End Get
        Set(value As String)
            _計算設定_標準ユーザー = value
            Call OnPropertyChanged(計算設定_標準ユーザー_変数名文字)
        End Set
    End Property
    Private _計算設定_標準ユーザー As String
    Public ReadOnly Property 計算設定_標準ユーザー_変数名文字 As Object
        Get
            Return "計算設定_標準ユーザー"
        End Get
    End Property
    Public Property 計算設定_ID As String
        Get
            Return _計算設定_ID
        End Get
        Set(value As String)
            _計算設定_ID = value
            Call OnPropertyChanged(計算設定_ID_変数名文字)
        End Set
    End Property
    Private _計算設定_ID As String
    Public ReadOnly Property 計算設定_ID_変数名文字 As Object
        Get
            Return "計算設定_ID"
        End Get
    End Property
    Public Property 計算設定名 As String
        Get
            Return _計算設定名
        End Get
        Set(value As String)
            ' The name is stored independently of 計算設定_ID, so the row keeps whatever pairing the
            ' caller assigns.
            _計算設定名 = value
            Call OnPropertyChanged(計算設定名_変数名文字)
        End Set
    End Property
    Private _計算設定名 As String
    Public ReadOnly Property 計算設定名_変数名文字 As Object
        Get
            Return "計算設定名"
        End Get
    End Property

    ''' <summary>
    ''' RaiseEvent with no handlers attached does nothing, so these rows also work unbound.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Protected, so a derived class can raise notifications for its own properties through the
    ''' same event. The name is forwarded as given and is not checked against any property.
    ''' </summary>
    Protected Sub OnPropertyChanged(propertyName As String)
        ' Handlers run synchronously inside the setter call, with this row as sender. An exception
        ' thrown by a handler propagates out of the property assignment after the backing field
        ' has already changed.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
