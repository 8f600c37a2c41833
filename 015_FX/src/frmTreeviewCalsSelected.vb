' Shows a set of selected photos: a copy of a caller's folder tree beside a scrolling panel of
' picture, button, text and check box controls. Most layout, paging and control lookup is handed
' to the shared skTreeviewClaClass instance skTVCC. The owning code pushes state in through the
' public setters, and the scroll and resize handlers later read that stored state back. Picture
' boxes preview their image on hover and on press. The user cannot close the form directly.
Imports FenleTra.Common.ObraNex

Public Class frmTreeviewCalsSelected
    ''' <summary>
    ''' Secondary form whose zoom boxes mirror the image under the mouse; it is only touched while
    ''' not disposed.
    ''' </summary>
    Dim frmTVCalsSub As New frmTreeviewCalSub
    Dim skTVCC As New skTreeviewClaClass
    Dim skMath As New DalviLin
    Dim skWinCntTV As New FenleTra.Win.DalroVex.skTreeview
    ''' <summary>
    ''' Options handed to CtlResize on every panel resize; filled by setCBX.
    ''' </summary>
    Private m_dicprmCBX_select As New Dictionary(Of String, String)
    Private m_strRootPath As String
    ''' <summary>
    ''' Kept so flpSelected_Resize can restore the tree selection if TreeView1 has lost it.
    ''' </summary>
    Private m_TVselectedNode As TreeNode
    Public Sub set_SNwind_Selected_init(ByRef strcbxMaisu As String)
        ' Fills the page-count combo through skTVCC, then hands its resulting text back to the
        ' caller through the ByRef argument.
        Call skTVCC.set_SNwind_init(cbxMaisu, "frmTreeviewCals", "表示枚数選択")
        strcbxMaisu = cbxMaisu.Text
    End Sub
    Public Sub get_SNwind_Selected(ByRef SNW As skTreeviewClaClass.SNwind,
                                   ByVal intKaishi As Integer, ByVal strcbxMaisu As String)
        ' The combo text must be set before get_SNwind, which receives the combo and is given the
        ' starting index.
        cbxMaisu.Text = strcbxMaisu
        Call skTVCC.get_SNwind(SNW, cbxMaisu, "frmTreeviewCals", "表示枚数選択", intKaishi)
        skTVCC.m_SNwind_Selected = SNW
        ' The scroll bar range is derived from the number of keys in m_dicYosoKey_Selected, so
        ' that dictionary must already be filled.
        Call skTVCC.Scrollver_int(VScroll1, skTVCC.m_SNwind_Selected, skTVCC.m_dicYosoKey_Selected.Count)
    End Sub

    Public Sub setm_bolResizeF(ByVal bol As Boolean)
        skTVCC.m_bolResizeF = bol
    End Sub
    Public Sub setm_Dicimage(ByVal bol As Boolean)
        Dim clsImg As New FenleTra.Common.SkImage.SkImage

        ' Passes skTVCC.m_dicImage to GetImage_FX, the same call setNofileImage makes.
        Call clsImg.GetImage_FX(skTVCC.m_dicImage)
    End Sub
    Public Sub setTreeviewSelectedNode(ByVal TV As TreeView)
        If TV.Nodes.Count = 0 OrElse TV.Nodes(0) Is Nothing Then Exit Sub

        ' TreeNode.Clone copies the node with its whole subtree; a node cannot belong to two
        ' TreeViews, so the source root is copied rather than moved.
        Dim rnode = TV.Nodes(0).Clone

        TreeView1.Nodes.Clear()
        TreeView1.Nodes.Add(rnode)

        ' Builds a backslash-separated path from the parent part of the selected node's FullPath
        ' plus the node's Name, for lookup inside the clone.
        Dim strSelectedNodePath As String = Replace(skWinCntTV.ParentPath(TV.SelectedNode.FullPath), "/", "\") & "\" & TV.SelectedNode.Name


        Dim nodx As TreeNode
        ' The root is taken straight from the clone; any other node is located in the clone by
        ' path.
        If TV.Nodes(0).Name = TV.SelectedNode.Name Then
            nodx = TreeView1.Nodes(0)
        Else
            nodx = skWinCntTV.getNodePosition(TreeView1.Nodes(0), strSelectedNodePath)
        End If
        ' Only a message is shown; nodx is still assigned, so the selection and m_TVselectedNode
        ' can end up Nothing.
        If nodx Is Nothing Then MsgBox("nodx Is Nothing")

        TreeView1.SelectedNode = nodx
        m_TVselectedNode = nodx
    End Sub
    Public Sub setCBX(ByVal dicPrm As Dictionary(Of String, String))
        m_dicprmCBX_select.Clear()
        For Each v In dicPrm.Keys
            m_dicprmCBX_select.Add(v, dicPrm(v))
        Next
        ' Both display options are forced to "true" whatever the caller passed, overwriting or
        ' adding those keys.
        m_dicprmCBX_select("選択写真のみ表示") = "true"
        m_dicprmCBX_select("下位階層すべて") = "true"
    End Sub
    Public Sub setHyoPrm(ByVal strBunkatu As String, ByVal strBunkatu_selected As String, ByVal strRootPath As String,
                         ByVal intYosoMax As String)

        ' CtlTeigi runs before the stored values are set.
        Call skTVCC.CtlTeigi()


        m_strRootPath = strRootPath

        skTVCC.m_intYosoMax = intYosoMax
    End Sub
    Public Sub setstryoso(ByVal strYoso_selected As String(,))

        ' The array is stored by reference and later read by both the scroll and the resize
        ' handlers.
        skTVCC.m_strYoso_selected = strYoso_selected

    End Sub

    Public Sub setNofileImage()

        Dim clsImg As New FenleTra.Common.SkImage.SkImage

        Call clsImg.GetImage_FX(skTVCC.m_dicImage)

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Select Case e.CloseReason
            Case CloseReason.ApplicationExitCall
                '   Application.Exitメソッドが呼ばれた場合
                Console.WriteLine("Application.Exitによる")
            Case CloseReason.FormOwnerClosing
                '   所有側のフォームが閉じられようとしている場合
                Console.WriteLine("所有側のフォームが閉じられようとしている")
            Case CloseReason.MdiFormClosing
                '   MDIの親フォームが閉じられようとしている場合
                Console.WriteLine("MDIの親フォームが閉じられようとしている")
            Case CloseReason.TaskManagerClosing
                ' タスクマネージャによる終了の場合
                Console.WriteLine("タスクマネージャによる")
            Case CloseReason.UserClosing
                ' ユーザーインターフェイスによる終了の場合
                Console.WriteLine("ユーザーインターフェイスによる")
                ' Closing is refused; the message tells the user to clear the checkbox on the
                ' photo display screen instead.
                System.Windows.Forms.MessageBox.Show("フォームの「閉じる」ボタンではこのwindowを閉じることができません。" & vbCrLf & "写真表示画面上部の「□選択画面を表示」のチェックを外して、このwindowを閉じてください。")
                e.Cancel = True
            Case CloseReason.WindowsShutDown
                ' WindowsOSのシャットダウンによる終了の場合
                Console.WriteLine("OSのシャットダウンによる")
            Case CloseReason.None
                '   理由が分からない場合
                Console.WriteLine("未知の理由")
            Case Else
                '   上記以外
                Console.WriteLine("それ以外")
        End Select


    End Sub
    Public Sub AddHandl(ByRef intKaishi As Integer, ByRef intSu As Integer, ByVal allControl() As Control)

        skTVCC.allControl_selected = allControl

        ' The bound is inclusive, so intSu + 1 control sets are wired; for example, intKaishi 10
        ' and intSu 4 wire numbers 10 to 14. Calling this again for the same numbers attaches the
        ' handlers a second time.
        For K = 0 To intSu
            Dim intNumber As Integer = K + intKaishi

            Dim PI1 As PictureBox = skTVCC.CtlHairetu("PImage1", intNumber)

            AddHandler PI1.MouseDown, AddressOf PictureBox1_MouseDown
            AddHandler PI1.MouseUp, AddressOf PictureBox1_MouseUp
            AddHandler PI1.MouseMove, AddressOf PictureBox1_MouseMove

            Dim PB1 As Button = skTVCC.CtlHairetu("Pbutton1", intNumber)
            AddHandler PB1.Click, AddressOf Pbutton1_click

            Dim PT1 As TextBox = skTVCC.CtlHairetu("PText1", intNumber)
            AddHandler PT1.Click, AddressOf PText1_TextChanged

            Dim PC1 As CheckBox = skTVCC.CtlHairetu("PCheck1", intNumber)
            AddHandler PC1.Click, AddressOf PCheck1_CheckedChanged

            Dim PC2 As CheckBox = skTVCC.CtlHairetu("PCheck2", intNumber)
            AddHandler PC2.Click, AddressOf PCheck2_CheckedChanged

        Next
    End Sub


    Private Sub PText1_TextChanged(ByVal sender As Object, ByVal e As EventArgs)

        If Debugger.IsAttached Then Debugger.Break()

        ' The last six characters of the control name give its number, e.g. a name ending "000012"
        ' yields 12. The name must be at least six characters long and end in digits.
        Dim intNo As Integer = sender.name.Substring(Len(sender.name) - 6)
        Dim intCal As Integer = 0
        Dim intRow As Integer = 0
        Dim intColumn As Integer = 0
        ' Resolves the control number into its position values through skTVCC.
        Call skTVCC.getContoRol(intNo, intCal, intRow, intColumn)

    End Sub
    Private Sub Pbutton1_click(ByVal sender As Object, ByVal e As EventArgs)

        If Debugger.IsAttached Then Debugger.Break()

        Dim intNo As Integer = sender.name.Substring(Len(sender.name) - 6)
        Dim intCal As Integer = 0
        Dim intRow As Integer = 0
        Dim intColumn As Integer = 0
        Call skTVCC.getContoRol(intNo, intCal, intRow, intColumn)

    End Sub

    Private Sub PCheck1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

        If Debugger.IsAttached Then Debugger.Break()

        Dim intNo As Integer = sender.name.Substring(Len(sender.name) - 6)
        Dim intCal As Integer = 0
        Dim intRow As Integer = 0
        Dim intColumn As Integer = 0
        Call skTVCC.getContoRol(intNo, intCal, intRow, intColumn)

    End Sub
    Private Sub PCheck2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

        Dim intNo As Integer = sender.name.Substring(Len(sender.name) - 6)
        Dim intCal As Integer = 0
        Dim intRow As Integer = 0
        Dim intColumn As Integer = 0
        Call skTVCC.getContoRol(intNo, intCal, intRow, intColumn)

    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The hash code of the last hovered box is remembered, so repeated moves over the same box
        ' do no work.
        If skTVCC.m_strindexOld = sender.GetHashCode.ToString Then Exit Sub
        skTVCC.m_strindexOld = sender.GetHashCode
        ' The preview image is loaded but kept hidden here; MouseDown makes it visible.
        PImageKakudai.Image = sender.Image
        PImageKakudai.Visible = False
        ' The sub form may already have been closed, and a disposed form's controls must not be
        ' touched.
        If frmTVCalsSub.IsDisposed = False Then
            frmTVCalsSub.PimageKakudai.Visible = False
            frmTVCalsSub.PimageKakudai.SizeMode = PictureBoxSizeMode.Zoom
            frmTVCalsSub.PimageKakudai.Image = sender.Image
            frmTVCalsSub.PimageKakudai.Visible = True
            frmTVCalsSub.Picture2.SizeMode = PictureBoxSizeMode.Zoom
            frmTVCalsSub.Picture2.Image = sender.Image
            frmTVCalsSub.Picture2.Visible = False
        End If

    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim intNo As Integer = sender.name.Substring(Len(sender.name) - 6)

        ' The tag is read from the control found by number, not from sender directly.
        Dim strtag As String = skTVCC.CtlHairetu("PImage1", intNo).tag

        ' An empty tag does nothing.
        If strtag.Length > 0 Then
            ' A tag not ending in "_" shows the image already loaded by MouseMove, enlarged over
            ' the whole photo panel.
            If strtag.Substring(strtag.Length - 1, 1) <> "_" Then


                Dim strName As String = CType(sender, PictureBox).Name
                PImageKakudai.Visible = False
                PImageKakudai.Top = flpSelected.Top
                PImageKakudai.Height = flpSelected.Height
                PImageKakudai.Width = flpSelected.Width
                PImageKakudai.Left = flpSelected.Left

                ' BringToFront keeps the preview above the panel's picture controls.
                PImageKakudai.BringToFront()

                PImageKakudai.SizeMode = PictureBoxSizeMode.Zoom

                PImageKakudai.Visible = True
            Else
                ' A tag ending in "_" is launched instead, minus the trailing underscore, e.g.
                ' "abc_" starts "abc".
                Process.Start(strtag.Substring(0, strtag.Length - 1))
            End If
        End If

        Exit Sub


    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Releasing the mouse ends the press-and-hold preview.
        PImageKakudai.Visible = False
    End Sub

    Private Sub VScroll1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
    End Sub

    Private Sub VScroll1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScroll1.ValueChanged

        ' Paging is delegated entirely to skTVCC, passing the stored root path and display state.
        Call skTVCC.VScrollValueChanged(TreeView1, flpSelected, VScroll1, skTVCC.m_strYoso_selected, skTVCC.m_intHyojiS, skTVCC.m_SNwind_Selected, m_strRootPath)

    End Sub
    Private Sub flpSelected_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles flpSelected.Resize

        ' The resize flag suppresses relayout while another operation resizes the panel.
        If skTVCC.m_bolResizeF = True Then Exit Sub

        ' Restores the remembered node so CtlResize sees a selection.
        If TreeView1.SelectedNode Is Nothing Then
            TreeView1.SelectedNode = m_TVselectedNode
        End If

        Call skTVCC.CtlResize(m_dicprmCBX_select, skTVCC.m_strYoso_selected, skTVCC.m_dicYosoKey_Selected,
                               TreeView1, flpSelected, VScroll1, skTVCC.m_SNwind_Selected, m_strRootPath)

    End Sub

End Class
