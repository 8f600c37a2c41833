Imports DalvoNor.Model

''' <summary>
''' Past priced design documents: the priced lines of lstTankahyoItiran that match the line being
''' priced (name, spec and unit AND-searched through Kiniri_ViewModel_Kensaku.Get_Itiran). The
''' chosen line's document, estimate and hierarchy numbers come back in L000 to L002 with
''' DialogResult True.
''' </summary>
Public Class Kiniri_View
    Public Property str発注者 As String
    Public Property M900 As String
    Public Property A011 As String
    Public Property A012 As String
    Public Property A014 As String
    Public Property dic設定 As Dictionary(Of String, Object)
    Public Property lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model)
    Public Property dic設計書情報 As Dictionary(Of String, Object)
    Public Property dic自動計上設定 As Dictionary(Of String, Object)
    Public Property L000 As Integer = -1
    Public Property L001 As Integer = -1
    Public Property L002 As Integer = -1

    Private Sub Kiniri_View_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        TextBlock_明細.Text = str発注者 & "　" & A011 & "　" & A012 & "　" & A014
        If lstTankahyoItiran Is Nothing Then Return
        DataGrid_過去設計書.ItemsSource = New Kiniri_ViewModel_Kensaku().Get_Itiran(A011, A012, A014, "", lstTankahyoItiran)
    End Sub

    Private Sub Button_選択_Click(sender As Object, e As RoutedEventArgs)
        Dim row = TryCast(DataGrid_過去設計書.SelectedItem, KensakuTaisyoMeisai_Model)
        If row Is Nothing Then Return
        L000 = row.L000
        L001 = row.L001
        L002 = row.L002
        DialogResult = True
    End Sub
End Class
