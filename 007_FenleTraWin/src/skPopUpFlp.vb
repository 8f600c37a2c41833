''' <summary>
''' Pop-up list. setMojiretu's items (";" separated) stand in the FlowLayoutPanel as buttons, or as
''' their picture when an item is an image file (twice as large with PicKakudai). A click returns
''' the item through intListindex and strListText with Cancel 0 and hides the window; Escape hides
''' it with Cancel 1.
''' </summary>
Public Class skPopUpFlp

    ''' <summary>
    ''' Cancel is 0 after an item click, or after setInit. It is 1 after Escape, or when a
    ''' setShowDialog dialog closes in any other way.
    ''' </summary>
    Public Cancel As Integer
    ''' <summary>
    ''' This holds -1 until a click. After a click it holds the control's position in
    ''' FlowLayoutPanel1, which matches the item's position in the ";" list because each item adds
    ''' exactly one control, in order.
    ''' </summary>
    Public intListindex As Integer = -1
    Public strListText As String = ""
    ''' <summary>
    ''' setMojiretu reads this while building the pictures, so set it before that call. Changing it
    ''' later does not resize pictures already built.
    ''' </summary>
    Public PicKakudai As Boolean

    '初期設定
    Public Sub setInit()
        Cancel = 0
        intListindex = -1
        strListText = ""
        FlowLayoutPanel1.Controls.Clear()
    End Sub

    '文字列設定
    Public Sub setMojiretu(ByVal strMojiretu As String)
        FlowLayoutPanel1.Controls.Clear()
        ' Split keeps empty pieces. For example, "a;b;" yields "a", "b" and "", and the last one
        ' becomes a button with empty text.
        For Each strItem In Split(strMojiretu, ";")
            Dim ctl As Control
            ' An image extension alone is not enough. If the file does not exist, the item falls
            ' back to a button showing the path text.
            If {".bmp", ".gif", ".jpg", ".jpeg", ".png"}.Contains(IO.Path.GetExtension(strItem).ToLower) AndAlso IO.File.Exists(strItem) Then
                Dim intSize As Integer = If(PicKakudai, 128, 64)
                ctl = New PictureBox With {.Image = Image.FromFile(strItem), .SizeMode = PictureBoxSizeMode.Zoom, .Size = New Size(intSize, intSize)}
            Else
                ctl = New Button With {.Text = strItem, .AutoSize = True}
            End If
            ' Tag keeps the full item text, so clicking a picture returns its file path through
            ' strListText.
            ctl.Tag = strItem
            AddHandler ctl.Click, AddressOf Item_Click
            FlowLayoutPanel1.Controls.Add(ctl)
        Next
    End Sub

    Private Sub Item_Click(sender As Object, e As EventArgs)
        intListindex = FlowLayoutPanel1.Controls.IndexOf(DirectCast(sender, Control))
        strListText = CStr(DirectCast(sender, Control).Tag)
        Cancel = 0
        Me.Hide()
    End Sub

    Private Sub skPopUpFlp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Cancel = 1
            Me.Hide()
        End If
    End Sub

    '表示(ShowDialog)　選んだ項目を strMojiretu に返す
    Public Sub setShowDialog(ByRef strMojiretu As String)
        If strMojiretu <> "" Then setMojiretu(strMojiretu)
        ' Cancel is preset to 1 so that closing the dialog any way other than an item click
        ' reports cancellation and leaves strMojiretu unchanged.
        Cancel = 1
        Me.ShowDialog()
        ' On a choice the ByRef argument is replaced by the item text. For example, "A;B;C"
        ' becomes "B" after the second button is clicked.
        If Cancel = 0 Then strMojiretu = strListText
    End Sub

    '表示(Show)
    Public Sub setShow(ByRef strMojiretu As String)
        ' Show is modeless and returns at once, and strMojiretu is never written here. Read the
        ' choice later from intListindex and strListText.
        If strMojiretu <> "" Then setMojiretu(strMojiretu)
        Me.Show()
    End Sub

    Public Sub setVisible(ByVal bln As Boolean)
        Me.Visible = bln
    End Sub

    Public Sub getVisible(ByRef bln As Boolean)
        bln = Me.Visible
    End Sub

    Public Sub setLocate(ByVal intLeft As Integer, ByVal intTop As Integer)
        Me.Location = New Point(intLeft, intTop)
    End Sub

    Public Sub getLocate(ByRef intLeft As Integer, ByRef intTop As Integer, ByRef intWidth As Integer, ByRef intHeight As Integer)
        intLeft = Me.Left
        intTop = Me.Top
        intWidth = Me.Width
        intHeight = Me.Height
    End Sub

    Public Sub setSize(ByVal intWidth As Integer, ByVal intHeight As Integer)
        Me.Size = New Size(intWidth, intHeight)
    End Sub

    Public Sub setFormBorderStyle(ByVal int As Integer)
        ' The integer is cast straight to the FormBorderStyle enum, so 0 gives None. A value
        ' outside the enum is rejected by the Form with InvalidEnumArgumentException.
        Me.FormBorderStyle = CType(int, FormBorderStyle)
    End Sub

End Class
