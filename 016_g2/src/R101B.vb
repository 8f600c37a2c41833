''' <summary>
''' Builds and shows a modal property dialog for one field of the caller form `frm`, then writes the
''' user's edits back to that form. R101Sho runs the setup in a fixed order. First R101Cmb fills
''' Combo(10) from table s_0001. Next the Combo(13) items are chosen from frm.lngFie and
''' frm.Combo(6). R101Get then loads the current values, control visibility is switched, and
''' ShowDialog is called. R101Get and R101Put share slots 8, 10, 11, 12 and 13 of frm.PropertyArray,
''' with Get reading them into controls and Put copying them back. R101Fun decides, from intCancel
''' and intChange, whether R101Put runs or a cancel confirmation is shown.
''' </summary>
Module R101B
    Public Sub R101Sho(ByRef R101F As R101F, ByRef frm As R000F)

        ' Five PBar(4, 0, "") calls follow in this method, the same count as conPrm_AddProgmaxval,
        ' before the closing PBar(1, 0, "").
        Const conPrm_MaxProgVal As Short = -1
        Const conPrm_AddProgmaxval As Integer = 5
        Const conPrm_ProgText As String = "プロパティ 起動中"
        Call PBar(conPrm_MaxProgVal, conPrm_AddProgmaxval, conPrm_ProgText)

        'プロパティ起動中
        Call PBar(4, 0, "")

        '位置復元 
        If My.Settings.R101F_Location = Nothing Then
            R101F.StartPosition = FormStartPosition.CenterScreen
        End If

        'アイコン設定
        R101F.Icon = My.Resources.ico1001

        Call Font_Size(R101F)

        'プロパティ起動中
        Call PBar(4, 0, "")

        'ユーザーの定義配列変数とコマンドボタンをセット
        R101F.frm = frm

        'プロパティ起動中
        Call PBar(4, 0, "")

        '参考資料２のコード識別番号取得
        R101F.intKind = frm.intKind

        '表示項目取得
        R101Cmb(R101F, 10)

        'プロパティ起動中
        Call PBar(4, 0, "")

        ' These items must be added before R101Get runs, because Get and Put store Combo(13) by
        ' SelectedIndex, so the order of Add calls is what a saved value means. For any lngFie
        ' other than -1, -4 or -6, nothing is added here.
        Select Case frm.lngFie
            Case -4, -1  'UPD 2016.12.06 宣言文追加
                Select Case frm.Combo(6).SelectedIndex
                    Case 0, 1
                        R101F.Combo(13).Items.Add(New ComboItem("月単位で出力", 0))
                        R101F.Combo(13).Items.Add(New ComboItem("日単位で出力", 1))
                        R101F.Combo(13).Items.Add(New ComboItem("曜日を出力", 2))
                    Case 2
                        R101F.Combo(13).Items.Add(New ComboItem("週（７日）単位で区切る", 0))
                        R101F.Combo(13).Items.Add(New ComboItem("１０日単位で区切る", 1))
                        R101F.Combo(13).Items.Add(New ComboItem("月単位で区切る", 2))
                        R101F.Combo(13).Items.Add(New ComboItem("半年単位で区切る", 3))
                        R101F.Combo(13).Items.Add(New ComboItem("年単位で区切る", 4))
                End Select
            Case -6 'ｶﾚﾝﾀﾞｰを取得 'UPD 2018.11.08 休日設定追加
                R101F.Combo(13).Items.Add(New ComboItem("休日(営業日)種類の出力", 0))
                R101F.Combo(13).Items.Add(New ComboItem("休日名の出力", 1))
        End Select

        '共通項目取得
        Call R101Get(R101F)

        ' lngFie -4 shows every group except the kind combo, and -6 shows only the kind combo. For
        ' -1, Combo(6) index 0 or 1 behaves like -6, and index 2 shows everything except the
        ' calculation order. Other lngFie values keep the form's own visibility.
        Select Case frm.lngFie
            Case -1
                Select Case frm.Combo(6).SelectedIndex
                    Case 0, 1 'UPD 20014.01.09 0AKK受注情報表上の変更ボタン追加
                        R101F.Label(8).Visible = False '計算式
                        R101F._ImNumber_8.Visible = False '計算式
                        R101F.CheckBox8.Visible = False '計算式
                        R101F.Label(10).Visible = False '計算順序
                        R101F.Combo(10).Visible = False '計算順序
                        R101F.Label(1).Visible = False 'エラー結果の表示
                        R101F.Label(11).Visible = False 'ｴﾗｰ結果前景色
                        R101F.CommandBtn(11).Visible = False '計算式変更ボタン
                        R101F.Label(12).Visible = False '期間コンボ
                        R101F.Combo(12).Visible = False '期間コンボ
                        R101F.Label(13).Visible = True '種類コンボ
                        R101F.Combo(13).Visible = True '種類コンボ
                    Case 2 'UPD 2014.01.09 0AKK受注情報表上の変更ボタン追加
                        R101F.Label(8).Visible = True '計算式
                        R101F._ImNumber_8.Visible = True '計算式
                        R101F.CheckBox8.Visible = True '計算式
                        R101F.Label(10).Visible = False '計算順序
                        R101F.Combo(10).Visible = False '計算順序
                        R101F.Label(1).Visible = True 'エラー結果の表示
                        R101F.Label(11).Visible = True 'ｴﾗｰ結果前景色
                        R101F.CommandBtn(11).Visible = True '計算式変更ボタン
                        R101F.Label(12).Visible = True '期間コンボ
                        R101F.Combo(12).Visible = True '期間コンボ
                        R101F.Label(13).Visible = True '種類コンボ
                        R101F.Combo(13).Visible = True '種類コンボ
                End Select
            Case -6 'ｶﾚﾝﾀﾞｰを取得 'UPD 2018.11.08 休日設定追加
                R101F.Label(8).Visible = False '計算式
                R101F._ImNumber_8.Visible = False '計算式
                R101F.CheckBox8.Visible = False '計算式
                R101F.Label(10).Visible = False '計算順序
                R101F.Combo(10).Visible = False '計算順序
                R101F.Label(1).Visible = False 'エラー結果の表示
                R101F.Label(11).Visible = False 'ｴﾗｰ結果前景色
                R101F.CommandBtn(11).Visible = False '計算式変更ボタン
                R101F.Label(12).Visible = False '期間コンボ
                R101F.Combo(12).Visible = False '期間コンボ
                R101F.Label(13).Visible = True '種類コンボ
                R101F.Combo(13).Visible = True '種類コンボ
            Case -4
                R101F.Label(8).Visible = True '計算式
                R101F._ImNumber_8.Visible = True '計算式
                R101F.CheckBox8.Visible = True '計算式
                R101F.Label(10).Visible = True '計算順序
                R101F.Combo(10).Visible = True '計算順序
                R101F.Label(1).Visible = True 'エラー結果の表示
                R101F.Label(11).Visible = True 'ｴﾗｰ結果前景色
                R101F.CommandBtn(11).Visible = True '計算式変更ボタン
                R101F.Label(12).Visible = True '期間コンボ
                R101F.Combo(12).Visible = True '期間コンボ
                R101F.Label(13).Visible = False '種類コンボ
                R101F.Combo(13).Visible = False '種類コンボ
        End Select


        'プロパティ起動中
        Call PBar(4, 0, "")
        Call PBar(1, 0, "")

        ' Blocks until the dialog closes; nothing is written back here, as saving goes through
        ' R101Fun and R101Put.
        R101F.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns True only when intCancel is non-zero, intChange is -1 and the user answers No to the
    ''' prompt. Every other path, including saving through R101Put, returns False.
    ''' </summary>
    Public Function R101Fun(ByRef frm As R101F) As Boolean

        R101Fun = False

        If frm.intCancel = 0 Then
            If frm.intChange = -1 Then
                'R101の設定を取得
                Call R101Put(frm)
            End If
        Else
            If frm.intChange = -1 Then
                'Q000F_ActionにR101の更新確認メッセージボックスの戻り値を設定
                My.Settings.Q000F_Action = MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' 6 and 7 are the DialogResult values Yes and No. Yes leaves the result False, and
                ' the answer also stays stored in My.Settings.Q000F_Action.
                Select Case My.Settings.Q000F_Action
                    Case 6
                    Case 7
                        R101Fun = True
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' Copies the stored slots into the dialog's controls. It relies on R101Cmb having filled
    ''' Combo(10) and on Combo(13) already holding its items.
    ''' </summary>
    Public Function R101Get(ByRef frm As R101F) As Boolean

        Dim intDat As Integer
        Dim intInd As Short
        Dim st As New ComboItem()
        Call R101Ini(frm)

        ' With no value in slot 8, the checkbox is cleared, so R101Put later leaves slot 8 as it
        ' is.
        If Not IsNothing(frm.frm.PropertyArray(8).lngDat) Then
            intDat = frm.frm.PropertyArray(8).lngDat
            frm._ImNumber_8.Value = intDat
        Else
            frm.CheckBox8.Checked = False
        End If

        ' Slot 10 holds a ComboItem Number, not a position, so the items are searched linearly for
        ' a matching Number.
        If Not IsNothing(frm.frm.PropertyArray(10).lngDat) Then
            intDat = frm.frm.PropertyArray(10).lngDat
            For intInd = 0 To frm.Combo(10).Items.Count - 1
                st = frm.Combo(10).Items(intInd)
                If st.Number = intDat Then
                    frm.Combo(10).SelectedIndex = intInd
                    Exit For
                End If
            Next
            ' A completed loop leaves intInd equal to Count, so an unmatched Number falls back to
            ' index 0, the "出力しない" item (Number 0) that R101Cmb adds first.
            If intInd = frm.Combo(10).Items.Count Then
                frm.Combo(10).SelectedIndex = 0
            End If
        Else
            frm.Combo(10).SelectedIndex = -1
        End If


        ' The colour is stored as an OLE colour value. With no stored value, BorderStyle None
        ' marks the colour as unset, and R101Put checks exactly that.
        If Not IsNothing(frm.frm.PropertyArray(11).lngDat) Then 'エラー結果前景色
            intDat = frm.frm.PropertyArray(11).lngDat
            frm.Label(11).BackColor = ColorTranslator.FromOle(intDat)
        Else
            frm.Label(11).BorderStyle = BorderStyle.None
        End If

        ' Slots 12 and 13 store plain list positions, unlike slot 10.
        If Not IsNothing(frm.frm.PropertyArray(12).lngDat) Then
            intDat = frm.frm.PropertyArray(12).lngDat
            frm.Combo(12).SelectedIndex = intDat
        Else
            frm.Combo(12).SelectedIndex = -1
        End If

        If Not IsNothing(frm.frm.PropertyArray(13).lngDat) Then
            intDat = frm.frm.PropertyArray(13).lngDat
            frm.Combo(13).SelectedIndex = intDat
        Else
            frm.Combo(13).SelectedIndex = -1
        End If

    End Function

    Public Sub R101Ini(ByRef frm As R101F)

    End Sub

    ''' <summary>
    ''' Writes only the controls that hold a value. An unchecked box, no selection or a borderless
    ''' colour label leaves its slot unchanged, so this method never clears a slot.
    ''' </summary>
    Public Function R101Put(ByRef frm As R101F) As Boolean
        Dim intDat As Integer

        '計算式
        If frm.CheckBox8.Checked Then
            ' The number box is saved only while CheckBox8 is checked.
            intDat = frm._ImNumber_8.Value
            frm.frm.PropertyArray(8).lngDat = intDat
        End If

        '計算順序
        If Not frm.Combo(10).SelectedIndex = -1 Then
            ' The selected item's Number is saved, which is the same value R101Get searches for.
            With CType(frm.Combo(10).Items(frm.Combo(10).SelectedIndex), ComboItem)
                intDat = .Number
            End With
            frm.frm.PropertyArray(10).lngDat = intDat
        End If

        'エラー結果前景色
        If Not frm.Label(11).BorderStyle = BorderStyle.None Then
            ' Converts back to the OLE form that R101Get reads with FromOle.
            intDat = ColorTranslator.ToOle(frm.Label(11).BackColor)
            frm.frm.PropertyArray(11).lngDat = intDat
        End If
        '期間コンボ
        If Not frm.Combo(12).SelectedIndex = -1 Then
            ' The position is stored, so it only stays meaningful while the item order set up in
            ' R101Sho stays the same.
            intDat = frm.Combo(12).SelectedIndex
            frm.frm.PropertyArray(12).lngDat = intDat
        End If
        '種類コンボ
        If Not frm.Combo(13).SelectedIndex = -1 Then
            intDat = frm.Combo(13).SelectedIndex
            frm.frm.PropertyArray(13).lngDat = intDat
        End If

    End Function

    ''' <summary>
    ''' Fills Combo(intInd) and returns False after logging if any query or parse step fails. Code 4
    ''' means the first open failed, 2 a lookup open, 1 a lookup read and 3 any other failure. An
    ''' empty first result still returns True with only the default item.
    ''' </summary>
    Public Function R101Cmb(ByRef frm As R101F, ByRef intInd As Short) As Boolean

        Dim cn As New ADODB_Processing.Recordset
        Dim rs(1) As ADODB.Recordset
        Dim strSQL As String
        Dim bytOya As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        Dim strExt As String
        Dim st As ComboItem

        strExt = ""

        ' The default item is added before any query, so it is present even when this method
        ' returns False.
        st = New ComboItem
        st.Text = "出力しない"
        st.Number = 0
        frm.Combo(intInd).Items.Add(st)

        bytOya = frm.frm.bytKub
        lngTbl = frm.frm.lngTbl
        lngRec = frm.frm.lngRec
        lngFie = frm.frm.lngFie

        '----区分1.テーブルを読込
        strSQL = SQL_SELECT_FROM("s_0001") &
            " WHERE tin000 = " & bytOya &
            " AND int000 = " & lngTbl &
            " AND int001 = " & lngRec &
            " AND int002 = " & lngFie
        ' Looks up the row for the current field using its four keys, which are taken from the
        ' caller form.
        If Not cn.Open(My.Settings.ADODB_ConnectionClass,
                        rs(0), strSQL) Then
            Log(4, cn.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Try
            If Not rs(0).BOF And Not rs(0).EOF Then
                If Not IsDBNull(rs(0).Fields("tex021").Value) Then
                    strExt = rs(0).Fields("tex021").Value
                End If
                While Len(strExt) > 0
                    bytOya = CShort(Left(strExt, InStr(strExt, ".") - 1))
                    strExt = Mid(strExt, InStr(strExt, ".") + 1)
                    lngTbl = Left(strExt, InStr(strExt, ".") - 1)
                    strExt = Mid(strExt, InStr(strExt, ".") + 1)
                    lngRec = Left(strExt, InStr(strExt, ".") - 1)
                    strExt = Mid(strExt, InStr(strExt, ".") + 1)
                    lngFie = Left(strExt, InStr(strExt, ":") - 1)
                    strExt = Mid(strExt, InStr(strExt, ":") + 1)

                    '----区分2.項目テーブルを読込
                    strSQL = SQL_SELECT_FROM("s_0001") &
                        " WHERE tin000 = " & bytOya &
                        " AND int000 = " & lngTbl &
                        " AND int001 = " & lngRec &
                        " AND int002 = " & lngFie
                    If Not cn.Open(My.Settings.ADODB_ConnectionClass,
                                    rs(1), strSQL) Then
                        Log(2, cn.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                    Try
                        If Not rs(1).BOF And Not rs(1).EOF Then
                            st = New ComboItem
                            st.Text = rs(1).Fields("vch010").Value
                            ' Packs the four keys into one Number. For example, with bytOya 1,
                            ' lngTbl 35, lngRec 2 and lngFie 7 it gives 1000000000 + 5*100000000 +
                            ' 20000 + 7 = 1500020007. Any bytOya above 2 pushes the product past
                            ' Integer range.
                            st.Number = bytOya * 1000000000 + (lngTbl Mod 30) * 100000000 + lngRec * 10000 + lngFie
                            frm.Combo(intInd).Items.Add(st)
                        End If
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Runs on every loop pass and on each early Return, so each lookup
                        ' recordset is closed before the next one opens.
                        cn.Close(rs(1))
                    End Try
                End While
            End If
        Catch ex As Exception
            Log(3, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Also runs when an inner Return leaves the loop, so the first recordset is closed on
            ' every exit path.
            cn.Close(rs(0))
        End Try

        Return True

    End Function

End Module
