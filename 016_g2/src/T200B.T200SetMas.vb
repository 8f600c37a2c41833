' Copies master data between two ADODB connections held in the application settings, in the
' direction chosen by intMode: modes 0 and 1 use the main connection as source and the other one
' as target, and modes 10 and 11 reverse this. intData selects either one table (1000, and 2000 to
' 2060) or, with 2, every LoadArray entry whose lngFie is -1. For each table, a From routine gets
' the source connection and a To routine gets the target connection. A Q000F dialog is then shown
' with both connections, the LinkTable and a parameter string built with Put_Data. The outcome
' passes through the shared settings Q000F_Action and Q000F_CyuShi, which the called routines and
' the dialog may change, and the function returns False on any failed step, a dialog not closed
' with OK, a set CyuShi flag or a final Action of 2.
Partial Module T200B
    ''' <summary>
    ''' strData only prefixes the dialog caption, and intTool is either copied into lngRec or handed
    ''' straight to the parts routines. An intMode other than 0, 1, 10 or 11 matches neither case
    ''' below. In that case both connections stay Nothing, strDisp stays empty, bytFrom and bytTo
    ''' stay 0, and the rest of the function still runs with those values.
    ''' </summary>
    Public Function T200SetMas(ByRef intMode As Short, ByRef intTool As Short, ByRef intData As Short, ByRef strData As String) As Boolean
        Dim bytFrom As Byte
        Dim bytTo As Byte
        Dim lngTbl As Integer
        Dim intMax As Short
        Dim intIma As Short
        Dim strDisp As String = ""
        Dim F As Q000F
        Dim ADODBF_ConnectionClass As ADODB.Connection = Nothing
        Dim ADODBT_ConnectionClass As ADODB.Connection = Nothing
        Dim strText As String = ""

        ' The From connection always goes to the ...From routines and the To connection to the
        ' ...To routines. Swapping the two settings between the mode groups therefore reverses the
        ' copy direction without any change further down.
        Select Case intMode
            Case 0, 1
                ADODBF_ConnectionClass = My.Settings.ADODB_ConnectionClass
                ADODBT_ConnectionClass = My.Settings.ADODB_ConnectionClass_Other
                strDisp = strData & " ｴｸｽﾎﾟｰﾄ中 "
                ' These direction values are used only by the all-masters branch. The single-table
                ' cases pass the literal 20 on both sides instead.
                bytFrom = 0         '0:すべて 1:前社データ 101～:会社指定
                bytTo = 20            '0:すべて 1:前社データ 101～:会社指定
            Case 10, 11
                ADODBF_ConnectionClass = My.Settings.ADODB_ConnectionClass_Other
                ADODBT_ConnectionClass = My.Settings.ADODB_ConnectionClass
                strDisp = strData & " ｲﾝﾎﾟｰﾄ中 "
                ' Import mirrors export, so for modes 10 and 11 the value 20 goes to the From side
                ' and 0 to the To side.
                bytFrom = 20        '0:すべて 1:前社データ 101～:会社指定
                bytTo = 0            '0:すべて 1:前社データ 101～:会社指定
        End Select
        ' bytKub is never reassigned, so every routine, caption call and parameter string in this
        ' function receives 0.
        Dim bytKub As Byte = 0       '0:すべて 1:得意先 2:仕入先
        ' lngRec starts as the caller's intTool widened to Integer. The all-masters branch
        ' overwrites it from each LoadArray entry, so its last dialog receives the value of the
        ' last entry visited.
        Dim lngRec As Integer = intTool
        Dim clsDs As New DataSet
        ' The LinkTable starts empty here. The same instance is handed to the dialog in every case
        ' except 1000, which never sets F.LinkTable.
        Dim clsDt As DataTable = clsDs.Tables.Add("LinkTable")
        Dim ColumnArray(0) As DataColumn
        clsDt.Columns.Add("lngFrom", System.Type.GetType("System.Int32"))
        clsDt.Columns.Add("lngTo", System.Type.GetType("System.Int32"))
        clsDt.Columns.Add("blnAdd", System.Type.GetType("System.Boolean"))
        ' With lngFrom as the primary key, the DataTable refuses a second row with an lngFrom
        ' value it already holds by throwing a constraint exception. Any row added to LinkTable
        ' therefore maps one source value to at most one lngTo.
        ColumnArray(0) = clsDt.Columns(0)
        clsDt.PrimaryKey = ColumnArray
        ' Action starts at 6 so that the single-table checks, which only test for 2, pass unless a
        ' called routine sets 2. If intData matches no case, nothing below runs, Action stays 6
        ' and the function returns True.
        My.Settings.Q000F_Action = 6
        Select Case intData
            Case 1000                   'ﾊﾟ-ﾂ一覧サブ
                ' The parts case works on table code 1020 although intData is 1000. It calls the
                ' Pat routines, which take intTool directly instead of lngRec and receive no
                ' direction value.
                lngTbl = 1020
                ' Each stage must return True and leave Action other than 2 before the next one
                ' runs. A False return from either routine returns False at once. If the From
                ' routine leaves Action at 2, the To routine and the dialog are skipped, and
                ' control falls through to the final check, which then returns False.
                If T200SetMasPatFrom(intMode, ADODBF_ConnectionClass, lngTbl, intTool) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasPatTo(ADODBT_ConnectionClass, lngTbl, intTool) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 1
                                ' CyuShi is cleared before the dialog opens, so a True left from
                                ' an earlier run cannot cancel this one; it is read again once the
                                ' dialog closes.
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                ' The mode string selects the parts variant of the dialog, and
                                ' only four keys are packed for it, without the direction or
                                ' record values.
                                F.strMode = "T200Pat"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                strText = ""
                                ' Each Put_Data call receives the string built so far, and its
                                ' result replaces strText. Skipping the assignment on any line
                                ' would therefore drop that key from what the dialog receives.
                                strText = Put_Data(strText, "strDisp", strDisp)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "intTool", intTool.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    ' The form is disposed on both paths because ShowDialog does
                                    ' not dispose a modal form when it closes. Any result other
                                    ' than OK returns False before CyuShi is even looked at.
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                ' An OK close can still carry a cancel: if the dialog set CyuShi,
                                ' the function returns False.
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            Case 2000                   '得意先マスター一覧サブ
                lngTbl = 2000
                ' The master cases use the Set routines. The From routine receives the caller's
                ' intMode, and both sides receive the literal 20 rather than bytFrom or bytTo.
                If T200SetMasSetFrom(intMode, ADODBF_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasSetTo(ADODBT_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 0
                                ' Each single-table case packs its own intMax and intIma pair
                                ' without reading them here: 2000 (0,-1), 2010 (3,-1), 2020 (1,0),
                                ' 2030 (0,-1), 2040 (2,1), 2050 (0,0) and 2060 (0,0).
                                intIma = -1
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                F.strMode = "T200Mas"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                ' The dialog receives the same LinkTable instance, so whatever it
                                ' does to the table is visible through clsDt after ShowDialog
                                ' returns.
                                F.LinkTable = clsDt
                                strText = ""
                                strText = Put_Data(strText, "strDisp", strDisp)
                                ' bytFrom and bytTo are packed as the text 20 regardless of
                                ' intMode. Here the direction reaches the dialog only through
                                ' which connection is F and which is T.
                                strText = Put_Data(strText, "bytFrom", "20")
                                strText = Put_Data(strText, "bytTo", "20")
                                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                strText = Put_Data(strText, "intIma", intIma.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            ' This case differs from 2000 only in table code and in intMax, which is 3 here and
            ' used by no other case.
            Case 2010                   '得意先分類マスター一覧サブ
                lngTbl = 2010
                If T200SetMasSetFrom(intMode, ADODBF_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasSetTo(ADODBT_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 3
                                intIma = -1
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                F.strMode = "T200Mas"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                F.LinkTable = clsDt
                                strText = ""
                                strText = Put_Data(strText, "strDisp", strDisp)
                                strText = Put_Data(strText, "bytFrom", "20")
                                strText = Put_Data(strText, "bytTo", "20")
                                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                strText = Put_Data(strText, "intIma", intIma.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            ' Table 2020 follows the same sequence as 2000; only the table code and the packed
            ' pair 1 and 0 differ.
            Case 2020                   '仕入先マスター一覧サブ
                lngTbl = 2020
                If T200SetMasSetFrom(intMode, ADODBF_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasSetTo(ADODBT_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 1
                                intIma = 0
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                F.strMode = "T200Mas"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                F.LinkTable = clsDt
                                strText = ""
                                strText = Put_Data(strText, "strDisp", strDisp)
                                strText = Put_Data(strText, "bytFrom", "20")
                                strText = Put_Data(strText, "bytTo", "20")
                                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                strText = Put_Data(strText, "intIma", intIma.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            ' Apart from its table code, this case packs the same pair, 0 and -1, as 2000.
            Case 2030                   '仕入先分類マスター一覧サブ
                lngTbl = 2030
                If T200SetMasSetFrom(intMode, ADODBF_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasSetTo(ADODBT_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 0
                                intIma = -1
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                F.strMode = "T200Mas"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                F.LinkTable = clsDt
                                strText = ""
                                strText = Put_Data(strText, "strDisp", strDisp)
                                strText = Put_Data(strText, "bytFrom", "20")
                                strText = Put_Data(strText, "bytTo", "20")
                                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                strText = Put_Data(strText, "intIma", intIma.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            Case 2040                   '開発得意先マスター一覧サブ
                lngTbl = 2040
                ' Table 2040 is the only master case that uses the Kai routines. Its dialog also
                ' runs in T200Kai mode.
                If T200SetMasKaiFrom(intMode, ADODBF_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasKaiTo(ADODBT_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 2
                                intIma = 1
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                F.strMode = "T200Kai"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                F.LinkTable = clsDt
                                strText = ""
                                strText = Put_Data(strText, "strDisp", strDisp)
                                strText = Put_Data(strText, "bytFrom", "20")
                                strText = Put_Data(strText, "bytTo", "20")
                                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                strText = Put_Data(strText, "intIma", intIma.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            ' Table 2050 uses the Set routines and the T200Mas dialog mode, with intMax and intIma
            ' both 0.
            Case 2050                   '得意先消費税マスター一覧サブ
                lngTbl = 2050
                If T200SetMasSetFrom(intMode, ADODBF_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasSetTo(ADODBT_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 0
                                intIma = 0
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                F.strMode = "T200Mas"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                F.LinkTable = clsDt
                                strText = ""
                                strText = Put_Data(strText, "strDisp", strDisp)
                                strText = Put_Data(strText, "bytFrom", "20")
                                strText = Put_Data(strText, "bytTo", "20")
                                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                strText = Put_Data(strText, "intIma", intIma.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            Case 2060                   '得意先開発区分マスター一覧サブ
                lngTbl = 2060
                ' Table 2060 is read and written through the Set routines, yet its dialog opens in
                ' T200Kai mode, the same mode as 2040.
                If T200SetMasSetFrom(intMode, ADODBF_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                    If My.Settings.Q000F_Action <> 2 Then
                        If T200SetMasSetTo(ADODBT_ConnectionClass, 20, bytKub, lngTbl, lngRec) = True Then
                            If My.Settings.Q000F_Action <> 2 Then
                                '. データセット終わり
                                intMax = 0
                                intIma = 0
                                My.Settings.Q000F_CyuShi = False
                                F = New Q000F()
                                F.Text = strDisp
                                F.strMode = "T200Kai"
                                F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                                F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                                F.LinkTable = clsDt
                                strText = ""
                                strText = Put_Data(strText, "strDisp", strDisp)
                                strText = Put_Data(strText, "bytFrom", "20")
                                strText = Put_Data(strText, "bytTo", "20")
                                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                                strText = Put_Data(strText, "intMax", intMax.ToString)
                                strText = Put_Data(strText, "intIma", intIma.ToString)
                                F.strText = strText

                                '."Q000F"
                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    F.Dispose()
                                    F = Nothing
                                Else
                                    F.Dispose()
                                    F = Nothing
                                    Return False
                                End If
                                If My.Settings.Q000F_CyuShi = True Then
                                    '. 入力チェック（ｷｬﾝｾﾙ時）
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If

            ' The all-masters branch makes two passes over LoadArray. The first pass runs every
            ' From routine and sorts the tables by outcome. After the user confirms, the second
            ' pass runs every To routine, and then one dialog covers them all.
            Case 2                   ' すべてのマスター
                '全社
                Dim strCaption As String = ""
                Dim strCaption_kan As String = ""
                Dim lngt As Integer = 0
                ' Only entries with lngFie -1 are processed. Table codes outside 2000 to 2060 skip
                ' both routines, although their lngTbl and lngRec values have already been copied
                ' by then.
                For lngt = 0 To LoadArray.Count - 1
                    If LoadArray(lngt).lngFie = -1 Then
                        '本種ﾃﾞ-ﾀ登録解除
                        My.Settings.Q000F_Action = 0
                        lngTbl = LoadArray(lngt).lngTbl
                        lngRec = LoadArray(lngt).lngRec
                        Select Case lngTbl
                            Case 2000, 2010, 2020, 2030, 2050, 2060
                                ' Here the From routines receive the literal 2 as mode and bytFrom
                                ' from the direction, unlike the single-table cases, which pass
                                ' intMode and 20.
                                If T200SetMasSetFrom(2, ADODBF_ConnectionClass, bytFrom, bytKub, lngTbl, lngRec) = True Then
                                    ' Action 0 after the call adds the table's caption to
                                    ' strCaption, Action 2 adds it to strCaption_kan, and any
                                    ' other value returns False. For example, if entry 2000 leaves
                                    ' 0 and entry 2040 leaves 2, each list gets one line, and the
                                    ' question below names only the 2040 table.
                                    If My.Settings.Q000F_Action = 0 Then
                                        strCaption &= vbCr & master_Caption(bytKub, lngTbl, lngRec)
                                    ElseIf My.Settings.Q000F_Action = 2 Then
                                        strCaption_kan &= vbCr & master_Caption(bytKub, lngTbl, lngRec)
                                    Else
                                        Return False
                                    End If
                                Else
                                    Return False
                                End If
                            Case 2040
                                ' Table 2040 follows the same sorting rules as the other master
                                ' codes, but through the Kai From routine.
                                If T200SetMasKaiFrom(2, ADODBF_ConnectionClass, bytFrom, bytKub, lngTbl, lngRec) = True Then
                                    If My.Settings.Q000F_Action = 0 Then
                                        strCaption &= vbCr & master_Caption(bytKub, lngTbl, lngRec)
                                    ElseIf My.Settings.Q000F_Action = 2 Then
                                        strCaption_kan &= vbCr & master_Caption(bytKub, lngTbl, lngRec)
                                    Else
                                        Return False
                                    End If
                                Else
                                    Return False
                                End If
                            ' Continue For skips the routines, but lngTbl and lngRec keep this
                            ' entry's values until a later entry replaces them.
                            Case Else
                                Continue For
                        End Select
                    End If
                Next lngt
                ' strCaption is empty when no entry left Action at 0, including the case where
                ' every entry left 2. The function then returns False without running any To
                ' routine, and an intMode outside the two groups gets the beep but no message.
                If strCaption.Length = 0 Then
                    Beep()
                    Select Case intMode
                        Case 0, 1
                            MessageBox.Show("エクスポートするデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case 10, 11
                            MessageBox.Show("インポートするデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                    Return False
                End If
                ' Tables listed in strCaption_kan are named in a Yes/No question. Answering No
                ' returns False. Answering Yes continues, and the second pass still calls the To
                ' routine for those tables too.
                If strCaption_kan.Length > 0 Then
                    Beep()
                    Select Case intMode
                        Case 0, 1
                            If MessageBox.Show(strCaption_kan & vbCr & vbCr & "はエクスポートするデータがありません。エクスポートしますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                Return False
                            End If
                        Case 10, 11
                            If MessageBox.Show(strCaption_kan & vbCr & vbCr & "はインポートするデータがありません。インポートしますか", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                Return False
                            End If
                    End Select
                End If
                '全社
                For lngt = 0 To LoadArray.Count - 1
                    ' The second pass uses the same lngFie filter, so the To routines run on
                    ' exactly the entries the first pass handled, in the same order.
                    If LoadArray(lngt).lngFie = -1 Then
                        '本種ﾃﾞ-ﾀ登録解除
                        My.Settings.Q000F_Action = 0
                        lngTbl = LoadArray(lngt).lngTbl
                        lngRec = LoadArray(lngt).lngRec
                        Select Case lngTbl
                            Case 2000, 2010, 2020, 2030, 2050, 2060
                                ' The To side receives bytTo, so a full import or export passes 0
                                ' and 20 in opposite order to the two routines.
                                If T200SetMasSetTo(ADODBT_ConnectionClass, bytTo, bytKub, lngTbl, lngRec) = True Then
                                    ' Action 0 moves on to the next entry. Action 2 returns False
                                    ' at once, leaving tables already written in this pass as they
                                    ' are. Any other value ends the loop with Exit For, but the
                                    ' dialog below is still shown.
                                    If My.Settings.Q000F_Action = 0 Then
                                    ElseIf My.Settings.Q000F_Action = 2 Then
                                        Return False
                                    Else
                                        Exit For
                                    End If
                                Else
                                    Return False
                                End If
                            Case 2040
                                ' The rules for table 2040 are the same as for the other master
                                ' codes, applied through the Kai To routine.
                                If T200SetMasKaiTo(ADODBT_ConnectionClass, bytTo, bytKub, lngTbl, lngRec) = True Then
                                    If My.Settings.Q000F_Action = 0 Then
                                    ElseIf My.Settings.Q000F_Action = 2 Then
                                        Return False
                                    Else
                                        Exit For
                                    End If
                                Else
                                    Return False
                                End If
                            Case Else
                                Continue For
                        End Select
                    End If
                Next
                ' After a complete pass, Action is still 0 from the last entry and is set back to
                ' 6, the value set before dispatch. After Exit For, Action keeps the value that
                ' stopped the loop, and the dialog and the final check see that value.
                If My.Settings.Q000F_Action = 0 Then
                    My.Settings.Q000F_Action = 6
                End If
                '. データセット終わり
                My.Settings.Q000F_CyuShi = False
                ' This dialog also gets intMode and the direction's bytFrom and bytTo. intMax and
                ' intIma are never assigned in this branch, so both are packed as 0. lngTbl and
                ' lngRec hold the last entry the second loop reached.
                Dim F2000F As New Q000F()
                F2000F.Text = strDisp
                F2000F.strMode = "T200Sub"
                F2000F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
                F2000F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
                F2000F.LinkTable = clsDt
                strText = ""
                strText = Put_Data(strText, "intMode", intMode.ToString)
                strText = Put_Data(strText, "strDisp", strDisp)
                strText = Put_Data(strText, "bytFrom", bytFrom.ToString)
                strText = Put_Data(strText, "bytTo", bytTo.ToString)
                strText = Put_Data(strText, "bytKub", bytKub.ToString)
                strText = Put_Data(strText, "lngTbl", lngTbl.ToString)
                strText = Put_Data(strText, "lngRec", lngRec.ToString)
                strText = Put_Data(strText, "intMax", intMax.ToString)
                strText = Put_Data(strText, "intIma", intIma.ToString)
                F2000F.strText = strText

                '."Q000F"
                If F2000F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    F2000F.Dispose()
                    F2000F = Nothing
                Else
                    F2000F.Dispose()
                    F2000F = Nothing
                    Return False
                End If
                ' As in the single-table cases, an OK close with CyuShi set still returns False.
                If My.Settings.Q000F_CyuShi = True Then
                    Return False
                End If
        End Select

        ' Action can still be 2 here if a single-table routine set it and the dialog was skipped,
        ' or if a dialog set it. Otherwise the function reports success.
        If My.Settings.Q000F_Action = 2 Then
            Return False
        Else
            Return True
        End If

    End Function

End Module
