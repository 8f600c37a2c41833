''' <summary>
''' Runs a property dialog that edits slots 10 to 21 of the owner form's PropertyArray. R107Sho
''' links the R107F dialog to its owner, has R107Cmb fill combo 10 from table s_0001, has R107Get
''' copy the current slot values into the controls, and then shows the dialog modally. R107Fun
''' decides what happens when the dialog closes. On an accepted close with changes it calls R107Put,
''' which writes back only the slots whose control holds a value. R107Cha switches between two
''' groups of controls according to check box 18. R107Cmb and R107Get both read through R107F.frm,
''' so the owner link must be set before either runs, and combo 10 must be filled before R107Get
''' selects an item in it.
''' </summary>
Module R107B
    Public Sub R107Sho(ByRef R107F As R107F, ByRef frm As R000F)

        PBar(-1, 5, "プロパティ 起動中")

        PBar(4, 0, "")

        ' When the stored location setting equals Nothing, the dialog is centered; otherwise the
        ' StartPosition already on the form is kept.
        If My.Settings.R107F_Location = Nothing Then
            R107F.StartPosition = FormStartPosition.CenterScreen
        End If

        R107F.Icon = My.Resources.ico1001

        Font_Size(R107F)
        PBar(4, 0, "")

        ' R107Cmb and R107Get both read the owner form through this reference, so it must be
        ' assigned before they are called.
        R107F.frm = frm
        PBar(4, 0, "")

        R107F.intKind = frm.intKind
        R107Cmb(R107F, 10)
        PBar(4, 0, "")

        R107Get(R107F)
        PBar(4, 0, "")

        PBar(1, 0, "")
        ' ShowDialog blocks until the dialog closes.
        R107F.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns True only when the user cancelled after making changes and then answered No to the
    ''' discard prompt. Every other path returns False, and an accepted close with changes saves
    ''' through R107Put first.
    ''' </summary>
    Public Function R107Fun(ByRef frm As R107F) As Boolean

        If frm.intCancel Then
            If frm.intChange = -1 Then
                With My.Settings
                    ' The answer is also stored in My.Settings.Q000F_Action, and No is the default
                    ' button, so pressing Enter does not discard the edits.
                    .Q000F_Action = MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Select Case .Q000F_Action

                        ' Yes falls through to Return False, which accepts the cancel without
                        ' saving.
                        Case DialogResult.Yes
                            ''USERが[はい]ボタンを押した場合の処理

                        Case DialogResult.No
                            ''USERが[いいえ]ボタンを押した場合の処理
                            Return True

                    End Select
                End With
            End If
        Else
            ' intChange holds -1 when there are edits, which is VB's True, and only then are the
            ' control values written back.
            If frm.intChange = -1 Then
                R107Put(frm)
            End If

        End If

        Return False

    End Function

    ''' <summary>
    ''' For each slot, a non-Nothing lngDat is pushed into its control. A Nothing value puts the
    ''' control into a marked empty state instead: index -1, unchecked, no border or indeterminate.
    ''' R107Put checks for that state and skips the slot. No return value is assigned, so the
    ''' function returns False.
    ''' </summary>
    Public Function R107Get(ByRef frm As R107F) As Boolean

        R107Ini(frm)

        ' Combo 10 is matched by the item's Number, the composite key built in R107Cmb, and not by
        ' its position in the list.
        If Not IsNothing(frm.frm.PropertyArray(10).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(10).lngDat)
            Dim intCnt As Int16
            For intCnt = 0 To frm.Combo(10).Items.Count - 1
                Dim CmbWk = CType(frm.Combo(10).Items(intCnt), ComboItem)
                If CmbWk.Number = lngNum Then
                    frm.Combo(10).SelectedIndex = intCnt : Exit For
                End If
            Next
            ' When no item matches, the For loop leaves intCnt equal to Count. For example, with 3
            ' items and no match intCnt ends at 3, and the first item is selected, which is the
            ' "出力しない" entry with Number 0 added by R107Cmb.
            If intCnt = frm.Combo(10).Items.Count Then
                frm.Combo(10).SelectedIndex = 0
            End If
        Else
            frm.Combo(10).SelectedIndex = -1
        End If

        If Not IsNothing(frm.frm.PropertyArray(11).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(11).lngDat)
            frm._ImNumber_11.Value = lngNum
        Else
            ' An unchecked box marks the slot as empty, so R107Put will not write slot 11. The
            ' same rule applies to slots 12, 13, 17 and 21.
            frm.CheckBox11.Checked = False
        End If

        If Not IsNothing(frm.frm.PropertyArray(12).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(12).lngDat)
            frm._ImNumber_12.Value = lngNum
        Else
            frm.CheckBox12.Checked = False
        End If

        If Not IsNothing(frm.frm.PropertyArray(13).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(13).lngDat)
            frm._ImNumber_13.Value = lngNum
        Else
            frm.CheckBox13.Checked = False
        End If

        If Not IsNothing(frm.frm.PropertyArray(14).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(14).lngDat)
            ' The slot stores an OLE colour integer, and FromOle turns it into the label's
            ' background colour.
            frm.Label(14).BackColor = ColorTranslator.FromOle(lngNum)
        Else
            ' For colour slots 14 and 20, a label without a border marks the value as absent, and
            ' R107Put tests the border style rather than the colour.
            frm.Label(14).BorderStyle = BorderStyle.None
        End If

        If Not IsNothing(frm.frm.PropertyArray(15).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(15).lngDat)
            ' Combos 15, 16 and 19 store the selected index directly, not an item Number as combo
            ' 10 does.
            frm.Combo(15).SelectedIndex = lngNum
        Else
            frm.Combo(15).SelectedIndex = -1
        End If

        If Not IsNothing(frm.frm.PropertyArray(16).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(16).lngDat)
            frm.Combo(16).SelectedIndex = lngNum
        Else
            frm.Combo(16).SelectedIndex = -1
        End If

        If Not IsNothing(frm.frm.PropertyArray(17).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(17).lngDat)
            frm._ImNumber_17.Value = lngNum
        Else
            frm.CheckBox17.Checked = False
        End If

        If Not IsNothing(frm.frm.PropertyArray(18).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(18).lngDat)
            ' Any nonzero integer becomes Checked = True.
            frm.Check(18).Checked = lngNum
        Else
            ' Indeterminate marks slot 18 as empty for R107Put.
            frm.Check(18).CheckState = CheckState.Indeterminate
        End If

        If Not IsNothing(frm.frm.PropertyArray(19).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(19).lngDat)
            frm.Combo(19).SelectedIndex = lngNum
        Else
            frm.Combo(19).SelectedIndex = -1
        End If

        If Not IsNothing(frm.frm.PropertyArray(20).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(20).lngDat)
            frm.Label(20).BackColor = ColorTranslator.FromOle(lngNum)
        Else
            frm.Label(20).BorderStyle = BorderStyle.None
        End If

        If Not IsNothing(frm.frm.PropertyArray(21).lngDat) Then
            Dim lngNum = CInt(frm.frm.PropertyArray(21).lngDat)
            frm._ImNumber_21.Value = lngNum
        Else
            frm.CheckBox21.Checked = False
        End If

        ' Enables or disables the two control groups to match the check box state that was just
        ' loaded.
        R107Cha(frm, 18)

    End Function

    Public Sub R107Ini(ByRef frm As Form)

    End Sub

    ''' <summary>
    ''' Reverses R107Get slot by slot. A control left in its empty state leaves its slot untouched,
    ''' so a slot that was Nothing stays Nothing.
    ''' </summary>
    Public Function R107Put(ByRef frm As R107F) As Boolean

        If frm.Combo(10).SelectedIndex <> -1 Then
            Dim CmbWk As ComboItem = CType(frm.Combo(10).Items(frm.Combo(10).SelectedIndex), ComboItem)
            Dim lngWk As Integer = CmbWk.Number
            frm.frm.PropertyArray(10).lngDat = lngWk
        End If

        If frm.CheckBox11.Checked Then
            Dim lngWk As Integer = frm._ImNumber_11.Value
            frm.frm.PropertyArray(11).lngDat = lngWk
        End If

        If frm.CheckBox12.Checked Then
            Dim lngWk As Integer = frm._ImNumber_12.Value
            frm.frm.PropertyArray(12).lngDat = lngWk
        End If

        If frm.CheckBox13.Checked Then
            Dim lngWk As Integer = frm._ImNumber_13.Value
            frm.frm.PropertyArray(13).lngDat = lngWk
        End If

        If frm.Label(14).BorderStyle <> BorderStyle.None Then
            ' ToOle converts the colour into the same OLE integer that R107Get reads with FromOle.
            Dim lngWk As Integer = ColorTranslator.ToOle(frm.Label(14).BackColor)
            frm.frm.PropertyArray(14).lngDat = lngWk
        End If

        If frm.Combo(15).SelectedIndex <> -1 Then
            Dim lngWk As Integer = frm.Combo(15).SelectedIndex
            frm.frm.PropertyArray(15).lngDat = lngWk
        End If

        If frm.Combo(16).SelectedIndex <> -1 Then
            Dim lngWk As Integer = frm.Combo(16).SelectedIndex
            frm.frm.PropertyArray(16).lngDat = lngWk
        End If

        If frm.CheckBox17.Checked Then
            Dim lngWk As Integer = frm._ImNumber_17.Value
            frm.frm.PropertyArray(17).lngDat = lngWk
        End If

        If frm.Check(18).CheckState <> CheckState.Indeterminate Then
            ' Converting a Boolean to an Integer gives -1 for True and 0 for False, and R107Get
            ' reads any nonzero value back as checked.
            Dim lngWk As Integer = CType(frm.Check(18).Checked, Integer)
            frm.frm.PropertyArray(18).lngDat = lngWk
        End If

        If frm.Combo(19).SelectedIndex <> -1 Then
            Dim lngWk As Integer = frm.Combo(19).SelectedIndex
            frm.frm.PropertyArray(19).lngDat = lngWk
        End If

        If frm.Label(20).BorderStyle <> BorderStyle.None Then
            Dim lngWk As Integer = ColorTranslator.ToOle(frm.Label(20).BackColor)
            frm.frm.PropertyArray(20).lngDat = lngWk
        End If

        If frm.CheckBox21.Checked Then
            Dim lngWk As Integer = frm._ImNumber_21.Value
            frm.frm.PropertyArray(21).lngDat = lngWk
        End If

    End Function

    ''' <summary>
    ''' Fills combo intInd with a fixed "出力しない" item with Number 0, followed by one item per entry
    ''' in the tex021 list of the s_0001 record keyed by the owner's bytKub, lngTbl, lngRec and
    ''' lngFie. Returns False after logging if any query fails or throws, and True otherwise,
    ''' including when no record is found.
    ''' </summary>
    Public Function R107Cmb(ByRef frm As R107F, ByRef intInd As Int16) As Boolean

        Dim Kako As New ADODB_Processing.Recordset
        Dim arrRst(1) As ADODB.Recordset
        Dim CmbWk As New ComboItem

        Dim TINISU As Byte    '発生する可能性のある最大ｲﾝﾃﾞｯｸｽ数
        Dim INT000 As Integer '会計年度
        Dim INT001 As Integer '科目
        Dim INT002 As Integer '節

        With frm
            '初期値"出力しない"
            CmbWk = Nothing : CmbWk.Text = "出力しない" : CmbWk.Number = 0
            .Combo(intInd).Items.Add(CmbWk)

            TINISU = .frm.bytKub
            INT000 = .frm.lngTbl
            INT001 = .frm.lngRec
            INT002 = .frm.lngFie

            Dim Kote As String
            Dim Texto As String
            Dim ex As Exception
            Dim EXERR As Integer
            Dim errwk As String
            Dim alertsys As System.Diagnostics.EventLogEntryType

            Kote = SQL_SELECT_FROM("s_0001") & _
            " WHERE tin000 = " & TINISU & _
            " AND int000 = " & INT000 & _
            " AND int001 = " & INT001 & _
            " AND int002 = " & INT002


            ' Opens a forward-only, read-only cursor, which is enough for reading one record.
            If Kako.Open(My.Settings.ADODB_ConnectionClass, arrRst(0), Kote, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    ' If the record is empty, combo intInd keeps only the default item.
                    If Not (arrRst(0).BOF Or arrRst(0).EOF) Then
                        Texto = arrRst(0).Fields("tex021").Value
                        Do While Len(Texto) > 0

                            TINISU = Left(Texto, InStr(Texto, ".") - 1) : Texto = Mid(Texto, InStr(Texto, ".") + 1)
                            INT000 = Left(Texto, InStr(Texto, ".") - 1) : Texto = Mid(Texto, InStr(Texto, ".") + 1)
                            INT001 = Left(Texto, InStr(Texto, ".") - 1) : Texto = Mid(Texto, InStr(Texto, ".") + 1)
                            INT002 = Left(Texto, InStr(Texto, ":") - 1) : Texto = Mid(Texto, InStr(Texto, ":") + 1)

                            Kote = SQL_SELECT_FROM("s_0001") & _
                            " WHERE tin000 = " & TINISU & _
                            " AND int000 = " & INT000 & _
                            " AND int001 = " & INT001 & _
                            " AND int002 = " & INT002

                            If Kako.Open(My.Settings.ADODB_ConnectionClass, arrRst(1), Kote, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If Not (arrRst(1).BOF Or arrRst(1).EOF) Then
                                        CmbWk = Nothing
                                        CmbWk.Text = arrRst(1).Fields("vch010").Value
                                        ' The Number packs the four keys into one value, and
                                        ' R107Get later compares it with slot 10. With 1, 5, 3 and
                                        ' 4 it is 1000000000 + 500000000 + 30000 + 4 = 1500030004.
                                        ' Only INT000 is reduced with Mod 30 before packing.
                                        CmbWk.Number = TINISU * 1000000000 + (INT000 Mod 30) * 100000000 + INT001 * 10000 + INT002
                                        .Combo(intInd).Items.Add(CmbWk)
                                    End If
                                Catch ex
                                    ' The codes identify the failing stage: 1 and 2 for the inner
                                    ' lookup, 3 and 4 for the outer one. The Finally blocks still
                                    ' close both recordsets when the code returns early.
                                    EXERR = 1 : errwk = ex.Message : alertsys = EventLogEntryType.Error : Log(EXERR, errwk, alertsys)
                                    Return False
                                Finally
                                    Kako.Close(arrRst(1))
                                End Try
                            Else
                                ' When the inner open fails, this returns at once, and the outer
                                ' Finally still closes arrRst(0).
                                EXERR = 2 : errwk = Kako.Exception : alertsys = EventLogEntryType.Warning : Log(EXERR, errwk, alertsys)
                                Return False
                            End If
                        Loop


                    End If
                Catch ex
                    EXERR = 3 : errwk = ex.Message : alertsys = EventLogEntryType.Error : Log(EXERR, errwk, alertsys)
                    Return False
                Finally
                    Kako.Close(arrRst(0))
                End Try
            Else
                EXERR = 4 : errwk = Kako.Exception : alertsys = EventLogEntryType.Warning : Log(EXERR, errwk, alertsys)
                Return False
            End If
        End With

        Return True

    End Function

    ''' <summary>
    ''' Only index 18 has an effect. When the box is checked, controls 19 to 21 are enabled and 14
    ''' to 17 are disabled. When it is unchecked or indeterminate, the reverse applies.
    ''' </summary>
    Public Sub R107Cha(ByRef frm As R107F, ByRef Index As Short)

        Dim intFlg14 As Short
        Dim intFlg19 As Short
        Select Case Index

            Case 18
                If frm.Check(Index).CheckState = CheckState.Indeterminate Then

                    intFlg14 = -1 : intFlg19 = 0
                ElseIf frm.Check(Index).Checked Then
                    intFlg14 = 0 : intFlg19 = -1
                Else
                    intFlg14 = -1 : intFlg19 = 0
                End If

                ' The Short flags convert to Boolean, so -1 enables a control and 0 disables it.
                frm.Label(14).Enabled = intFlg14
                frm.CommandBtn(14).Enabled = intFlg14
                frm.Label(140).Enabled = intFlg14
                frm.Combo(15).Enabled = intFlg14
                frm.Label(15).Enabled = intFlg14
                frm.Combo(16).Enabled = intFlg14
                frm.Label(16).Enabled = intFlg14
                frm._ImNumber_17.Enabled = intFlg14
                frm.CheckBox17.Enabled = intFlg14
                frm.Label(17).Enabled = intFlg14

                frm.Combo(19).Enabled = intFlg19
                frm.Label(19).Enabled = intFlg19
                frm.Label(20).Enabled = intFlg19
                frm.CommandBtn(20).Enabled = intFlg19
                frm.Label(200).Enabled = intFlg19
                frm._ImNumber_21.Enabled = intFlg19
                frm.CheckBox21.Enabled = intFlg19
                frm.Label(21).Enabled = intFlg19
        End Select

    End Sub
End Module
