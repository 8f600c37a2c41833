' Extends ObservableCollection so listeners can watch property changes on the items as well as
' changes to membership. Each item's PropertyChanged is hooked to OnItemPropertyChanged when the
' item enters the collection, and unhooked when it leaves or the collection is cleared. An item
' enters either through a constructor or through an add reported to OnCollectionChanged.
' OnItemPropertyChanged re-raises each item notification as ItemPropertyChanged, with the
' collection as sender and the changed item carried in ItemPropertyChangedEventArgs.Item.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.ComponentModel

Namespace Collections

    Public Class ItemPropertyChangedObservableCollection(Of T As INotifyPropertyChanged)
        Inherits ObservableCollection(Of T)

        Public Event ItemPropertyChanged As ItemPropertyChangedEventHandler
        Public Event CollectionChangedEnded(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs) 'コレクションへの項目の追加・削除があった後に発生する

        ''' <summary>
        ''' Starts empty, so there are no items to hook here.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(collection As IEnumerable(Of T))
            MyBase.New(collection)
            ' The base constructor copies the items without raising CollectionChanged, so the
            ' initial items must be hooked explicitly.
            OnItemPropertyChangedHandlerInitilize()
        End Sub

        Public Sub New(list As List(Of T))
            MyBase.New(list)
            OnItemPropertyChangedHandlerInitilize()
        End Sub

        Private Sub OnItemPropertyChangedHandlerInitilize()
            If Me.Items IsNot Nothing Then
                For Each item As T In Me.Items
                    Dim notifyPropertyChangedItem = CType(item, INotifyPropertyChanged)
                    ' Removing before adding keeps this collection to one subscription per item,
                    ' so one property change yields one ItemPropertyChanged.
                    RemoveHandler notifyPropertyChangedItem.PropertyChanged, AddressOf Me.OnItemPropertyChanged
                    AddHandler notifyPropertyChangedItem.PropertyChanged, AddressOf Me.OnItemPropertyChanged
                Next
            End If
        End Sub

        ''' <summary>
        ''' Clear raises a Reset notification whose OldItems is Nothing, so the items must be
        ''' unhooked here, before the base call empties the list.
        ''' </summary>
        Protected Overrides Sub ClearItems()
            For Each item As T In Me.Items
                Dim notifyPropertyChangedItem = CType(item, INotifyPropertyChanged)
                RemoveHandler notifyPropertyChangedItem.PropertyChanged, AddressOf Me.OnItemPropertyChanged
            Next
            MyBase.ClearItems()
        End Sub

        Protected Overrides Sub OnCollectionChanged(e As NotifyCollectionChangedEventArgs)
            MyBase.OnCollectionChanged(e)

            If e.NewItems IsNot Nothing Then
                For Each item As Object In CType(e.NewItems, IEnumerable)
                    Dim notifyPropertyChangedItem = CType(item, INotifyPropertyChanged)
                    RemoveHandler notifyPropertyChangedItem.PropertyChanged, AddressOf Me.OnItemPropertyChanged
                    AddHandler notifyPropertyChangedItem.PropertyChanged, AddressOf Me.OnItemPropertyChanged
                Next
            End If

            If e.OldItems IsNot Nothing Then
                For Each item As Object In CType(e.OldItems, IEnumerable)
                    Dim notifyPropertyChangedItem = CType(item, INotifyPropertyChanged)
                    RemoveHandler notifyPropertyChangedItem.PropertyChanged, AddressOf Me.OnItemPropertyChanged
                Next
            End If

            ' Raised only after the base notification has gone out and the item handlers have been
            ' rewired.
            RaiseEvent CollectionChangedEnded(Me, e)
        End Sub

        Private Sub OnItemPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            RaiseEvent ItemPropertyChanged(Me, New ItemPropertyChangedEventArgs(sender, e.PropertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Property-change arguments that also carry the changed item, since the sender of
    ''' ItemPropertyChanged is the collection rather than the item.
    ''' </summary>
    Public Class ItemPropertyChangedEventArgs
        Inherits PropertyChangedEventArgs
        Private _item As Object

        Public Sub New(sender As Object, PropertyName As String)
            MyBase.New(PropertyName)
            _item = sender
        End Sub

        Public ReadOnly Property Item As Object
            Get
                Return _item
            End Get
        End Property
    End Class

    Public Delegate Sub ItemPropertyChangedEventHandler(sender As Object, e As ItemPropertyChangedEventArgs)

End Namespace
