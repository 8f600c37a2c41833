''' <summary>
''' 誤認識の確認画面。認識した文字列を領域の画像と並べ、訂正した採用文字列を開いているワークブックへ書き戻す。
''' </summary>
Public Class View_誤認識確認画面
    ''' <summary>
    ''' Full misrecognition list, which must be set before Load; each tab's list is built from it
    ''' using the tab's text.
    ''' </summary>
    Public Property lstH2_誤認識リスト_org As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)
    Public Property strimagePath As String
    Public Property strPDF_FilePath As String
    Public Property workBook1 As Microsoft.Office.Interop.Excel.Workbook
    Public Property str発注者 As String
    Public Property bln工種別内訳 As Boolean

    Private _vm As New ViewModel_画像PDF
    ''' <summary>
    ''' The rows shown in the current tab; grid row e.RowIndex indexes this list directly, so it is
    ''' rebuilt whenever the tab changes.
    ''' </summary>
    Private _lst表示 As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)

    Private Sub View_誤認識確認画面_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '工種別内訳がある時は、レベル毎の確認タブを追加する
        If bln工種別内訳 Then
            For i As Integer = 1 To 4
                ' Four extra tabs with full-width digits, e.g. i = 1 gives "工種別内訳レベル１まで"; this
                ' text is the key passed to 誤認識リスト作成.
                TabControl1.TabPages.Add("工種別内訳レベル" & StrConv(CStr(i), VbStrConv.Wide) & "まで")
            Next
        End If
        データ読込()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        データ読込()
    End Sub

    Private Sub データ読込()
        _lst表示 = _vm.誤認識リスト作成(TabControl1.SelectedTab.Text, lstH2_誤認識リスト_org)
        ' An empty list stands in for Nothing so the grid load and later row lookups still work.
        If _lst表示 Is Nothing Then _lst表示 = New List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)
        _vm.DagridView_データ読込(_lst表示, DataGridView1, strimagePath)
    End Sub

    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' Only edits to 採用文字列 are written to the workbook.
        If DataGridView1.Columns(e.ColumnIndex).Name <> "採用文字列" Then Exit Sub
        Dim rec = _lst表示(e.RowIndex)
        _vm.エクセルへの更新(rec, CStr(DataGridView1.Item("採用文字列", e.RowIndex).Value), workBook1, DataGridView1, e.RowIndex, TabControl1.SelectedIndex)
        ' Recomputes the 訂正 flag after the write.
        DataGridView1.Item("訂正", e.RowIndex).Value = _vm.DagridView_データ読込_訂正判定(rec)
    End Sub

    Private Sub Button_終了_Click(sender As Object, e As EventArgs) Handles Button_終了.Click
        Me.Close()
    End Sub
End Class
