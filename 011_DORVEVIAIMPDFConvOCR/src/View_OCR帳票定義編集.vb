Option Explicit On

Imports DORVEVIA.IMPDFConv
''' <summary>
''' Merges with the Partial declaration that creates and lays out every control.
''' </summary>
Public Class View_OCR帳票定義編集
    ''' <summary>
    ''' Reference form definitions. The list order of lst帳票定義 matches the items in ComboBox_基準定義, so
    ''' a selected index in that combo box is used directly as a list index.
    ''' </summary>
    Private _全帳票定義 As New DalvoNor.Model.画像PDFConv.H2_全帳票定義Class
    ''' <summary>
    ''' Starts with an empty list, so a derived definition can be added before any file is loaded.
    ''' Its list order matches ComboBox_派生定義, and loading a file replaces the whole object.
    ''' </summary>
    Private _全派生定義 As New DalvoNor.Model.画像PDFConv.H2_全派生定義Class With {.lst派生定義 = New List(Of DalvoNor.Model.画像PDFConv.H2_派生定義Class)}
    ''' <summary>
    ''' An empty string means no file has been chosen yet, so the first save asks for a path.
    ''' </summary>
    Private _str派生ファイル As String = ""

    Private Sub Button_画像読込_Click(sender As Object, e As EventArgs) Handles Button_画像読込.Click
        OpenFileDialog1.Filter = "画像 (*.jpg)|*.jpg"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        PictureBox_画像.Image = Image.FromFile(OpenFileDialog1.FileName)
    End Sub

    '画像上の位置（画像の座標）を表示する
    Private Sub PictureBox_画像_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox_画像.MouseMove
        TextBox_X座標.Text = CStr(e.X)
        TextBox_Y座標.Text = CStr(e.Y)
    End Sub

    'クリックした位置を、選択中の派生定義の基準点にする
    Private Sub PictureBox_画像_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBox_画像.MouseClick
        ' A click is ignored while no derived definition is selected.
        If ComboBox_派生定義.SelectedIndex < 0 Then Exit Sub
        _全派生定義.lst派生定義(ComboBox_派生定義.SelectedIndex).基準点座標 = New DalvoNor.Model.画像PDFConv.H2_座標点Class With {.x = e.X, .y = e.Y}
        派生定義表示()
    End Sub

    Private Sub Button_基準定義読込_Click(sender As Object, e As EventArgs) Handles Button_基準定義読込.Click
        ' The field is passed in, and its lst帳票定義 is read right afterwards to fill the combo box.
        Call New DalvoNor.Model.画像PDFConv.set帳票定義().Get全帳票種類(_全帳票定義)
        ComboBox_基準定義.Items.Clear()
        ' Names are added in list order, which keeps the combo box indexes in step with lst帳票定義.
        ComboBox_基準定義.Items.AddRange(_全帳票定義.lst帳票定義.Select(Function(帳票定義) 帳票定義.帳票名).ToArray)
    End Sub

    Private Sub ComboBox_基準定義_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_基準定義.SelectedIndexChanged
        Dim 帳票定義 = _全帳票定義.lst帳票定義(ComboBox_基準定義.SelectedIndex)
        TreeView_基準定義.Nodes.Clear()
        Dim node = TreeView_基準定義.Nodes.Add(帳票定義.帳票名 & "（" & 帳票定義.発注者 & " " & 帳票定義.定義区分 & "）")
        ' A list that is Nothing is treated as empty here and in the loops below, so the tree
        ' still builds.
        For Each 判定 In If(帳票定義.lst帳票判定, New List(Of DalvoNor.Model.画像PDFConv.H2_帳票判定Class))
            node.Nodes.Add("帳票判定 " & 判定.キーワード & " " & 座標表示(判定.座標))
        Next
        For Each 文字 In If(帳票定義.lst文字, New List(Of DalvoNor.Model.画像PDFConv.H2_文字Class))
            node.Nodes.Add("文字 " & 文字.名称 & " " & 座標表示(文字.領域座標))
        Next
        For Each 表 In If(帳票定義.lst表, New List(Of DalvoNor.Model.画像PDFConv.H2_表Class))
            ' Column nodes are nested under their table's node.
            Dim node表 = node.Nodes.Add("表 " & 表.タイトル列キーワード & " " & 座標表示(表.領域座標))
            For Each 列 In If(表.lst列, New List(Of DalvoNor.Model.画像PDFConv.H2_表_列Class))
                node表.Nodes.Add("列 " & 列.名称 & " " & 座標表示(列.領域座標))
            Next
        Next
        TreeView_基準定義.ExpandAll()
    End Sub

    ''' <summary>
    ''' Formats a rectangle such as x=10, y=20, x1=110, y1=60 as "(10,20)-(110,60)". Nothing gives
    ''' an empty string.
    ''' </summary>
    Private Function 座標表示(座標 As DalvoNor.Model.画像PDFConv.H2_座標Class) As String
        If 座標 Is Nothing Then Return ""
        Return "(" & 座標.x & "," & 座標.y & ")-(" & 座標.x1 & "," & 座標.y1 & ")"
    End Function

    Private Sub Button_派生定義読込_Click(sender As Object, e As EventArgs) Handles Button_派生定義読込.Click
        OpenFileDialog1.Filter = "派生定義 (*.xml)|*.xml"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Using sr As New IO.StreamReader(OpenFileDialog1.FileName)
            ' The loaded file replaces the whole collection, so any unsaved in-memory definitions
            ' are dropped.
            _全派生定義 = CType(New Xml.Serialization.XmlSerializer(GetType(DalvoNor.Model.画像PDFConv.H2_全派生定義Class)).Deserialize(sr), DalvoNor.Model.画像PDFConv.H2_全派生定義Class)
        End Using
        ' Remembering the path lets a later save write back to the same file without showing a
        ' dialog.
        _str派生ファイル = OpenFileDialog1.FileName
        Label_派生ファイル.Text = _str派生ファイル
        派生定義一覧()
    End Sub

    '選択中の基準定義から派生定義を作る
    Private Sub Button_派生定義新規_Click(sender As Object, e As EventArgs) Handles Button_派生定義新規.Click
        If ComboBox_基準定義.SelectedIndex < 0 Then Exit Sub
        ' The number suffix is the count before the add plus one. For example, with two existing
        ' entries and base "A", the new name is "A_派生3". Both scales start at 1.
        _全派生定義.lst派生定義.Add(New DalvoNor.Model.画像PDFConv.H2_派生定義Class With {.基準帳票名 = ComboBox_基準定義.Text,
            .派生帳票名 = ComboBox_基準定義.Text & "_派生" & (_全派生定義.lst派生定義.Count + 1), .縮尺X = 1, .縮尺Y = 1})
        派生定義一覧()
        ' Selecting the new last item raises SelectedIndexChanged, which shows its details.
        ComboBox_派生定義.SelectedIndex = ComboBox_派生定義.Items.Count - 1
    End Sub

    Private Sub 派生定義一覧()
        ComboBox_派生定義.Items.Clear()
        ComboBox_派生定義.Items.AddRange(_全派生定義.lst派生定義.Select(Function(派生定義) 派生定義.派生帳票名).ToArray)
    End Sub

    Private Sub ComboBox_派生定義_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_派生定義.SelectedIndexChanged
        派生定義表示()
    End Sub

    Private Sub 派生定義表示()
        ' Expects a valid selection. 基準点座標 below is read directly, while the other rectangles go
        ' through 座標表示.
        Dim 派生定義 = _全派生定義.lst派生定義(ComboBox_派生定義.SelectedIndex)
        TreeView_派生定義.Nodes.Clear()
        Dim node = TreeView_派生定義.Nodes.Add(派生定義.派生帳票名)
        node.Nodes.Add("基準帳票名 " & 派生定義.基準帳票名)
        node.Nodes.Add("縮尺 X=" & 派生定義.縮尺X & " Y=" & 派生定義.縮尺Y)
        node.Nodes.Add("基準点 (" & 派生定義.基準点座標.x & "," & 派生定義.基準点座標.y & ")")
        node.Nodes.Add("表のサイズと位置 " & 座標表示(派生定義.表のサイズと位置))
        node.Nodes.Add("領域 " & 座標表示(派生定義.領域座標))
        TreeView_派生定義.ExpandAll()
    End Sub

    Private Sub Button1_派生定義保存_Click(sender As Object, e As EventArgs) Handles Button1_派生定義保存.Click
        ' Only the first save with no loaded or chosen file shows the save dialog. Later saves
        ' overwrite that path.
        If _str派生ファイル = "" Then
            Using dlg As New SaveFileDialog With {.Filter = "派生定義 (*.xml)|*.xml"}
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                _str派生ファイル = dlg.FileName
            End Using
        End If
        ' StreamWriter replaces any existing content of the file.
        Using sw As New IO.StreamWriter(_str派生ファイル)
            Call New Xml.Serialization.XmlSerializer(GetType(DalvoNor.Model.画像PDFConv.H2_全派生定義Class)).Serialize(sw, _全派生定義)
        End Using
        Label_派生ファイル.Text = _str派生ファイル
    End Sub

    Private Sub Button_終了_Click(sender As Object, e As EventArgs) Handles Button_終了.Click
        Me.Close()
    End Sub
End Class
