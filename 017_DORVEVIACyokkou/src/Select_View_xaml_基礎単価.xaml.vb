Imports DORVEVIA.Select

''' <summary>
''' Search window of the base-price master: lists the items of its view model and hands back the
''' chosen one (SelectedItem) with DialogResult True.
''' </summary>
Public Class Select_View_xaml_基礎単価

    Public Property ViewModel As Select_ViewModel_Data_基礎単価

    Private Sub Select_View_xaml_基礎単価_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ViewModel.getItemsSource_Meisai_テキスト対応版()
        DataGrid_基礎単価.ItemsSource = ViewModel.ItemsSource
    End Sub

    Public ReadOnly Property SelectedItem As DalvoNor.Model.検索対象
        Get
            Return TryCast(DataGrid_基礎単価.SelectedItem, DalvoNor.Model.検索対象)
        End Get
    End Property

    Private Sub Button_OK_Click(sender As Object, e As RoutedEventArgs)
        DialogResult = SelectedItem IsNot Nothing
    End Sub

End Class
