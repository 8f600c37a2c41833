' Supports a form with a tree of levels and a list of files, through three routines that share
' state on that form. The form's intData chooses template tables (0) or data tables (1). Node and
' item names carry a tool digit at position 2 and a record number from position 3. T000Opn checks
' that exactly one list item is selected and applies mode rules. It then either brings an already
' open editor forward or locks the record, storing the tool and record in bytKub(0) and lngRec(0).
' T000Put later moves the record held in lngRec(0) under the selected tree node, and T000Ini
' applies icons, fonts and status-bar visibility from user settings.
Imports System.Windows.Forms.ListView
Imports System.Windows.Forms.ListViewItem
Imports System.Windows.Forms.ToolStripItemDisplayStyle

Partial Module T000B

    '************************************************************************************************
    '　処理概要：　登録されているかを確認
    '　関数名　：　T000LstSub
    '　戻　値　：　True:あり/False:なし
    '　機能説明：　登録リストにアイテムがあるかをチェックする
    '　備　考　：
    '************************************************************************************************
    Function T000LstSub _
      ( _
      ByVal strName As String, _
      ByVal items As ListView.ListViewItemCollection _
      ) _
    As Boolean

        ' Returns True at the first item whose Name equals strName. If nothing matches, including
        ' when the collection is empty, the loop ends and the function returns its default of
        ' False.
        For Each Item As ListViewItem In items
            If Item.Name = strName Then
                Return True
            End If
        Next

    End Function

    '************************************************************************************************
    '　処理概要：　ファイル有無状態に応じた更新
    '　関数名　：　T000Put
    '　機能説明：　選択されている階層へ移動する
    '　備　考　：　
    '************************************************************************************************
    Public Function T000Put _
      ( _
      ByRef frm As T000F _
      ) _
    As Boolean

        Dim intTool As Short
        Dim bytKub As Byte
        ' 0 selects the template branch and 1 the data branch below. Any other value leaves
        ' TableName empty and intTool and bytKub at zero.
        Dim intWRK_Data As Short = CShort(frm.intData)
        Dim TableName As String = ""
        Dim ListView As ListView = frm.ListView(0)
        Dim tvw As TreeView = frm.TreeView(0)

        Dim adp As ADODB.Recordset
        Dim strSelect As String
        Dim sys As New ADODB_Processing.Recordset
        Dim lngDataMAX As Integer

        T000Put = False
        ' A tree node must be selected. Without one the user is told so and the result stays
        ' False.
        If tvw.SelectedNode Is Nothing Then
            Call Beep()
            MessageBox.Show("対象階層が選択されていません。", "確認", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
            Exit Function
        End If

        ' The template branch takes the tool from the form and uses offset 10. The data branch
        ' reads the tool digit from the node name, so "N1057" gives 1, and uses offset 30.
        Select Case intWRK_Data
            Case 0 'Using Template
                intTool = CShort(frm.intTool)
                TableName = "t_0020"
                bytKub = 10
            Case 1 'Using Data
                intTool = CShort(Mid(tvw.SelectedNode.Name, 2, 1))
                TableName = "t_1010"
                bytKub = 30
                ' In mode 2, a data node whose tool digit is 0 is refused. The form's record is
                ' not touched and the result is False.
                If N100F.intMode = 2 And intTool = 0 Then
                    Call Beep()
                    MessageBox.Show("標準の階層には保存できません。", "確認", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
                    Exit Function
                End If
            Case Else
        End Select

        ' Takes everything from the third character on, so node "N1057" gives 57. A non-numeric
        ' tail makes CInt throw, and nothing here catches that.
        lngDataMAX = CInt(Mid(tvw.SelectedNode.Name, 3))
        ' -1 means no record is attached yet. The node number is then simply stored and True is
        ' returned without touching the database.
        If frm.lngRec(0) = -1 Then
            frm.lngRec(0) = lngDataMAX
        Else
            With sys
                ' Because + binds tighter than &, the key is summed before it is joined into the
                ' text. For example, data tool 1 gives tin000 = 31, and template tool 2 gives 12.
                strSelect = SQL_SELECT_FROM(TableName) & " WHERE tin000 = " & intTool + bytKub & " AND int000 = " & frm.lngRec(0)
                ' Opens the row for editing with a dynamic cursor and optimistic locking, so a
                ' conflicting change shows up as a failed Update.
                If .Open(My.Settings.ADODB_ConnectionClass, adp, strSelect, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        ' If no row matches, nothing is written, but execution still reaches the
                        ' end and returns True.
                        If Not adp.EOF And Not adp.BOF Then
                            ' Writing the node number into int001 is what moves the record under
                            ' the selected level.
                            adp.Fields("int001").Value = lngDataMAX
                            If .Update(adp) Then
                                ' The second key is the node name's first two characters plus the
                                ' record number. For node "N1057" and record 8, that gives "N18".
                                T000LstGak(frm, tvw.SelectedNode.Name, Microsoft.VisualBasic.Left(tvw.SelectedNode.Name, 2) & CStr(frm.lngRec(0)))
                            Else
                                ' On a failed update the pending change is cancelled and the user
                                ' is asked to retry. The function returns False.
                                Call Log(1, .Exception, EventLogEntryType.Warning)
                                .CancelUpdate(adp)
                                Call Beep()
                                MessageBox.Show("他で使用中です。再度実行してください。", "確認", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Information)
                                Exit Function
                            End If
                        End If
                    Catch ex As Exception
                        ' Any error while reading or updating is logged and returns False. The
                        ' Finally block closes the recordset on every path out of the Try,
                        ' including the early exits.
                        Call Log(2, ex.Message, EventLogEntryType.Error)
                        Exit Function
                    Finally
                        .Close(adp)
                    End Try
                Else
                    ' If the recordset cannot be opened, the failure is logged and the function
                    ' returns False.
                    Call Log(3, .Exception, EventLogEntryType.Warning)
                    Exit Function
                End If
            End With
        End If

        T000Put = True

    End Function

    '************************************************************************************************
    '　処理概要：　ファイルを開く
    '　関数名　：　T000Opn
    '　戻　値　：　True:成功/False:失敗
    '　機能説明：　該当レコードをロックする事で、開く処理を実現（他端末で開かれていればNG）
    '　備　考　：　
    '************************************************************************************************
    Public Function T000Opn _
      ( _
      ByRef frm As T000F _
      ) _
    As Boolean

        Dim frmCHK As Object

        Dim intTool As Short
        Dim intWRK_Data As Short = CShort(frm.intData)
        Dim TableName As String = ""
        Dim ListView As ListView = frm.ListView(0)
        Dim Common As New Global.g2.Common.Data()
        Dim strKEY As String = ""
        Dim lngRec As Integer
        Dim intCHK As Integer
        Dim item As ListViewItem

        ' Counts the selected items. Exactly one is required, and zero or several show a message
        ' and return False.
        For Each item In ListView.Items
            If item.Selected Then
                intCHK += 1
            End If
        Next

        Select Case intCHK
            Case Is < 1
                Call Beep()
                MessageBox.Show("ファイルが選択されていません。", "確認", _
                  MessageBoxButtons.OK, _
                  MessageBoxIcon.Exclamation)
                Exit Function
            Case 1
            Case Is > 1
                Call Beep()
                MessageBox.Show("１つずつ開いてください。" & vbCr & vbCr & _
                                "複数を開くには、１つを開いた後に、再度別のファイルを開いてください。", "確認", _
                  MessageBoxButtons.OK, _
                  MessageBoxIcon.Exclamation)
                Exit Function
        End Select

        Select Case intWRK_Data
            Case 0 'Using Template
                intTool = CShort(frm.intTool)
                TableName = "E000F"
            Case 1 'Using Data
                ' Only this value is used to look for an already open editor. It is replaced from
                ' the item name before locking. For example, mode 2 gives 1 here.
                intTool = CShort(N100F.intMode - 1)
                TableName = "O000F"
                ' Opening a tool-0 item in mode 2 asks for confirmation and stores the answer in
                ' the Q000F_Action setting. Cancel returns False, and OK continues.
                If N100F.intMode = 2 And CShort(Mid(ListView.SelectedItems(0).Name, 2, 1)) = 0 Then
                    Call Beep()
                    My.Settings.Q000F_Action = MessageBox.Show("標準のテンプレートは編集終了時に、ユーザーテンプレートとして保存されます。" & vbCrLf & _
                                          "よろしいですか。", "確認", _
                            MessageBoxButtons.OKCancel, _
                            MessageBoxIcon.Information)
                    Select Case My.Settings.Q000F_Action
                        Case MsgBoxResult.Ok
                        Case MsgBoxResult.Cancel
                            Exit Function
                    End Select
                End If
                ' In mode 1, items whose tool digit is 1 are refused.
                If N100F.intMode = 1 And CShort(Mid(ListView.SelectedItems(0).Name, 2, 1)) = 1 Then
                    Call Beep()
                    MessageBox.Show("ユーザーのデータは開けません。", "確認", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
                    Exit Function
                End If
            Case Else
        End Select

        lngRec = CInt(Mid(ListView.SelectedItems(0).Name, 3))
        ' Searches the open forms by late binding. AndAlso means intTool and lngUID are read only
        ' from forms whose Name matches TableName. A match is brought to front and intCancel is
        ' set. The result is True without taking a lock.
        For Each frmCHK In My.Application.OpenForms
            If frmCHK.Name = TableName _
            AndAlso (frmCHK.intTool = intTool _
            And frmCHK.lngUID = lngRec) Then
                frmCHK.BringToFront()
                frm.intCancel = True
                T000Opn = True
                Exit Function
            End If
        Next

        Select Case intWRK_Data
            Case 0 'Using Template
                strKEY = "t_0020"
            Case 1 'Using Data
                strKEY = "t_1010"
        End Select

        ' The lock uses the template tool from the form, or for data the item's own tool digit.
        Select Case intWRK_Data
            Case 0 'Using Template
                intTool = CShort(frm.intTool)
            Case 1 'Using Data
                intTool = CShort(Mid(ListView.SelectedItems(0).Name, 2, 1))
        End Select

        With Common
            ' A successful lock records the tool and record number on the form, and T000Put later
            ' reads lngRec(0). If the lock fails, the record is reported as open elsewhere and the
            ' result is False.
            If .Lock(My.Settings.ADODB_ConnectionClass, strKEY, intTool, lngRec) Then
                frm.bytKub(0) = CByte(intTool)
                frm.lngRec(0) = lngRec
            Else
                Call Log(1, .Exception, EventLogEntryType.Warning)
                Call Beep()
                MessageBox.Show("他で開かれています。", "確認", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Warning)
                Exit Function
            End If
        End With

        T000Opn = True

    End Function

    '************************************************************************************************
    '　処理概要：　初期処理
    '　関数名　：　T000Ini
    '　機能説明：　各種変数、画面の初期処理
    '　備　考　：
    '************************************************************************************************
    Public Sub T000Ini _
    ( _
      ByRef frm As T000F _
    )

        ' These menu images are the same whatever the user's settings.
        frm.m01m0102.Image = My.Resources.bmp2202
        frm.m01m0103.Image = My.Resources.bmp2203
        frm.m01m0106.Image = My.Resources.bmp2206
        frm.m02m0210.Image = My.Resources.bmp2310
        frm.m02m0211.Image = My.Resources.bmp2311
        frm.m02m0212.Image = My.Resources.bmp2312
        frm.m02m0213.Image = My.Resources.bmp2313
        frm.m02m0214.Image = My.Resources.bmp2314

        ' When the setting is on, these five toolbar items show text beside their icons. Otherwise
        ' they keep their designer style.
        If My.Settings.S100F_Select_Icon_Text Then
            frm.t00m0000.DisplayStyle = ImageAndText
            frm.t00m0001.DisplayStyle = ImageAndText
            frm.t00m0002.DisplayStyle = ImageAndText
            frm.t01m0106.DisplayStyle = ImageAndText
            frm.t02m0210.DisplayStyle = ImageAndText
        End If

        ' Size setting 0 uses 16-pixel icons and 1 uses 32-pixel icons, each with its own bitmap
        ' set. Any other value leaves the designer's sizes and images unchanged.
        Select Case My.Settings.S100F_Select_Icon_Size
            Case 0
                frm.t00.ImageScalingSize = New System.Drawing.Size(16, 16)
                frm.t01.ImageScalingSize = New System.Drawing.Size(16, 16)
                frm.t02.ImageScalingSize = New System.Drawing.Size(16, 16)
                frm.t00m0000.Image = My.Resources.bmp3000
                frm.t00m0001.Image = My.Resources.bmp2101
                frm.t00m0002.Image = My.Resources.bmp2102
                frm.t01m0106.Image = My.Resources.bmp3103
                frm.t02m0210.Image = My.Resources.bmp3200
            Case 1
                frm.t00.ImageScalingSize = New System.Drawing.Size(32, 32)
                frm.t01.ImageScalingSize = New System.Drawing.Size(32, 32)
                frm.t02.ImageScalingSize = New System.Drawing.Size(32, 32)
                frm.t00m0000.Image = My.Resources.bmp7000
                frm.t00m0001.Image = My.Resources.bmp6101
                frm.t00m0002.Image = My.Resources.bmp6102
                frm.t01m0106.Image = My.Resources.bmp7103
                frm.t02m0210.Image = My.Resources.bmp7200
        End Select

        frm.p01m0101.Image = My.Resources.bmp3100
        frm.p01m0102.Image = My.Resources.bmp3101
        frm.p01m0103.Image = My.Resources.bmp3102
        frm.p01m0106.Image = My.Resources.bmp3103
        frm.p01m0140.Image = My.Resources.bmp3104
        frm.p01m0160.Image = My.Resources.bmp3105

        frm.p02m0101.Image = My.Resources.bmp3100
        frm.p02m0102.Image = My.Resources.bmp3101
        frm.p02m0103.Image = My.Resources.bmp3102
        frm.p02m0106.Image = My.Resources.bmp3103
        frm.p02m0140.Image = My.Resources.bmp3104
        frm.p02m0120.Image = My.Resources.bmp3120

        ' These run after the assignments at the top of the routine, so the images set here are
        ' the ones that remain on these four items.
        frm.m02m0211.Image = My.Resources.bmp3201
        frm.m02m0212.Image = My.Resources.bmp3202
        frm.m02m0213.Image = My.Resources.bmp3203
        frm.m02m0214.Image = My.Resources.bmp3204

        ' The menu-font assignments to the strips and menus come after this call.
        Call Font_Size(frm)

        frm.t00.Font = My.Settings.S100F_Font_Menu
        frm.t01.Font = My.Settings.S100F_Font_Menu
        frm.t02.Font = My.Settings.S100F_Font_Menu

        frm.m00.Font = My.Settings.S100F_Font_Menu
        frm.m0006.Font = My.Settings.S100F_Font_Menu
        frm.m0007.Font = My.Settings.S100F_Font_Menu
        frm.m00m0006.Font = My.Settings.S100F_Font_Menu
        frm.m00m0007.Font = My.Settings.S100F_Font_Menu

        frm.m01.Font = My.Settings.S100F_Font_Menu
        frm.m02.Font = My.Settings.S100F_Font_Menu
        frm.m0210.Font = My.Settings.S100F_Font_Menu
        frm.m03.Font = My.Settings.S100F_Font_Menu
        frm.m0309.Font = My.Settings.S100F_Font_Menu
        frm.m05.Font = My.Settings.S100F_Font_Menu
        frm.m06.Font = My.Settings.S100F_Font_Menu
        frm.m07.Font = My.Settings.S100F_Font_Menu

        frm.p01.Font = My.Settings.S100F_Font_Menu
        frm.p02.Font = My.Settings.S100F_Font_Menu
        frm.p03.Font = My.Settings.S100F_Font_Menu
        frm.p04.Font = My.Settings.S100F_Font_Menu
        frm.p11.Font = My.Settings.S100F_Font_Menu
        frm.p12.Font = My.Settings.S100F_Font_Menu

        ' Only mode 0 follows the user's status-bar setting. Every other mode hides the status
        ' bar.
        Select Case frm.intMode
            Case 0
                frm.StatusBar.Visible = My.Settings.T000F_StatusBar_Visible
            Case Else
                frm.StatusBar.Visible = False
        End Select

    End Sub

End Module
