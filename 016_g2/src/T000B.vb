' Sets up a modal form, held in the T000F parameter, for several modes, and configures its menus
' and toolbars to match. T000Sho takes the mode, data kind, tool number and UID and stores them on
' the form. It builds the caption from the mode and data values, links a second form for modes 10
' and 11, and calls setup routines in a fixed order before ShowDialog. T000Aba reads intMode,
' intData and intTool back from the form, so those fields must be assigned before it runs.
Imports VB = Microsoft.VisualBasic
Imports System.IO                                     'File管理用
Imports System.Data                                   'ADO関用
Imports System.Data.SqlClient                         'ＳＱＬ
Imports System.Math
Partial Module T000B

    '**************************************
    '　関数名：T000Aba
    '　機能：メニューの配置
    '　返り値： 
    '　機能説明： 
    '　備考： 
    '***************************************
    Public Sub T000Aba(ByRef T000F As T000F)
        Dim B As Integer
        Dim F As System.Windows.Forms.ToolStrip

        ' Every visibility decision in this routine reads the form's own intMode, intData and
        ' intTool fields, not parameters.
        With T000F
            'メニューバー
            Select Case .intMode
                ' Modes 1 to 3, 10, 11 and 101 hide the menu bar; every other mode, for example 0,
                ' shows it.
                Case 1 To 3
                    .menuStrip.Visible = False
                Case 10, 11
                    .menuStrip.Visible = False
                Case 101
                    .menuStrip.Visible = False
                Case Else
                    .menuStrip.Visible = True
            End Select

            ' When the saved toolbar setting is off, all three strips stay hidden whatever the
            ' mode; otherwise they follow the same mode split as the menu bar.
            If My.Settings.T000F_ToolStripPanel_Visible = False Then
                .t00.Visible = False
                .t01.Visible = False
                .t02.Visible = False
            Else
                'ツールバー
                Select Case .intMode
                    Case 1 To 3
                        .t00.Visible = False
                        .t01.Visible = False
                        .t02.Visible = False

                    Case 10, 11
                        .t00.Visible = False
                        .t01.Visible = False
                        .t02.Visible = False


                    Case 101
                        .t00.Visible = False
                        .t01.Visible = False
                        .t02.Visible = False

                    Case Else
                        .t00.Visible = True
                        .t01.Visible = True
                        .t02.Visible = True
                        ' The strips are laid end to end on the row at y 26; for example, if t00
                        ' is 200 wide, t01 starts at x 200 and t02 starts at 200 plus t01's width.
                        .t00.Location = New System.Drawing.Point(0, 26)
                        .t01.Location = New System.Drawing.Point(.t00.Location.X + .t00.Size.Width, 26)
                        .t02.Location = New System.Drawing.Point(.t01.Location.X + .t01.Size.Width, 26)
                End Select
            End If

            ''ﾒﾆｭｰ「ﾌｧｲﾙ」
            With CType(.menuStrip.Items("m00"), System.Windows.Forms.ToolStripMenuItem)
                ' Substring(3) drops the first three characters of each item name before matching,
                ' so every item name must be at least three characters long or Substring throws.
                For B = 0 To .DropDownItems.Count - 1
                    With .DropDownItems(B)
                        ' Items ending in m0009, m0010 or m0011 fall through to the intData check:
                        ' enabled for 0, disabled for 1, and left unchanged for other values. All
                        ' other items are enabled and jump past that check.
                        Select Case .Name.Substring(3)
                            Case "m0009"
                            Case "m0010"
                            Case "m0011"
                            Case Else
                                .Enabled = True
                                GoTo R0
                        End Select
                        Select Case T000F.intData
                            Case 0
                                .Enabled = True
                            Case 1
                                .Enabled = False
                        End Select
' Both paths meet here, so every File menu item ends visible.
R0:
                        .Visible = True
                    End With
                Next
            End With

            ''ﾒﾆｭｰ「編集」
            With CType(.menuStrip.Items("m01"), System.Windows.Forms.ToolStripMenuItem)
                ' Every Edit item is enabled. The m0130 item is shown only when intData is 1 and
                ' hidden when it is 0; any other value leaves its visibility as it was.
                For B = 0 To .DropDownItems.Count - 1
                    With .DropDownItems(B)
                        .Enabled = True
                        Select Case .Name.Substring(3)
                                '"追加"
                            Case "m0130"
                                Select Case T000F.intData
                                    Case 0
                                        .Visible = False
                                    Case 1
                                        .Visible = True
                                End Select
                            Case Else
                                .Visible = True
                        End Select
                    End With
                Next
            End With

            ''ﾒﾆｭｰ「ォﾌﾟｼｮﾝ」
            With CType(.menuStrip.Items("m05"), System.Windows.Forms.ToolStripMenuItem)
                ' Both branches set Enabled to True, so each Options item ends enabled and
                ' visible.
                For B = 0 To .DropDownItems.Count - 1
                    With .DropDownItems(B)
                        '"オプション設定"
                        Select Case .Name.Substring(3)
                            Case "m0560"
                                .Enabled = True
                            Case Else
                                .Enabled = True
                        End Select
                        .Visible = True
                    End With
                Next
            End With

            ''ﾒﾆｭｰ「ウィンドウ」
            With CType(.menuStrip.Items("m07"), System.Windows.Forms.ToolStripMenuItem)
                ' Every Window item is enabled, and only m0700 is hidden.
                For B = 0 To .DropDownItems.Count - 1
                    With .DropDownItems(B)
                        .Enabled = True
                        Select Case .Name.Substring(3)
                                '"ウィンドウ"
                            Case "m0700"
                                .Visible = False
                            Case Else
                                .Visible = True
                        End Select
                    End With
                Next
            End With

            ''ﾂｰﾙﾊﾞｰ「基本」
            F = .t00
            ' Only t00's items are adjusted here; this routine leaves the items of t01 and t02 as
            ' they are.
            For B = 0 To F.Items.Count - 1
                With F.Items(B)
                    Select Case .Name.Substring(3)
                            '"新規"
                        Case "m0000"
                            ' m0000 is hidden in modes 1 to 3 and shown in every other mode.
                            Select Case T000F.intMode
                                Case 1, 2, 3
                                    .Visible = False
                                Case Else
                                    .Visible = True
                            End Select
                        ' m0120 is visible only when intMode, intData and intTool are all 0; for
                        ' example, mode 0 with data 0 and tool 1 hides it. A tool value other than
                        ' 0 or 1 leaves it unchanged.
                        Case "m0120"
                            '"１行取消"
                            Select Case T000F.intMode
                                Case 0
                                    Select Case T000F.intData
                                        Case 0
                                            Select Case T000F.intTool
                                                Case 0
                                                    .Visible = True
                                                Case 1
                                                    .Visible = False
                                            End Select
                                        Case 1
                                            .Visible = False
                                    End Select
                                Case Else
                                    .Visible = False
                            End Select
                        ' These three items show only in mode 0 with intData 0; mode 0 with
                        ' intData 1 and every other mode hide them.
                        Case "m0009", "m0010", "m0011"
                            Select Case T000F.intMode
                                Case 0
                                    Select Case T000F.intData
                                        Case 0
                                            .Visible = True
                                        Case 1
                                            .Visible = False
                                    End Select
                                Case Else
                                    .Visible = False
                            End Select
                        Case Else
                            .Visible = True
                    End Select
                End With
            Next
        End With

    End Sub

    '**************************************
    '　関数名：T000Sho
    '　機能：子画面の表示
    '　返り値： 
    '　機能説明： 
    '　備考： 
    '***************************************
    Public Sub T000Sho(ByRef T000F As T000F, ByRef intMode As Short, ByRef intData As Short, ByRef intTool As Short, ByRef lngUID As Integer, Optional ByRef frmWork As Object = Nothing)
        Dim StrWork01, StrWork02, StrWork03 As String

        'デフォルト
        StrWork01 = ""
        StrWork02 = ""
        StrWork03 = ""
        ' Modes missing from this list leave the verb empty, and an intData other than 0 or 1
        ' leaves the noun empty.
        Select Case intMode
            Case 0 To 3
                ' Choose is 1-based, hence intMode + 1: mode 0 gives "開く", 1 gives "保存", and 2 and
                ' 3 both give "選択".
                StrWork02 = Choose(intMode + 1, "開く", "保存", "選択", "選択")  'intMode
            Case 10
                StrWork02 = "ｴｸｽﾎﾟｰﾄ"
            Case 11
                StrWork02 = "ｲﾝﾎﾟｰﾄ"
            Case 101
                StrWork02 = "数量計算　選択"
        End Select
        Select Case intData
            Case 0
                StrWork03 = "書類"
            Case 1
                StrWork03 = "ﾃﾝﾌﾟﾚｰﾄ"
        End Select
        T000F._StatusBar_Panel2.Text = StrWork03

        '表示
        If intMode <> 1 Then
            ' Mode 1 skips this first T000PBar call. It also skips the later T000PBar(…, 1, 0)
            ' call and instead manages the cursor directly around the dialog.
            T000PBar(T000F, -1, 5, StrWork03 & "を" & StrWork02 & " 起動中")
        End If

        With T000F
            ' The form is centered only when the saved location setting equals Nothing, the
            ' default for its type; otherwise StartPosition is left unchanged.
            If My.Settings.T000F_Location = Nothing Then
                .StartPosition = FormStartPosition.CenterScreen
            End If
            .Icon = My.Resources.ico1001

            '初期設定
            '進捗バー
            T000PBar(T000F, 4, 0)


            '配置
            .actFrm = T000F
            '退避
            ReDim .bytKub(0)
            ' ReDim discards earlier contents, so bytKub and lngRec each hold a single element:
            ' the tool number and the UID.
            .bytKub(0) = intTool
            '退避
            ReDim .lngRec(0)
            .lngRec(0) = lngUID
            ' T000Aba, called further down, reads these three fields, so they must be set before
            ' it runs.
            .intMode = intMode
            .intTool = intTool
            .intData = intData
            ' For example, intMode 0 with intData 1 gives the caption "ﾃﾝﾌﾟﾚｰﾄを開く". Tag keeps a
            ' copy of the caption.
            .Text = StrWork03 & "を" & StrWork02
            .Tag = .Text

            .N100_Mode()
            .SplitContainer2.Tag = 1
            Select Case intMode
                Case 0 To 3
                    .Command_Renamed(0).Text = StrWork02
                    .SplitContainer1.Panel2Collapsed = True
                    .Label3.Text = ""

                    ' The extra button and both combo boxes appear only when opening templates
                    ' (mode 0, data 1) while N100F.intMode is 1. Both combo boxes start at their
                    ' first entry.
                    If intMode = 0 And intData = 1 Then
                        If N100F.intMode = 1 Then
                            .Command_Renamed(2).Visible = True
                            .ComboBox1.SelectedIndex = 0
                            .ComboBox1.Visible = True
                            .ComboBox2.SelectedIndex = 0
                            .ComboBox2.Visible = True
                        End If
                    End If
                    .TreeView(0).ContextMenuStrip = .p01
                    .ListView(0).ContextMenuStrip = .p02
                ' frmWork must be supplied in these modes. It is late-bound, so Nothing would
                ' throw at the first member access. Its SplitContainer1 is moved into this form's
                ' Panel2, and the splitter goes to half the height; for example, 600 gives 300.
                Case 10, 11
                    .Command_Renamed(0).Text = "OK"
                    frmWork.SplitContainer1.Parent = .SplitContainer1.Panel2
                    .SplitContainer1.SplitterDistance = CInt(.SplitContainer1.Height / 2)
                    .Combo(0).Visible = False
                    .Combo(1).Visible = False
                    .Label1.Visible = False
                    .Label2.Visible = False
                    ' Only modes 10 and 11 begin transactions, on both connections, before the
                    ' dialog opens.
                    My.Settings.ADODB_ConnectionClass.BeginTrans()
                    My.Settings.ADODB_ConnectionClass_Other.BeginTrans()

                    ' The two forms point at each other through their frm members.
                    .frm = frmWork
                    frmWork.frm = T000F
                    .TreeView(0).ContextMenuStrip = .p01
                    .ListView(0).ContextMenuStrip = .p02

                    ' In mode 10 frmWork gets the same tree and list menus as this form. In mode
                    ' 11 only its list gets p04. The label shows frmWork's file name as the export
                    ' target or import source.
                    Select Case intMode
                        Case 10
                            frmWork.TreeView(0).ContextMenuStrip = .p01
                            frmWork.ListView(0).ContextMenuStrip = .p02
                            .Label3.Text = "ｴｸｽﾎﾟｰﾄ【先】ﾌｧｲﾙ名：　" & frmWork.strFileName
                        Case 11
                            frmWork.ListView(0).ContextMenuStrip = .p04
                            .Label3.Text = "ｲﾝﾎﾟｰﾄ【元】ﾌｧｲﾙ名：　" & frmWork.strFileName
                    End Select
                ' Mode 101, like modes 0 to 3, collapses the second panel and leaves the label
                ' empty.
                Case 101
                    .Command_Renamed(0).Text = "選択"
                    .SplitContainer1.Panel2Collapsed = True
                    .Label3.Text = ""
            End Select

            '初期設定
            '進捗バー
            T000PBar(T000F, 4, 0)

            ' The tree and list take their image lists from N100F, so they share its icons.
            .TreeView(0).ImageList = N100F.ImageList(0)
            .ListView(0).SmallImageList = N100F.ImageList(1)
            .ListView(0).LargeImageList = N100F.ImageList(2)
            .ListView(0).View = View.Details
            T000LVC(T000F)
            T000Cmb(T000F)
            '進捗バー
            T000PBar(T000F, 4, 0)

            T000Ini(T000F)
            T000Aba(T000F)
            '進捗バー
            T000PBar(T000F, 4, 0)

            ' intData 0 loads a single tree keyed "T" plus the tool number plus "0"; for example,
            ' tool 2 gives "T20". intData 1 loads both "T00" and "T10".
            Select Case intData
                Case 0
                    T000Tre(T000F, 0, "T" & CStr(intTool) & "0")
                Case 1
                    T000Tre(T000F, 0, "T00")
                    T000Tre(T000F, 0, "T10")
            End Select

            Select Case intMode
                Case 0
                    ' Mode 0 hides N100F while this dialog is open, and this routine does not show
                    ' it again.
                    N100F.Visible = False
                Case 10
                    With .VSIT(0)
                        .TabPages(0).Text = "ｴｸｽﾎﾟｰﾄ【元】階層"
                        frmWork.VSIT(0).TabPages(0).Text = "ｴｸｽﾎﾟｰﾄ【先】階層"
                    End With
                Case 11
                    With .VSIT(0)
                        .TabPages(0).Text = "ｲﾝﾎﾟｰﾄ【先】階層"
                        frmWork.VSIT(0).TabPages(0).Text = "ｲﾝﾎﾟｰﾄ【元】階層"
                    End With
                ' Mode 101 selects the second tab and fills the list through G000Lst with the
                ' filter "tex010 Like '数量計算%'". It then moves the list onto TabPage2.
                Case 101
                    With .VSIT(0)
                        .SelectTab(1)
                        T000F.ListView(0).Items.Clear()
                        G000Lst(T000F, intTool, intMode, "tex010 Like '数量計算%'", frmWork)
                        T000F.ListView(0).Parent = T000F.TabPage2
                    End With
            End Select
            '進捗バー
            T000PBar(T000F, 4, 0)


            ' Mode 1 restores the default cursor instead of making the final T000PBar call.
            Select Case intMode
                Case 1
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Case Else
                    T000PBar(T000F, 1, 0)
            End Select

            '表示
            .ShowDialog()


            ' ShowDialog blocks until the form closes, so this step runs afterwards; mode 1 sets
            ' the wait cursor again.
            Select Case intMode
                Case 1
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            End Select
        End With
    End Sub

End Module
