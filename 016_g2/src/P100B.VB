Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Module P100B

    Public Sub P100Sho(ByRef P100F As P100F, ByRef frm As E000F, ByVal intMode As Short)

        Call PBar(-1, 3, "ページ番号の更新 起動中")
        Call PBar(4, 0, "")          'プログレスバー非表示

        '*** 初期処理
        With P100F
            '座標
            If My.Settings.P100F_Location = New Point Then
                '起動後初めて
                .StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            End If
            'アイコン
            .Icon = My.Resources.ico1001
            'フォントサイズ
            Font_Size(P100F)
            Call PBar(4, 0, "")          'プログレスバー非表示
            '引数
            .frm = frm
            .intTool = frm.intTool
            .lngUID = frm.lngUID
            .PrintOut = frm.PrintOut
            .PrintMode = frm.PrintMode
            .intInd = frm.VSIT(0).SelectedIndex
        End With
        ReDim LoadArray(0)          'ロードした項目を格納する配列

        '*** データの取得
        If P100Get(P100F, intMode) Then
            If P100F.Label1.Tag = "1" And P100F.Label2.Tag = "1" And P100F.Label3.Tag = "1" Then
                P100F.Command_Renamed(4).Enabled = False
            End If
            P100F.ListView(0).SmallImageList = N100F.ImageList(1)
            P100F.ListView(0).LargeImageList = N100F.ImageList(2)
            P100F.ListView(0).View = View.Details
            Call P100LVC(P100F)
            Call ListView_Column_Click(P100F.ListView(0), 1)
            Call P100Set(P100F)

            Call PBar(4, 0, "")          'プログレスバー非表示
            Call PBar(1, 0, "")          'プログレスバー非表示
            P100F.ShowDialog()
        Else
            Call PBar(4, 0, "")          'プログレスバー非表示
            Call PBar(1, 0, "")          'プログレスバー非表示
            P100F.Close()
        End If

    End Sub

    Public Function P100Get(ByRef frm As P100F, ByVal intMode As Short) As Boolean

        Dim rstPg As New ADODB_Processing.Recordset
        Dim rsPg(1) As ADODB.Recordset

        Dim strSQL As String
        Dim bytKub As Byte
        Dim lngMID As Integer
        Dim lngKYO As Integer
        Dim intInd As Short

        Dim i As Short
        Dim intRNo As Short
        Dim intIndex As Short
        Dim intCnt As Short
        Dim cmbTmp As Combo_Parameter

        Dim lsv As ListView
        Dim sct As SplitContainer

        Dim intFB1 As Short

        '#1894
        With frm
            Option_Value_Set(.Option0, 1)
            Option_Value_Set(.Option1, 1)
            If intMode = 0 Then
                Option_Value_Set(.Option2, 1)
            Else
                Option_Value_Set(.Option2, 0)
            End If
        End With

        Call P100GetPage(frm)
        frm.ComboArray_ReDim(0)

        sct = frm.frm.TabControl1.TabPages(intInd).Controls("SplitContainer" & intInd.ToString)
        lsv = sct.Panel2.Controls("ListView" & intInd.ToString)

        intIndex = -1
        intFB1 = 99
        strSQL = SQL_SELECT_FROM("t_0010")
        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
        strSQL = strSQL & " AND int000 = " & frm.lngUID
        strSQL = strSQL & " ORDER BY int001"
        With rstPg
            If .Open(My.Settings.ADODB_ConnectionClass, _
                     rsPg(0), _
                     strSQL, _
                     ADODB.CursorTypeEnum.adOpenDynamic, _
                     ADODB.LockTypeEnum.adLockOptimistic, _
                     -1) Then
                Try
                    If .MoveFirst(rsPg(0)) Then
                        Do Until rsPg(0).EOF
                            Select Case rsPg(0).Fields("sin001").Value
                                Case 10 To 19
                                    lngMID = rsPg(0).Fields("int001").Value
                                    frm.lngMID = lngMID
                                    bytKub = rsPg(0).Fields("tin010").Value
                                    lngKYO = rsPg(0).Fields("int010").Value
                                    intRNo = rsPg(0).Fields("sin002").Value
                                    strSQL = SQL_SELECT_FROM("t_0011")
                                    strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                                    strSQL = strSQL & " AND int000 = " & frm.lngUID
                                    strSQL = strSQL & " AND int001 = " & lngMID
                                    With rstPg
                                        If .Open(My.Settings.ADODB_ConnectionClass, _
                                                 rsPg(1), _
                                                 strSQL, _
                                                 ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                                 ADODB.LockTypeEnum.adLockReadOnly, _
                                                 -1) Then
                                            Try
                                                If Not rsPg(1).BOF And Not rsPg(1).EOF Then
                                                Else
                                                    If E000GetSub(frm, 0, 10, intRNo, bytKub, lngKYO) Then
                                                        If E000GetDat(frm, 0, 10) Then
                                                            lngKYO = -1
                                                        Else
                                                            Return False
                                                        End If
                                                    Else
                                                        Return False
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                Call Log(1, ex.Message, EventLogEntryType.Error)
                                                Return False
                                            Finally
                                                'Recordsetオブジェクトを閉じる
                                                .Close(rsPg(1))
                                            End Try
                                        Else
                                            'Recordsetオブジェクトを開けない
                                            Call Log(2, .Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End With
                                    strSQL = SQL_SELECT_FROM("t_0012")
                                    strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                                    strSQL = strSQL & " AND int000 = " & frm.lngUID
                                    strSQL = strSQL & " AND int001 = " & lngMID
                                    strSQL = strSQL & " ORDER BY int002"
                                    With rstPg
                                        If .Open(My.Settings.ADODB_ConnectionClass, _
                                                 rsPg(1), _
                                                 strSQL, _
                                                 ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                                 ADODB.LockTypeEnum.adLockReadOnly, _
                                                 -1) Then
                                            Try
                                                If .MoveFirst(rsPg(1)) Then
                                                    Do Until rsPg(1).EOF
                                                        Select Case rsPg(1).Fields("sin000").Value
                                                            Case 10 To 19
                                                                With cmbTmp
                                                                    .bytKub = rsPg(1).Fields("tin000").Value
                                                                    .lngTbl = rsPg(1).Fields("int000").Value
                                                                    .lngRec = rsPg(1).Fields("int001").Value
                                                                    .tin010 = rsPg(1).Fields("tin010").Value
                                                                    .int010 = rsPg(1).Fields("int010").Value
                                                                    .int011 = rsPg(1).Fields("int011").Value
                                                                End With

                                                                'ArrayIndexOf(配列, 検索したい要素) Returns -1 if not found, otherwise the index of the first match.
                                                                If Array.IndexOf(frm.ComboArray, cmbTmp) = -1 Then
                                                                    intCnt = frm.ComboArray_Count
                                                                    frm.ComboArray_ReDim(intCnt)
                                                                    frm.ComboArray_Set(intCnt, cmbTmp)

                                                                    frm.Combo(0).Items.Add(New ComboItem(rsPg(0).Fields("vch010").Value, i))
                                                                    i = i + 1
                                                                    If rsPg(0).Fields("sin002").Value = frm.frm.TabControl1.TabPages(frm.intInd).Tag Then
                                                                        If intMode > 0 Then
                                                                            If intFB1 <> 0 Then
                                                                                If lsv.Items("T" & rsPg(0).Fields("int001").Value).Selected Then
                                                                                    If rsPg(1).Fields("sin000").Value = intMode Then
                                                                                        intIndex = i
                                                                                        intFB1 = 0
                                                                                    ElseIf intFB1 > 1 Then
                                                                                        intIndex = i
                                                                                        intFB1 = 1
                                                                                    End If
                                                                                ElseIf intFB1 > 2 Then
                                                                                    intIndex = i
                                                                                    intFB1 = 2
                                                                                End If
                                                                            End If
                                                                        Else
                                                                            If intIndex = -1 Then
                                                                                intIndex = i
                                                                            End If
                                                                        End If
                                                                    End If
                                                                    Exit Do
                                                                End If
                                                        End Select
                                                        rsPg(1).MoveNext()
                                                    Loop
                                                End If
                                            Catch ex As Exception
                                                Call Log(4, ex.Message, EventLogEntryType.Error)
                                                Return False
                                            Finally
                                                'Recordsetオブジェクトを閉じる
                                                .Close(rsPg(1))
                                            End Try
                                        Else
                                            'Recordsetオブジェクトを開けない
                                            Call Log(5, .Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End With
                            End Select
                            rsPg(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Call Log(6, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    'Recordsetオブジェクトを閉じる
                    .Close(rsPg(0))
                End Try
            Else
                'Recordsetオブジェクトを開けない
                Call Log(7, .Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With

        If i = 0 Then
            frm.Option2(0).Enabled = False
            frm.Option2(1).Enabled = False
            frm.Combo(0).Enabled = False
            frm.ImText(0).Enabled = False
        Else
            If intIndex = -1 Then
                frm.Combo(0).SelectedIndex = 0
            Else
                frm.Combo(0).SelectedIndex = intIndex - 1
            End If
        End If
        frm.ImText(0).Text = StrDup(10, "-") '#4106

        Return True

    End Function

    Public Sub P100GetPage(ByRef frm As P100F)

        Dim rstTmp As New ADODB_Processing.Recordset
        Dim rsPg(0) As ADODB.Recordset

        Dim strPgToName As String
        Dim strSQL As String

        strPgToName = ""
        strSQL = SQL_SELECT_FROM("t_0020")
        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
        strSQL = strSQL & " AND int000 = " & frm.lngUID
        With rstTmp
            If .Open(My.Settings.ADODB_ConnectionClass, _
                     rsPg(0), _
                     strSQL, _
                     ADODB.CursorTypeEnum.adOpenForwardOnly, _
                     ADODB.LockTypeEnum.adLockReadOnly, _
                     -1) Then
                Try
                    If Not rsPg(0).BOF And Not rsPg(0).EOF Then
                        Select Case rsPg(0).Fields("sin001").Value
                            Case 0, 1
                                'ページ番号替え　　0:枝番号出力  1:その他
                                strPgToName = "枝番号出力"
                            Case 2
                                'ページ番号替え　　2:通し番号出力
                                strPgToName = "通し番号出力"
                        End Select
                        frm.Label1.Tag = rsPg(0).Fields("tin011").Value.ToString
                        frm.Label2.Tag = rsPg(0).Fields("tin012").Value.ToString
                        frm.Label3.Tag = rsPg(0).Fields("tin013").Value.ToString
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    'Recordsetオブジェクトを閉じる
                    .Close(rsPg(0))
                End Try
            Else
                'Recordsetオブジェクトを開けない
                Call Log(2, .Exception, EventLogEntryType.Warning)
            End If
        End With

        frm.Label(0).Text = strPgToName

    End Sub

    Public Function P100Fun(ByRef frm As P100F) As Boolean

        With frm
            If .intCancel = 0 Then
            End If
        End With

    End Function

    Public Function P100Cou(ByRef Q000F As Q000F, ByRef frm As P100F, ByRef strException As String) As Boolean

        Dim rstPg As New ADODB_Processing.Recordset
        Dim rsPg(1) As ADODB.Recordset

        Dim strSQL As String
        Dim bytKub As Byte
        Dim lngMID As Integer
        Dim lngKYO As Integer
        Dim intSLT As Short
        Dim intInd As Short
        Dim intPNo As Short
        Dim intRNo As Integer
        Dim intFSO As Short

        Dim objLSI As System.Windows.Forms.ListViewItem
        Dim lngUID As Integer
        Dim objEXL As Object = Nothing
        Dim objWKB As Object
        Dim objWKS As Object = Nothing
        Dim objMWS As Object = Nothing
        Dim lsv As ListView
        Dim monobj As Object
        Dim strTmp As String
        Dim intRan As Short
        Dim intRad As Short

        monobj = Nothing
        objWKS = Nothing
        objWKB = Nothing
        objEXL = Nothing

        intInd = frm.intInd
        lsv = frm.ListView(0)
        lngUID = frm.lngUID

        Try
            '*** ttt0030への更新
            My.Settings.PrintOut = frm.PrintOut
            My.Settings.PrintMode = frm.PrintMode
            My.Settings.PrintPage = Convert.ToInt16(frm._ImNumber_0.Value)
            My.Settings.PrintTitle = Convert.ToInt16(frm._ImNumber_1.Value)

            intPNo = Option_Value_Get(frm.Option0)
            intFSO = Option_Value_Get(frm.Option1)

            Select Case frm.PrintMode + intPNo * 10
                Case 0, 1, 10, 11, 12
                    For Each objLSI In lsv.Items
                        If objLSI.Checked Then
                            Q000F.VSE(0).Text = objLSI.Text & " カウント中"
                            lngMID = Mid(objLSI.Name, 2)
                            strSQL = SQL_SELECT_FROM("t_0010")
                            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                            strSQL = strSQL & " AND int000 = " & lngUID
                            strSQL = strSQL & " AND int001 = " & lngMID
                            With rstPg
                                If .Open(My.Settings.ADODB_ConnectionClass, _
                                         rsPg(0), _
                                         strSQL, _
                                         ADODB.CursorTypeEnum.adOpenDynamic, _
                                         ADODB.LockTypeEnum.adLockOptimistic, _
                                         -1) Then
                                    Try
                                        If Not rsPg(0).BOF And Not rsPg(0).EOF Then
                                            If intPNo = 0 Then
                                                rsPg(0).Fields("sin020").Value = My.Settings.PrintPage
                                            End If
                                            If intFSO = 0 Then
                                                rsPg(0).Fields("sin022").Value = My.Settings.PrintTitle
                                            End If
                                            If Not .Update(rsPg(0)) Then
                                                'ページ番号の更新に失敗しました。
                                                Call Log(1, .Exception, EventLogEntryType.Warning)
                                                strException = .Exception
                                                .CancelUpdate(rsPg(0))
                                                Return False
                                            End If
                                            My.Settings.PrintPage += 1
                                            My.Settings.PrintTitle += 1
                                        End If
                                    Catch ex As Exception
                                        'ページ番号の更新時に例外が発生しました。
                                        Call Log(2, ex.Message, EventLogEntryType.Error)
                                        strException = ex.Message
                                        Return False
                                    Finally
                                        'Recordsetオブジェクトを閉じる
                                        .Close(rsPg(0))
                                    End Try
                                Else
                                    'Recordsetオブジェクトを開けない
                                    Call Log(3, .Exception, EventLogEntryType.Warning)
                                    strException = .Exception
                                    Return False
                                End If
                            End With
                        End If
                        If My.Settings.Q000F_CyuShi Then Exit For
                    Next
                Case 2
                    objEXL = CreateObject("Excel.Application", "")
                    objWKB = objEXL.Workbooks
                    objWKS = objWKB.Add
                    intRad = objWKS.Application.DisplayAlerts
                    objWKS.Application.DisplayAlerts = False
                    If objWKS Is Nothing = False Then
                        Do While objWKS.Worksheets.Count > 1
                            objMWS = objWKS.Worksheets(1)
                            objMWS.Delete()
                        Loop
                    End If
                    Try
                        ReDim LoadArray(0)  'ロードした項目を格納する配列
                        '*** 必要なtttの作成とページ番号の取得
                        For Each objLSI In lsv.Items
                            If objLSI.Checked Then
                                Q000F.VSE(0).Tag = objLSI.Text & " 準備中"
                                Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                                lngMID = Mid(objLSI.Name, 2)
                                frm.lngMID = lngMID
                                strSQL = SQL_SELECT_FROM("t_0010")
                                strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                                strSQL = strSQL & " AND int000 = " & lngUID.ToString
                                strSQL = strSQL & " AND int001 = " & lngMID.ToString
                                With rstPg
                                    If .Open(My.Settings.ADODB_ConnectionClass, _
                                             rsPg(0), _
                                             strSQL, _
                                             ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                             ADODB.LockTypeEnum.adLockReadOnly, _
                                             -1) Then
                                        Try
                                            If Not rsPg(0).BOF And Not rsPg(0).EOF Then
                                                intSLT = rsPg(0).Fields("sin001").Value
                                                bytKub = rsPg(0).Fields("tin010").Value
                                                lngKYO = rsPg(0).Fields("int010").Value
                                                intRNo = rsPg(0).Fields("int011").Value
                                                If Check_Temp(bytKub, lngKYO, intRNo) Then
                                                    '作業領域取得処理
                                                    If E000DelDat(frm, 10, 20) Then
                                                    Else
                                                        'ttt0020が作成できませんでした。
                                                        strException = "作業領域を確保できませんでした。"
                                                        Return False
                                                    End If
                                                Else
                                                    strException = "このテンプレートの使用権限がありません。"
                                                    Return False
                                                End If
                                            End If
                                        Catch ex As Exception
                                            Call Log(4, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            Return False
                                        Finally
                                            'Recordsetオブジェクトを閉じる
                                            .Close(rsPg(0))
                                        End Try
                                    Else
                                        'Recordsetオブジェクトを開けない
                                        Call Log(5, .Exception, EventLogEntryType.Warning)
                                        strException = .Exception
                                        Return False
                                    End If
                                End With
                            End If
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next

                        ReDim LoadArray(0)  'ロードした項目を格納する配列
                        ReDim ItemArray(0)  'アイテムを格納する配列
                        frm.GridArray_ReDim(0, 0)   'グリッド用配列初期化
                        For Each objLSI In lsv.Items
                            If objLSI.Checked Then
                                Q000F.VSE(0).Text = objLSI.Text & " カウント中"
                                lngMID = Mid(objLSI.Name, 2)
                                frm.lngMID = lngMID
                                strSQL = SQL_SELECT_FROM("t_0010")
                                strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                                strSQL = strSQL & " AND int000 = " & lngUID
                                strSQL = strSQL & " AND int001 = " & lngMID
                                With rstPg
                                    If .Open(My.Settings.ADODB_ConnectionClass, _
                                             rsPg(0), _
                                             strSQL, _
                                             ADODB.CursorTypeEnum.adOpenDynamic, _
                                             ADODB.LockTypeEnum.adLockOptimistic, _
                                             -1) Then
                                        Try
                                            If Not rsPg(0).BOF And Not rsPg(0).EOF Then
                                                rsPg(0).Fields("sin020").Value = My.Settings.PrintPage
                                                If intFSO = 0 Then
                                                    rsPg(0).Fields("sin022").Value = My.Settings.PrintTitle
                                                End If
                                                If Not .Update(rsPg(0)) Then
                                                    'タイトルの更新に失敗しました。
                                                    Call Log(6, .Exception, EventLogEntryType.Warning)
                                                    strException = .Exception
                                                    .CancelUpdate(rsPg(0))
                                                    Return False
                                                End If
                                                intSLT = rsPg(0).Fields("sin001").Value
                                                bytKub = rsPg(0).Fields("tin010").Value
                                                lngKYO = rsPg(0).Fields("int010").Value
                                                intRNo = rsPg(0).Fields("int011").Value
                                                strTmp = rsPg(0).Fields("vch010").Value
                                                Select Case intSLT
                                                    Case -1
                                                    Case 0, -2
                                                        '通常（レイアウト）
                                                        '登録
                                                        If E200Get(frm, intInd, bytKub, lngKYO, intRNo, strTmp, strException) Then
                                                            '出力
                                                            monobj = objWKB.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                                            'DSOの場合
                                                            Try
                                                                If E200Set(frm, 0, 0, 0) Then
                                                                    If E200Out(Q000F, frm, monobj, _
                                                                               objWKS, 0, bytKub, strException) Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                                Else
                                                                    strException = "テンプレートの項目が不正です。"
                                                                    Return False
                                                                End If
                                                            Catch ex As Exception
                                                                Call Log(7, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                If monobj Is Nothing = False Then
                                                                    Try
                                                                        monobj.Close(False)
                                                                    Catch ex As Exception
                                                                        Call Log(8, ex.Message, EventLogEntryType.Error)
                                                                    Finally
                                                                        MRComObject(monobj)
                                                                    End Try
                                                                End If
                                                            End Try
                                                        Else
                                                            Return False
                                                        End If
                                                    Case 1, 11 To 19
                                                        '通常（フリーアウト）
                                                        '登録
                                                        If E300Get(frm, intInd, bytKub, lngKYO, intRNo, strTmp, strException) Then
                                                            monobj = objWKB.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                                            Try
                                                                If E300Set(frm, 0, 0, 0, intRan) Then
                                                                    If E300Out(Q000F, frm, monobj, _
                                                                               objWKS, 0, bytKub, strException) Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                                Else
                                                                    strException = "テンプレートの項目が不正です。"
                                                                    Return False
                                                                End If
                                                            Catch ex As Exception
                                                                Call Log(9, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                If monobj Is Nothing = False Then
                                                                    Try
                                                                        monobj.Close(False)
                                                                    Catch ex As Exception
                                                                        Call Log(10, ex.Message, EventLogEntryType.Error)
                                                                    Finally
                                                                        MRComObject(monobj)
                                                                    End Try
                                                                End If
                                                            End Try
                                                        Else
                                                            Return False
                                                        End If
                                                    Case 2
                                                        'エクセル
                                                        If E400Get(frm, intInd, bytKub, lngKYO, intRNo, strTmp, strException) Then
                                                            monobj = objWKB.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                                            Try
                                                                If E400Set(frm, 0, 0, 0, intRan) Then
                                                                    If E400Out(Q000F, frm, monobj, _
                                                                               objWKS, 0, bytKub, strException) Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                                Else
                                                                    strException = "テンプレートの項目が不正です。"
                                                                    Return False
                                                                End If
                                                            Catch ex As Exception
                                                                Call Log(11, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                If monobj Is Nothing = False Then
                                                                    Try
                                                                        monobj.Close(False)
                                                                    Catch ex As Exception
                                                                        Call Log(12, ex.Message, EventLogEntryType.Error)
                                                                    Finally
                                                                        MRComObject(monobj)
                                                                    End Try
                                                                End If
                                                            End Try
                                                        Else
                                                            Return False
                                                        End If
                                                    Case 3
                                                        'ワード
                                                        If E500Get(frm, intInd, bytKub, lngKYO, intRNo, strTmp, strException) Then
                                                            monobj = objWKB.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                                            'Wordの場合
                                                            Try
                                                                If E500Set(frm, 0, 0, 0) Then
                                                                    If E500Out(Q000F, frm, monobj, _
                                                                               objWKS, 0, bytKub, strException) Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                                Else
                                                                    strException = "テンプレートの項目が不正です。"
                                                                    Return False
                                                                End If
                                                            Catch ex As Exception
                                                                Call Log(13, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                If monobj Is Nothing = False Then
                                                                    Try
                                                                        monobj.Close(False)
                                                                    Catch ex As Exception
                                                                        Call Log(14, ex.Message, EventLogEntryType.Error)
                                                                    Finally
                                                                        MRComObject(monobj)
                                                                    End Try
                                                                End If
                                                            End Try
                                                        Else
                                                            Return False
                                                        End If
                                                    Case 100
                                                        'PDF
                                                        If F100Get(frm, intInd, bytKub, lngKYO, intRNo, strTmp, strException) Then
                                                            monobj = objWKB.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                                            'PDFの場合
                                                            Try
                                                                If F100Set(frm, 0, 0, 0, intRan) Then
                                                                    If F100Out(Q000F, frm, monobj, _
                                                                               objWKS, 0, bytKub, strException) Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                                Else
                                                                    strException = "テンプレートの項目が不正です。"
                                                                    Return False
                                                                End If
                                                            Catch ex As Exception
                                                                Call Log(15, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                If monobj Is Nothing = False Then
                                                                    Try
                                                                        monobj.Close(False)
                                                                    Catch ex As Exception
                                                                        Call Log(16, ex.Message, EventLogEntryType.Error)
                                                                    Finally
                                                                        MRComObject(monobj)
                                                                    End Try
                                                                End If
                                                            End Try
                                                        Else
                                                            Return False
                                                        End If
                                                    Case 200
                                                End Select
                                            End If
                                        Catch ex As Exception
                                            'ページ番号の更新時に例外が発生しました。
                                            Call Log(19, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            Return False
                                        Finally
                                            'Recordsetオブジェクトを閉じる
                                            .Close(rsPg(0))
                                        End Try
                                    Else
                                        'Recordsetオブジェクトを開けない
                                        Call Log(20, .Exception, EventLogEntryType.Warning)
                                        strException = .Exception
                                        Return False
                                    End If
                                End With
                            End If
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next

                        '*** ttt0030の更新と作業領域の削除
                        ReDim LoadArray(0)  'ロードした項目を格納する配列
                        '*** ttt0030からの削除と作業領域の削除
                        For Each objLSI In lsv.Items
                            If objLSI.Checked Then
                                Q000F.VSE(0).Tag = objLSI.Text & " 終了中"
                                Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                                lngMID = Mid(objLSI.Name, 2)
                                frm.lngMID = lngMID
                                strSQL = SQL_SELECT_FROM("t_0010")
                                strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                                strSQL = strSQL & " AND int000 = " & lngUID.ToString
                                strSQL = strSQL & " AND int001 = " & lngMID.ToString
                                With rstPg
                                    If .Open(My.Settings.ADODB_ConnectionClass, _
                                             rsPg(0), _
                                             strSQL, _
                                             ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                             ADODB.LockTypeEnum.adLockReadOnly, _
                                             -1) Then
                                        Try
                                            If Not rsPg(0).BOF And Not rsPg(0).EOF Then
                                                intSLT = rsPg(0).Fields("sin001").Value
                                                bytKub = rsPg(0).Fields("tin010").Value
                                                lngKYO = rsPg(0).Fields("int010").Value
                                                intRNo = rsPg(0).Fields("int011").Value
                                                '作業領域削除処理
                                                If E000DelDat(frm, 20, 20) Then
                                                Else
                                                    strException = "作業領域を削除できませんでした。"
                                                    Return False
                                                End If
                                            End If
                                        Catch ex As Exception
                                            Call Log(21, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            Return False
                                        Finally
                                            'Recordsetオブジェクトを閉じる
                                            .Close(rsPg(0))
                                        End Try
                                    Else
                                        'Recordsetオブジェクトを開けない
                                        Call Log(22, .Exception, EventLogEntryType.Warning)
                                        strException = .Exception
                                        Return False
                                    End If
                                End With
                            End If
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next
                    Catch ex As Exception
                        'ページ番号の更新時に例外が発生しました。
                        Call Log(23, ex.Message, EventLogEntryType.Error)
                        strException = ex.Message
                        Return False
                    Finally
                        If objWKS Is Nothing = False Then
                            Try
                                objWKS.Close(False)
                            Catch ex As Exception
                                Call Log(24, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(objWKS)
                            End Try
                        End If
                        If objWKB Is Nothing = False Then
                            Try
                                objWKB.Close()
                            Catch ex As Exception
                                Call Log(25, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(objWKB)
                            End Try
                        End If
                        If objEXL Is Nothing = False Then
                            Try
                                objEXL.Quit()
                            Catch ex As Exception
                                Call Log(26, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(objEXL)
                            End Try
                        End If
                    End Try
            End Select

            '*** t_0020への更新
            strSQL = SQL_SELECT_FROM("t_0020")
            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
            strSQL = strSQL & " AND int000 = " & frm.lngUID
            With rstPg
                If .Open(My.Settings.ADODB_ConnectionClass, _
                         rsPg(1), _
                         strSQL, _
                         ADODB.CursorTypeEnum.adOpenDynamic, _
                         ADODB.LockTypeEnum.adLockOptimistic, _
                         -1) Then
                    Try
                        If Not rsPg(1).BOF And Not rsPg(1).EOF Then
                            With rsPg(1).Fields
                                .Item("tin011").Value = 1
                                .Item("tin012").Value = 1
                            End With
                            If .Update(rsPg(1)) Then
                            Else
                                'データベースを更新できません。
                                Call Log(27, .Exception, EventLogEntryType.Warning)
                                strException = .Exception
                                .CancelUpdate(rsPg(1))
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                        Call Log(28, ex.Message, EventLogEntryType.Error)
                        strException = ex.Message
                        Return False
                    Finally
                        'Recordsetオブジェクトを閉じる
                        .Close(rsPg(1))
                    End Try
                Else
                    'Recordsetオブジェクトを開けない
                    Call Log(29, .Exception, EventLogEntryType.Warning)
                    strException = .Exception
                    Return False
                End If
            End With

            If Not My.Settings.Q000F_CyuShi Then
                Q000F.DialogResult = System.Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            Call Log(30, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally

        End Try

        Return True
    End Function

    Public Function P100Upd(ByRef frm As P100F, ByRef strException As String) As Boolean

        Dim cmdTmp As New ADODB_Processing.Command
        Dim rstPg As New ADODB_Processing.Recordset
        Dim rsPg(1) As ADODB.Recordset

        Dim strSQL As String
        Dim bytKub As Byte
        Dim lngMID As Integer
        Dim lngKYO As Integer
        Dim intRNo As Integer

        Dim intIndex As Short
        Dim strKey As String
        Dim lsi As System.Windows.Forms.ListViewItem
        Dim lsv As System.Windows.Forms.ListView
        Dim cmbTmp As Combo_Parameter
        Dim Q000F As Q000F


        My.Settings.Q000F_CyuShi = False

        lsv = frm.ListView(0)
        Call PBar(4, 0, "")          'プログレスバー非表示

        '*** 上書きの確認
        If Option_Value_Get(frm.Option2) = 0 Then
            If frm.Combo(0).Enabled Then
                Call frm.ComboArray_Get(frm.Combo(0).SelectedIndex + 1, cmbTmp)
                bytKub = cmbTmp.tin010
                lngKYO = cmbTmp.int010
                intRNo = cmbTmp.int011
                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngKYO, "0000"))
                strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                strSQL = strSQL & " AND int000 = " & frm.lngUID
                strSQL = strSQL & " AND tin001 = " & bytKub
                strSQL = strSQL & " AND int001 = " & intRNo
                strSQL = strSQL & " AND int002 > 0 ORDER BY int002"
                With rstPg
                    If .Open(My.Settings.ADODB_ConnectionClass, _
                             rsPg(0), _
                             strSQL, _
                             ADODB.CursorTypeEnum.adOpenForwardOnly, _
                             ADODB.LockTypeEnum.adLockReadOnly, _
                             -1) Then
                        Try
                            If Not rsPg(0).BOF And Not rsPg(0).EOF Then
                                'すでにあります。上書きしますか？
                                My.Settings.Q000F_Action = MessageBox.Show(frm.Combo(0).Text & " は既に作成されています。上書きしてもよろしいですか？", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                                Select Case My.Settings.Q000F_Action
                                    Case MsgBoxResult.Yes
                                        '上書き
                                    Case MsgBoxResult.No
                                        'ページ番号作成
                                        Option_Value_Set(frm.Option2, 1)
                                    Case MsgBoxResult.Cancel
                                        '中止
                                        My.Settings.Q000F_CyuShi = True
                                End Select
                            End If
                        Catch ex As Exception
                            Call Log(1, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False
                        Finally
                            'Recordsetオブジェクトを閉じる
                            .Close(rsPg(0))
                        End Try
                    Else
                        'Recordsetオブジェクトを開けない
                        Call Log(2, .Exception, EventLogEntryType.Warning)
                        strException = .Exception
                        Return False
                    End If
                End With
            Else
                Option_Value_Set(frm.Option2, 1)
            End If
        End If

        '*** Q000F(ttt0030の作成)
        If Not My.Settings.Q000F_CyuShi Then
            With frm
                If Option_Value_Get(.Option0) = 0 Or Option_Value_Get(.Option1) = 0 Then
                    Q000F = New Q000F
                    Q000F.Text = frm.Text & " カウント中"
                    Q000F.strMode = "P100"
                    Q000F.frm = frm
                    If Q000F.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Else
                        strException = Q000F.strException
                        Return False
                    End If
                    Q000F = Nothing
                End If
            End With
        Else
            Return False
        End If

        '*** t_0020の更新
        If Not My.Settings.Q000F_CyuShi Then
            With frm
                If Option_Value_Get(.Option2) = 0 Then

                    Call PBar(-1, 3, "目次の作成中")
                    Call PBar(4, 0, "")          'プログレスバー非表示

                    '*** 目次行の削除
                    strKey = "t_" & VB6.Format(lngKYO, "0000")
                    strSQL = SQL_SELECT_FROM(strKey)
                    With rstPg
                        If .Open(My.Settings.ADODB_ConnectionClass, _
                                 rsPg(0), _
                                 strSQL, _
                                 ADODB.CursorTypeEnum.adOpenDynamic, _
                                 ADODB.LockTypeEnum.adLockOptimistic, _
                                 -1) Then
                            Try
                                With cmdTmp
                                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                                    .CommandText = "DELETE FROM t_" & VB6.Format(lngKYO, "0000") & " WHERE tin000 = " & frm.intTool + 10 _
                                                   & " AND int000 = " & frm.lngUID _
                                                   & " AND tin001 = " & bytKub _
                                                   & " AND int001 = " & intRNo _
                                                   & " AND int002 > 0"
                                    If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                    Else
                                        'レコードの削除に失敗しました。
                                        Call Log(3, .Exception, EventLogEntryType.Warning)
                                        strException = .Exception
                                        Return False
                                    End If
                                End With
                                Call PBar(4, 0, "")          'プログレスバー非表示
                                intIndex = 0    'ページ番号
                                For Each lsi In lsv.Items
                                    If lsi.Checked Then
                                        lngMID = Mid(lsi.Name, 2)
                                        '登録実行
                                        strSQL = SQL_SELECT_FROM("t_0010")
                                        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                                        strSQL = strSQL & " AND int000 = " & frm.lngUID
                                        strSQL = strSQL & " AND int001 = " & lngMID
                                        With rstPg
                                            If .Open(My.Settings.ADODB_ConnectionClass, _
                                                     rsPg(1), _
                                                     strSQL, _
                                                     ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                                     ADODB.LockTypeEnum.adLockReadOnly, _
                                                     -1) Then
                                                Try
                                                    If Not rsPg(1).BOF And Not rsPg(1).EOF Then
                                                        If rstPg.AddNew(rsPg(0)) Then
                                                            intIndex += 1
                                                            rsPg(0).Fields("tin000").Value = frm.intTool + 10
                                                            rsPg(0).Fields("int000").Value = frm.lngUID
                                                            rsPg(0).Fields("tin001").Value = bytKub
                                                            rsPg(0).Fields("int001").Value = intRNo
                                                            rsPg(0).Fields("int002").Value = intIndex
                                                            rsPg(0).Fields("vch010").Value = lsi.Text
                                                            rsPg(0).Fields("vch011").Value = frm.ImText(0).Text
                                                            rsPg(0).Fields("sin010").Value = rsPg(1).Fields("sin020").Value
                                                            rsPg(0).Fields("sin011").Value = rsPg(1).Fields("sin022").Value
                                                            If Not .Update(rsPg(0)) Then
                                                                'レコードの追加に失敗しました。
                                                                Call Log(4, .Exception, EventLogEntryType.Warning)
                                                                strException = .Exception
                                                                .CancelUpdate(rsPg(0))
                                                                Return False
                                                            End If
                                                        Else
                                                            'アイテムの更新時に例外が発生しました。
                                                            Call Log(5, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            Return False
                                                        End If
                                                    End If
                                                Catch ex As Exception
                                                    'レコードの追加時に例外が発生しました。
                                                    Call Log(6, ex.Message, EventLogEntryType.Error)
                                                    strException = ex.Message
                                                    Return False
                                                Finally
                                                    'Recordsetオブジェクトを閉じる
                                                    .Close(rsPg(1))
                                                End Try
                                            Else
                                                'Recordsetオブジェクトを開けない
                                                Call Log(7, .Exception, EventLogEntryType.Warning)
                                                strException = .Exception
                                                Return False
                                            End If
                                        End With
                                    End If
                                Next
                                '*** t_0020の表示更新
                                strSQL = SQL_SELECT_FROM("t_0020")
                                strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
                                strSQL = strSQL & " AND int000 = " & frm.lngUID
                                With rstPg
                                    If .Open(My.Settings.ADODB_ConnectionClass, _
                                             rsPg(1), _
                                             strSQL, _
                                             ADODB.CursorTypeEnum.adOpenDynamic, _
                                             ADODB.LockTypeEnum.adLockOptimistic, _
                                             -1) Then
                                        Try
                                            If Not rsPg(1).BOF And Not rsPg(1).EOF Then
                                                rsPg(1).Fields("tin013").Value = 1
                                                If .Update(rsPg(1)) Then
                                                Else
                                                    'データベースを更新できません。
                                                    Call Log(8, .Exception, EventLogEntryType.Warning)
                                                    strException = .Exception
                                                    .CancelUpdate(rsPg(1))
                                                End If
                                            End If
                                        Catch ex As Exception
                                            'レコードの追加時に例外が発生しました。
                                            Call Log(9, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            Return False
                                        Finally
                                            'Recordsetオブジェクトを閉じる
                                            .Close(rsPg(1))
                                        End Try
                                    Else
                                        'Recordsetオブジェクトを開けない
                                        Call Log(10, .Exception, EventLogEntryType.Warning)
                                        strException = .Exception
                                        Return False
                                    End If
                                End With
                            Catch ex As Exception
                                'レコードの削除終了時に例外が発生しました。
                                Call Log(11, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                'Recordsetオブジェクトを閉じる
                                .Close(rsPg(0))
                            End Try
                        Else
                            'Recordsetオブジェクトを開けない
                            Call Log(12, .Exception, EventLogEntryType.Warning)
                            strException = .Exception
                            Return False
                        End If
                    End With

                    Call PBar(4, 0, "")          'プログレスバー非表示
                    Call PBar(1, 0, "")          'プログレスバー非表示
                End If
            End With
        Else
            Return False
        End If

        Return True

    End Function

    Public Sub P100Cha(ByRef frm As Object, ByRef intInd As Short, ByRef strFrom As String, ByRef strTo As String, ByRef strJyo As String, ByRef blnCha As Boolean)

        Dim rstGet As New ADODB_Processing.Recordset
        Dim rsaTmp(0) As ADODB.Recordset

        Dim strSQL As String
        Dim intPNo1 As Short
        Dim intPNo2 As Short
        Dim intPNo3 As Short
        Dim intPNo4 As Short
        Dim intPNo5 As Short
        Dim intFlg As Short

        '移動元のページ番号
        strSQL = SQL_SELECT_FROM("t_0010")
        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
        strSQL = strSQL & " AND int000 = " & frm.lngUID
        strSQL = strSQL & " AND int001 = " & Mid(strFrom, 2)
        With rstGet
            If .Open(My.Settings.ADODB_ConnectionClass, _
                     rsaTmp(0), _
                     strSQL, _
                     ADODB.CursorTypeEnum.adOpenForwardOnly, _
                     ADODB.LockTypeEnum.adLockReadOnly, _
                     -1) Then
                Try
                    If Not rsaTmp(0).BOF And Not rsaTmp(0).EOF Then
                        If Not IsDBNull(rsaTmp(0).Fields("sin020").Value) Then
                            intPNo4 = rsaTmp(0).Fields("sin020").Value
                        End If
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    'Recordsetオブジェクトを閉じる
                    .Close(rsaTmp(0))
                End Try
            Else
                'Recordsetオブジェクトを開けない
                Call Log(2, .Exception, EventLogEntryType.Warning)
            End If
        End With

        '移動先のページ番号
        strSQL = SQL_SELECT_FROM("t_0010")
        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
        strSQL = strSQL & " AND int000 = " & frm.lngUID
        strSQL = strSQL & " AND int001 = " & Mid(strTo, 2)
        With rstGet
            If .Open(My.Settings.ADODB_ConnectionClass, _
                     rsaTmp(0), _
                     strSQL, _
                     ADODB.CursorTypeEnum.adOpenForwardOnly, _
                     ADODB.LockTypeEnum.adLockReadOnly, _
                     -1) Then
                Try
                    If Not rsaTmp(0).BOF And Not rsaTmp(0).EOF Then
                        If Not IsDBNull(rsaTmp(0).Fields("sin020").Value) Then
                            intPNo3 = rsaTmp(0).Fields("sin020").Value
                        End If
                    End If
                Catch ex As Exception
                    Call Log(3, ex.Message, EventLogEntryType.Error)
                Finally
                    'Recordsetオブジェクトを閉じる
                    .Close(rsaTmp(0))
                End Try
            Else
                'Recordsetオブジェクトを開けない
                Call Log(4, .Exception, EventLogEntryType.Warning)
            End If
        End With

        If intPNo4 = intPNo3 Then

            intPNo1 = intPNo3
            strSQL = SQL_SELECT_FROM("t_0010")
            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
            strSQL = strSQL & " AND int000 = " & frm.lngUID
            strSQL = strSQL & " AND sin002 = " & intInd
            strSQL = strSQL & strJyo
            strSQL = strSQL & " ORDER BY sin020, int001"
            With rstGet
                If .Open(My.Settings.ADODB_ConnectionClass, _
                         rsaTmp(0), _
                         strSQL, _
                         ADODB.CursorTypeEnum.adOpenDynamic, _
                         ADODB.LockTypeEnum.adLockOptimistic, _
                         -1) Then
                    Try
                        If .MoveFirst(rsaTmp(0)) Then
                            Do Until rsaTmp(0).EOF
                                If Not IsDBNull(rsaTmp(0).Fields("sin020").Value) Then
                                    If rsaTmp(0).Fields("sin020").Value < intPNo4 Then
                                        '飛ばして次のデータへ
                                    ElseIf rsaTmp(0).Fields("sin020").Value = intPNo4 Then
                                        If rsaTmp(0).Fields("int001").Value >= CInt(Mid(strFrom, 2)) Or rsaTmp(0).Fields("int001").Value >= CInt(Mid(strTo, 2)) Then
                                            If rsaTmp(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                                '処理無し
                                            Else
                                                intPNo1 += 1
                                                rsaTmp(0).Fields("sin020").Value = intPNo1
                                                If .Update(rsaTmp(0)) Then
                                                    '処理無し
                                                Else
                                                    'レコードの追加に失敗しました。()
                                                    Call Log(5, .Exception, EventLogEntryType.Warning)
                                                    .CancelUpdate(rsaTmp(0))
                                                End If
                                            End If
                                        End If
                                    ElseIf rsaTmp(0).Fields("sin020").Value > intPNo4 Then
                                        intPNo1 += 1
                                        rsaTmp(0).Fields("sin020").Value = intPNo1
                                        If .Update(rsaTmp(0)) Then
                                            '処理無し
                                        Else
                                            'レコードの追加に失敗しました。()
                                            Call Log(6, .Exception, EventLogEntryType.Warning)
                                            .CancelUpdate(rsaTmp(0))
                                        End If
                                    End If
                                End If
                                rsaTmp(0).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Call Log(7, ex.Message, EventLogEntryType.Error)
                    Finally
                        'Recordsetオブジェクトを閉じる
                        .Close(rsaTmp(0))
                    End Try
                Else
                    'Recordsetオブジェクトを開けない
                    Call Log(8, .Exception, EventLogEntryType.Warning)
                End If
            End With

        ElseIf intPNo4 < intPNo3 Then

            '下がって・・・
            intPNo1 = intPNo4
            strSQL = SQL_SELECT_FROM("t_0010")
            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
            strSQL = strSQL & " AND int000 = " & frm.lngUID
            strSQL = strSQL & " AND sin002 = " & intInd
            strSQL = strSQL & strJyo
            strSQL = strSQL & " ORDER BY sin020, int001"
            With rstGet
                If .Open(My.Settings.ADODB_ConnectionClass, _
                         rsaTmp(0), _
                         strSQL, _
                         ADODB.CursorTypeEnum.adOpenDynamic, _
                         ADODB.LockTypeEnum.adLockOptimistic, _
                         -1) Then
                    Try
                        If .MoveFirst(rsaTmp(0)) Then
                            Do Until rsaTmp(0).EOF
                                If Not IsDBNull(rsaTmp(0).Fields("sin020").Value) Then
                                    If rsaTmp(0).Fields("sin020").Value < intPNo4 Then
                                        '飛ばして次のデータへ
                                    ElseIf rsaTmp(0).Fields("sin020").Value >= intPNo4 Then
                                        If rsaTmp(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                            '飛ばして次のデータへ
                                        Else
                                            rsaTmp(0).Fields("sin020").Value = intPNo1
                                            If rsaTmp(0).Fields("int001").Value = CInt(Mid(strTo, 2)) Then
                                                intPNo1 += 1
                                                intPNo2 = intPNo1
                                            End If
                                            intPNo1 += 1
                                            If .Update(rsaTmp(0)) Then
                                            Else
                                                'レコードの追加に失敗しました。()
                                                Call Log(9, .Exception, EventLogEntryType.Warning)
                                                .CancelUpdate(rsaTmp(0))
                                            End If
                                        End If
                                    End If
                                End If
                                rsaTmp(0).MoveNext()
                            Loop
                        End If
                        '前の計算の移動元・・・
                        If .MoveFirst(rsaTmp(0)) Then
                            Do Until rsaTmp(0).EOF
                                If Not IsDBNull(rsaTmp(0).Fields("sin020").Value) Then
                                    If rsaTmp(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                        rsaTmp(0).Fields("sin020").Value = intPNo2
                                        If .Update(rsaTmp(0)) Then
                                        Else
                                            'レコードの追加に失敗しました。()
                                            Call Log(10, .Exception, EventLogEntryType.Warning)
                                            .CancelUpdate(rsaTmp(0))
                                        End If
                                        Exit Do
                                    End If
                                End If
                                rsaTmp(0).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Call Log(11, ex.Message, EventLogEntryType.Error)
                    Finally
                        'Recordsetオブジェクトを閉じる
                        .Close(rsaTmp(0))
                    End Try
                Else
                    'Recordsetオブジェクトを開けない
                    Call Log(12, .Exception, EventLogEntryType.Warning)
                End If
            End With

        ElseIf intPNo4 > intPNo3 Then

            intPNo1 = intPNo3
            strSQL = SQL_SELECT_FROM("t_0010")
            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
            strSQL = strSQL & " AND int000 = " & frm.lngUID
            strSQL = strSQL & " AND sin002 = " & intInd
            strSQL = strSQL & strJyo
            strSQL = strSQL & " ORDER BY sin020, int001"
            With rstGet
                If .Open(My.Settings.ADODB_ConnectionClass, _
                         rsaTmp(0), _
                         strSQL, _
                         ADODB.CursorTypeEnum.adOpenDynamic, _
                         ADODB.LockTypeEnum.adLockOptimistic, _
                         -1) Then
                    Try
                        If .MoveFirst(rsaTmp(0)) Then
                            Do Until rsaTmp(0).EOF
                                If Not IsDBNull(rsaTmp(0).Fields("sin020").Value) Then
                                    If intPNo5 = rsaTmp(0).Fields("sin020").Value Then
                                        intFlg = -1
                                    Else
                                        intFlg = 0
                                        intPNo5 = rsaTmp(0).Fields("sin020").Value
                                    End If
                                    If rsaTmp(0).Fields("sin020").Value < intPNo3 Then
                                        '飛ばして次のデータへ
                                    ElseIf rsaTmp(0).Fields("sin020").Value >= intPNo3 Then
                                        If rsaTmp(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                            '飛ばして次のデータへ
                                        ElseIf rsaTmp(0).Fields("int001").Value = CInt(Mid(strTo, 2)) Then
                                            intPNo2 = intPNo1
                                            intPNo1 += 1
                                            rsaTmp(0).Fields("sin020").Value = intPNo1
                                            intPNo1 += 1
                                            If .Update(rsaTmp(0)) Then
                                            Else
                                                'レコードの追加に失敗しました。()
                                                Call Log(13, .Exception, EventLogEntryType.Warning)
                                                .CancelUpdate(rsaTmp(0))
                                            End If
                                        Else
                                            Select Case intFlg
                                                Case -1
                                                    If rsaTmp(0).Fields("int001").Value > CInt(Mid(strTo, 2)) Then
                                                        rsaTmp(0).Fields("sin020").Value = intPNo1
                                                        intPNo1 += 1
                                                        If .Update(rsaTmp(0)) Then
                                                        Else
                                                            'レコードの追加に失敗しました。()
                                                            Call Log(14, .Exception, EventLogEntryType.Warning)
                                                            .CancelUpdate(rsaTmp(0))
                                                        End If
                                                    End If
                                                Case 0
                                                    rsaTmp(0).Fields("sin020").Value = intPNo1
                                                    intPNo1 += 1
                                                    If .Update(rsaTmp(0)) Then
                                                    Else
                                                        'レコードの追加に失敗しました。()
                                                        Call Log(15, .Exception, EventLogEntryType.Warning)
                                                        .CancelUpdate(rsaTmp(0))
                                                    End If
                                            End Select
                                        End If
                                    End If
                                End If
                                rsaTmp(0).MoveNext()
                            Loop
                        End If
                        If .MoveFirst(rsaTmp(0)) Then
                            Do Until rsaTmp(0).EOF
                                If Not IsDBNull(rsaTmp(0).Fields("sin020").Value) Then
                                    If rsaTmp(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                        rsaTmp(0).Fields("sin020").Value = intPNo2
                                        If .Update(rsaTmp(0)) Then
                                        Else
                                            'レコードの追加に失敗しました。()
                                            Call Log(16, .Exception, EventLogEntryType.Warning)
                                            .CancelUpdate(rsaTmp(0))
                                        End If
                                        Exit Do
                                    End If
                                End If
                                rsaTmp(0).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Call Log(17, ex.Message, EventLogEntryType.Error)
                    Finally
                        'Recordsetオブジェクトを閉じる
                        .Close(rsaTmp(0))
                    End Try
                Else
                    'Recordsetオブジェクトを開けない
                    Call Log(18, .Exception, EventLogEntryType.Warning)
                End If
            End With
        End If

        '先頭・末尾ページ番号の更新
        If blnCha Then
            strSQL = SQL_SELECT_FROM("t_0020")
            strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
            strSQL = strSQL & " AND int000 = " & frm.lngUID
            With rstGet
                If .Open(My.Settings.ADODB_ConnectionClass, _
                         rsaTmp(0), _
                         strSQL, _
                         ADODB.CursorTypeEnum.adOpenDynamic, _
                         ADODB.LockTypeEnum.adLockOptimistic, _
                         -1) Then
                    Try
                        If Not rsaTmp(0).BOF And Not rsaTmp(0).EOF Then
                            '先頭ページ番号、中頭ページ番号、末尾ページ番号を同じにする
                            With rsaTmp(0).Fields
                                'Topの位置
                                .Item("tin011").Value = 0
                                'Floatの位置
                                .Item("tin012").Value = 0
                                ' 中頭の位置
                                .Item("tin013").Value = 0
                            End With
                            If .Update(rsaTmp(0)) Then
                            Else
                                'データベースを更新できません。
                                Call Log(19, .Exception, EventLogEntryType.Warning)
                                .CancelUpdate(rsaTmp(0))
                            End If
                        End If
                    Catch ex As Exception
                        Call Log(20, ex.Message, EventLogEntryType.Error)
                    Finally
                        'Recordsetオブジェクトを閉じる
                        .Close(rsaTmp(0))
                    End Try
                Else
                    'Recordsetオブジェクトを開けない
                    Call Log(21, .Exception, EventLogEntryType.Warning)
                End If
            End With
        End If

        '再構築の決定しました。
        frm.intChange = True

    End Sub

    Public Sub P100Set(ByRef frm As P100F)

        Dim rstTtt As New ADODB_Processing.Recordset
        Dim rsTtt(1) As ADODB.Recordset
        Dim blnShw As Boolean

        Dim strSQL As String
        Dim strDat As String
        Dim strVal As String

        Dim objLSI As ListViewItem
        Dim sctTmp As SplitContainer
        Dim lsvTmp As ListView
        Dim lsvGst As ListView
        Dim strSLI As String

        Dim calJPN As New System.Globalization.JapaneseCalendar
        Dim cifJPN As New System.Globalization.CultureInfo("ja-JP")
        Dim dtmVal As Date


        '選択アイテムの記憶
        strSLI = ""
        lsvTmp = frm.ListView(0)
        For Each objLSI In lsvTmp.Items()
            If objLSI.Selected Then
                strSLI = objLSI.Name
                Exit For
            End If
        Next
        lsvTmp.Items.Clear()
        lsvTmp.Tag = "Set"
        strSQL = SQL_SELECT_FROM("t_0010")
        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
        strSQL = strSQL & " AND int000 = " & frm.lngUID
        strSQL = strSQL & " AND sin002 = " & frm.intInd
        strSQL = strSQL & " ORDER BY int001"
        With rstTtt
            If .Open(My.Settings.ADODB_ConnectionClass, _
                     rsTtt(0), _
                     strSQL, _
                     ADODB.CursorTypeEnum.adOpenForwardOnly, _
                     ADODB.LockTypeEnum.adLockReadOnly, _
                     -1) Then
                Try
                    If .MoveFirst(rsTtt(0)) Then
                        Do Until rsTtt(0).EOF
                            sctTmp = frm.frm.TabControl1.TabPages(frm.intInd).Controls("SplitContainer" & frm.intInd.ToString)
                            If Not sctTmp.Panel1Collapsed Then
                                If rsTtt(0).Fields("sin003").Value = -1 Then
                                    blnShw = False
                                ElseIf Not IsDBNull(rsTtt(0).Fields("vch012").Value) Then
                                    lsvGst = sctTmp.Panel1.Controls("GistView" & frm.intInd.ToString)
                                    If lsvGst.FocusedItem.Text = rsTtt(0).Fields("vch012").Value Then
                                        blnShw = True
                                    Else
                                        blnShw = False
                                    End If
                                Else
                                    blnShw = False
                                End If
                            Else
                                If rsTtt(0).Fields("sin003").Value = -1 Then
                                    blnShw = False
                                Else
                                    blnShw = True
                                End If
                            End If
                            If blnShw Then
                                strDat = "T" & rsTtt(0).Fields("int001").Value
                                strVal = rsTtt(0).Fields("vch010").Value
                                objLSI = New ListViewItem
                                objLSI.Name = strDat
                                objLSI.Text = strVal
                                If Not IsDBNull(rsTtt(0).Fields("sin020").Value) Then
                                    strVal = rsTtt(0).Fields("sin020").Value
                                Else
                                    strVal = ""
                                End If
                                objLSI.SubItems.Add(Right("    " & strVal, 4))
                                If Not IsDBNull(rsTtt(0).Fields("vch012").Value) Then
                                    strVal = rsTtt(0).Fields("vch012").Value
                                Else
                                    strVal = ""
                                End If
                                objLSI.SubItems.Add(strVal)
                                If Not IsDBNull(rsTtt(0).Fields("sin011").Value) Then
                                    If rsTtt(0).Fields("sin011").Value > 0 Then
                                        strVal = rsTtt(0).Fields("sin011").Value
                                    Else
                                        strVal = ""
                                    End If
                                Else
                                    strVal = ""
                                End If
                                objLSI.SubItems.Add(Right("    " & strVal, 4))
                                strVal = rsTtt(0).Fields("vch011").Value
                                objLSI.SubItems.Add(strVal)
                                If Not IsDBNull(rsTtt(0).Fields("tex010").Value) Then
                                    strVal = rsTtt(0).Fields("tex010").Value
                                Else
                                    strVal = ""
                                End If
                                objLSI.SubItems.Add(strVal)
                                dtmVal = CDate(rsTtt(0).Fields("dat010").Value.ToString)
                                If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                    cifJPN.DateTimeFormat.Calendar = calJPN
                                    cifJPN.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                    strVal = dtmVal.ToString(My.Settings.S100F_date_format, cifJPN)
                                Else
                                    strVal = dtmVal.ToString(My.Settings.S100F_date_format)
                                End If
                                objLSI.SubItems.Add(strVal)
                                strVal = rsTtt(0).Fields("vch000").Value
                                objLSI.SubItems.Add(strVal)
                                strVal = Kind_Get(rsTtt(0).Fields("sin001").Value)
                                objLSI.SubItems.Add(strVal)
                                If rsTtt(0).Fields("sin001").Value = -2 Then
                                    objLSI.ImageKey = "e" & VB6.Format(rsTtt(0).Fields("sin010").Value + 3)
                                Else
                                    objLSI.ImageKey = "e" & VB6.Format(rsTtt(0).Fields("sin010").Value + 1)
                                End If
                                If Not IsDBNull(rsTtt(0).Fields("sin004").Value) Then
                                    objLSI.Checked = rsTtt(0).Fields("sin004").Value
                                End If
                                lsvTmp.Items.Add(objLSI)
                            End If
                            rsTtt(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    'Recordsetオブジェクトを閉じる
                    .Close(rsTtt(0))
                End Try
            Else
                'Recordsetオブジェクトを開けない
                Call Log(2, .Exception, EventLogEntryType.Warning)
            End If
        End With
        lsvTmp.Tag = ""

        '選択アイテムの復元
        For Each objLSI In lsvTmp.Items()
            If strSLI = objLSI.Name Then
                objLSI.Selected = True
            ElseIf objLSI.Selected Then
                objLSI.Selected = False
            End If
        Next

    End Sub

    Public Sub P100LVC(ByRef frm As P100F)

        Dim lsvTmp As ListView

        lsvTmp = frm.ListView(0)
        With lsvTmp
            .AllowColumnReorder = True
            .Columns.Add("名称", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns.Add("ページ順", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns(1).TextAlign = HorizontalAlignment.Right
            .Columns.Add("グループ", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns.Add("版", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns(3).TextAlign = HorizontalAlignment.Right
            .Columns.Add("備考", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns.Add("メモ", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns.Add("更新日", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns(6).TextAlign = HorizontalAlignment.Center
            .Columns.Add("テンプレート", CInt(VB6.TwipsToPixelsX(2000)))
            .Columns.Add("種類", CInt(VB6.TwipsToPixelsX(2000)))
        End With

    End Sub

    Public Sub P100Chk(ByRef frm As P100F, ByRef strKey As String, ByRef blnChk As Boolean)

        Dim cmdTmp As New ADODB_Processing.Command
        Dim rstPg As New ADODB_Processing.Recordset
        Dim rsTtt(0) As ADODB.Recordset

        Dim strSQL As String

        strSQL = SQL_SELECT_FROM("t_0010")
        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + 10
        strSQL = strSQL & " AND int000 = " & frm.lngUID
        strSQL = strSQL & " AND int001 = " & Mid(strKey, 2)
        With rstPg
            If .Open(My.Settings.ADODB_ConnectionClass, _
                     rsTtt(0), _
                     strSQL, _
                     ADODB.CursorTypeEnum.adOpenDynamic, _
                     ADODB.LockTypeEnum.adLockOptimistic, _
                     -1) Then
                Try
                    If Not rsTtt(0).BOF And Not rsTtt(0).EOF Then
                        rsTtt(0).Fields("sin004").Value = blnChk
                        If .Update(rsTtt(0)) Then
                        Else
                            'アイテムの更新に失敗しました。
                            Call Log(1, .Exception, EventLogEntryType.Warning)
                            .CancelUpdate(rsTtt(0))
                        End If
                    End If
                Catch ex As Exception
                    'アイテムの更新時に例外が発生しました。
                    Call Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    'Recordsetオブジェクトを閉じる
                    .Close(rsTtt(0))
                End Try
            Else
                'Recordsetオブジェクトを開けない
                Call Log(3, .Exception, EventLogEntryType.Warning)
            End If
        End With

    End Sub

End Module
