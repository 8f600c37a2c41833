' Holds one row of values as a data object whose setters store into private backing fields. Five
' properties raise PropertyChanged after assignment so a bound view can refresh. The others store
' silently, so listeners are not told when they change.
Imports System.ComponentModel
Public Class row_単価詳細設定
    Implements INotifyPropertyChanged
#Region "Implements"
    Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises PropertyChanged with the given name. The name must match the property name exactly,
    ''' because listeners look it up by that string. VB's RaiseEvent does nothing when no handler is
    ''' attached, so this is harmless before binding.
    ''' </summary>
    Protected Sub OnPropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

#End Region
    Public Property Edit As Integer
        Get
            Return _Edit
        End Get
        Set(value As Integer)
            ' The event fires on every assignment, even when the value is unchanged. It fires only
            ' after the field is updated, so a listener reading Edit sees the new value.
            _Edit = value
            OnPropertyChanged("Edit")
        End Set
    End Property
    Public Property Order As Integer
        Get
            Return _Order
        End Get
        Set(value As Integer)
            ' Order, 単価区分_県_地区コード, Saiyou, TekiyouNengetu and Chiku send no notification. A bound
            ' view shows their new values only when it rereads the row.
            _Order = value
        End Set
    End Property
    Public Property TankaSyuruiNo As Integer
        Get
            Return _TankaSyuruiNo
        End Get
        Set(value As Integer)
            _TankaSyuruiNo = value
            OnPropertyChanged("TankaSyuruiNo")
        End Set
    End Property
    Public Property TankaKijyunTable As String
        Get
            Return _TankaKijyunTable
        End Get
        Set(value As String)
            _TankaKijyunTable = value
            OnPropertyChanged("TankaKijyunTable")
        End Set
    End Property
    Public Property 単価区分_県_地区コード As String
        Get
            Return _単価区分_県_地区コード
        End Get
        Set(value As String)
            _単価区分_県_地区コード = value
        End Set
    End Property
    Public Property TankaName As String
        Get
            Return _TankaName
        End Get
        Set(value As String)
            _TankaName = value
            OnPropertyChanged("TankaName")
        End Set
    End Property
    Public Property Comments As String
        Get
            Return _Comments
        End Get
        Set(value As String)
            _Comments = value
            OnPropertyChanged("Comments")
        End Set
    End Property
    Public Property Saiyou As String
        Get
            Return _Saiyou
        End Get
        Set(value As String)
            _Saiyou = value
        End Set
    End Property
    Public Property TekiyouNengetu As String
        Get
            Return _TekiyouNengetu
        End Get
        Set(value As String)
            _TekiyouNengetu = value
        End Set
    End Property
    Public Property Chiku As String
        Get
            Return _Chiku
        End Get
        Set(value As String)
            _Chiku = value
        End Set
    End Property
#Region "Private"
    ''' <summary>
    ''' Until a setter runs, the Integer fields hold 0 and the String fields hold Nothing.
    ''' </summary>
    Private _Edit As Integer
    Private _Order As Integer
    Private _TankaSyuruiNo As Integer
    Private _TankaKijyunTable As String
    Private _単価区分_県_地区コード As String
    Private _TankaName As String
    Private _Comments As String
    Private _Saiyou As String
    Private _TekiyouNengetu As String
    Private _Chiku As String
#End Region
End Class
