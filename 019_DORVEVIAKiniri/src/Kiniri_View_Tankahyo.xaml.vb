Imports DalvoNor.Model

''' <summary>
''' Detail of a priced unit-price table: its heading rows above and its detail rows below, as
''' Kiniri_ViewModel.KiniriSyosai_Disp hands them over before ShowDialog.
''' </summary>
Public Class Kiniri_View_Tankahyo
    Public _lstTankahyoItiran_Head As List(Of KensakuTaisyoMeisai_Model)
    Public _lstTankahyoItiran_Meisai As List(Of KensakuTaisyoMeisai_Model)

    Private Sub Kiniri_View_Tankahyo_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        DataGrid_Head.ItemsSource = _lstTankahyoItiran_Head
        DataGrid_Meisai.ItemsSource = _lstTankahyoItiran_Meisai
    End Sub
End Class
