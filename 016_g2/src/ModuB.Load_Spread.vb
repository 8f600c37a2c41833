' Builds a FarPoint grid's columns from configuration rows in table s_0001. For row-type entries,
' it also writes values into a per-user data table before the form's dataset is loaded.
' Load_Spread reads configuration rows in int002 order: a "col" property creates and types a
' column through Spread_Column_Type, Spread_Column_Set and the form's GridArray methods, a "row"
' property stores a value in the table named "t_" plus lngTbl as four digits, and a "caption"
' connection copies the title and get/put/set text onto the E310F form. After the loop it may fill
' t_0040 through the form's table adapter and append one unbound row labelled "*". Each failure is
' logged with its own numeric code and returns False.
Imports ADODB
Imports FarPoint.Win.Spread
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module ModuB

    Public Function Load_Spread(ByRef frm As Object, ByRef frmE310 As E310F, ByRef Spread As FpSpread, ByRef intInd As Short, ByRef intTool As Short, ByRef lngUID As Integer, ByRef strCap As String, ByRef Con_Set As Control_Setting) As Boolean
        Dim ADO_Rst As New ADODB_Processing.Recordset, Col_Par As GridColumn_Parameter, row As Integer, col As Integer, col_num As Integer, head As String, txt As String
        Dim ads_Rst(1) As ADODB.Recordset, sql As String, fie_lst As Integer, add_row As Boolean
        ' Col_Par carries the configuration keys into Spread_Column_Type, Spread_Column_Set and
        ' GridArray_Set. col_num = -1 means no column has been added yet, so the first "col" entry
        ' adds columns from index 0.
        Col_Par.bytKub = Con_Set.bytKub : Col_Par.lngTbl = Con_Set.lngTbl : Col_Par.lngRec = Con_Set.lngRec
        col_num = -1

        ' Resets the form's grid array for this grid index. Further slots are added one per new
        ' column index above 0 inside the loop.
        If intInd > 0 Then frm.GridArray_ReDim(intInd, 0)
        ' Turns off the sheet's automatic column generation, typing, headings and sizing, so the
        ' only columns are the ones built from the configuration rows below.
        Spread.Sheets(0).Columns.Clear() : Spread.Sheets(0).DataAutoCellTypes = False : Spread.Sheets(0).DataAutoHeadings = False
        Spread.Sheets(0).DataAutoSizeColumns = False : Spread.Sheets(0).AutoGenerateColumns = False : Spread.Sheets(0).OperationMode = OperationMode.Normal
        Spread.ButtonDrawMode = ButtonDrawModes.AlwaysPrimaryButton
        Dim workBook As SpreadView = Spread.GetRootWorkbook()
        workBook.AutoClipboard = False

        ' Reads the rows for this kind and table that apply either to this record or to every
        ' record (int001 = -1). Ordering by int002 decides which entry's column setup and defaults
        ' are applied first.
        sql = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & Con_Set.bytKub & " AND int000 = " & Con_Set.lngTbl & " AND (int001 = " & Con_Set.lngRec & " OR int001 = -1) ORDER BY int002"
        If ADO_Rst.Open(My.Settings.ADODB_ConnectionClass, ads_Rst(0), sql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If ADO_Rst.MoveFirst(ads_Rst(0)) Then
                    Do While ads_Rst(0).EOF = False
                        ' Null fields become -1 for the field number and "" for text, so the
                        ' checks below never see DBNull.
                        If IsDBNull(ads_Rst(0).Fields("int002").Value) = False Then Col_Par.lngFie = ads_Rst(0).Fields("int002").Value Else Col_Par.lngFie = -1
                        If IsDBNull(ads_Rst(0).Fields("vch010").Value) = False Then Col_Par.strTxt = ads_Rst(0).Fields("vch010").Value Else Col_Par.strTxt = ""
                        If IsDBNull(ads_Rst(0).Fields("vch020").Value) = False Then Col_Par.strCon = ads_Rst(0).Fields("vch020").Value Else Col_Par.strCon = ""
                        If IsDBNull(ads_Rst(0).Fields("tex010").Value) = False Then Col_Par.strPro = ads_Rst(0).Fields("tex010").Value Else Col_Par.strPro = ""
                        If IsDBNull(ads_Rst(0).Fields("tex020").Value) = False Then Col_Par.strGet = ads_Rst(0).Fields("tex020").Value Else Col_Par.strGet = ""
                        If IsDBNull(ads_Rst(0).Fields("tex021").Value) = False Then Col_Par.strPut = ads_Rst(0).Fields("tex021").Value Else Col_Par.strPut = ""
                        If IsDBNull(ads_Rst(0).Fields("tex022").Value) = False Then Col_Par.strSet = ads_Rst(0).Fields("tex022").Value Else Col_Par.strSet = ""

                        ' A non-empty "col" property makes this entry a grid column. Otherwise it
                        ' is checked below as a "row" entry.
                        txt = PropertyGet(Col_Par.strPro, "col")
                        If Len(txt) > 0 Then
                            ' Implicit string-to-Integer conversion: a non-numeric value throws
                            ' and ends in log code 6 with False.
                            col = txt
                            If col >= 0 Then
                                If col > col_num Then
                                    ' Adds any missing columns up to col, one at a time. For
                                    ' example, col_num = -1 and col = 2 adds columns 0, 1 and 2
                                    ' and resizes the grid array for 1 and 2. A col at or below
                                    ' col_num adds nothing and reconfigures the existing column.
                                    For i As Short = col_num + 1 To col
                                        Spread.Sheets(0).Columns.Add(i, 1)
                                        If i > 0 Then frm.GridArray_ReDim(intInd, i)
                                    Next : col_num = col
                                End If
                                If Spread_Column_Type(Spread, col, Col_Par) = False Then Return False
                                If Spread_Column_Set(Spread, col, Col_Par) = False Then Return False
                                ' The field number's thousands part picks the column prefix and
                                ' the rest gives three digits. For example, lngFie 4012 gives 4 \
                                ' 1000 + 1 = 5, so "int", and 12 formats as "012", making
                                ' "int012".
                                head = Choose(Col_Par.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Col_Par.lngFie Mod 1000, "000")
                                txt = PropertyGet(Col_Par.strPro, "defaultvalue")
                                ' With no "defaultvalue", number-type fields (tin, mon, sin, int,
                                ' rea) get "0" and text or date fields get "", which sets no
                                ' default. The ima group (5) keeps txt empty.
                                If Len(txt) = 0 Then
                                    Select Case Col_Par.lngFie \ 1000
                                        Case 0, 1, 3, 4, 8 : txt = 0
                                        Case 2 : txt = ""
                                        Case 5
                                        Case 6, 7 : txt = ""
                                    End Select
                                Else
                                    Select Case Col_Par.lngFie \ 1000
                                        ' For number-type fields an explicit "null" becomes "", so
                                        ' no default is set for them.
                                        Case 0, 1, 3, 4, 8 : If txt = "null" Then txt = ""
                                        Case 2
                                        Case 5
                                        Case 6, 7
                                    End Select
                                End If
                                ' Sets the default on the t_0040 column of the same name. AddNew
                                ' below copies these defaults into new records.
                                If Len(txt) > 0 Then frmE310.T_0040_DataSet.t_0040.Columns(head).DefaultValue = txt

                                frm.GridArray_Set(intInd, col, Col_Par)
                            End If
                        Else
                            ' A "row" entry holds a single stored value rather than a column. row
                            ' = -1 records that at least one such entry was seen, and the check
                            ' after the loop depends on that.
                            txt = PropertyGet(Col_Par.strPro, "row")
                            If Len(txt) > 0 Then
                                row = -1
                                ' Writes only while t_0040 has no rows. FillBy after the loop uses
                                ' the same keys, so the values written here are loaded with it.
                                If frmE310.T_0040_DataSet.t_0040.Rows.Count = 0 Then
                                    fie_lst = Col_Par.lngFie \ 1000
                                    ' head is derived from fie_lst instead of lngFie. For example,
                                    ' lngFie 4012000 gives fie_lst 4012, then 4012 \ 1000 = 4
                                    ' gives "int" and 4012 Mod 1000 gives "012", making "int012".
                                    head = Choose(fie_lst \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(fie_lst Mod 1000, "000")

                                    ' Targets the single record for this tool (offset by 20),
                                    ' user, kind, configuration record and row number.
                                    sql = SQL_SELECT_FROM("t_" & VB6.Format(Con_Set.lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & Con_Set.bytKub & " AND int001 = " & Con_Set.lngRec & " AND int002 = " & CInt(txt)
                                    If ADO_Rst.Open(My.Settings.ADODB_ConnectionClass, ads_Rst(1), sql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                                        Try
                                            ' BOF and EOF both false means the record exists and
                                            ' is updated in place. Otherwise a new one is added.
                                            If ads_Rst(1).BOF = False And ads_Rst(1).EOF = False Then
                                                ' strTxt is converted to the field's type by its
                                                ' prefix. An empty strTxt stores DBNull, and an
                                                ' "ima" field is left unchanged. A failed conversion
                                                ' throws and ends in log code 4.
                                                If Len(Col_Par.strTxt) Then
                                                    Select Case Left(head, 3)
                                                        Case "int" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Integer)
                                                        Case "sin" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Single)
                                                        Case "mon" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Decimal)
                                                        Case "rea" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Single)
                                                        Case "tin" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Byte)
                                                        Case "vch", "tex" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, String)
                                                        Case "dat" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Date)
                                                        Case "ima"
                                                    End Select
                                                Else
                                                    ads_Rst(1).Fields(head).Value = DBNull.Value
                                                End If

                                                ' A failed update is cancelled so the open record is
                                                ' not left in edit mode before the recordset is
                                                ' closed.
                                                If ADO_Rst.Update(ads_Rst(1)) = False Then
                                                    Log(1, ADO_Rst.Exception, EventLogEntryType.Warning)
                                                    ADO_Rst.CancelUpdate(ads_Rst(1))
                                                    Return False
                                                End If
                                            Else
                                                If ADO_Rst.AddNew(ads_Rst(1)) = True Then
                                                    ' Starts the new record from the t_0040 column
                                                    ' defaults, including those set above for column
                                                    ' entries already processed. It then overwrites the
                                                    ' key fields.
                                                    For Each fld As ADODB.Field In ads_Rst(1).Fields : ads_Rst(1).Fields(fld.Name).Value = frmE310.T_0040_DataSet.t_0040.Columns(fld.Name).DefaultValue : Next
                                                    ads_Rst(1).Fields("tin000").Value = intTool + 20 : ads_Rst(1).Fields("int000").Value = lngUID : ads_Rst(1).Fields("tin001").Value = Con_Set.bytKub
                                                    ads_Rst(1).Fields("int001").Value = Con_Set.lngRec : ads_Rst(1).Fields("int002").Value = CType(txt, Integer)
                                                    If Len(Col_Par.strTxt) Then
                                                        Select Case Left(head, 3)
                                                            Case "int" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Integer)
                                                            Case "sin" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Single)
                                                            Case "mon" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Decimal)
                                                            Case "rea" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Single)
                                                            Case "tin" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Byte)
                                                            Case "vch", "tex" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, String)
                                                            Case "dat" : ads_Rst(1).Fields(head).Value = CType(Col_Par.strTxt, Date)
                                                            Case "ima"
                                                        End Select
                                                    Else
                                                        ads_Rst(1).Fields(head).Value = DBNull.Value
                                                    End If

                                                    If ADO_Rst.Update(ads_Rst(1)) = False Then
                                                        Log(2, ADO_Rst.Exception, EventLogEntryType.Warning)
                                                        ADO_Rst.CancelUpdate(ads_Rst(1))
                                                        Return False
                                                    End If
                                                Else
                                                    Log(3, ADO_Rst.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                            End If
                                        Catch ex As Exception
                                            Log(4, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            ' Runs on every exit from the Try, including the early
                                            ' Return False paths, so the write recordset is always
                                            ' closed.
                                            ADO_Rst.Close(ads_Rst(1))
                                        End Try
                                    Else
                                        Log(5, ADO_Rst.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    ' Tells the form that a configuration value was written to the
                                    ' table during loading.
                                    frmE310.blnSys = True
                                End If
                            End If
                        End If

                        ' The "caption" entry sets the form title, hands it back to the caller
                        ' through strCap, and passes its get/put/set text to the form.
                        If Col_Par.strCon = "caption" Then frmE310.Text = Col_Par.strTxt : strCap = Col_Par.strTxt
                        If Col_Par.strCon = "caption" Then frmE310.strGet = Col_Par.strGet : frmE310.strPut = Col_Par.strPut : frmE310.strSet = Col_Par.strSet
                        ' The whole line is one single-line If, so defaultData is read only for
                        ' the caption entry. Any non-empty value switches the form's default-data
                        ' mode on.
                        If Col_Par.strCon = "caption" Then txt = PropertyGet(Col_Par.strPro, "defaultData") : If Len(txt) > 0 Then frmE310.blnDefault = True

                        If Col_Par.strCon = "caption" Then
                            txt = PropertyGet(Col_Par.strPro, "addrow")
                            If Len(txt) > 0 Then add_row = True
                        End If

                        ads_Rst(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Log(6, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Closes the configuration recordset on success, on exception, and on an early
                ' return from inside the loop.
                ADO_Rst.Close(ads_Rst(0))
            End Try
        Else
            Log(7, ADO_Rst.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Only when a "row" entry was seen: it looks for configuration rows numbered lngRec+1
        ' through lngRec+999. If any exist, row becomes 0, meaning dependent entries are present.
        If row = -1 Then
            sql = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & Con_Set.bytKub & " AND int000 = " & Con_Set.lngTbl & " AND int001 >= " & Con_Set.lngRec + 1 & " AND int001 <= " & Con_Set.lngRec + 999 & " ORDER BY int002"
            If ADO_Rst.Open(My.Settings.ADODB_ConnectionClass, ads_Rst(0), sql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If ads_Rst(0).BOF = False And ads_Rst(0).EOF = False Then row = 0
                Catch ex As Exception
                    Log(8, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ADO_Rst.Close(ads_Rst(0))
                End Try
            Else
                Log(9, ADO_Rst.Exception, EventLogEntryType.Warning)
                Return False
            End If

            ' Loads t_0040 for this tool, user, kind and record only if the form has not filled it
            ' yet, so the rows written above are not loaded twice.
            If frmE310.T_0040_DataSet.t_0040.Rows.Count = 0 Then
                frmE310.T_0040_TableAdapter.FillBy(frmE310.T_0040_DataSet.t_0040, intTool + 20, lngUID, Con_Set.bytKub, Con_Set.lngRec)
            End If

            ' An "addrow" caption suppresses the extra row. Otherwise, one unbound row labelled
            ' "*" is appended when row entries exist without dependent rows, and the form flag
            ' records that this row was added.
            If add_row Then
            ElseIf row = -1 Then
                Spread.Sheets(0).AddUnboundRows(Spread.Sheets(0).RowCount, 1)
                Spread.Sheets(0).SetRowLabel(Spread.Sheets(0).RowCount - 1, 0, "*")
                frmE310.t_0040_AddUnboundRows = True
            End If
        Else
            ' When no "row" entry was seen, the "*" row is added unless "addrow" was set.
            If add_row = False Then
                Spread.Sheets(0).AddUnboundRows(Spread.Sheets(0).RowCount, 1)
                Spread.Sheets(0).SetRowLabel(Spread.Sheets(0).RowCount - 1, 0, "*")
                frmE310.t_0040_AddUnboundRows = True
            End If
        End If

        Return True
    End Function

End Module
