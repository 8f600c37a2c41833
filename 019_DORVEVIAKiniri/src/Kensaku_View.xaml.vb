Imports DalvoNor.Model

''' <summary>
''' Search of the standard base prices (T114 of _dsHyoujyun, read by the caller): the orderer's
''' preset keywords are offered, and name, spec and keyword are AND-searched through
''' Kiniri_ViewModel_Kensaku.Get_Itiran.
''' </summary>
Public Class Kensaku_View
    Public _dsHyoujyun As DataSet_Hyoujyun
    Public _str発注者 As String
    Private ReadOnly _vm As New Kiniri_ViewModel_Kensaku

    Private Sub Kensaku_View_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' Entries are "<group>_<word>"; the word is offered.
        For Each s In Split(_vm.Set_検索キーワード(_str発注者), ",")
            If s.Contains("_") Then ComboBox_キーワード.Items.Add(s.Substring(s.IndexOf("_") + 1))
        Next
    End Sub

    Private Sub Button_検索_Click(sender As Object, e As RoutedEventArgs)
        Dim lst As New List(Of KensakuTaisyoMeisai_Model)
        For Each r In _dsHyoujyun.T114
            lst.Add(New KensakuTaisyoMeisai_Model With {
                .A001 = If(r.IsA004_基礎単価標準IDNull, "", r.A004_基礎単価標準ID),
                .名称 = If(r.IsA011_名称Null, "", r.A011_名称),
                .規格 = If(r.IsA012_規格Null, "", r.A012_規格),
                .単位 = If(r.IsA014_単位Null, "", r.A014_単位)})
        Next
        DataGrid_検索結果.ItemsSource = _vm.Get_Itiran(TextBox_名称.Text, TextBox_規格.Text, TextBox_単位.Text, ComboBox_キーワード.Text, lst)
    End Sub
End Class
