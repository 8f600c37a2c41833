' Provides a DataGrid base that detects double-clicks per row and raises DoubleClick with the row
' as sender. Each loaded row gets a left-button-up handler, removed again when the row unloads.
' The handler compares each click with the last one, held as a time and row in a private
' LastClickInfo. Also declares a TextBox subclass carrying an integer Timestamp.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.ComponentModel

Namespace Windows.Controls
    Public MustInherit Class ExDataGrid_Base
        Inherits DataGrid

        ''' <summary>
        ''' Maximum gap between two releases on the same row: clicks at 0 ms and 200 ms fire
        ''' DoubleClick, at 0 ms and 300 ms they do not.
        ''' </summary>
        Private Const DoubleClickDureationMilliSeconds As Integer = 250
        Private lastClickInfo2 As LastClickInfo = LastClickInfo.Empty
        Public Event DoubleClick As EventHandler

        Protected Overrides Sub OnLoadingRow(ByVal e As DataGridRowEventArgs)
            MyBase.OnLoadingRow(e)
            Dim row As DataGridRow = e.Row
            ' Removing before adding keeps a single handler when the same row object is loaded
            ' again, so one click is never counted twice.
            RemoveHandler row.MouseLeftButtonUp, AddressOf Row_MouseLeftButtonUp
            AddHandler row.MouseLeftButtonUp, AddressOf Row_MouseLeftButtonUp
        End Sub

        Protected Overrides Sub OnUnloadingRow(ByVal e As DataGridRowEventArgs)
            MyBase.OnUnloadingRow(e)
            Dim row As DataGridRow = e.Row
            ' Detaching here stops an unloaded row from still reporting clicks into the shared
            ' last-click record.
            RemoveHandler row.MouseLeftButtonUp, AddressOf Row_MouseLeftButtonUp
        End Sub

        Private Sub Row_MouseLeftButtonUp(ByVal sender As Object, ByVal e As MouseButtonEventArgs)
            Dim clickTime As DateTime = DateTime.Now
            Dim lastClickTime As DateTime = lastClickInfo2.Time
            ' Reference comparison: both clicks must land on the same row object.
            If lastClickInfo2.Row Is sender Then
                If (clickTime - lastClickTime).TotalMilliseconds < DoubleClickDureationMilliSeconds Then
                    ' Resetting to Empty makes a third quick click start a new pair instead of
                    ' firing another DoubleClick.
                    lastClickInfo2 = LastClickInfo.Empty
                    OnDoubleClick(TryCast(sender, DataGridRow))
                    Return
                End If
            End If
            ' A click on another row, or one that came too late, becomes the new reference click.
            lastClickInfo2 = New LastClickInfo(clickTime, TryCast(sender, DataGridRow))
        End Sub

        Private Sub OnDoubleClick(ByVal row As DataGridRow)
            RaiseEvent DoubleClick(row, EventArgs.Empty)
        End Sub

        Private Class LastClickInfo

            ''' <summary>
            ''' Row is Nothing here, so the first click after a reset never matches and only starts
            ''' tracking.
            ''' </summary>
            Public Shared ReadOnly Empty As New LastClickInfo(Date.MinValue, Nothing)

            Public Sub New(ByVal time As DateTime, ByVal row As DataGridRow)
                Me.Time = time
                Me.Row = row
            End Sub

            Public Property Time() As DateTime
                Get
                    Return m_Time
                End Get
                Private Set(ByVal value As DateTime)
                    m_Time = value
                End Set
            End Property
            Private m_Time As DateTime

            Public Property Row() As DataGridRow
                Get
                    Return m_Row
                End Get
                Private Set(ByVal value As DataGridRow)
                    m_Row = value
                End Set
            End Property
            Private m_Row As DataGridRow
        End Class
    End Class

    '2018/12/21 https://www.ipentec.com/document/csharp-check-new-text-input-in-wpf-textbox.aspx
    Public Class ExTextBox_Base
        Inherits TextBox

        Public Property Timestamp() As Integer
    End Class

End Namespace
