Imports System.ComponentModel
Imports FenleTra.WPF.Collections

''' <summary>
''' Raises PropertyChanged on every set of 名称, which is what the collection passes on as
''' ItemPropertyChanged.
''' </summary>
Public Class Koumoku
    Implements INotifyPropertyChanged
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Private _名称 As String
    Public Property 名称 As String
        Get
            Return _名称
        End Get
        Set(value As String)
            _名称 = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("名称"))
        End Set
    End Property
End Class

Public Class ItemPropertyChangedObservableCollectionTests

    <Fact>
    Public Sub Items_cleared_from_the_collection_raise_no_ItemPropertyChanged()
        Dim item As New Koumoku
        Dim list As New ItemPropertyChangedObservableCollection(Of Koumoku) From {item}
        Dim raised As Integer = 0
        AddHandler list.ItemPropertyChanged, Sub(s, e) raised += 1
        item.名称 = "登録"
        ' Clear must unhook the item: only the change made before it counts, so the total is 1.
        list.Clear()
        item.名称 = "変更"
        Assert.Equal(1, raised)
    End Sub

End Class
