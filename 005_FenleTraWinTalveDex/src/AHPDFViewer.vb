' Hosts a PDF page view and a thumbnail strip inside a split container, and drives them with page
' navigation, zoom, search, rotation, printing and page-to-image export. Callers either set
' PDFFilePath, PDFShowPage and PDFShowInitialKeyWord before the form loads, or call ShowPDF or
' ShowRefresh on a visible form. The two PDF controls share one document handle through their
' DocumentOpened events and follow each other's page turns. The zoom box, the slider and the fit
' radio buttons update one another through the _ViewModeChangeState flag, which stops each change
' from echoing back into the viewer.
Option Strict On


Imports System.ComponentModel
Imports System.IO
Imports AvsDotNetGuiCtl

Partial Public Class AHPDFViewer

    Inherits Form

    ''' <summary>
    ''' Upper bound for the zoom percentage, used by the numeric box check, the slider mapping and
    ''' the cap applied after a fit mode; at 200 the slider range above 100 maps one to one onto
    ''' zoom.
    ''' </summary>
    Dim intZoomMax As Integer = 200
    ''' <summary>
    ''' Assigned to TextSelectedColor before each keyword search, so search hits are drawn in this
    ''' colour.
    ''' </summary>
    Dim _seachtextColor As Color = Color.Lime

    ''' <summary>
    ''' Created in the constructor rather than by the designer; WithEvents lets the Handles clauses
    ''' below receive its document, page and key events.
    ''' </summary>
    Dim WithEvents PDFPageViewCtrl1 As PDFPageViewCtrl
    ''' <summary>
    ''' Sits in the split container's left panel and stays hidden until the thumbnail check box is
    ''' ticked.
    ''' </summary>
    Dim WithEvents PDFThumbnailCtrl1 As PDFThumbnailCtrl     'PDFPageViewCtrl表示位置を押し上げるため追加


    ''' <summary>
    ''' Path opened at Load, and the path ShowRefresh compares against to choose between a page jump
    ''' and a full reopen.
    ''' </summary>
    Private _PDFFilePath As String

    ''' <summary>
    ''' Page shown at Load; Load raises values below 1 to 1.
    ''' </summary>
    Private _PDFShowPage As Integer

    ''' <summary>
    ''' Keyword searched at Load; a blank value means no search.
    ''' </summary>
    Private _PDFShowInitialKeyWord As String
    Private _blnCtrlKeyPress As Boolean = False


    Private _WindowID As String

    ''' <summary>
    ''' Used only by SetWindowsTitle, which takes its file name when WindowTitle is empty.
    ''' </summary>
    Dim _DisplayFileFullName As String
    Dim _DisplayPage As Integer

    ''' <summary>
    ''' Appended to every window title; the constructor sets it.
    ''' </summary>
    Dim _SubTitle As String

    Dim _WindowTitle As String

    ''' <summary>
    ''' Re-entrancy guard. While it is True, the ValueChanged handlers of NumericUpDownZoom and
    ''' TrackBar1 return at once, so code that refreshes one zoom display does not push the value
    ''' back into the viewer or into the other control. Every writer sets it to True before the
    ''' update and back to False after it.
    ''' </summary>
    Private _ViewModeChangeState As Boolean

    ''' <summary>
    ''' Screen position of the search dialog when it was last closed; a rebuilt dialog opens there.
    ''' </summary>
    Private _frmKensaku_Location As Point

    ''' <summary>
    ''' Thumbnail panel width restored when thumbnails are shown again; it is refreshed each time
    ''' they are hidden.
    ''' </summary>
    Dim intSplitterDistance As Integer = 120


    ''' <summary>
    ''' Builds both PDF controls in code, docks them into the split container, then applies the
    ''' starting state: thumbnails collapsed, fit-width mode and the print button hidden.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()


        Try
            Me.SuspendLayout()

            PDFPageViewCtrl1 = New PDFPageViewCtrl

            With PDFPageViewCtrl1
                .Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom _
                Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
                .Dock = DockStyle.Fill
                .PageLayout = AvsPageLayout.AvsPageLayoutSingle
                .CtrlStyle = .CtrlStyle Or AvsCtrlStyle.AvsCtrlStyleHideAnnotations
                .ViewMode = AvsViewMode.AvsViewModeFitPage

            End With

            PDFThumbnailCtrl1 = New PDFThumbnailCtrl                                     'PDFPageViewCtrl表示位置を押し上げるため追加

            With PDFThumbnailCtrl1
                .Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom _
                Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
                .Dock = DockStyle.Fill
                .Visible = False                                                    'サムネイルは初期状態ではビジブル：False
                .CtrlStyle = .CtrlStyle Or AvsCtrlStyle.AvsCtrlStyleHideAnnotations      'CtrlStyleプロパティ：注釈を非表示
            End With

            ' Thumbnails go in Panel1 and pages in Panel2, so collapsing Panel1 to width 0 leaves
            ' the whole area to the page view.
            SplitContainerPDFViewer.Panel1.Controls.Add(PDFThumbnailCtrl1)              'スプリッターへのPDFThumbnailCtrlコントロール貼付け
            SplitContainerPDFViewer.Panel2.Controls.Add(PDFPageViewCtrl1)               'スプリッターへのPDFPageViewCtrlコントロール貼付け
            PDFThumbnailCtrl1.ResumeLayout(False)
            PDFThumbnailCtrl1.PerformLayout()
            PDFPageViewCtrl1.ResumeLayout(True)
            PDFPageViewCtrl1.PerformLayout()
            SplitContainerPDFViewer.Panel2.ResumeLayout(False)
            SplitContainerPDFViewer.Panel2.PerformLayout()

            ' Panel1 starts collapsed to match the unticked thumbnail box; intSplitterDistance
            ' still holds 120 for the first time the thumbnails are shown.
            SplitContainerPDFViewer.SplitterDistance = 0

            SplitContainerPDFViewer.ResumeLayout(False)
            SplitContainerPDFViewer.PerformLayout()

            ' Setting this raises RadioButtonFitWidth_CheckedChanged, which switches the page view
            ' to fit width before any document is open.
            RadioButtonFitWidth.Checked = True

            Me.ResumeLayout(False)
            Me.PerformLayout()

            SubTitle = " - 自動読込ＰＤＦ表示"

            CheckBoxThumnailVisible.Checked = False             '初期状態ではサムネイル非表示

            ' Goes through the property so that PrintVisibleChange also hides the print panel and
            ' lays out the toolbar with the larger font.
            ButtonPrintVisible = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Attaches the thumbnail control to the same document handle. The handler for the thumbnail's
    ''' DocumentOpened does the reverse, so whichever control opens a file, both of them show it.
    ''' </summary>
    Private Sub PdfPageViewCtrl1_DocumentOpened(hPDFDocument As Integer) Handles PDFPageViewCtrl1.DocumentOpened

        PDFThumbnailCtrl1.AttachPDFDocument(hPDFDocument)


    End Sub



    ''' <summary>
    ''' Key hook from the page view, needed because that control holds the keyboard focus instead of
    ''' the form. Ctrl+C copies the selection only when the control reports CanCopy, and Ctrl+F
    ''' toggles the search dialog just as the form's KeyDown does. The function returns 0 for every
    ''' key.
    ''' </summary>
    Private Function PDFPageViewCtrl1_KeyDownC(nChar As Integer) As Integer Handles PDFPageViewCtrl1.KeyDownC

        Select Case nChar
            Case Keys.C
                If (Control.ModifierKeys And Keys.Control) = Keys.Control AndAlso PDFPageViewCtrl1.CanCopy Then
                    PDFPageViewCtrl1.Copy()
                End If
            Case Keys.F
                If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                    Me.ButtonKensaku.PerformClick()
                End If

        End Select

        Return 0

    End Function

    ''' <summary>
    ''' Moves the thumbnails to the page the viewer turned to, then refreshes the page text box.
    ''' </summary>
    Private Sub PdfPageViewCtrl1_PageTurned(pageNumber As Integer) Handles PDFPageViewCtrl1.PageTurned
        '１ページめくると発生

        Me.PDFThumbnailCtrl1.GotoPage(pageNumber)            'Thumnailのカレントページをページコントロールのカレントページに合わせる

        SetDisplayCurrentPageNumber()

    End Sub

    Private Sub PdfThumbnailCtrl1_DocumentOpened(hPDFDocument As Integer) Handles PDFThumbnailCtrl1.DocumentOpened

        Me.PDFPageViewCtrl1.AttachPDFDocument(hPDFDocument)

    End Sub

    ''' <summary>
    ''' Clicking a thumbnail moves the main view to that page and refreshes the page text box.
    ''' </summary>
    Private Sub PdfThumbnailCtrl1_PageTurned(pageNumber As Integer) Handles PDFThumbnailCtrl1.PageTurned


        Me.PDFPageViewCtrl1.GotoPage(pageNumber)

        SetDisplayCurrentPageNumber()

    End Sub

    Public Property WindowID As String
        Get
            Return _WindowID
        End Get
        Set(value As String)
            _WindowID = value
        End Set
    End Property

    Public Property DisplayFileFullName As String
        Get
            Return _DisplayFileFullName
        End Get
        Set(value As String)
            _DisplayFileFullName = value
        End Set
    End Property

    Public Property DisplayPage As Integer
        Get
            Return _DisplayPage
        End Get
        Set(value As Integer)
            _DisplayPage = value
        End Set
    End Property

    Public Property SubTitle As String
        Get
            Return _SubTitle
        End Get
        Set(value As String)
            _SubTitle = value
        End Set
    End Property

    Public Property WindowTitle As String
        Get
            Return _WindowTitle
        End Get
        Set(value As String)
            _WindowTitle = value
        End Set
    End Property

    Private Sub ComboBoxZoom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' [0]～[9]と[BackSpace]だけを許可
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case ControlChars.Back
                ' 何もしない
            Case Else
                ' 上記以外の場合は何もせず終了
                e.Handled = True
        End Select

    End Sub

    Private Sub ButtonKensaku_Click(sender As Object, e As EventArgs) Handles ButtonKensaku.Click

        Call ShowKensakuDialog()

    End Sub

    Private WithEvents frmKensaku As SearchDialog

    ''' <summary>
    ''' Acts as a toggle. On the first call it creates a non-modal dialog owned by this form, bound
    ''' to the page view and placed at that view's position. If the dialog is open, it is closed and
    ''' Exit Try skips the handler wiring. If it was closed before, it is disposed, so a new dialog
    ''' is built at the remembered position.
    ''' </summary>
    Private Sub ShowKensakuDialog()
        Try

            If Me.frmKensaku Is Nothing Then
                Me.frmKensaku = New SearchDialog()
                Me.frmKensaku.Owner = Me
                Me.frmKensaku.PDFViewrCtl = Me.PDFPageViewCtrl1
                Me.frmKensaku.StartPosition = FormStartPosition.Manual
                ' Converts the page view's Location to screen coordinates so the first dialog
                ' opens over the viewer area.
                Me.frmKensaku.Location = Me.PDFPageViewCtrl1.PointToScreen(Me.PDFPageViewCtrl1.Location)
                Me.frmKensaku.Show()

            Else
                If Me.frmKensaku.IsDisposed = True Then
                    Me.frmKensaku = New SearchDialog()
                    Me.frmKensaku.Owner = Me
                    Me.frmKensaku.PDFViewrCtl = Me.PDFPageViewCtrl1
                    Me.frmKensaku.StartPosition = FormStartPosition.Manual
                    Me.frmKensaku.Location = Me._frmKensaku_Location
                    Me.frmKensaku.Show()

                Else
                    frmKensaku.Close()
                    Exit Try
                End If

            End If
            ' Removing the handler before adding it keeps exactly one FormClosed subscription,
            ' however many times the dialog is rebuilt.
            RemoveHandler Me.frmKensaku.FormClosed, AddressOf Me.frmKensaku_FormClosed
            AddHandler Me.frmKensaku.FormClosed, AddressOf Me.frmKensaku_FormClosed

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the dialog's last position. The field keeps pointing at the closed form, and
    ''' ShowKensakuDialog checks IsDisposed on it to tell a closed dialog from an open one.
    ''' </summary>
    Private Sub frmKensaku_FormClosed(sender As Object, e As FormClosedEventArgs)
        RemoveHandler Me.frmKensaku.FormClosed, AddressOf Me.frmKensaku_FormClosed

        If Me.frmKensaku IsNot Nothing Then
            Me._frmKensaku_Location = Me.frmKensaku.Location

        End If

    End Sub

    ''' <summary>
    ''' After a resize, a fit mode may work out a zoom above intZoomMax. In that case the zoom is
    ''' capped and both fit radio buttons are cleared, so the view stays at the cap instead of
    ''' refitting. The guard is held through the display refresh so the zoom box and slider updates
    ''' are not fed back.
    ''' </summary>
    Private Sub PDFPageViewCtrl1_SizeChanged(sender As Object, e As EventArgs) Handles PDFPageViewCtrl1.SizeChanged
        _ViewModeChangeState = True

        If PDFPageViewZoomRationMaximum調整() Then
            'Fitはズームの最大を１００％以下にすることとした
            If Me.RadioButtonFitPage.Checked Then
                Me.RadioButtonFitPage.Checked = False
            End If

            If Me.RadioButtonFitWidth.Checked Then
                Me.RadioButtonFitWidth.Checked = False
            End If

        End If

        Call PDFZoomDisplayRefresh(PDFPageViewCtrl1.ZoomRatio)
        _ViewModeChangeState = False
    End Sub

    ''' <summary>
    ''' The caller must set _ViewModeChangeState first. sZoom must not exceed 200, and a zoom below
    ''' 10 shows as 10, because NumericUpDown.Value throws outside its Minimum and Maximum. CInt
    ''' rounds, so 149.6 shows as 150.
    ''' </summary>
    Private Sub PDFZoomDisplayRefresh(ByVal sZoom As Single)
        Me.NumericUpDownZoom.Value = CInt(Math.Max(sZoom, 10.0F))
        ' The slider position comes from the zoom through the conversion, for example zoom 55
        ' gives position 50.
        Me.TrackBar1.Value = Me.TrackBarZoomConvertFromZoomToValue(CType(sZoom, Integer))
        Me.PDFPageViewCtrl1.Refresh()
        Me.PDFPageViewCtrl1.ResumeLayout()

    End Sub

    ''' <summary>
    ''' サムネイル表示のON/OFF、サムネイル非表示時にスプリッターを連動させる
    ''' </summary>
    Private Sub CheckBoxThumnailVisible_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxThumnailVisible.CheckStateChanged

        ' Example: the user drags the splitter to 180 and hides the thumbnails, so 180 is saved;
        ' ticking the box again restores 180.
        If Me.CheckBoxThumnailVisible.Checked Then

            Me.PDFThumbnailCtrl1.Visible = True

            SplitContainerPDFViewer.SplitterDistance = intSplitterDistance          'Splitter を含んだPDFViewerのサイズ(幅）

            ' A wide, movable splitter while thumbnails are shown; when they are hidden it becomes
            ' a 1-pixel fixed line that cannot be dragged open.
            SplitContainerPDFViewer.SplitterWidth = 6

            SplitContainerPDFViewer.IsSplitterFixed = False

        Else
            Me.PDFThumbnailCtrl1.Visible = False                                    'サムネイル非表示

            intSplitterDistance = SplitContainerPDFViewer.SplitterDistance          'Splitter を含んだPDFViewerのサイズ(幅）

            SplitContainerPDFViewer.SplitterDistance = 0

            SplitContainerPDFViewer.SplitterWidth = 1

            SplitContainerPDFViewer.IsSplitterFixed = True


        End If

    End Sub

    ''' <summary>
    ''' Converts the slider position to a zoom, applies it and mirrors it into the numeric box under
    ''' the guard. Afterwards both fit radio buttons are cleared, because a manual zoom leaves fit
    ''' mode. Their CheckedChanged handlers do nothing when a button becomes unchecked.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged

        If _ViewModeChangeState Then
            Exit Sub
        End If

        Dim insValue As Integer = TrackBar1.Value

        If Not (PDFPageViewCtrl1 Is Nothing) Then

            PDFPageViewCtrl1.ZoomRatio = CType(Me.TrackBarZoomConvertFromValueToZoom(insValue), Single)

            _ViewModeChangeState = True

            ' Int truncates the zoom, so 99.1 shows as 99.
            Me.NumericUpDownZoom.Value = CType(Int(PDFPageViewCtrl1.ZoomRatio), Decimal)

            _ViewModeChangeState = False


        End If

        Me.RadioButtonFitPage.Checked = False
        Me.RadioButtonFitWidth.Checked = False

    End Sub

    ''' <summary>
    ''' Maps zoom percent to a slider position. Zooms from 10 to 100 spread linearly over positions
    ''' 0 to 100. Above 100 the divisor (intZoomMax-100)/100 is 1 when intZoomMax is 200, so the
    ''' position equals the zoom. Examples: 55 gives ((55-10)/90)*100 = 50, 150 gives 150, 250 gives
    ''' 200, and 5 gives 0.
    ''' </summary>
    Private Function TrackBarZoomConvertFromZoomToValue(ByVal intZoom As Integer) As Integer

        Dim intValue As Integer = 100

        Select Case intZoom

            Case 100
                intValue = 100
            Case Is > intZoomMax            'NumericUpDownZoom.Maximum
                intValue = intZoomMax
            Case Is > 100
                intValue = CType(((intZoom - 100) / ((intZoomMax - 100) / 100) + 100), Integer)
            Case Is < 10
                intValue = 0
            Case Else
                intValue = CType((((intZoom - 10) / 90) * 100), Integer)

        End Select

        TrackBarZoomConvertFromZoomToValue = intValue

    End Function

    ''' <summary>
    ''' Inverse of the mapping above. Position 50 gives Int(10+45) = 55, 150 gives 150, and any
    ''' negative position gives 10. The lower range truncates, so position 99 gives Int(99.1) = 99.
    ''' </summary>
    Private Function TrackBarZoomConvertFromValueToZoom(ByVal intValue As Integer) As Integer

        Dim intZoom As Integer = 100

        Select Case intValue

            Case 100
                intZoom = 100
            Case Is > 100
                intZoom = CType(((intValue - 100) / ((intZoomMax - 100) / 100) + 100), Integer)
            Case Is < 0
                intZoom = 10
            Case Else
                intZoom = CInt(Int(10 + ((intValue * 90) / 100)))

        End Select

        Return intZoom

    End Function

    ''' <summary>
    ''' PDFViewrの表示形式をPageFitにする
    ''' </summary>
    Private Sub RadioButtonFitPage_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonFitPage.CheckedChanged

        ' The handler also runs when the button is cleared elsewhere; only becoming checked
        ' switches the mode.
        If Me.RadioButtonFitPage.Checked Then

            Me.PDFPageViewCtrl1.ViewMode = AvsViewMode.AvsViewModeFitPage
            _ViewModeChangeState = True

            ' If fitting the page needs more than intZoomMax, the zoom is capped and the radio
            ' button clears itself. The nested CheckedChanged then sees Checked as False and
            ' returns.
            If PDFPageViewZoomRationMaximum調整() Then
                'Fitはズームの最大を１００％以下にすることとした
                Me.RadioButtonFitPage.Checked = False
            End If

            Call PDFZoomDisplayRefresh(PDFPageViewCtrl1.ZoomRatio)

            _ViewModeChangeState = False

        End If

    End Sub

    ''' <summary>
    ''' PDFViewrの表示形式をPageFitWidthにする
    ''' </summary>
    Private Sub RadioButtonFitWidth_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonFitWidth.CheckedChanged

        If Me.RadioButtonFitWidth.Checked Then
            ' Fit width also forces the single-page layout.
            Me.PDFPageViewCtrl1.ViewMode = AvsViewMode.AvsViewModeFitWidth
            Me.PDFPageViewCtrl1.PageLayout = AvsPageLayout.AvsPageLayoutSingle

            _ViewModeChangeState = True

            If PDFPageViewZoomRationMaximum調整() Then
                'Fitはズームの最大を１００％以下にすることとした
                Me.RadioButtonFitWidth.Checked = False
            End If

            Call PDFZoomDisplayRefresh(PDFPageViewCtrl1.ZoomRatio)

            _ViewModeChangeState = False

        End If

    End Sub

    ''' <summary>
    ''' Caps the viewer zoom at intZoomMax. It returns True only when a cap was applied, which tells
    ''' callers to leave fit mode.
    ''' </summary>
    Private Function PDFPageViewZoomRationMaximum調整() As Boolean

        Dim blnValue As Boolean = False

        If PDFPageViewCtrl1.ZoomRatio > intZoomMax Then                                     'ダイナミックMaximum となる
            PDFPageViewCtrl1.ZoomRatio = intZoomMax                                         'スライドバーもマキシマムになる
            blnValue = True

        End If

        Return blnValue

    End Function

    ''' <summary>
    ''' Handles a typed or spun zoom. Values below 10 or above intZoomMax return without touching
    ''' the viewer. Otherwise the zoom is applied, the slider follows under the guard, and both fit
    ''' radio buttons are cleared.
    ''' </summary>
    Private Sub NumericUpDownZoom_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownZoom.ValueChanged

        If _ViewModeChangeState Then
            Exit Sub
        End If

        Dim numdeci As Decimal = Me.NumericUpDownZoom.Value

        If Not (PDFPageViewCtrl1 Is Nothing) Then
            If (numdeci < CDec(10)) Then
                numdeci = CDec(10)
                Exit Sub
            ElseIf (numdeci > CDec(intZoomMax)) Then
                numdeci = CDec(intZoomMax)
                Exit Sub
            End If

            PDFPageViewCtrl1.ZoomRatio = CSng(numdeci)

            _ViewModeChangeState = True

            Me.TrackBar1.Value = TrackBarZoomConvertFromZoomToValue(CType(Int(PDFPageViewCtrl1.ZoomRatio), Integer))

            _ViewModeChangeState = False

        End If

        Me.RadioButtonFitPage.Checked = False
        Me.RadioButtonFitWidth.Checked = False

    End Sub

    ''' <summary>
    ''' The setter shows or hides the button and rebuilds the toolbar layout through
    ''' PrintVisibleChange. The getter reads the button's own Visible, which WinForms reports as
    ''' False while the form itself is not shown.
    ''' </summary>
    Public Property ButtonPrintVisible As Boolean
        Get
            Return Me.ButtonPrint.Visible
        End Get
        Set(value As Boolean)
            Me.ButtonPrint.Visible = value
            Call PrintVisibleChange(value)
        End Set
    End Property

    ''' <summary>
    ''' 印刷ボタンの表示時非表示時と連動して呼び出される、デザインモードを表示して、微妙に調整する
    ''' </summary>
    ''' <param name="blnVisible">印刷ボタンを表示するか</param>
    Private Sub PrintVisibleChange(ByVal blnVisible As Boolean)

        PanelPrintMenu.Visible = blnVisible

        ButtonPrint.Visible = blnVisible

        Me.PanelMenu.SuspendLayout()

        PanelPageCtrlMenu.SuspendLayout()

        If blnVisible Then

            Me.PanelPrintMenu.Width = 60

            With Me.RadioButtonFitWidth
                .Width = 80
                .Font = New Font("Meiryo UI", 9, FontStyle.Regular Or FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
            End With

            With Me.RadioButtonFitPage
                .Left = 90
                .Width = 80
                .Font = New Font("Meiryo UI", 9, FontStyle.Regular Or FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))

            End With

            Me.Panel_StyleMode.Width = 175

            With Me.Label2

            End With

            With Me.NumericUpDownZoom

            End With

            With Me.Label3


            End With

            With Me.TrackBar1


            End With

            With Me.CheckBoxThumnailVisible
                .Width = 100
                .Font = New Font("Meiryo UI", 9, FontStyle.Regular Or FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
            End With

            Me.Panel_Thumnail.Width = 110


            Me.ButtonKensaku.Width = 60
            Me.Panel_Kensaku.Width = 70


        Else

            Me.PanelPrintMenu.Width = 0

            With Me.RadioButtonFitWidth
                .Width = 100
                .Font = New Font("Meiryo UI", 11, FontStyle.Regular Or FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
            End With

            With Me.RadioButtonFitPage
                .Left = 110
                .Width = 100
                .Font = New Font("Meiryo UI", 11, FontStyle.Regular Or FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))

            End With

            Me.Panel_StyleMode.Width = 215

            With Me.Label2

            End With

            With Me.NumericUpDownZoom

            End With

            With Me.Label3


            End With

            With Me.TrackBar1


            End With

            With Me.CheckBoxThumnailVisible
                .Width = 114
                .Font = New Font("Meiryo UI", 11, FontStyle.Regular Or FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
            End With

            Me.Panel_Thumnail.Width = 124

            Me.ButtonKensaku.Width = 100
            Me.Panel_Kensaku.Width = 110


        End If

        Me.PanelPageCtrlMenu.ResumeLayout()
        Me.PanelMenu.ResumeLayout()

    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click

        ' Printing happens only when the control reports that the loaded document can be printed.
        If Me.PDFPageViewCtrl1.CanPrint Then
            PDFPageViewCtrl1.PrintDocument(True, "", 0, 0, 0, 0, 0, AvsPrintOrientation.AvsPrintOrientationAuto,
                                           AvsPrintPageScaleMode.AvsPrintPageScaleModeNone, True, 1, True, Nothing, 0)
        End If

    End Sub

    ''' <summary>
    ''' Each navigation button moves the view and then refreshes the page text box explicitly.
    ''' </summary>
    Private Sub ButtonFirstPage_Click(sender As Object, e As EventArgs) Handles ButtonFirstPage.Click

        PDFPageViewCtrl1.GotoFirstPage()
        SetDisplayCurrentPageNumber()

    End Sub

    Private Sub ButtonPrevPage_Click(sender As Object, e As EventArgs) Handles ButtonPrevPage.Click

        PDFPageViewCtrl1.GotoPreviousPage()
        SetDisplayCurrentPageNumber()

    End Sub

    Private Sub ButtonNextPage_Click(sender As Object, e As EventArgs) Handles ButtonNextPage.Click

        PDFPageViewCtrl1.GotoNextPage()
        SetDisplayCurrentPageNumber()

    End Sub

    Private Sub ButtonLast_Click(sender As Object, e As EventArgs) Handles ButtonLast.Click

        PDFPageViewCtrl1.GotoLastPage()
        SetDisplayCurrentPageNumber()

    End Sub

    Private Sub ButtonFitWidth_Click(sender As Object, e As EventArgs)

        PDFPageViewCtrl1.ViewMode = AvsViewMode.AvsViewModeFitWidth
        PDFPageViewCtrl1.PageLayout = AvsPageLayout.AvsPageLayoutSingle

    End Sub

    Private Sub ButtonFitPage_Click(sender As Object, e As EventArgs)

        PDFPageViewCtrl1.ViewMode = AvsViewMode.AvsViewModeFitPage

    End Sub

    ''' <summary>
    ''' The page text box's KeyPress handler suppresses the Enter character, but KeyUp still
    ''' receives Keys.Return, so Enter triggers the jump.
    ''' </summary>
    Private Sub TextBoxCurrentPage_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBoxCurrentPage.KeyUp

        Select Case e.KeyCode
            Case Keys.Return
                Call GoPage(TextBoxCurrentPage.Text)
        End Select

    End Sub

    ''' <summary>
    ''' Jumps to a typed page number; text that is not numeric is ignored.
    ''' </summary>
    Private Sub GoPage(ByVal strPageNo As String)

        If IsNumeric(strPageNo) Then

            ' The Double is clamped into the Integer range before CInt, so a long digit string
            ' such as "99999999999" does not overflow.
            Dim intPageNo As Integer = CInt(Math.Max(Math.Min(CDbl(strPageNo), Integer.MaxValue), Integer.MinValue))

            ' Out-of-range numbers are clamped to 1..PageCount and written back to the box; for
            ' example "500" on a 12-page document becomes 12, and "0" becomes 1.
            If intPageNo > PDFPageViewCtrl1.PageCount Then
                intPageNo = PDFPageViewCtrl1.PageCount
                TextBoxCurrentPage.Text = CStr(intPageNo)
            ElseIf intPageNo < 1 Then
                intPageNo = 1
                TextBoxCurrentPage.Text = CStr(intPageNo)
            End If

            PDFPageViewCtrl1.GotoPage(intPageNo)

        End If

    End Sub

    ''' <summary>
    ''' Disposes the two PDF controls created in the constructor.
    ''' </summary>
    Private Sub AHPDFViewer_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        If Not (PDFPageViewCtrl1 Is Nothing) Then
            PDFPageViewCtrl1.Dispose()
        End If

        If Not (PDFThumbnailCtrl1 Is Nothing) Then
            PDFThumbnailCtrl1.Dispose()
        End If

        RemoveHandler Me.Disposed, AddressOf AHPDFViewer_Disposed
        MyBase.Dispose()

    End Sub

    Private Sub AHPDFViewer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the document in the page view when the form closes.
        PDFPageViewCtrl1.CloseDocument()
    End Sub

    ''' <summary>
    ''' Handles Ctrl+F when the form, rather than the page view, receives the key.
    ''' </summary>
    Private Sub AHPDFViewer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F AndAlso ((e.Modifiers And Keys.Control) = Keys.Control) Then
            Me.ButtonKensaku.PerformClick()
        End If

    End Sub


    ''' <summary>
    ''' Opens PDFFilePath when it is set and the file exists, at PDFShowPage raised to at least 1,
    ''' searching PDFShowInitialKeyWord if given. Otherwise the form opens empty.
    ''' </summary>
    Private Sub AHPDFViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            If Not (String.IsNullOrWhiteSpace(_PDFFilePath)) Then
                If (File.Exists(_PDFFilePath)) Then

                    If PDFShowPage < 1 Then
                        PDFShowPage = 1
                    End If

                    Call ShowPDF(_PDFFilePath, PDFShowPage, Me.PDFShowInitialKeyWord)
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Public Property PDFFilePath As String
        Get
            Return _PDFFilePath
        End Get
        Set(value As String)
            _PDFFilePath = value
        End Set
    End Property

    ''' <summary>
    ''' Opens the file only when nothing is loaded or the path differs, so calling again with the
    ''' same file just moves the page. An OpenDocument result of 0 means success; only then are the
    ''' page count label and the zoom box refreshed. The title is set in every case, and the page is
    ''' clamped and shown.
    ''' </summary>
    Public Sub ShowPDF(ByVal strFilePath As String, ByVal intViewPageNumber As Integer)
        '指定のPDF表示を実行

        Dim hresult As Integer

        If String.IsNullOrWhiteSpace(PDFPageViewCtrl1.DocumentPath) OrElse (strFilePath <> PDFPageViewCtrl1.DocumentPath) Then

            hresult = PDFPageViewCtrl1.OpenDocument(strFilePath, "")

            If hresult = 0 Then
                PDFPageViewCtrl1.Focus()
                LabelTotalPageCount.Text = CStr(PDFPageViewCtrl1.PageCount)

                _ViewModeChangeState = True
                ' A fitted zoom below 10 shows as 10, because NumericUpDown.Value throws outside its
                ' range.
                Me.NumericUpDownZoom.Value = CInt(Math.Max(PDFPageViewCtrl1.ZoomRatio, 10.0F))
                _ViewModeChangeState = False

            End If

        End If

        Call SetWindowsTitle()

        ' For example, 0 becomes 1, and 40 on a 12-page document becomes 12.
        If intViewPageNumber > PDFPageViewCtrl1.PageCount Then
            intViewPageNumber = PDFPageViewCtrl1.PageCount
        ElseIf intViewPageNumber < 1 Then
            intViewPageNumber = 1
        End If

        PDFPageViewCtrl1.GotoPage(intViewPageNumber)
        Call SetDisplayCurrentPageNumber()

    End Sub

    ''' <summary>
    ''' Shows the file as above, then searches for Keyword starting at the requested page and leaves
    ''' the view on that page.
    ''' </summary>
    Public Sub ShowPDF(ByVal strFilePath As String, ByVal intViewPageNumber As Integer, ByVal Keyword As String)

        Call ShowPDF(strFilePath, intViewPageNumber)

        ' The parameter is clamped again because the overload called above clamped only its own
        ' ByVal copy.
        If intViewPageNumber > PDFPageViewCtrl1.PageCount Then
            intViewPageNumber = PDFPageViewCtrl1.PageCount
        ElseIf intViewPageNumber < 1 Then
            intViewPageNumber = 1
        End If

        If Not (String.IsNullOrWhiteSpace(Keyword)) Then

            ' The search begins at the requested page rather than at the page the view happens to
            ' show.
            Me.PDFPageViewCtrl1.SearchStartPage = intViewPageNumber
            Me.PDFPageViewCtrl1.TextSelectedColor = _seachtextColor

            ' Keywordが見つかった場合
            If PDFPageViewCtrl1.Search(Keyword, True, False, False, False) Then

                ' PDFページ監査色に従うと、検索結果を黄色ハイライトして見にくくなるので
                ' ここでキーワードをハイライトする
                If (PDFPageViewCtrl1.CurrentPageNumber <> intViewPageNumber) Then
                    PDFPageViewCtrl1.GotoPage(intViewPageNumber)
                    Call SetDisplayCurrentPageNumber()
                End If

            Else
                ' With no hit, the requested page is still shown.
                PDFPageViewCtrl1.GotoPage(intViewPageNumber)
                Call SetDisplayCurrentPageNumber()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Example: with WindowTitle empty and DisplayFileFullName ending in a.pdf, the title becomes
    ''' "a.pdf" followed by SubTitle. When neither is set, the title is just the subtitle.
    ''' </summary>
    Private Sub SetWindowsTitle()

        If String.IsNullOrEmpty(WindowTitle) Then
            'WindowsTitleに情報が無い時、PDF情報のファイルフルネームよりファイル名を入れる
            Me.Text = Path.GetFileName(DisplayFileFullName)
        Else
            'WindowsTitleに情報が有れば、その情報を入れる
            Me.Text = Me.WindowTitle
        End If
        'サブタイトルを付加する
        Me.Text = Me.Text & Me.SubTitle

    End Sub


    ''' <summary>
    ''' Compares against _PDFFilePath rather than the control's DocumentPath. For the same file it
    ''' only moves to the clamped page, and only when that differs from the current page. For a new
    ''' file it stores the path and calls ShowPDF.
    ''' </summary>
    Public Sub ShowRefresh(ByVal strFilePath As String, ByVal intViewPageNumber As Integer)

        If Me._PDFFilePath = strFilePath Then
            '**with 初期検索 複数の同一ファイルのPDFファイル対応（設計書一覧からPDFファイルを変えずに検索をする場合
            If intViewPageNumber > Me.PDFPageViewCtrl1.PageCount Then
                intViewPageNumber = Me.PDFPageViewCtrl1.PageCount
            ElseIf intViewPageNumber < 1 Then
                intViewPageNumber = 1
            End If

            If intViewPageNumber <> Me.PDFPageViewCtrl1.CurrentPageNumber Then

                Me.PDFPageViewCtrl1.GotoPage(intViewPageNumber)

                SetDisplayCurrentPageNumber()

            End If

        Else
            ' The path is stored first, so the next call with the same file takes the quick
            ' page-only branch.
            _PDFFilePath = strFilePath
            Call ShowPDF(strFilePath, intViewPageNumber)
        End If

    End Sub


    ''' <summary>
    ''' Keyword variant of the above. For the same file with a blank keyword on the current page, it
    ''' returns without touching the page text box. Otherwise it searches from the requested page,
    ''' returns to that page, and refreshes the text box once at the end.
    ''' </summary>
    Public Sub ShowRefresh(ByVal strFilePath As String, ByVal intViewPageNumber As Integer, ByVal strKeyWord As String)

        If Me._PDFFilePath = strFilePath Then
            '**with 初期検索 複数の同一ファイルのPDFファイル対応（設計書一覧からPDFファイルを変えずに検索をする場合

            If intViewPageNumber > Me.PDFPageViewCtrl1.PageCount Then
                intViewPageNumber = Me.PDFPageViewCtrl1.PageCount
            ElseIf intViewPageNumber < 1 Then
                intViewPageNumber = 1
            End If

            ' 検索キーワードが空文字列の場合

            If String.IsNullOrWhiteSpace(strKeyWord) Then

                If Me.PDFPageViewCtrl1.CurrentPageNumber <> intViewPageNumber Then

                    Me.PDFPageViewCtrl1.GotoPage(intViewPageNumber)

                Else
                    Exit Sub
                End If

            Else

                Me.PDFPageViewCtrl1.SearchStartPage = intViewPageNumber

                With Me.PDFPageViewCtrl1

                    ' The colour is assigned only when it differs from the search colour.
                    If Not (.TextSelectedColor = _seachtextColor) Then
                        .TextSelectedColor = _seachtextColor
                    End If
                    ' 検索を実行して、見つかったなら
                    If (.Search(strKeyWord, True, False, False, False)) Then

                        ' PDFページ監査色に従うと、検索結果を黄色ハイライトして見にくくなるので
                        ' ここでキーワードをハイライトする
                        If (.CurrentPageNumber <> intViewPageNumber) Then
                            .GotoPage(intViewPageNumber)
                        End If

                    Else
                        .GotoPage(intViewPageNumber)

                    End If
                End With

            End If
            SetDisplayCurrentPageNumber()

        Else
            _PDFFilePath = strFilePath
            Call ShowPDF(strFilePath, intViewPageNumber, strKeyWord)

        End If

    End Sub

    ''' <summary>
    ''' Clears the current selection, including a keyword highlight left by a search; exceptions
    ''' reach the caller.
    ''' </summary>
    Public Sub SearchClear()

        Try
            '全地検索クリア
            Me.PDFPageViewCtrl1.ClearSelect()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Public ReadOnly Property PDFCurrentPage As Integer
        Get

            Return PDFPageViewCtrl1.CurrentPageNumber

        End Get
    End Property

    Public Property PDFShowPage As Integer
        Get
            Return _PDFShowPage
        End Get
        Set(value As Integer)
            _PDFShowPage = value
        End Set
    End Property

    ''' <summary>
    ''' The text box mirrors the control's current page; it is called after each page move made in
    ''' this form.
    ''' </summary>
    Private Sub SetDisplayCurrentPageNumber()
        Me.TextBoxCurrentPage.Text = CStr(Me.PDFCurrentPage)

    End Sub

    Public Property PDFShowInitialKeyWord As String
        Get
            Return _PDFShowInitialKeyWord
        End Get
        Set(value As String)
            _PDFShowInitialKeyWord = value
        End Set
    End Property

    ''' <summary>
    ''' Both rotation buttons share this handler: the left button passes 270 and the right button
    ''' passes 90 to RotatePages. The current page is read first and reapplied through GoPage, so
    ''' after the rotation the view returns to the page the user was on.
    ''' </summary>
    Private Sub Button_Rot_Click(sender As Object, e As EventArgs) Handles _
        Button_RotR.Click, Button_RotL.Click

        Me.PDFPageViewCtrl1.SuspendLayout()

        Dim intPage As Integer = Me.PDFPageViewCtrl1.CurrentPageNumber
        Dim intAngle As Integer

        If sender Is Me.Button_RotL Then
            intAngle = 270

        Else
            intAngle = 90

        End If

        Me.PDFPageViewCtrl1.RotatePages(-1, intAngle)

        Call Me.GoPage(CStr(intPage))

        Me.PDFPageViewCtrl1.ResumeLayout()

    End Sub


    ''' <summary>
    ''' Only digits and Backspace reach the box, so GoPage normally sees plain digit strings.
    ''' </summary>
    Private Sub TextBoxCurrentPage_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBoxCurrentPage.KeyPress

        ' [0]～[9]と[BackSpace]だけを許可
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case ControlChars.Back
                ' 何もしない
            Case Else
                ' 上記以外の場合は何もせず終了
                e.Handled = True
        End Select

    End Sub


    ''' <summary>
    ''' With True, the hide-annotations flag is OR-ed into the CtrlStyle of both PDF controls,
    ''' leaving the other style bits as they are. A control that is Nothing is skipped.
    ''' </summary>
    Public Sub Set注釈非表示(blnInvisible As Boolean)


        Try
            'PDF全体設定
            If Not (PDFPageViewCtrl1 Is Nothing) Then

                If (blnInvisible) Then
                    PDFPageViewCtrl1.CtrlStyle = PDFPageViewCtrl1.CtrlStyle Or AvsCtrlStyle.AvsCtrlStyleHideAnnotations
                Else
                    PDFPageViewCtrl1.CtrlStyle = PDFPageViewCtrl1.CtrlStyle Xor AvsCtrlStyle.AvsCtrlStyleHideAnnotations
                End If

            End If

            If Not (PDFThumbnailCtrl1 Is Nothing) Then
                If (blnInvisible) Then
                    PDFThumbnailCtrl1.CtrlStyle = PDFThumbnailCtrl1.CtrlStyle Or AvsCtrlStyle.AvsCtrlStyleHideAnnotations
                Else
                    PDFThumbnailCtrl1.CtrlStyle = PDFThumbnailCtrl1.CtrlStyle Xor AvsCtrlStyle.AvsCtrlStyleHideAnnotations
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub AHPDFViewer_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave

        'ボタンアップの処理が前後してしまうと、アップが検知されない事象が発生している時の処理

        Try

            If sender Is PDFPageViewCtrl1 Then
                'ここで前後する処理を調整

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub AHPDFViewer_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp

        Try

            If sender Is PDFPageViewCtrl1 Then


                Select Case e.Button
                    Case MouseButtons.None   'ショートカットメニューかからの矩形

                    Case MouseButtons.Left   '通常の矩形表示

                    Case MouseButtons.Right  'PDFUCマウスアップで、右クリックイベントの発生

                End Select


            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Page count of the document loaded in the page view.
    ''' </summary>
    Public Function MaxPageCount() As Integer

        Return PDFPageViewCtrl1.PageCount

    End Function

    ''' <summary>
    ''' Prepares the page view for MakeBmpPage and MakeJpegPage. A missing file raises
    ''' ArgumentException. The file is opened only when it is not already loaded, and the view is
    ''' switched to fit page.
    ''' </summary>
    Public Sub LoadPDFileForImageFileExport(strFilePath As String)

        Dim hresult As Integer

        If Not (File.Exists(strFilePath)) Then
            Throw New ArgumentException("指定のファイルは存在しません。")

        End If

        If String.IsNullOrWhiteSpace(PDFPageViewCtrl1.DocumentPath) OrElse (strFilePath <> PDFPageViewCtrl1.DocumentPath) Then

            hresult = PDFPageViewCtrl1.OpenDocument(strFilePath, "")

            If hresult = 0 Then
                PDFPageViewCtrl1.Focus()
                LabelTotalPageCount.Text = CStr(PDFPageViewCtrl1.PageCount)

                _ViewModeChangeState = True
                Me.NumericUpDownZoom.Value = CInt(Math.Max(PDFPageViewCtrl1.ZoomRatio, 10.0F))
                _ViewModeChangeState = False

            End If

        End If

        With Me.PDFPageViewCtrl1

            .ViewMode = AvsViewMode.AvsViewModeFitPage            'ビューモード

            .CtrlStyle = .CtrlStyle Xor AvsCtrlStyle.AvsCtrlStyleHideTextAnnotations

        End With

    End Sub

    ''' <param name="intPage">書き出しページ</param>
    ''' <param name="strOutputPath">出力先のフルファイルパス</param>
    Public Function MakeBmpPage(ByVal intPage As Integer, ByVal strOutputPath As String) As Boolean

        Dim intSaveResolution As Integer = 300
        Dim strSaveZoomSize As String = "1"
        ' The bitmap size limit is derived from the page height: a height of 8420 gives 8420/15 =
        ' 561.33, then adding 0.5 and applying CInt gives 562.
        Dim intMaxSizeOfBitmap As Integer = CInt(PDFPageViewCtrl1.GetPageHeight(intPage) / 15 + 0.5)
        Dim sizeImageColor As AvsImageColor = AvsImageColor.AvsImageColor24BPP
        Dim pagerect As Rectangle = Rectangle.Empty


        ' Returns the control's own success result for writing the BMP to strOutputPath.
        If (PDFPageViewCtrl1.MakeBmpPage(intPage, intSaveResolution, strSaveZoomSize, intMaxSizeOfBitmap,
                                     sizeImageColor, pagerect, strOutputPath)) = True Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <param name="intPage">書き出しページ</param>
    ''' <param name="strOutputPath">出力先のフルファイルパス</param>
    ''' <param name="DPI">dpi設定</param>
    Public Function MakeJpegPage(ByVal intPage As Integer, ByVal strOutputPath As String, ByVal DPI As Integer) As Boolean

        Dim intSaveResolution As Integer = DPI
        Dim strSaveZoomSize As String = "100%"
        ' Four times the BMP limit, for example 562 * 4 = 2248; the resolution comes from DPI and
        ' the JPEG quality is fixed at 100.
        Dim intMaxSizeOfBitmap As Integer = CInt((PDFPageViewCtrl1.GetPageHeight(intPage) / 15) + 0.5) * 4
        Dim sizeImageColor As AvsImageColor = AvsImageColor.AvsImageColor24BPP
        Dim pagerect As Rectangle = Rectangle.Empty
        Dim nQuality As Integer = 100


        If (PDFPageViewCtrl1.MakeJpegPage(intPage, intSaveResolution, strSaveZoomSize, intMaxSizeOfBitmap,
                                      sizeImageColor, nQuality, pagerect, strOutputPath)) = True Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' DefaultValue True matches the field's initial value, so the designer writes this property
    ''' only when it is set to False.
    ''' </summary>
    <DefaultValue(GetType(Boolean), "True")>
    Public Property ButtonRotationVisible As Boolean
        Get
            Return _ButtonRotationVisible
        End Get
        Set(value As Boolean)
            _ButtonRotationVisible = value
            Me.Panel_Rotation.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Starts True; Panel_Rotation's visibility changes only through the property setter.
    ''' </summary>
    Dim _ButtonRotationVisible As Boolean = True

End Class
