' Holds one grid column's display settings: index, header, width, name, the ordering numbers
' Hyojijun and hyojiNo, and a frozen flag. Only IsFrozen raises PropertyChanged; the other
' properties are plain auto-properties, so bound views won't see later edits to them.
Imports System.ComponentModel

Public Class DataGridHyojiWidth
    Implements INotifyPropertyChanged

    Public Property ColumnIndex As Integer

    Public Property ColumnHeader As String

    Public Property DisplayWidth As Double


    Public Property ColumnName As String

    Public Property Hyojijun As Integer

    Public Property hyojiNo As Integer


    Public Property IsFrozen As Boolean
        Get
            Return _IsFrozen
        End Get
        Set(value As Boolean)
            _IsFrozen = value

            ' The event fires on every set, even when the value is unchanged.
            OnPropertyChange("IsFrozen")
        End Set
    End Property
    Private _IsFrozen As Boolean

#Region "INotifyPropertyChanged"
    ''' <summary>
    ''' The name is passed as a string literal, so renaming a property means updating its literal
    ''' too.
    ''' </summary>
    Private Sub OnPropertyChange(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

End Class
