' Builds, sizes, clears and looks up a grid of thumbnail cells shown in a FlowLayoutPanel next to
' a photo tree. CtlMakeAll creates 25 numbered cell sets from a start number. Each set is a hidden
' message label plus a framed panel holding a button, a text box, two labels, two check boxes and
' a picture box. SetflpIndex puts them in label–frame order, and CtlResize later sizes and places
' them from layout strings in m_dicPointSize. Every later access goes through CtlHairetu, which
' finds controls by name in allControl, or in allControl_selected for numbers of 1000 and above,
' so those arrays must be filled first, for example with GetAllControls.
Option Strict Off
Imports FenleTra.Common.SkCommon
Imports FenleTra.Common

Partial Public Class skTreeviewClaClass


    ''' <summary>
    ''' 縦スクロールバーの再設定
    ''' </summary>
    ''' <param name="VScroll"></param>
    ''' <param name="SNW"></param>
    ''' <param name="intYososu"></param>
    ''' <remarks></remarks>
    Public Sub Scrollver_int(ByRef VScroll As VScrollBar, ByVal SNW As SNwind, ByVal intYososu As Integer)
        ' Scrolling works in rows: one arrow step moves one row, and one page step moves the
        ' number of visible rows (intTate).
        VScroll.SmallChange = 1
        VScroll.LargeChange = SNW.intTate
        If IsNumeric(intYososu) = False Then
            intYososu = 0
        End If
        ' Rows needed are Int(count / columns) + 1. For example, 37 items in 5 columns give
        ' Int(7.4) + 1 = 8 rows. The +1 is added even when the count divides evenly, so 10 items
        ' in 5 columns give 3. If that fits in the visible rows (12 items, 5 columns: 3 ≤ 4),
        ' Maximum stays 1 and there is nothing to scroll.
        If Int(intYososu / SNW.intYoko) + 1 <= SNW.intTate Then
            VScroll.Maximum = 1
        Else
            ' With WinForms scroll bars, the user can only reach Maximum - LargeChange + 1, so
            ' Maximum 8 with 4 visible rows lets the top row go to 5.
            VScroll.Maximum = Int(intYososu / SNW.intYoko) + 1
        End If
        ' Both bounds start at 1, and the position returns to the first row each time the bar is
        ' set up again.
        VScroll.Minimum = 1
        VScroll.Value = 1
    End Sub

    ''' <summary>
    ''' resize
    ''' </summary>
    ''' <param name="DicPrm"></param>
    ''' <param name="strYoso"></param>
    ''' <param name="dicYosokey"></param>
    ''' <param name="tv"></param>
    ''' <param name="flp"></param>
    ''' <param name="VScroll"></param>
    ''' <param name="SNW"></param>
    ''' <param name="strRootPath"></param>
    ''' <remarks></remarks>
    Public Sub CtlResize(ByRef DicPrm As Dictionary(Of String, String), ByRef strYoso(,) As String, ByRef dicYosokey As Dictionary(Of String, String), ByRef tv As TreeView, ByVal flp As FlowLayoutPanel, ByRef VScroll As VScrollBar, ByVal SNW As SNwind, ByVal strRootPath As String)

        'リサイズ中にする
        m_bolResizeF = True

        ' The highest cell offset handled is 24, so offsets 0 to 24 give 25 cells per start
        ' number, matching the 25 sets CtlMakeSumNail builds.
        Const intMxYoso As Integer = 24

        Dim intSize As Integer = flp.Width
        Dim intHeight As Integer = flp.Height

        '間隔
        Const intKankaku As Integer = 10
        ' Each row is charged twice the horizontal gap (20) in the height formulas below.
        Const intYKankaku As Integer = intKankaku * 2

        ' Index 0 to 3 hold cell sizes for 5, 4, 3 and 2 cells across, and SNW.intSoeji picks one.
        ' Each width is the panel width less the gaps, divided by the cell count. Each height is
        ' the panel height less 20 per row and one extra 10, divided by the row count. For a
        ' 1000×800 panel at index 0: width (1000-40)/5 = 192, height (800-100-10)/5 = 138. The
        ' Double from "/" is rounded to Integer on assignment.
        Dim intWA(3) As Integer
        Dim intHA(3) As Integer
        intWA(0) = (intSize - intKankaku * 4) / 5
        intHA(0) = (intHeight - intYKankaku * 5 - intKankaku * 1) / 5

        intWA(1) = (intSize - intKankaku * 3) / 4
        intHA(1) = (intHeight - intYKankaku * 4 - intKankaku * 1) / 4

        intWA(2) = (intSize - intKankaku * 3) / 3
        intHA(2) = (intHeight - intYKankaku * 3 - intKankaku * 1) / 3

        intWA(3) = (intSize - intKankaku * 2) / 2
        intHA(3) = (intHeight - intYKankaku * 2 - intKankaku * 1) / 2

        ' Offsets are how far the computed cell exceeds the configured panel size in the
        ' "<index>_panel1" entry; for example, cell width 192 against a configured 170 gives 22.
        ' The child setters use them to move controls down and enlarge the picture box, so extra
        ' space goes to the image. A missing key throws KeyNotFoundException.
        Dim intXOff As Integer = intWA(SNW.intSoeji) - dalviLin.PrmGet(m_dicPointSize(SNW.intSoeji.ToString & LCase("_panel1")), "width", ",")
        Dim intYOff As Integer = intHA(SNW.intSoeji) - dalviLin.PrmGet(m_dicPointSize(SNW.intSoeji.ToString & LCase("_panel1")), "height", ",")

        For intY As Integer = 0 To SNW.intTate - 1
            For intX As Integer = 0 To SNW.intYoko - 1
                ' Cells are numbered row by row from the start number: with 5 across and start 0,
                ' row 1 column 2 is cell 7.
                Dim intEqualpoint As Integer = SNW.intYoko * intY + intX + SNW.intKaishi
                Dim strpCnt As String = ""
                ' Start numbers of 1000 and above use layout entries with "s" after the layout
                ' index, e.g. "0s_button1" instead of "0_button1".
                If SNW.intKaishi >= 1000 Then
                    strpCnt = "S"
                Else
                    strpCnt = ""
                End If
                newButton1Set(CtlHairetu("Pbutton1", intEqualpoint), intXOff, intYOff, SNW.intSoeji, strpCnt & "_button1")
                newTextBox1Set(CtlHairetu("PText1", intEqualpoint), intXOff, intYOff, SNW.intSoeji, strpCnt & "_text1")
                newLabel1Set(CtlHairetu("Plabel1", intEqualpoint), intXOff, intYOff, SNW.intSoeji, strpCnt & "_label1")
                newLabel2Set(CtlHairetu("Plabel2", intEqualpoint), intXOff, intYOff, SNW.intSoeji, strpCnt & "_label2")
                newCheckBox1Set(CtlHairetu("Pcheck1", intEqualpoint), intXOff, intYOff, SNW.intSoeji, strpCnt & "_check1")
                newCheckBox2Set(CtlHairetu("Pcheck2", intEqualpoint), intXOff, intYOff, SNW.intSoeji, strpCnt & "_check2")
                newPictureBoxSet(CtlHairetu("Pimage1", intEqualpoint), intXOff, intYOff, SNW.intSoeji, strpCnt & "_picture1")
                ' The frame takes the computed cell size, while its children keep their configured
                ' positions plus the offsets.
                newpanelSet(CtlHairetu("PFrame1", intEqualpoint), intWA(SNW.intSoeji), intHA(SNW.intSoeji))

                ' The message label is shown only when the layout has a single row.
                newLabelPSet(CtlHairetu("labelP", intEqualpoint), SNW.intTate, SNW.intSoeji)

            Next
        Next
        ' Frames past the visible cells are hidden up to offset 24; a 4×5 layout hides offsets 20
        ' to 24.
        For intCnt As Integer = SNW.intTate * SNW.intYoko To intMxYoso
            CtlHairetu("PFrame1", intCnt + SNW.intKaishi).Visible = False
        Next intCnt

        ' The event flag is cleared here as well as at the end of TreeView1AfterCheck.
        m_intEventF = 0

        ' Content is redrawn only when a tree node is selected; -100 is passed as given to
        ' VScrollValueChanged.
        If tv.SelectedNode Is Nothing = False Then
            VScrollValueChanged(tv, flp, VScroll, strYoso, -100, SNW, strRootPath)
        End If

        ' The resize flag raised at the start is lowered only after every cell and the redraw are
        ' done, so m_bolResizeF reads True for the whole resize.
        m_bolResizeF = False

    End Sub
    ''' <summary>
    ''' Builds the 25 cell sets for start number intkaishi; GetAllControls must then collect them
    ''' before CtlHairetu can find them.
    ''' </summary>
    Public Sub CtlMakeAll(ByRef frm As Form, ByRef flp As FlowLayoutPanel, ByVal intkaishi As Integer)
        CtlMakeSumNail(frm, flp, intkaishi)
    End Sub
    Private Sub CtlMakeSumNail(ByRef frm As Form, ByRef flp As FlowLayoutPanel, ByVal intKaishi As Integer)
        ' Arrays with upper bound 24 hold 25 elements, one for each j from intKaishi to intKaishi
        ' + 24.
        Dim intMaxShasin As Integer = 24
        Dim label1(intMaxShasin) As Label
        Dim button1(intMaxShasin) As Button
        Dim text1(intMaxShasin) As TextBox
        Dim label2(intMaxShasin) As Label
        Dim label3(intMaxShasin) As Label
        Dim check1(intMaxShasin) As CheckBox
        Dim check2(intMaxShasin) As CheckBox
        Dim pictureBox1(intMaxShasin) As PictureBox
        Dim Frame1(intMaxShasin) As Panel

        ' Names end with j in six digits via "00000#"; j = 1003 gives "PFrame1001003", the same
        ' form CtlHairetu and SetflpIndex build.
        For j As Integer = intKaishi To intKaishi + intMaxShasin
            Dim Cnt As Integer = j - intKaishi

            button1(Cnt) = New Button()
            button1(Cnt).Name = "Pbutton1" & Format(j, "00000#")
            button1(Cnt).Text = "Pbutton1" & Format(j, "00000#")
            ' Sizes and positions here are placeholders that CtlResize replaces from the layout
            ' entries.
            button1(Cnt).Size = New System.Drawing.Size(30, 30)
            button1(Cnt).Location = New System.Drawing.Point(Cnt * 30, 30)

            text1(Cnt) = New TextBox()
            text1(Cnt).Name = "PText1" & Format(j, "00000#")
            text1(Cnt).Text = "PText1" & Format(j, "00000#")
            text1(Cnt).Size = New System.Drawing.Size(30, 30)
            text1(Cnt).Location = New System.Drawing.Point(Cnt * 30, 60)

            ' label2 and label3 are named PLabel1 and PLabel2; CtlHairetu ignores case, so lookups
            ' for "Plabel1" and "Plabel2" find them.
            label2(Cnt) = New Label()
            label2(Cnt).Name = "PLabel1" & Format(j, "00000#")
            label2(Cnt).Text = "PLabel1" & Format(j, "00000#")
            label2(Cnt).Size = New System.Drawing.Size(30, 30)
            label2(Cnt).Location = New System.Drawing.Point(Cnt * 30, 110)

            label3(Cnt) = New Label()
            label3(Cnt).Name = "PLabel2" & Format(j, "00000#")
            label3(Cnt).Text = "PLabel2" & Format(j, "00000#")
            label3(Cnt).Size = New System.Drawing.Size(30, 30)
            label3(Cnt).Location = New System.Drawing.Point(Cnt * 30, 160)

            check1(Cnt) = New CheckBox()
            check1(Cnt).Name = "PCheck1" & Format(j, "00000#")
            check1(Cnt).Text = "PCheck1" & Format(j, "00000#")
            check1(Cnt).Size = New System.Drawing.Size(30, 30)
            check1(Cnt).Location = New System.Drawing.Point(Cnt * 30, 210)

            check2(Cnt) = New CheckBox()
            check2(Cnt).Name = "PCheck2" & Format(j, "00000#")
            check2(Cnt).Text = "PCheck2" & Format(j, "00000#")
            check2(Cnt).Size = New System.Drawing.Size(30, 30)
            check2(Cnt).Location = New System.Drawing.Point(Cnt * 30, 260)

            pictureBox1(Cnt) = New PictureBox()
            pictureBox1(Cnt).Name = "PImage1" & Format(j, "00000#")
            pictureBox1(Cnt).Text = "PImage1" & Format(j, "00000#")
            pictureBox1(Cnt).Size = New System.Drawing.Size(30, 30)
            pictureBox1(Cnt).Location = New System.Drawing.Point(Cnt * 30, 310)

            Frame1(Cnt) = New Panel()
            Frame1(Cnt).Name = "PFrame1" & Format(j, "00000#")
            Frame1(Cnt).Text = "PFrame1" & Format(j, "00000#")
            Frame1(Cnt).Size = New System.Drawing.Size(30, 30)
            Frame1(Cnt).BorderStyle = BorderStyle.Fixed3D
            Frame1(Cnt).BackColor = Color.DarkGray
            Frame1(Cnt).Controls.Add(button1(Cnt))
            Frame1(Cnt).Controls.Add(text1(Cnt))
            Frame1(Cnt).Controls.Add(label2(Cnt))
            Frame1(Cnt).Controls.Add(label3(Cnt))
            Frame1(Cnt).Controls.Add(check1(Cnt))
            Frame1(Cnt).Controls.Add(check2(Cnt))
            Frame1(Cnt).Controls.Add(pictureBox1(Cnt))
            ' Each hidden LabelP label is added to the panel just before its frame, so the flow
            ' order alternates label, frame for every cell.
            label1(Cnt) = New Label()

            label1(Cnt).Name = "LabelP" & Format(j, "00000#")
            label1(Cnt).Text = "LabelP" & Format(j, "00000#")
            label1(Cnt).Size = New System.Drawing.Size(30, 30)
            label1(Cnt).Location = New System.Drawing.Point(Cnt * 30, 10)
            label1(Cnt).Visible = False
            flp.Controls.Add(label1(Cnt))

            flp.Controls.Add(Frame1(Cnt))
        Next
        ' Resumes the form's layout without forcing an immediate layout pass.
        frm.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Puts LabelP of offset i at child index 2i and its frame at 2i+1 for the 25 cells of a start
    ''' number. ToString("000000") gives the same six-digit names as Format(j, "00000#"), and Item
    ''' looks the name up in the panel's own child list.
    ''' </summary>
    Public Sub SetflpIndex(ByRef flp As FlowLayoutPanel, ByVal intKaishi As Integer)
        For i As Integer = 0 To 24
            flp.Controls.SetChildIndex(flp.Controls.Item("LabelP" & (i + intKaishi).ToString("000000")), i * 2)
            flp.Controls.SetChildIndex(flp.Controls.Item("PFrame1" & (i + intKaishi).ToString("000000")), i * 2 + 1)
        Next
        flp.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Height comes from the "&lt;index&gt;_labelp" entry. The text tells the user that clicking a
    ''' folder or file name in the photo tree on the left shows photos here.
    ''' </summary>
    Private Sub newLabelPSet(ByRef control As Label, ByVal intCntTate As Integer, ByVal intSoeji As Integer)
        Dim strName As String = "_labelP"
        strName = LCase(strName)
        If intCntTate = 1 Then
            control.Visible = True
            control.Text = "左写真ツリーのフォルダー名またはファイル名をクリックするとここに写真が表示されます。"
        Else
            control.Visible = False
        End If
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",")
    End Sub
    Private Sub newpanelSet(ByRef panel1 As Panel, ByVal intWidth As Integer, ByVal intHeight As Integer)
        panel1.Visible = True
        panel1.Width = intWidth
        panel1.Height = intHeight
    End Sub
    ''' <summary>
    ''' This setter and the four that follow it read left, top, width, height and text from the
    ''' "&lt;index&gt;&lt;prefix&gt;_&lt;name&gt;" entry, e.g. "2_button1", through dalviLin.PrmGet
    ''' with a comma separator. Values are converted to each property's type at run time under
    ''' Option Strict Off. Only Top is shifted, by intYOff, so the control moves down when the cell
    ''' is taller than configured.
    ''' </summary>
    Private Sub newButton1Set(ByRef control As Button, ByVal intXOff As Integer, ByVal intYOff As Integer, ByVal intSoeji As Integer, ByVal strName As String)
        strName = LCase(strName)
        control.Visible = True
        control.Left = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "left", ",")
        control.Top = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "top", ",") + intYOff
        control.Width = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "width", ",")
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",")
        control.Text = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "text", ",")
    End Sub

    Private Sub newTextBox1Set(ByRef control As TextBox, ByVal intXOff As Integer, ByVal intYOff As Integer, ByVal intSoeji As Integer, ByVal strName As String)
        strName = LCase(strName)
        control.Visible = True
        ' Text boxes also get a fixed coral back colour, and the two label setters below use brown
        ' and dark green.
        control.BackColor = Color.Coral
        control.Left = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "left", ",")
        control.Top = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "top", ",") + intYOff
        control.Width = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "width", ",")
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",")
        control.Text = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "text", ",")
    End Sub

    Private Sub newLabel1Set(ByRef control As Label, ByVal intXOff As Integer, ByVal intYOff As Integer, ByVal intSoeji As Integer, ByVal strName As String)
        strName = LCase(strName)
        control.Visible = True
        control.BackColor = Color.Brown
        control.Left = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "left", ",")
        control.Top = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "top", ",") + intYOff
        control.Width = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "width", ",")
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",")
        control.Text = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "text", ",")
    End Sub

    Private Sub newLabel2Set(ByRef control As Label, ByVal intXOff As Integer, ByVal intYOff As Integer, ByVal intSoeji As Integer, ByVal strName As String)
        strName = LCase(strName)
        control.Visible = True
        control.BackColor = Color.DarkGreen
        control.Left = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "left", ",")
        control.Top = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "top", ",") + intYOff
        control.Width = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "width", ",")
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",")
        control.Text = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "text", ",")
    End Sub
    Private Sub newCheckBox1Set(ByRef control As CheckBox, ByVal intXOff As Integer, ByVal intYOff As Integer, ByVal intSoeji As Integer, ByVal strName As String)
        strName = LCase(strName)
        control.Visible = True
        control.Left = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "left", ",")
        control.Top = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "top", ",") + intYOff
        control.Width = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "width", ",")
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",")
        control.Text = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "text", ",")
    End Sub
    Private Sub newCheckBox2Set(ByRef control As CheckBox, ByVal intXOff As Integer, ByVal intYOff As Integer, ByVal intSoeji As Integer, ByVal strName As String)
        strName = LCase(strName)
        control.Visible = True
        control.Left = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "left", ",")
        control.Top = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "top", ",") + intYOff
        control.Width = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "width", ",")
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",")
        control.Text = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "text", ",")
        ' Enabled is read from the layout entry as well; a value that cannot convert to Boolean
        ' throws InvalidCastException.
        control.Enabled = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "Enabled", ",")
    End Sub


    'picturebox
    Private Sub newPictureBoxSet(ByRef control As PictureBox, ByVal intXOff As Integer, ByVal intYOff As Integer, ByVal intSoeji As Integer, ByVal strName As String)
        ' Unlike the other setters, the picture box keeps its configured position and grows by
        ' both offsets. With 22 extra pixels across and 15 down, a configured 150×100 box becomes
        ' 172×115.
        strName = LCase(strName)
        control.Visible = True
        control.Left = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "left", ",")
        control.Top = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "top", ",")
        control.Width = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "width", ",") + intXOff
        control.Height = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "height", ",") + intYOff
        control.Text = dalviLin.PrmGet(m_dicPointSize(intSoeji.ToString & strName), "text", ",")
    End Sub
    ''' <summary>
    ''' Finds a control by name plus six-digit number, ignoring case, by a linear scan of
    ''' allControl, or of allControl_selected for numbers of 1000 and above. It returns Object so
    ''' callers can use members such as Image or Checked late-bound. If nothing matches, it shows a
    ''' message that GetAllControls(Me) must first fill allControl and returns Nothing. A caller
    ''' that then uses the result fails with NullReferenceException.
    ''' </summary>
    Public Function CtlHairetu(ByVal strName As String, ByVal index As Integer) As Object
        strName = strName & Format(index, "00000#")
        CtlHairetu = Nothing
        Dim ctl() As Control

        If index >= 1000 Then
            ctl = allControl_selected
        Else
            ctl = allControl
        End If

        For Each con As Control In ctl
            If LCase(con.Name) = LCase(strName) Then
                CtlHairetu = con
                Exit Function
            End If
        Next
        MsgBox("指定のコントロール" & strName & "が見つかりません。事前に GetAllControls(Me)を使用して　allControlにフォーム上の全てのコントロールを追加しておく必要があります。　")
        CtlHairetu = Nothing
    End Function

    ''' <summary>
    ''' Collects every descendant of top depth first, each control before its own children, and
    ''' returns them as a Control array; top itself is not included.
    ''' </summary>
    Public Function GetAllControls(ByVal top As Control) As Control()
        Dim list As New ArrayList()

        'Control.ControlCollectionにはIEnumerable、
        'ICollectionがインプリメントされているので、
        'foreachで一つ一つ取り出せる
        Dim c As Control
        For Each c In top.Controls
            'コレクションに保存する
            list.Add(c)

            '子コントロールを再帰的に取得する
            list.AddRange(GetAllControls(c))
        Next

        'コレクションを配列にして返す
        Return CType(list.ToArray(GetType(Control)), Control())
    End Function

    ''' <summary>
    ''' Clears intYoko × intTate cells starting at intKaishi; for example, 5×4 from 1000 clears 1000
    ''' to 1019. intKaishi is only read.
    ''' </summary>
    Private Sub CtlClrAll(ByRef flp As FlowLayoutPanel, ByVal intYoko As Integer, ByVal intTate As Integer, ByRef intKaishi As Integer)
        For intRoop As Integer = 0 To intYoko * intTate - 1
            CtlClr1(flp, intRoop + intKaishi)
        Next
    End Sub
    ''' <summary>
    ''' Each part is looked up again by name, so one clear scans the control array ten times. The
    ''' frame is hidden and its flow break removed.
    ''' </summary>
    Private Sub CtlClr1(ByRef flp As FlowLayoutPanel, ByVal intCnt As Integer)
        CtlHairetu("PImage1", intCnt).Image = Nothing
        CtlHairetu("PImage1", intCnt).tag = ""
        CtlHairetu("PText1", intCnt).Text = ""
        CtlHairetu("PLabel1", intCnt).Text = ""
        CtlHairetu("PLabel2", intCnt).Text = ""
        CtlHairetu("PCheck1", intCnt).Checked = False
        CtlHairetu("PCheck2", intCnt).Checked = False
        CtlHairetu("PFrame1", intCnt).Visible = False
        flp.SetFlowBreak(CtlHairetu("PFrame1", intCnt), False)
        CtlHairetu("LabelP", intCnt).Visible = False
    End Sub
    ''' <summary>
    ''' Reads columns, rows and start number from the layout entry named by the split setting:
    ''' m_SNwind.strBunkatu for numbers below 1000, otherwise m_SNwind_Selected.strBunkatu with "s"
    ''' appended. The index only chooses the grid, and all three values return through the ByRef
    ''' parameters.
    ''' </summary>
    Public Sub getContoRol(ByVal index As Integer, ByRef intYoko As Integer, ByRef intTate As Integer, ByRef intKaishi As Integer)
        Dim strSNwind_strBunkatu As String = m_SNwind.strBunkatu
        Dim strSNwind_Selected_strBunkatu As String = m_SNwind_Selected.strBunkatu
        If index < 1000 Then
            intYoko = dalviLin.PrmGet(m_dicPointSize(strSNwind_strBunkatu), "intYoko", ",")
            intTate = dalviLin.PrmGet(m_dicPointSize(strSNwind_strBunkatu), "inttate", ",")
            intKaishi = dalviLin.PrmGet(m_dicPointSize(strSNwind_strBunkatu), "intkaishi", ",")
        Else
            intYoko = dalviLin.PrmGet(m_dicPointSize(strSNwind_Selected_strBunkatu & "s"), "intYoko", ",")
            intTate = dalviLin.PrmGet(m_dicPointSize(strSNwind_Selected_strBunkatu & "s"), "inttate", ",")
            intKaishi = dalviLin.PrmGet(m_dicPointSize(strSNwind_Selected_strBunkatu & "s"), "intkaishi", ",")
        End If
    End Sub

    ''' <summary>
    ''' 反映
    ''' </summary>
    ''' <param name="Vscroll"></param>
    ''' <param name="nodX"></param>
    ''' <remarks></remarks>
    Public Sub TreeView1AfterCheck(ByRef Vscroll As VScrollBar, ByVal intYoko As Integer, ByVal intTate As Integer, ByVal nodX As TreeNode, ByVal strRootPath As String, ByVal dicFlag_Check As Dictionary(Of String, String))
        Dim dicOut As Dictionary(Of String, String)

        ' m_intEventF stays 1 while the check change is propagated and goes back to 0 at the end.
        m_intEventF = 1
        dicOut = New Dictionary(Of String, String)
        ' NodeCheckAll receives the node's new state as "1" or "0" under "check".
        dicOut.Add("check", IIf(nodX.Checked, "1", "0"))
        NodeCheckAll(Vscroll, intYoko, intTate, nodX, dicOut, strRootPath, dicFlag_Check)
        ' Clear is needed before each Add because Dictionary.Add throws ArgumentException for a
        ' key already present.
        dicOut.Clear()
        dicOut.Add("check", "0")
        ' Only one follow-up runs: PNodeChckOff with "0" when the node is unchecked, or
        ' PNodeChckOn with "1" when it is checked.
        If nodX.Checked = False Then
            PNodeChckOff(Vscroll, intYoko, intTate, nodX, dicOut)
        End If
        dicOut.Clear()
        dicOut.Add("check", "1")
        If nodX.Checked Then
            PNodeChckOn(Vscroll, intYoko, intTate, nodX, dicOut)
        End If
        m_intEventF = 0
    End Sub

End Class
