' Loads a stored spreadsheet template and its cell settings for the tool number held on the form,
' then builds output by copying template sheets into a second workbook and passing each relevant
' cell to T000OutSub. T000OutGet runs the two database reads: it writes the template's binary
' field to an .xls file under the temp folder, records that name in frm.strFile, and hands every
' settings row to Pro_Put. T000OutOut works on frm.cBookExcel and frm.tBookExcel and shares three
' in-memory DataTables and several sheet counters with T000OutSub through its arguments. Both
' functions log a failure, put its message in strException and return False, and T000OutOut polls
' My.Settings.Q000F_CyuShi to stop early.
Imports g2.ADODB_Processing
Imports ADODB.DataTypeEnum
Imports ADODB.CursorOptionEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports ADODB.ExecuteOptionEnum
Imports ADODB.CommandTypeEnum
Imports ADODB.CursorLocationEnum
Partial Module T000B

    ''' <summary>
    ''' Returns True only after both queries succeed; failures log entries numbered 1 to 4, with
    ''' open failures as warnings and exceptions as errors.
    ''' </summary>
    Public Function T000OutGet(ByRef frm As T000F, ByRef strException As String) As Boolean
        '********************************************************************************
        '全体呼出
        'T000OutGet
        '2012/01/08
        '********************************************************************************
        Dim RS(1) As ADODB.Recordset
        Dim rtn As Recordset = New Recordset
        Dim strFile, key_1 As String
        Dim tin000 As Short
        Dim sad As ADODB.Stream

        ' tin000 keys both queries and is passed on to Pro_Put.
        tin000 = frm.intTool

        ' Both reads take only rows whose int000 and int001 are 0; tin000 is a Short, so it is
        ' concatenated as a plain number.
        key_1 = SQL_SELECT_FROM("t_0011") & _
                " WHERE tin000 = " & tin000 & _
                " AND int000 = 0" & _
                " AND int001 = 0"
        If rtn.Open(My.Settings.ADODB_ConnectionClass, RS(0), key_1) Then
            Try
                ' Only the current row is read, and because the query fixes int000 and int001 at 0
                ' the name comes out as "0-0.xls".
                strFile = RS(0).Fields("int000").Value.ToString & "-" & RS(0).Fields("int001").Value.ToString & ".xls"
                sad = New ADODB.Stream
                sad.Type = ADODB.StreamTypeEnum.adTypeBinary
                sad.Open()
                sad.Write(RS(0).Fields("ima010").Value)
                ' The folder is the temp path plus Manufacturer and the product name; nothing here
                ' creates it, so it has to exist for SaveToFile to succeed.
                sad.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, 2)
                sad.Close()
                sad = Nothing
                frm.strFile = strFile
                ' Leaving the Try by GoTo still runs Finally, so RS(0) is closed before the next
                ' query reuses it.
                GoTo S1
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                ' On success sad is already Nothing; this close only matters when Write or
                ' SaveToFile throws with the stream open.
                If sad IsNot Nothing AndAlso sad.State = ADODB.ObjectStateEnum.adStateOpen Then
                    sad.Close()
                End If
                rtn.Close(RS(0))
            End Try
        Else
            Log(2, rtn.Exception, EventLogEntryType.Warning)
            strException = rtn.Exception
            Return False
        End If

' Rows arrive ordered by int012, the same value stored as lngFie, so Pro_Put receives them in that
' order.
S1:
        '項目データ
        key_1 = SQL_SELECT_FROM("t_0012") & _
                " WHERE tin000 = " & tin000 & _
                " AND int000 = 0" & _
                " AND int001 = 0" & _
                " ORDER BY int012"
        Dim intCol As Integer
        Dim sctrl As Control_Setting

        If rtn.Open(My.Settings.ADODB_ConnectionClass, RS(0), key_1) Then
            Try
                If rtn.MoveFirst(RS(0)) Then
                    While RS(0).EOF = False
                        ' int002 becomes the column argument of Pro_Put.
                        intCol = RS(0).Fields("int002").Value
                        ' A new Control_Setting per row keeps values from one row out of the next.
                        sctrl = New Control_Setting
                        With sctrl
                            .strTxt = RS(0).Fields("vch010").Value
                            .bytKub = RS(0).Fields("tin010").Value
                            .lngTbl = RS(0).Fields("int010").Value
                            .lngRec = RS(0).Fields("int011").Value
                            .lngFie = RS(0).Fields("int012").Value
                            .intPag = RS(0).Fields("sin010").Value
                            .intKub = RS(0).Fields("sin011").Value
                            ' The sin020 and sin021 flags become separate FontStyle values,
                            ' Regular when off, so bold and italic are stored independently.
                            If RS(0).Fields("sin020").Value = True Then
                                .intBol = FontStyle.Bold
                            Else
                                .intBol = FontStyle.Regular
                            End If
                            If RS(0).Fields("sin021").Value = True Then
                                .intIta = FontStyle.Italic
                            Else
                                .intIta = FontStyle.Regular
                            End If
                            .strNam = RS(0).Fields("vch022").Value
                            .intSiz = RS(0).Fields("sin023").Value
                            .lngLef = RS(0).Fields("int020").Value
                            .lngTop = RS(0).Fields("int021").Value
                            .lngWid = RS(0).Fields("int022").Value
                            .lngHei = RS(0).Fields("int023").Value
                        End With
                        Pro_Put(tin000, 0, 0, 0, intCol, sctrl)
                        RS(0).MoveNext()
                    End While
                End If
                GoTo S2
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                rtn.Close(RS(0))
            End Try
        Else
            Log(4, rtn.Exception, EventLogEntryType.Warning)
            strException = rtn.Exception
            Return False
        End If

S2:

        Return True

    End Function

    ''' <summary>
    ''' Returns True when the loop ends normally, when the source book has no sheets, and also when
    ''' Q000F_CyuShi stops the run, so only False signals an error.
    ''' </summary>
    Public Function T000OutOut(ByRef Q000F As Q000F, ByRef frm As T000F, ByRef byt010 As Byte, ByRef strException As String) As Boolean
        '********************************************************************************
        '印刷データ出力
        'T000OutOut
        '2012/01/18
        '********************************************************************************
        Dim sk As DataSet = New DataSet
        ' The key spans all three columns, so the same id, column and row can't be stored twice;
        ' these rows drive the second pass over each sheet.
        Dim sc As DataTable = sk.Tables.Add("AfterTable")
        Dim key(2) As DataColumn
        With sc
            .Columns.Add("lngIID", Type.GetType("System.Int32"))
            .Columns.Add("lngCol", Type.GetType("System.Int32"))
            .Columns.Add("lngRow", Type.GetType("System.Int32"))
            For i As Integer = 0 To UBound(key)
                key(i) = .Columns(i)
            Next
            .PrimaryKey = key
        End With

        '設定記録用
        Dim kc As DataSet = New DataSet
        Dim dc As DataTable = kc.Tables.Add("AutoTable")
        ' Seven key columns out of eight leave lngDat outside the key, so two rows differing only
        ' in lngDat would conflict.
        Dim kcdelecol(6) As DataColumn
        With dc
            .Columns.Add("lngMID", Type.GetType("System.Int32"))
            .Columns.Add("bytKub", Type.GetType("System.Byte"))
            .Columns.Add("lngTbl", Type.GetType("System.Int32"))
            .Columns.Add("lngRec", Type.GetType("System.Int32"))
            .Columns.Add("lngFie", Type.GetType("System.Int32"))
            .Columns.Add("strTx0", Type.GetType("System.String"))
            .Columns.Add("strTx1", Type.GetType("System.String"))
            .Columns.Add("lngDat", Type.GetType("System.Int32"))
            For i As Integer = 0 To UBound(kcdelecol)
                kcdelecol(i) = .Columns(i)
            Next
            .PrimaryKey = kcdelecol
        End With

        Dim ko As DataSet = New DataSet
        Dim dt As DataTable = ko.Tables.Add("TempTable")
        ' Six key columns leave lngDat outside the key here as well.
        Dim kcdele(5) As DataColumn
        With dt
            .Columns.Add("lngMID", Type.GetType("System.Int32"))
            .Columns.Add("bytKub", Type.GetType("System.Byte"))
            .Columns.Add("lngTbl", Type.GetType("System.Int32"))
            .Columns.Add("lngRec", Type.GetType("System.Int32"))
            .Columns.Add("lngFie", Type.GetType("System.Int32"))
            .Columns.Add("strTxt", Type.GetType("System.String"))
            .Columns.Add("lngDat", Type.GetType("System.Int32"))
            For i As Integer = 0 To UBound(kcdele)
                kcdele(i) = .Columns(i)
            Next
            .PrimaryKey = kcdele
        End With


        '対象シーケンスの選択
        Dim strLingID As String = ""

        Try
            Dim shtExcelAll As Short = frm.tBookExcel.Worksheets.Count
            Dim shtExcelSource As Short = frm.cBookExcel.Worksheets.Count
            ' Both counters start at 0; shtSourceP is the source sheet index and shtExcelP counts
            ' the sheets finished.
            Dim shtSourceP, shtExcelP As Short


            If shtExcelSource > 0 Then
                Dim sht3 As Object
                Dim shn As Short = 1
                Dim shtExcel As Short = -1
                ' shtExcel is set to 0 on every pass, so another pass happens only if it is -1
                ' again when a pass ends; inside this method only the T000OutSub calls receive it.
                Do While (shtExcel = -1 And My.Settings.Q000F_CyuShi = False)
                    ' With 3 source sheets, passes 1 to 3 copy sheets 1, 2 and 3; on pass 4, 3 >=
                    ' 3 switches shn to 2 and the index stays at 3, so every later pass copies the
                    ' last source sheet.
                    Select Case shn
                        Case 1
                            If shtSourceP >= shtExcelSource Then
                                shn = 2
                                shtSourceP = shtExcelSource
                            Else
                                shtSourceP = shtSourceP + 1
                            End If

                        Case 2
                    End Select
                    shtExcel = 0

                    sht3 = frm.cBookExcel.Worksheets(shtSourceP)
                    ' Copy with a sheet argument inserts the copy before that sheet, so the copy
                    ' takes index shtExcelAll and the former last sheet moves after it, which is
                    ' why the next line fetches that same index.
                    sht3.Copy(frm.tBookExcel.Worksheets(shtExcelAll))
                    Dim dllSht2 As Object = frm.tBookExcel.Worksheets(shtExcelAll)
                    Page_Set(byt010, dllSht2)

                    'コメント
                    Dim shtComL As Short = 0
                    Dim rngIDs As Object
                    ' A nonzero comment count is treated as True; a sheet without comments skips
                    ' straight to the stored-cell pass.
                    If dllSht2.Comments.Count Then
                        For Each rngIDs In dllSht2.Range("A1").SpecialCells(-4144)
                            If rngIDs.MergeCells = True Then
                                ' Only the top-left cell of a merged area is handled: for $B$2 in
                                ' $B$2:$D$3, Left("$B$2:$D$3", 4) equals "$B$2", while $C$2 gives
                                ' no match.
                                If Left(rngIDs.MergeArea.Address, Len(rngIDs.Address)) = rngIDs.Address Then
                                    ' This first pass gives T000OutSub a counter that starts at 0.
                                    If T000OutSub(Q000F, frm, dllSht2, rngIDs, sc, dc, dt, shtExcelP, shtExcel, shn, shtSourceP, shtComL, strLingID, strException) Then
                                        '続行
                                    Else
                                        Return False
                                    End If
                                End If
                            Else
                                If T000OutSub(Q000F, frm, dllSht2, rngIDs, sc, dc, dt, shtExcelP, shtExcel, shn, shtSourceP, shtComL, strLingID, strException) Then
                                    '続行
                                Else
                                    Return False
                                End If
                            End If
                            If My.Settings.Q000F_CyuShi Then
                                Exit For
                            End If
                        Next

                    End If

                    If My.Settings.Q000F_CyuShi = False Then
                        '新規追加分の入力
                        Dim shtComM As Short = 1
                        Dim dwv As DataRowView
                        ' The second pass revisits every cell stored in AfterTable, carrying its
                        ' lngIID in strLingID, with a counter that starts at 1.
                        For Each dwv In sc.DefaultView
                            strLingID = dwv.Row("lngIID").ToString '算式とコメントの連動用
                            Dim lngCol As Integer = dwv.Row("lngCol")
                            Dim lngRow As Integer = dwv.Row("lngRow")
                            ' Cells takes row first, then column.
                            rngIDs = dllSht2.Cells(lngRow, lngCol)
                            If T000OutSub(Q000F, frm, dllSht2, rngIDs, sc, dc, dt, shtExcelP, shtExcel, shn, shtSourceP, shtComM, strLingID, strException) Then
                                '続行
                            Else
                                Return False
                            End If
                            If My.Settings.Q000F_CyuShi Then
                                Exit For
                            End If
                        Next

                        '最後に開くべきシートの選択
                        If My.Settings.Q000F_CyuShi = False Then
                            ' Only in print mode 2 does each finished sheet also advance
                            ' My.Settings.PrintPage.
                            If My.Settings.PrintMode = 2 Then
                                My.Settings.PrintPage += 1 '通常印刷の場合
                            End If

                            ' Moving shtExcelAll forward makes the next copy go in after this one
                            ' while the original last sheet stays at the end.
                            shtExcelAll += 1
                            shtExcelP += 1

                        End If
                    End If

                Loop
            End If
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally

        End Try

        Return True

    End Function


End Module
