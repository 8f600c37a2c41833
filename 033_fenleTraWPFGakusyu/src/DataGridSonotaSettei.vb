' Holds grid-wide settings: how many columns stay frozen, and a row height step. Only
' FrozenColumnCount notifies bindings of changes; RowHeightStep is a plain auto-property.
Imports System.ComponentModel

Public Class DataGridSonotaSettei
    Implements INotifyPropertyChanged

    Public Property FrozenColumnCount As Integer
        Get
            Return _FrozenColumnCount
        End Get
        Set(value As Integer)
            _FrozenColumnCount = value

            ' Raised on every set, including when the count stays the same.
            OnPropertyChange("FrozenColumnCount")
        End Set
    End Property
    Private _FrozenColumnCount As Integer

    Public Property RowHeightStep As Integer


#Region "INotifyPropertyChanged"
    Private Sub OnPropertyChange(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region
End Class
