' Builds a dialog of tick boxes, one for each row read from seven tables, and turns the user's
' ticks into flags in the shared LoadArray. S010Sho fills the form through S010Get and shows it
' modally only if every table was read. S010Get numbers the rows 0, 1, 2 and so on across all the
' tables. That number is both the LoadArray index and the name of the matching box. S010Fun runs
' while the form closes and copies each box's state back into LoadArray by that number.
Imports Microsoft.VisualBasic.Compatibility

Module S010B

    Public Sub S010Sho(ByRef S010F As g2.S010F)

        'プログレスバー起動
        Call PBar(-1, 5, "マスター保守データ 起動中")
        Call PBar(4, 0, "")

        'WindowPosition設定
        If My.Settings.S010F_Location = Nothing Then
            S010F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If
        '
        'アイコン設定
        S010F.Icon = My.Resources.ico1001
        Call Font_Size(S010F)
        '
        Call PBar(4, 0, "")

        'メイン処理
        If Not S010Get(S010F) Then
            Call PBar(1, 0, "")
            S010F.intCancel = -1
            Exit Sub
        End If
        Call PBar(4, 0, "")

        'プログレスバー解除
        Call PBar(1, 0, "")

        'フォーム表示
        Call S010F.ShowDialog()

    End Sub

    Public Function S010Get(ByRef frm As S010F) As Boolean

        ' /**********************************************************************************
        ' '*     機能：マスター保守データの一覧
        ' '*     返送：True  ： 読込OK
        ' '*         ：False ： なし
        ' '*     日歴：1.00005   2015/10/15  新規作成
        ' ' /***********************************************************************************/
        '
        Dim objDB As New g2.ADODB_Processing.Recordset
        Dim VariRec As ADODB.Recordset()
        ReDim VariRec(0)
        '
        ReDim LoadArray(0)
        '
        Dim strSQL As String
        Dim intTbl As Integer
        Dim bytPage As Short
        Dim bytNo As Short
        Dim i As Short
        Dim lngRec As Integer
        '
        Dim ctlCheck As CheckBox
        Dim ctlCheckA As CheckBox
        '
        For intTbl = 2000 To 2060 Step 10
            '
            strSQL = "SELECT int001, vch010 FROM t_" & VB6.Format(intTbl, "0000") & " " & _
                        "WHERE tin000 = 0 AND int000 = 0 " & _
                        "ORDER BY int001"
            '
            If objDB.Open(My.Settings.ADODB_ConnectionClass, VariRec(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    '
                    If objDB.MoveFirst(VariRec(0)) Then
                        While VariRec(0).EOF = False
                            '
                            lngRec = VariRec(0).Fields("int001").Value
                            ' vch010 packs the layout: characters 1–2 give the column, 3–4 give
                            ' the row, and the text from character 5 is the label. For example,
                            ' "0103Name" gives Left 1*200+50 = 250, Top 3*20+20 = 80 and the text
                            ' "Name". A prefix that is not a number fails the conversion and ends
                            ' in the Catch.
                            bytPage = Left(VariRec(0).Fields("vch010").Value, 2)
                            bytNo = Mid(VariRec(0).Fields("vch010").Value, 3, 2)
                            '
                            ReDim Preserve LoadArray(i)
                            LoadArray(i).bytKub = 0
                            LoadArray(i).lngTbl = intTbl
                            LoadArray(i).lngRec = lngRec
                            ' lngFie stays -1 unless S010Fun overwrites it after OK.
                            LoadArray(i).lngFie = -1
                            '
                            ctlCheck = New CheckBox
                            frm.Controls.Add(ctlCheck)
                            ctlCheckA = ctlCheck
                            '
                            With ctlCheckA
                                ' Name and Tag carry i, so frm.Controls.Item(i.ToString) later
                                ' finds the box for LoadArray(i).
                                .Name = i.ToString
                                .AutoSize = True
                                .Text = Mid(VariRec(0).Fields("vch010").Value, 5)
                                .Left = bytPage * 200 + 50
                                .Top = bytNo * 20 + 20
                                .Checked = True
                                .Tag = i.ToString
                                .BringToFront()
                                .Visible = True
                            End With
                            '
                            ctlCheckA = Nothing
                            ctlCheck = Nothing
                            '
                            i = i + 1
                            VariRec(0).MoveNext()
                            '
                        End While
                        '
                    End If
                    '
                Catch ex As System.Exception
                    ' An exception stops the whole load. The Finally still closes the recordset,
                    ' and boxes added for earlier rows stay on the form.
                    Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    'クローズ
                    objDB.Close(VariRec(0))
                End Try
                '
            Else
                'エラー
                Call GlobB.Log(4, objDB.Exception, EventLogEntryType.Warning)
                Return False
                '
            End If
            '
        Next
        '
        Return True

    End Function

    ''' <summary>
    ''' Returns True only when OK was pressed with no box ticked, which cancels the close and puts
    ''' the dialog back to cancel, so that Cancel then ends it. Every other path falls through to
    ''' False.
    ''' </summary>
    Public Function S010Fun(ByRef frm As S010F) As Boolean
        '
        '/**********************************************************************************
        '*     機能：フォーム終了（QueryUnload)
        '*     返送：
        '*     備考：
        '*     日歴：2007/6/6  新規作成
        '***********************************************************************************/
        '
        Dim ctlCheck As CheckBox
        '
        Dim i As Integer
        Dim blnChecked As Boolean = False
        '
        If frm.intCancel = 0 Then
            '
            For i = 0 To LoadArray.Count - 1
                ctlCheck = CType(frm.Controls.Item(i.ToString), System.Windows.Forms.CheckBox)
                If ctlCheck Is Nothing Then Continue For
                ' CInt of a Boolean gives -1 for ticked and 0 for unticked, so each found box
                ' leaves its lngFie at -1 or 0.
                LoadArray(i).lngFie = CInt(ctlCheck.Checked)
                If ctlCheck.Checked = True Then
                    blnChecked = True
                End If
                ctlCheck = Nothing
            Next
            '
            If blnChecked = False Then
                'ビープ
                Beep()
                'エラー表示
                MessageBox.Show( _
                    "対象の設定がありません。", _
                    "確認", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                'フォーム・アンロード中止
                frm.intCancel = -1
                Return True
            End If
            '
        End If

    End Function

End Module
