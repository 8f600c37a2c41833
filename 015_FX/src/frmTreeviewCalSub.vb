' A detail window that shows a photo in PimageKakudai with zoom, rotate and fit buttons. It also
' has a drag-to-magnify overlay drawn into Picture1, an item/content list view and a display-mode
' combo box. The user cannot close it: the close box is disabled through the window class style,
' and user close requests are cancelled. Rotation and fit always start again from Picture2.Image,
' so Picture2 must hold an image before those buttons are used. The splitter position is saved and
' restored as a fraction of the form height. The initialize methods are not called within this
' class.
Imports FenleTra.Common.Xml.XmlUty
Imports FenleTra.Common.SkConvert
Imports FenleTra.Common.SkFile


Public Class frmTreeviewCalSub

    Private Declare Function SetWindowPos Lib "user32" (ByVal hWnd As Long, _
            ByVal hWndInsertAfter As Long, ByVal X As Long, ByVal Y As Long, ByVal cx As Long, _
            ByVal cy As Long, ByVal wFlags As Long) As Long

    ''' <summary>
    ''' Adding CS_NOCLOSE disables the title-bar close button; Alt+F4 and other user closes still
    ''' arrive at Form_FormClosing, which cancels them.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200 '&H200はWindowsのAPIにより定められているCS_NOCLOSEという定数
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Keeps the most recently rotated bitmap shown in PimageKakudai, so the previous one can be
    ''' disposed when a new rotation replaces it.
    ''' </summary>
    Private kaitenImage As Bitmap

    Private Sub Form_Load()
        cmbMode.Visible = False

    End Sub
    '**************************************
    '目　的：リストビューを初期化する
    '機　能：昨今のエクスプローラと同じリストビューにする<br/>
    '　　　　列の幅設定<br/>
    '　　　　配置調整
    '引　数：
    '戻ります：
    '**************************************
    Public Sub InitializeListView()

        ' フルローセレクト
        ListView1.FullRowSelect = True

        ' 罫線表示
        ListView1.GridLines = True

        ' アイテムのソート
        ListView1.Sorting = Windows.Forms.SortOrder.Ascending

        ' 表示モード
        ListView1.View = Windows.Forms.View.Details

        ' 列オブジェクト作成
        Dim clm1 As New ColumnHeader
        Dim clm2 As New ColumnHeader
        Dim clm3 As New ColumnHeader

        ' 列１
        clm1.Text = "項目"
        clm1.Width = 100

        ' 列２
        clm2.Text = "内容"
        clm2.Width = 200

        'コントロールに追加
        Dim clm() As ColumnHeader = New ColumnHeader() {clm1, clm2, clm3}
        ' AddRange appends to any existing columns, so calling this method twice duplicates the
        ' columns.
        Me.ListView1.Columns.AddRange(clm)

    End Sub
    ''' <summary>
    ''' ImageSize is set before GetImage_FX fills the list, so every image is held at 32x32. Each
    ''' button then looks up its image by key, and a key not in the list gives Nothing, leaving that
    ''' button blank.
    ''' </summary>
    Public Sub InitializeBottom()

        Dim sI As FenleTra.Common.SkImage.SkImage = New FenleTra.Common.SkImage.SkImage
        Dim imgList As New ImageList()
        imgList.ImageSize = New Size(32, 32)
        sI.GetImage_FX(imgList)

        '文字を消す
        btnKakudai.Text = ""
        btnSyuksyou.Text = ""
        btnKaiten90.Text = ""
        btnKaiten180.Text = ""
        btnKaiten270.Text = ""
        btnFill.Text = ""

        btnKakudai.Image = imgList.Images.Item("ZoomIn")
        btnSyuksyou.Image = imgList.Images.Item("ZoomOut")
        btnKaiten90.Image = imgList.Images.Item("Kaiten90")
        btnKaiten180.Image = imgList.Images.Item("Kaiten180")
        btnKaiten270.Image = imgList.Images.Item("Kaiten270")
        btnFill.Image = imgList.Images.Item("motosize")

    End Sub
    '''<summary>コンボボックス初期化</summary>
    Friend Sub setcbxMode()
        cmbMode.Items.Add("属性")
        cmbMode.Items.Add("写真")
        cmbMode.Items.Add("両方(縦1)")
        cmbMode.Items.Add("両方(横1)")
        cmbMode.Items.Add("両方(縦2)")
        cmbMode.Items.Add("両方(横2)")
        cmbMode.Text = "属性"
    End Sub

    ''' <summary>
    ''' Only UserClosing is cancelled; every other reason falls through an empty case and the close
    ''' proceeds.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case e.CloseReason
            Case CloseReason.None ' はじめからウィンドウが閉じようとしていない場合
            Case CloseReason.WindowsShutDown ' Windowsシステムからウィンドウが閉じられる場合
            Case CloseReason.MdiFormClosing ' MDI 親が閉じられようとしているため、MDI 子が閉じられる場合
            Case CloseReason.UserClosing ' ユーザーからウィンドウが閉じられる場合
                MessageBox.Show("フォームの「閉じる」ボタンではこのwindowを閉じることができません。" & vbCrLf & "写真表示画面上部の「□詳細画面を表示」のチェックを外して、このwindowを閉じてください。")
                e.Cancel = True ' ユーザーからのクローズ要求を取り消し対象の処理を継続
            Case CloseReason.TaskManagerClosing ' Windows タスク マネージャからウィンドウが閉じられる場合
            Case CloseReason.FormOwnerClosing ' オーナー フォームが閉じられ、所有されているフォームも閉じられる場合
            Case CloseReason.ApplicationExitCall ' Application.Exit メソッドによってウィンドウが閉じられる場合
        End Select
    End Sub

    ''' <summary>
    ''' Returns the splitter position as a fraction of the form height, e.g. 300 / 600 gives "0.5".
    ''' The text format follows the current culture, matching the CDbl in setSplitDistance.
    ''' </summary>
    Public Function getSplitDistance() As String
        Return CStr(SplitContainer1.SplitterDistance / Height)
    End Function

    ''' <summary>
    ''' Reverses getSplitDistance: "0.5" with a form height of 800 gives 400, with CInt rounding any
    ''' fraction.
    ''' </summary>
    Public Sub setSplitDistance(ByRef strDistanceRitu As String)
        SplitContainer1.SplitterDistance = CInt(Me.Height * CDbl(strDistanceRitu))
    End Sub

    ''' <summary>
    ''' While the left button is held, draws a magnified piece of the photo into Picture1 and moves
    ''' Picture1 to the cursor. The bitmap is copied on every move event.
    ''' </summary>
    Private Sub PimageKakudai_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PimageKakudai.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Picture1.Visible = True
            If Not PimageKakudai.Image Is Nothing Then
                Dim bmp As Bitmap = New Bitmap(PimageKakudai.Image)
                ' 拡大写真の表示位置とサイズを決定した場合のズーム比率を計算
                Dim hito1 As Decimal
                Dim topleftY As Integer = 0
                Dim hito2 As Decimal
                Dim topleftX As Integer = 0
                ' Works out where a Zoom-mode box places the image: the side with the larger ratio
                ' fills the box and the other side is centred. E.g. box 400x300, image 800x400:
                ' 0.5 is not above 0.75, so hito2 = hito1 = 0.5 and topleftY = (300 - 200) / 2 =
                ' 50.
                If bmp.Height / bmp.Width > PimageKakudai.Height / PimageKakudai.Width Then
                    hito1 = PimageKakudai.Height / bmp.Height
                    hito2 = PimageKakudai.Height * (bmp.Width / bmp.Height) / bmp.Width
                    topleftX = (PimageKakudai.Width - PimageKakudai.Height * (bmp.Width / bmp.Height)) / 2
                Else
                    hito2 = PimageKakudai.Width / bmp.Width
                    hito1 = PimageKakudai.Width * (bmp.Height / bmp.Width) / bmp.Height
                    topleftY = (PimageKakudai.Height - PimageKakudai.Width * (bmp.Height / bmp.Width)) / 2
                End If

                Dim nitoro As Decimal = 2 ' 2にしたのは、写真の拡大のほうがPicture1よりおおきくなってしまうから。
                ' Maps the cursor back to image pixels: in the example, cursor (200,150) gives
                ' source (400,200), the image centre. The source size is Picture1's size divided
                ' by scale and nitoro, so Picture1 shows the area right of and below the cursor at
                ' twice the on-screen scale.
                Dim srcRect = New RectangleF(CSng((e.X - topleftX) / hito2), CSng((e.Y - topleftY) / hito1), CSng(Picture1.Width / hito2 / nitoro), CSng(Picture1.Height / hito1 / nitoro))
                Dim destRect = New RectangleF(0, 0, Picture1.Width, Picture1.Height)
                ' 対象のpictureBoxへ書き込み
                Dim gr As Graphics = Picture1.CreateGraphics() ' 描画先オブジェクトを生成
                gr.DrawImage(bmp, destRect, srcRect, GraphicsUnit.Pixel)

                ' ますマウスのある位置にもってくる
                Picture1.Top = e.Y
                Picture1.Left = e.X
                ' 破棄
                bmp.Dispose()
                gr.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the magnifier when any mouse button is released.
    ''' </summary>
    Private Sub PimageKakudai_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PimageKakudai.MouseUp
        Picture1.Visible = False
    End Sub

    Private Sub btnKakudai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKakudai.Click
        ' Dock is cleared first so the explicit size takes effect. Each click multiplies the size
        ' by 1.5 while the height is below 3.6 times the panel height. With a 200 panel the
        ' heights go 200, 300, 450, 675, 1012, and the next click is refused.
        If PimageKakudai.Height < SplitContainer1.Panel1.Height * 1.5 * 1.5 * 1.6 Then
            PimageKakudai.SizeMode = PictureBoxSizeMode.Zoom
            PimageKakudai.Dock = DockStyle.None
            PimageKakudai.Height = PimageKakudai.Height * 1.5
            PimageKakudai.Width = PimageKakudai.Width * 1.5
        Else
            MessageBox.Show("これ以上拡大できません")
        End If
    End Sub

    Private Sub btnSyuksyou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyuksyou.Click
        ' Shrinks by 1.5 while the height is above the panel height / 3.15. With a 200 panel the
        ' limit is about 63.5, so the heights go 200, 133, 89, 59, and the next click is refused.
        If PimageKakudai.Height > SplitContainer1.Panel1.Height / 1.5 / 1.5 / 1.4 Then
            PimageKakudai.SizeMode = PictureBoxSizeMode.Zoom
            PimageKakudai.Dock = DockStyle.None
            PimageKakudai.Height = PimageKakudai.Height / 1.5
            PimageKakudai.Width = PimageKakudai.Width / 1.5
        Else
            MessageBox.Show("これ以上縮小できません")
        End If
    End Sub

    ''' <summary>
    ''' Restores the unrotated Picture2 image. The size is set to the panel before Fill docking is
    ''' applied, which also undoes any zoom.
    ''' </summary>
    Private Sub btnFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFill.Click
        ' ユーザーの選択に合わせてサイズを変化
        PimageKakudai.Image = Picture2.Image
        PimageKakudai.Dock = DockStyle.None
        PimageKakudai.Height = SplitContainer1.Panel1.Height
        PimageKakudai.Width = SplitContainer1.Panel1.Width
        PimageKakudai.Dock = DockStyle.Fill
        Dim cuKihonprm As New Dictionary(Of String, String)
    End Sub

    ''' <summary>
    ''' Each rotation starts from a copy of Picture2.Image, so clicking twice still gives 90
    ''' degrees, not 180, and Picture2 is left untouched. The new bitmap is shown before the old one
    ''' is disposed, so PimageKakudai never points at a disposed image.
    ''' </summary>
    Private Sub btnKaiten90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKaiten90.Click
        Dim imageMotomoto As Bitmap = New Bitmap(Picture2.Image)
        imageMotomoto.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)
        PimageKakudai.Image = imageMotomoto
        If kaitenImage IsNot Nothing Then kaitenImage.Dispose()
        kaitenImage = imageMotomoto
    End Sub

    ''' <summary>
    ''' Same pattern as the 90-degree handler, rotating the copy 180 degrees.
    ''' </summary>
    Private Sub btnKaiten180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKaiten180.Click
        Dim imageMotomoto As Bitmap = New Bitmap(Picture2.Image)
        imageMotomoto.RotateFlip(System.Drawing.RotateFlipType.Rotate180FlipNone)
        PimageKakudai.Image = imageMotomoto
        If kaitenImage IsNot Nothing Then kaitenImage.Dispose()
        kaitenImage = imageMotomoto
    End Sub
    ''' <summary>
    ''' Same pattern as the 90-degree handler, rotating the copy 270 degrees.
    ''' </summary>
    Private Sub btnKaiten270_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKaiten270.Click
        Dim imageMotomoto As Bitmap = New Bitmap(Picture2.Image)
        imageMotomoto.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
        PimageKakudai.Image = imageMotomoto
        If kaitenImage IsNot Nothing Then kaitenImage.Dispose()
        kaitenImage = imageMotomoto
    End Sub
End Class
