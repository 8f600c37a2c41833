' Builds the columns of a FarPoint spread sheet from the menu rows in s_0001 for one kind, table
' and record number, and for tables 50 and 51 prepares the matching sub-records and DataTables on
' the E410F form. A single pass over the menu rows handles each row by its properties. A "col"
' entry adds and types a sheet column and pushes a default value into the form's DataTable. A
' "row" entry writes the row's text into a t_0050 sub-record. A "caption" row sets the form title
' and its get/put/set strings. After the pass, the collected flags decide whether per-row
' sub-records are created, whether a table adapter refills, and whether an empty "*" row is
' appended. Database and runtime errors are logged through GlobB.Log with a numbered code, and any
' failure ends the function with False.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports FarPoint
Imports FarPoint.Win
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.Compatibility
Imports g2.ADODB_Processing

Partial Module ModuB
    ''' <summary>
    ''' Returns True only when every step finishes; each Exit Function leaves the initial False in
    ''' place, so both early exits and Return False report failure. frm is late-bound, so
    ''' GridArray_ReDim and GridArray_Set are resolved at run time, and strCap hands the caption
    ''' text back through ByRef.
    ''' </summary>
    Public Function Load_Spread_Kai(ByRef frm As Object, _
                                    ByRef frmE410 As E410F, _
                                    ByRef Spread As FpSpread, _
                                    ByRef intInd As Int16, _
                                    ByRef intTool As Int16, _
                                    ByRef lngUID As Int32, _
                                    ByRef strCap As String, _
                                    ByRef Con_Set As Control_Setting) _
                                        As Boolean
        Dim Rs0001 As New Recordset
        Dim Par_Gri As GridColumn_Parameter
        ' Assigning Nothing resets the parameter record before the three key values are copied
        ' from Con_Set. The same record is then reused for every menu row, and each row overwrites
        ' its field, text and property members.
        Par_Gri = Nothing
        Par_Gri.bytKub = Con_Set.bytKub
        Par_Gri.lngTbl = Con_Set.lngTbl
        Par_Gri.lngRec = Con_Set.lngRec

        Dim lngCol As Integer
        Dim flg_add As Boolean
        Dim Rs(2) As ADODB.Recordset
        Dim sql As String
        ' Starts at -1 so that the first column row adds columns from index 0 upward.
        Dim int_ccnt As Integer = -1       '現在の列数
        Dim strFld As String
        Dim strVal As String
        Dim irowjiz As Integer        '付属行移動時行位置(1000単位)
        Dim flgAdd As Integer
        Dim iRowCount As Integer
        Dim xMaxRow As Integer
        Dim Spv As SpreadView

        Dim intCY As Int16 'column y
        Dim intRY As Integer 'row y

        Load_Spread_Kai = False

        ' Index 0 is skipped; for any other index the grid array is re-dimensioned to column 0
        ' before the loop grows it column by column.
        If intInd > 0 Then
            frm.GridArray_ReDim(intInd, 0)
        End If
        ' xMaxRow holds the int002 of the last row already loaded in the DataTable, not a scanned
        ' maximum. It is 0 when the table is empty or when that row's int002 is 0, and only then
        ' are sub-records written and the adapter refilled below. Table numbers other than 50 and
        ' 51 leave it at 0.
        Select Case Con_Set.lngTbl
            Case 50
                If frmE410.T_0050_DataSet.t_0050.Rows.Count > 0 Then
                    xMaxRow = frmE410.T_0050_DataSet.t_0050(frmE410.T_0050_DataSet.t_0050.Rows.Count - 1).int002
                Else
                    xMaxRow = 0
                End If

            Case 51
                If frmE410.T_0051_DataSet.t_0051.Rows.Count > 0 Then
                    xMaxRow = frmE410.T_0051_DataSet.t_0051(frmE410.T_0051_DataSet.t_0051.Rows.Count - 1).int002
                Else
                    xMaxRow = 0
                End If

        End Select


        ' Clearing the columns and turning off automatic cell types, headings, sizing and column
        ' generation means the sheet gets only the columns that the menu rows define.
        With Spread
            .Sheets(0).Columns.Clear()
            .Sheets(0).DataAutoCellTypes = False
            .Sheets(0).DataAutoHeadings = False
            .Sheets(0).DataAutoSizeColumns = False
            .Sheets(0).AutoGenerateColumns = False
            '2012/10/10
            .Sheets(0).OperationMode = OperationMode.Normal
            .ButtonDrawMode = ButtonDrawModes.CurrentRow
            Spv = .GetRootWorkbook
            Spv.AutoClipboard = False
        End With


        '明細メニュー情報
        sql = SQL_SELECT_FROM("s_0001") & _
              " WHERE tin000 = " & CStr(Con_Set.bytKub) & _
              " AND int000 = " & CStr(Con_Set.lngTbl) & _
              " AND (int001 = " & CStr(Con_Set.lngRec) & _
              " OR int001 = -1" & _
              ") ORDER BY int002"


        ' The query reads the menu rows for this kind and table whose record number is either
        ' Con_Set.lngRec or the shared value -1. They are sorted by int002, so columns and
        ' sub-record rows are processed in field-number order.
        If Rs0001.Open(My.Settings.ADODB_ConnectionClass, Rs(0), sql) Then
            Try
                If Rs0001.MoveFirst(Rs(0)) Then
                    Do Until Rs(0).EOF
                        'GridArray取得

                        If Not IsDBNull(Rs(0).Fields("int002").Value) Then
                            ' A null int002 becomes -1, and each null text column becomes an empty
                            ' string, so the PropertyGet and Len checks below always see a string.
                            Par_Gri.lngFie = Rs(0).Fields("int002").Value
                        Else
                            Par_Gri.lngFie = -1
                        End If

                        If Not IsDBNull(Rs(0).Fields("vch010").Value) Then
                            Par_Gri.strTxt = Rs(0).Fields("vch010").Value
                        Else
                            Par_Gri.strTxt = ""
                        End If

                        If Not IsDBNull(Rs(0).Fields("vch020").Value) Then
                            Par_Gri.strCon = Rs(0).Fields("vch020").Value
                        Else
                            Par_Gri.strCon = ""
                        End If

                        If Not IsDBNull(Rs(0).Fields("tex010").Value) Then
                            Par_Gri.strPro = Rs(0).Fields("tex010").Value
                        Else
                            Par_Gri.strPro = ""
                        End If

                        If Not IsDBNull(Rs(0).Fields("tex020").Value) Then
                            Par_Gri.strGet = Rs(0).Fields("tex020").Value
                        Else
                            Par_Gri.strGet = ""
                        End If

                        If Not IsDBNull(Rs(0).Fields("tex021").Value) Then
                            Par_Gri.strPut = Rs(0).Fields("tex021").Value
                        Else
                            Par_Gri.strPut = ""
                        End If

                        If Not IsDBNull(Rs(0).Fields("tex022").Value) Then
                            Par_Gri.strSet = Rs(0).Fields("tex022").Value
                        Else
                            Par_Gri.strSet = ""
                        End If

                        ' A menu row with a "col" entry never reaches the sub-record branch,
                        ' whatever its "row" value is.
                        If Len(PropertyGet(Par_Gri.strPro, "col")) > 0 Then
                            lngCol = PropertyGet(Par_Gri.strPro, "col")
                            ' Negative column numbers are ignored entirely: they get no column, no
                            ' default value and no GridArray_Set call.
                            If lngCol >= 0 Then
                                '列数が増えていた場合追加
                                '2012/02/20
                                If lngCol > int_ccnt Then
                                    ' Columns are added one at a time up to the requested index,
                                    ' which fills any gap. For example, with int_ccnt at -1 and
                                    ' col 2, columns 0, 1 and 2 are added, GridArray_ReDim runs
                                    ' for 1 and 2, and int_ccnt becomes 2; a later col 1 adds
                                    ' nothing.
                                    For intCY = int_ccnt + 1 To lngCol
                                        Spread.Sheets(0).Columns.Add(intCY, 1)
                                        If intCY > 0 Then
                                            frm.GridArray_ReDim(intInd, intCY)
                                        End If
                                    Next
                                    int_ccnt = lngCol
                                End If

                                ' Type and settings are applied only once the column exists; if
                                ' either fails, the function returns False.
                                If Spread_Column_Type(Spread, lngCol, Par_Gri) = False Then
                                    Exit Function
                                End If

                                If Spread_Column_Set(Spread, lngCol, Par_Gri) = False Then
                                    Exit Function
                                End If

                                ' The thousands part of lngFie chooses the column-name prefix and
                                ' the remainder gives its three-digit number. For example, 4012
                                ' gives Choose index 5, "int", and "012", which makes "int012".
                                strFld = Choose(Par_Gri.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int" _
                                                , "ima", "vch", "tex", "rea") & VB6.Format(Par_Gri.lngFie Mod 1000, "000")
                                'GridColumns defaultValue
                                '2012/06/12
                                strVal = PropertyGet(Par_Gri.strPro, "defaultvalue")
                                ' With no defaultvalue property, numeric kinds get 0 (held as
                                ' "0"), date and text kinds get an empty string, and the image
                                ' kind stays empty. Only a non-empty value is written to the
                                ' DataTable, so date, text and image columns keep whatever default
                                ' they already had.
                                If Len(strVal) = 0 Then
                                    Select Case Par_Gri.lngFie \ 1000
                                        Case 0, 1, 3, 4, 8 'TIN,MON,SIN,INT,REA
                                            strVal = 0
                                        Case 2 'DAT
                                            strVal = ""
                                        Case 5 'IMA()
                                        Case 6, 7 'TEX,VCH
                                            strVal = ""
                                    End Select
                                Else
                                    ' An explicit "null" on a numeric kind becomes an empty
                                    ' string, which then skips the DefaultValue assignment.
                                    Select Case Par_Gri.lngFie \ 1000
                                        Case 0, 1, 3, 4, 8 'TIN,MON,SIN,INT,REA 
                                            If strVal = "null" Then '組み込み時
                                                strVal = ""
                                            End If
                                        Case 2 'DAT
                                        Case 5 'IMA()
                                        Case 6 'TEX
                                        Case 7 'VCH
                                    End Select
                                End If

                                ' The default is placed on the DataTable column so that new rows
                                ' of that table start with it. For table 50, the defaults copied
                                ' into new sub-records below also come from here.
                                Select Case Con_Set.lngTbl
                                    Case 50
                                        If Len(strVal) > 0 Then
                                            frmE410.T_0050_DataSet.t_0050.Columns(strFld).DefaultValue = strVal
                                        End If
                                    Case 51
                                        If Len(strVal) > 0 Then
                                            frmE410.T_0051_DataSet.t_0051.Columns(strFld).DefaultValue = strVal
                                        End If
                                End Select

                                ' Stores the parameter record for this column, after its type,
                                ' settings and default have been applied.
                                frm.GridArray_Set(intInd, lngCol, Par_Gri)

                            End If
                        ElseIf Len(PropertyGet(Par_Gri.strPro, "row")) > 0 Then
                            ' Marks that at least one sub-record menu row exists; this -1 drives
                            ' the branch that runs after the loop.
                            flgAdd = -1 '真
                            strVal = PropertyGet(Par_Gri.strPro, "row")
                            Select Case Con_Set.lngTbl
                                Case 50
                                    ' Only table 50 writes sub-records here, and only while
                                    ' xMaxRow is 0; table 51 rows only set the flag.
                                    If xMaxRow = 0 Then
                                        ' For row entries, lngFie carries the target field code
                                        ' multiplied by one thousand. For example, lngFie 6020000
                                        ' gives irowjiz 6020, intRY 7 ("vch") and number "020",
                                        ' which makes "vch020".
                                        irowjiz = Par_Gri.lngFie \ 1000
                                        intRY = irowjiz \ 1000 + 1
                                        strFld = Choose(intRY, "tin", "mon", "dat", "sin", "int" _
                                                        , "ima", "vch", "tex", "rea") & VB6.Format(irowjiz Mod 1000, "000")
                                        'サブレコ
                                        sql = SQL_SELECT_FROM("t_" & VB6.Format(Con_Set.lngTbl, "0000")) & _
                                              " WHERE tin000 = " & CStr(intTool + 20) & _
                                              " AND int000 = " & CStr(lngUID) & _
                                              " AND tin001 = " & CStr(Con_Set.bytKub) & _
                                              " AND int001 = " & CStr(Con_Set.lngRec) & _
                                              " AND int002 = " & strVal

                                        ' The sub-record is keyed by intTool plus 20, the user id,
                                        ' the kind, the record number and the row number from the
                                        ' "row" property. It is opened with a dynamic cursor and
                                        ' optimistic locking so that it can be updated or appended
                                        ' in place.
                                        If Rs0001.Open(My.Settings.ADODB_ConnectionClass, Rs(1) _
                                                       , sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                                            Try
                                                ' If a matching sub-record exists, its target field
                                                ' is overwritten; otherwise a new record is
                                                ' appended.
                                                If Not Rs(1).BOF And Not Rs(1).EOF Then
                                                    ' Len used as a condition is true for any non-empty
                                                    ' text. The text is converted to the type implied by
                                                    ' the field prefix, and a failed conversion throws
                                                    ' to the Catch below. Fields with the "ima" prefix
                                                    ' are left untouched, and empty text stores NULL.
                                                    If Len(Par_Gri.strTxt) Then
                                                        Select Case Left(strFld, 3)
                                                            Case "int"
                                                                Rs(1).Fields(strFld).Value = CInt(Par_Gri.strTxt)
                                                            Case "sin"
                                                                Rs(1).Fields(strFld).Value = CSng(Par_Gri.strTxt)
                                                            Case "mon"
                                                                Rs(1).Fields(strFld).Value = CDec(Par_Gri.strTxt)
                                                            Case "rea"
                                                                Rs(1).Fields(strFld).Value = CSng(Par_Gri.strTxt)
                                                            Case "tin"
                                                                Rs(1).Fields(strFld).Value = CByte(Par_Gri.strTxt)
                                                            Case "vch", "tex"
                                                                Rs(1).Fields(strFld).Value = Par_Gri.strTxt
                                                            Case "dat"
                                                                Rs(1).Fields(strFld).Value = CDate(Par_Gri.strTxt)
                                                            Case "ima"
                                                        End Select
                                                    Else
                                                        'NULL
                                                        Rs(1).Fields(strFld).Value = System.DBNull.Value
                                                    End If
                                                    ' A failed update is logged and cancelled so the
                                                    ' recordset leaves edit mode, then the function ends
                                                    ' with False; the Finally still closes the
                                                    ' recordset.
                                                    If Rs0001.Update(Rs(1)) = True Then
                                                    Else
                                                        'Log
                                                        GlobB.Log(1, Rs0001.Exception, System.Diagnostics.EventLogEntryType.Warning)
                                                        'キャンセル
                                                        Rs0001.CancelUpdate(Rs(1))
                                                        Return False
                                                    End If
                                                Else
                                                    If Rs0001.AddNew(Rs(1)) = True Then
                                                        'デフォルト値取得
                                                        For Each column As ADODB.Field In Rs(1).Fields
                                                            ' Each field of the new record starts from the
                                                            ' DefaultValue of the t_0050 DataTable column with
                                                            ' the same name. The DataTable therefore needs a
                                                            ' column for every recordset field; a missing one
                                                            ' throws and is logged as code 4.
                                                            Rs(1).Fields(column.Name).Value = frmE410.T_0050_DataSet.t_0050.Columns(column.Name).DefaultValue
                                                        Next column

                                                        ' Key fields are set after the defaults so that the
                                                        ' copy cannot overwrite them.
                                                        Rs(1).Fields("tin000").Value = intTool + 20
                                                        Rs(1).Fields("int000").Value = lngUID
                                                        Rs(1).Fields("tin001").Value = Con_Set.bytKub
                                                        Rs(1).Fields("int001").Value = Con_Set.lngRec
                                                        Rs(1).Fields("int002").Value = CInt(strVal)
                                                        ' The form keeps the highest row number appended so
                                                        ' far.
                                                        If frmE410.t_0050_int002_Count < CInt(strVal) Then
                                                            frmE410.t_0050_int002_Count = CInt(strVal)
                                                        End If
                                                        If Len(Par_Gri.strTxt) Then
                                                            Select Case Left(strFld, 3)
                                                                Case "int"
                                                                    Rs(1).Fields(strFld).Value = CInt(Par_Gri.strTxt)
                                                                Case "sin"
                                                                    Rs(1).Fields(strFld).Value = CSng(Par_Gri.strTxt)
                                                                Case "mon"
                                                                    Rs(1).Fields(strFld).Value = CDec(Par_Gri.strTxt)
                                                                Case "rea"
                                                                    Rs(1).Fields(strFld).Value = CSng(Par_Gri.strTxt)
                                                                Case "tin"
                                                                    Rs(1).Fields(strFld).Value = CByte(Par_Gri.strTxt)
                                                                Case "vch", "tex"
                                                                    Rs(1).Fields(strFld).Value = Par_Gri.strTxt
                                                                Case "dat"
                                                                    Rs(1).Fields(strFld).Value = CDate(Par_Gri.strTxt)
                                                                Case "ima"
                                                            End Select
                                                        Else
                                                            'NULL
                                                            Rs(1).Fields(strFld).Value = System.DBNull.Value
                                                        End If
                                                        If Rs0001.Update(Rs(1)) = True Then
                                                        Else
                                                            'Log
                                                            GlobB.Log(2, Rs0001.Exception, System.Diagnostics.EventLogEntryType.Warning)
                                                            'キャンセル
                                                            Rs0001.CancelUpdate(Rs(1))
                                                            Return False
                                                        End If
                                                    Else
                                                        'Log
                                                        GlobB.Log(3, Rs0001.Exception, System.Diagnostics.EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                ' Catches conversion and field errors in this
                                                ' branch; the Finally closes Rs(1) on every path.
                                                GlobB.Log(4, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                                                Return False
                                            Finally
                                                Rs0001.Close(Rs(1))
                                            End Try
                                        Else
                                            'Log
                                            GlobB.Log(5, Rs0001.Exception, System.Diagnostics.EventLogEntryType.Warning)
                                            Return False
                                        End If
                                        ' Set only after a sub-record has been updated or added
                                        ' without error.
                                        frmE410.blnSys = True
                                    End If
                                Case 51
                            End Select

                        End If

                        '見出し
                        If Par_Gri.strCon = "caption" And intInd Mod 2 = 0 Then
                            'テキスト出力
                            frmE410.Text = Par_Gri.strTxt
                            ' The caption branch is tested for every menu row, including rows
                            ' already handled as a column or row entry, and only for an even
                            ' intInd. A later caption row overwrites the values set by an earlier
                            ' one.
                            strCap = Par_Gri.strTxt
                            frmE410.strGet = Par_Gri.strGet
                            frmE410.strPut = Par_Gri.strPut
                            frmE410.strSet = Par_Gri.strSet
                            'DefaultData:Set
                            If Len(PropertyGet(Par_Gri.strPro, "defaultData")) > 0 Then
                                ' Set only when the property is present; a caption row without it
                                ' leaves any earlier value in place.
                                frmE410.blnDefault = True
                            End If

                            If Len(PropertyGet(Par_Gri.strPro, "addrow")) > 0 Then
                                ' When addrow is present, no "*" row is appended anywhere below.
                                flg_add = True
                            End If

                        End If
                        ' The loop always advances. Any exception inside it is logged as code 6,
                        ' and the Finally closes Rs(0) even when an inner Return False ends the
                        ' function.
                        Rs(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                GlobB.Log(6, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                Exit Function
            Finally
                Rs0001.Close(Rs(0))
            End Try
        Else
            GlobB.Log(7, Rs0001.Exception, System.Diagnostics.EventLogEntryType.Warning)
            Exit Function
        End If

        'サブレコード
        If flgAdd = -1 Then
            ' Runs only when the loop saw at least one row entry. For table 51 with nothing
            ' loaded, each existing t_0050 sub-record row number above 0 is passed in ascending
            ' order to E400B.E400Gyo, together with the Par_Gri values left by the last menu row.
            Select Case Con_Set.lngTbl
                Case 50
                Case 51
                    If xMaxRow = 0 Then
                        sql = SQL_SELECT_FROM("t_0050") & _
                              " WHERE tin000 = " & CStr(intTool + 20) & _
                              " AND int000 = " & CStr(lngUID) & _
                              " AND tin001 = " & CStr(Con_Set.bytKub) & _
                              " AND int001 = " & CStr(Con_Set.lngRec) & _
                              " AND int002 > 0" & _
                              " ORDER BY int002"
                        If Rs0001.Open(My.Settings.ADODB_ConnectionClass, Rs(2), sql) Then
                            Try
                                If Rs0001.MoveFirst(Rs(2)) Then
                                    Do Until Rs(2).EOF
                                        iRowCount = Rs(2).Fields("int002").Value
                                        '行単位のサブレコード作成
                                        If E400B.E400Gyo(frmE410, intInd, intTool, lngUID, iRowCount, Par_Gri) = False Then
                                            Return False
                                        End If
                                        Rs(2).MoveNext()
                                    Loop
                                End If
                            Catch ex As Exception
                                GlobB.Log(8, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                                Return False
                            Finally
                                Rs0001.Close(Rs(2))
                            End Try
                        Else
                            'Log
                            GlobB.Log(9, Rs0001.Exception, System.Diagnostics.EventLogEntryType.Warning)
                            Return False
                        End If
                    End If
            End Select

            '表示変換
            sql = SQL_SELECT_FROM("s_0001") & _
                  " WHERE tin000 = " & CStr(Con_Set.bytKub) & _
                  " AND int000 = " & CStr(Con_Set.lngTbl) & _
                  " AND int001 >= " & CStr(Con_Set.lngRec + 1) & _
                  " AND int001 <= " & CStr(Con_Set.lngRec + 999) & _
                  " ORDER BY int002"


            ' Menu rows with record numbers from lngRec+1 to lngRec+999 are checked here; for
            ' lngRec 3000 that is 3001 to 3999. If any exist, flgAdd returns to 0 and no "*" row
            ' is appended below.
            If Rs0001.Open(My.Settings.ADODB_ConnectionClass, Rs(0), sql) Then

                Try
                    If Not Rs(0).BOF And Not Rs(0).EOF Then
                        flgAdd = 0
                    End If
                Catch ex As Exception
                    GlobB.Log(10, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                    Return False
                Finally
                    Rs0001.Close(Rs(0))
                End Try

            Else
                GlobB.Log(11, Rs0001.Exception, System.Diagnostics.EventLogEntryType.Warning)
                Exit Function
            End If

            '行追加
            Select Case Con_Set.lngTbl
                Case 50
                    ' Table 50 refills its DataTable from the adapter only when it was empty at
                    ' entry, using the same key values as the sub-records.
                    If xMaxRow = 0 Then
                        frmE410.T_0050_TableAdapter.FillBy(frmE410.T_0050_DataSet.t_0050 _
                                                           , intTool + 20, lngUID, Con_Set.bytKub, Con_Set.lngRec)
                    End If
                    If flg_add = True Then
                    Else
                        ' Appends one unbound row labelled "*" at the end, unless addrow was
                        ' present or child definitions were found.
                        If flgAdd = -1 Then
                            Spread.Sheets(0).AddUnboundRows(Spread.Sheets(0).RowCount, 1)
                            Spread.Sheets(0).SetRowLabel(Spread.Sheets(0).RowCount - 1, 0, "*")
                            frmE410.t_0050_AddUnboundRows = True
                        End If
                    End If
                Case 51
                    If xMaxRow = 0 Then
                        intCY = 4
                        ' Column 4 of FpSpread1's active row supplies the last FillBy argument;
                        ' with no active row, or with an empty cell, -1 is passed instead.
                        intRY = frmE410.FpSpread1.Sheets(0).ActiveRowIndex
                        If intRY = -1 Then
                            frmE410.T_0051_TableAdapter.FillBy(frmE410.T_0051_DataSet.t_0051 _
                                                               , intTool + 20, lngUID, Con_Set.bytKub, Con_Set.lngRec, -1)
                        Else
                            If frmE410.FpSpread1.Sheets(0).Cells(intRY, intCY).Value() = Nothing Then
                                'フラフ表示開始時(全行一覧データがあるのに1行目は空)
                                frmE410.T_0051_TableAdapter.FillBy(frmE410.T_0051_DataSet.t_0051 _
                                                                   , intTool + 20, lngUID, Con_Set.bytKub, Con_Set.lngRec, -1)
                            Else
                                '初期表示 PropertyGet(Par_Gri.strPro, "addrow")="" and 全行データ時
                                'データ0/1行目空行時(全行データがある時)
                                frmE410.T_0051_TableAdapter.FillBy(frmE410.T_0051_DataSet.t_0051 _
                                                                   , intTool + 20, lngUID, Con_Set.bytKub, Con_Set.lngRec, frmE410.FpSpread1.Sheets(0).Cells(intRY, intCY).Value)
                            End If

                        End If
                    End If
                    If flg_add = True Then
                    Else
                        If flgAdd = -1 Then
                            intCY = 4
                            intRY = frmE410.FpSpread1.Sheets(0).ActiveRowIndex
                            ' An empty cell in column 4 of the active row suppresses the new row,
                            ' but the table 51 flag is still set.
                            If frmE410.FpSpread1.Sheets(0).Cells(intRY, intCY).Value() = Nothing Then
                            Else
                                '空行の場合は+1行しない(行が有る場合は+1行)
                                Spread.Sheets(0).AddUnboundRows(Spread.Sheets(0).RowCount, 1)
                                Spread.Sheets(0).SetRowLabel(Spread.Sheets(0).RowCount - 1, 0, "*")
                            End If
                            frmE410.t_0051_AddUnboundRows = True
                        End If
                    End If
            End Select
        Else
            '行追加
            If flg_add = True Then
            Else
                ' With no row entries, the unbound row is appended directly and only addrow can
                ' prevent it; table 51 again checks the active row's column 4 first.
                Select Case Con_Set.lngTbl
                    Case 50
                        Spread.Sheets(0).AddUnboundRows(Spread.Sheets(0).RowCount, 1)
                        Spread.Sheets(0).SetRowLabel(Spread.Sheets(0).RowCount - 1, 0, "*")
                        frmE410.t_0050_AddUnboundRows = True
                    Case 51
                        intCY = 4
                        intRY = frmE410.FpSpread1.Sheets(0).ActiveRowIndex
                        If frmE410.FpSpread1.Sheets(0).Cells(intRY, intCY).Value() = Nothing Then
                        Else
                            '空行の場合は+1行しない(行が有る場合は+1行)
                            Spread.Sheets(0).AddUnboundRows(Spread.Sheets(0).RowCount, 1)
                            Spread.Sheets(0).SetRowLabel(Spread.Sheets(0).RowCount - 1, 0, "*")
                        End If
                        frmE410.t_0051_AddUnboundRows = True
                End Select
            End If
        End If

        ' Reached only after every query, update and column step has succeeded.
        Return True
    End Function


End Module
