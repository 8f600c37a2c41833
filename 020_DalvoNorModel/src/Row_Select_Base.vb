' Holds one selectable row of string, date and flag values for data binding, with a Children list
' that lets rows nest into a tree. The setters of Kaisou_ParentID, HyoujyunUser, 更新日, ID, Name,
' Memo, Bikou, KeyWord and 明細表示する report changes through INotifyPropertyChanged. The remaining
' properties store their values silently, so a bound view refreshes only for that set. Every
' notification passes through OnPropertyChanged, which the public PropertyChanged有効 switch can
' mute, so callers can fill many values without firing events and then turn it back on.
Imports system.ComponentModel
Public Class Row_Select_Base
    Implements ComponentModel.INotifyPropertyChanged
    Public Event PropertyChanged(ByVal obj As Object, _
        ByVal e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Public field that defaults to True. While it is False, OnPropertyChanged drops every
    ''' notification, and events skipped during that time are not replayed when it is set back to
    ''' True.
    ''' </summary>
    Public PropertyChanged有効 As Boolean = True
    ''' <summary>
    ''' Single raise point for all notifying setters. Each setter stores the new value before
    ''' calling here, so handlers that read the property see the updated value. No comparison with
    ''' the old value is made, so assigning an unchanged value still raises the event.
    ''' </summary>
    Protected Sub OnPropertyChanged(propertyName As String)
        If Me.PropertyChanged有効 = False Then Exit Sub
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Writes the backing members directly instead of going through the ID and Name setters, so
    ''' building a row never raises PropertyChanged, even while notifications are enabled.
    ''' </summary>
    Public Sub New(ID As String, Name As String)
        Me._ID = ID
        Me._Name = Name
    End Sub

    Private _Kaisou_HyoujyunUser As String
    Public Property Kaisou_HyoujyunUser As String
        Get
            Return Me._Kaisou_HyoujyunUser
        End Get
        Set(value As String)
            Me._Kaisou_HyoujyunUser = value
        End Set
    End Property
    Private _Kaisou_ID As String
    ''' <summary>
    ''' Changes to Kaisou_ID and Kaisou_Order are not announced; among the Kaisou_ members only
    ''' Kaisou_ParentID raises PropertyChanged.
    ''' </summary>
    Public Property Kaisou_ID As String
        Get
            Return Me._Kaisou_ID
        End Get
        Set(value As String)
            Me._Kaisou_ID = value
        End Set
    End Property
    Private _Kaisou_ParentID As String
    Public Property Kaisou_ParentID As String
        Get
            Return Me._Kaisou_ParentID
        End Get
        Set(value As String)
            Me._Kaisou_ParentID = value
            OnPropertyChanged("Kaisou_ParentID")
        End Set
    End Property
    Private _Kaisou_Order As Integer
    Public Property Kaisou_Order As Integer
        Get
            Return Me._Kaisou_Order
        End Get
        Set(value As Integer)
            Me._Kaisou_Order = value
        End Set
    End Property
    Private _Kubun As String
    Public Property Kubun As String
        Get
            Return Me._Kubun
        End Get
        Set(value As String)
            Me._Kubun = value
        End Set
    End Property
    Private _ResourceName As String
    Public Property ResourceName As String
        Get
            Return Me._ResourceName
        End Get
        Set(value As String)
            Me._ResourceName = value
        End Set
    End Property
    Private _HyoujyunUser As String
    Public Property HyoujyunUser As String
        Get
            Return Me._HyoujyunUser
        End Get
        Set(value As String)
            Me._HyoujyunUser = value
            OnPropertyChanged("HyoujyunUser")
        End Set
    End Property
    Private _Type As String
    Public Property Type As String
        Get
            Return Me._Type
        End Get
        Set(value As String)
            Me._Type = value
        End Set
    End Property
    Private _ON_OFF As Boolean
    Public Property ON_OFF As Boolean
        Get
            Return Me._ON_OFF
        End Get
        Set(value As Boolean)
            Me._ON_OFF = value
        End Set
    End Property
    Private _更新日 As Date
    Public Property 更新日 As Date
        Get
            Return Me._更新日
        End Get
        Set(value As Date)
            Me._更新日 = value
            ' The event carries the property name as a literal string, so renaming a notifying
            ' property also needs this string changed, or bound views stop updating for it.
            OnPropertyChanged("更新日")
        End Set
    End Property
    Private _StartDate As Date
    Public Property StartDate As Date
        Get
            Return Me._StartDate
        End Get
        Set(value As Date)
            Me._StartDate = value
        End Set
    End Property
    Private _EndDate As Date
    Public Property EndDate As Date
        Get
            Return Me._EndDate
        End Get
        Set(value As Date)
            Me._EndDate = value
        End Set
    End Property
    Private _歩掛年月日 As Date
    Public Property 歩掛年月日 As Date
        Get
            Return Me._歩掛年月日
        End Get
        Set(value As Date)
            Me._歩掛年月日 = value
        End Set
    End Property
    ''' <summary>
    ''' A private auto-property, not a plain field, backs ID; Name and Bikou use the same pattern,
    ''' and the constructor assigns this member directly.
    ''' </summary>
    Private Property _ID As String
    Public Property ID As String
        Get
            Return Me._ID
        End Get
        Set(value As String)
            Me._ID = value
            OnPropertyChanged("ID")
        End Set
    End Property
    Private _ID2 As String
    Public Property ID2 As String
        Get
            Return Me._ID2
        End Get
        Set(value As String)
            Me._ID2 = value
        End Set
    End Property
    Private _originalSourceID As String
    Public Property originalSourceID As String
        Get
            Return Me._originalSourceID
        End Get
        Set(value As String)
            Me._originalSourceID = value
        End Set
    End Property
    Private Property _Name As String
    Public Property Name As String
        Get
            Return Me._Name
        End Get
        Set(value As String)
            Me._Name = value
            OnPropertyChanged("Name")
        End Set
    End Property
    Private _Kikaku As String
    Public Property Kikaku As String
        Get
            Return Me._Kikaku
        End Get
        Set(value As String)
            Me._Kikaku = value
        End Set
    End Property
    Private _Rule As String
    Public Property Rule As String
        Get
            Return Me._Rule
        End Get
        Set(value As String)
            Me._Rule = value
        End Set
    End Property
    Private _Comments As String
    Public Property Comments As String
        Get
            Return Me._Comments
        End Get
        Set(value As String)
            Me._Comments = value
        End Set
    End Property
    Private _Memo As String
    Public Property Memo As String
        Get
            Return Me._Memo
        End Get
        Set(value As String)
            Me._Memo = value
            OnPropertyChanged("Memo")
        End Set
    End Property
    Private Property _Bikou As String
    Public Property Bikou As String
        Get
            Return Me._Bikou
        End Get
        Set(value As String)
            Me._Bikou = value
            OnPropertyChanged("Bikou")
        End Set
    End Property
    Private _KeyWord As String
    Public Property KeyWord As String
        Get
            Return Me._KeyWord
        End Get
        Set(value As String)
            Me._KeyWord = value
            OnPropertyChanged("KeyWord")
        End Set
    End Property
    Private _明細表示する As String
    Public Property 明細表示する As String
        Get
            Return Me._明細表示する
        End Get
        Set(value As String)
            Me._明細表示する = value
            OnPropertyChanged("明細表示する")
        End Set
    End Property
    ''' <summary>
    ''' Child rows of the same type, used for nesting. The field starts as Nothing, so code must
    ''' create the list before adding to it.
    ''' </summary>
    Public Children As Generic.List(Of Row_Select_Base)
    Private _obj As Object
    ''' <summary>
    ''' Untyped slot for any attached object; setting it raises no notification.
    ''' </summary>
    Public Property obj As Object
        Get
            Return Me._obj
        End Get
        Set(value As Object)
            Me._obj = value
        End Set
    End Property
End Class
