' Builds the columns of the first sheet of a FarPoint Spread grid from setup rows in table s_2001
' that match a kind, table and record number, and copies each column's settings into a grid array
' on the calling form. Rows are read in int002 order. The "col" entry in each row's property text
' picks the target column, and the sheet grows one column at a time until that index exists.
' Spread_Column_Type and Spread_Column_Set then configure the column, and frm.GridArray_Set stores
' the parameters. A failed open, an exception, or a False result from either setup call returns
' False.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Partial Module ModuB
    '--------------------------------------------------------------------------------------------------------------------
    Public Function Load_Spread_Master(ByRef frm As Object, ByRef Spread As FarPoint.Win.Spread.FpSpread, ByRef intInd As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        '-> Description: Spread and Array, ReDim, Set
        '-> Return: Boolean 

        Dim clsADO As New ADODB_Processing.Recordset
        Dim rec As Recordset() = New Recordset(0) {}

        Dim strSQL As String

        Dim strSpread As String
        Dim GridColumn As GridColumn_Parameter
        Dim i As Short
        Dim lngPos As Integer
        Dim lngCol As Integer

        '- Initalize
        GridColumn.bytKub = bytKub
        GridColumn.lngTbl = lngTbl
        GridColumn.lngRec = lngRec
        ' lngPos is the highest sheet column index created so far, and -1 means none yet.
        lngPos = -1

        '- Data for grid
        '----------------
        '- Clear spread
        Spread.Sheets(0).Columns.Clear()
        Spread.Sheets(0).DataAutoCellTypes = False
        Spread.Sheets(0).DataAutoHeadings = False
        Spread.Sheets(0).DataAutoSizeColumns = False
        Spread.Sheets(0).AutoGenerateColumns = False
        Spread.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.Normal '- Funksjon "Togglehake"
        Spread.ButtonDrawMode = CType(4, FarPoint.Win.Spread.ButtonDrawModes) '- hppr den "forsvinner" nr endre editmode til normal

        With Spread.GetRootWorkbook()
            .AutoClipboard = False

            ' The three numeric keys are joined straight into the WHERE clause. Sorting by int002
            ' fixes the order in which rows are applied, so a later row naming the same col is
            ' applied after an earlier one.
            strSQL = SQL_SELECT_FROM("s_2001") & _
                                " WHERE tin000 = " & bytKub & " AND int000 = " & lngTbl & " AND int001 = " & lngRec & _
                                " ORDER BY int002"

            ' The cursor is forward-only and read-only because the rows are read once in order. If
            ' the open fails, the class's exception text is logged and the function returns False.
            If clsADO.Open(My.Settings.ADODB_ConnectionClass, rec(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    ' If MoveFirst returns False, the loop is skipped and the function still
                    ' returns True with a sheet that has no columns.
                    If clsADO.MoveFirst(rec(0)) Then

                        ' This resets the form's array for intInd to index 0 before any columns
                        ' are added. It is skipped when intInd is 0 or less.
                        If intInd > 0 Then Call frm.GridArray_ReDim(intInd, 0)

                        While rec(0).EOF = False
                            ' Null fields become -1 or an empty string, so a value from the
                            ' previous row never carries over into this one.
                            If Not IsDBNull(rec(0).Fields("int002").Value) Then
                                GridColumn.lngFie = rec(0).Fields("int002").Value
                            Else
                                GridColumn.lngFie = -1
                            End If
                            If Not IsDBNull(rec(0).Fields("vch010").Value) Then 'spesiell beskrivelse
                                GridColumn.strTxt = rec(0).Fields("vch010").Value
                            Else
                                GridColumn.strTxt = ""
                            End If
                            If Not IsDBNull(rec(0).Fields("vch020").Value) Then 'spesiell beskrivelse
                                GridColumn.strCon = rec(0).Fields("vch020").Value
                            Else
                                GridColumn.strCon = ""
                            End If
                            If Not IsDBNull(rec(0).Fields("tex010").Value) Then 'CellType
                                GridColumn.strPro = rec(0).Fields("tex010").Value
                            Else
                                GridColumn.strPro = ""
                            End If
                            If Not IsDBNull(rec(0).Fields("tex020").Value) Then 'SQL-Get
                                GridColumn.strGet = rec(0).Fields("tex020").Value
                            Else
                                GridColumn.strGet = ""
                            End If
                            If Not IsDBNull(rec(0).Fields("tex021").Value) Then 'SQL-Put
                                GridColumn.strPut = rec(0).Fields("tex021").Value
                            Else
                                GridColumn.strPut = ""
                            End If
                            If Not IsDBNull(rec(0).Fields("tex022").Value) Then 'SQL-Set
                                GridColumn.strSet = rec(0).Fields("tex022").Value
                            Else
                                GridColumn.strSet = ""
                            End If

                            '- Find spread column from property
                            strSpread = PropertyGet(GridColumn.strPro, "col")

                            ' A row with no "col" property, or with a negative one, adds no column
                            ' and is skipped.
                            If Len(strSpread) > 0 Then
                                ' CInt throws on text that is not numeric, and the Catch below
                                ' turns that into a False result.
                                lngCol = CInt(strSpread)
                                If lngCol >= 0 Then
                                    '- Extend sheet if needed
                                    If lngCol > lngPos Then
                                        ' Example: with lngPos at -1 and col 2, columns 0, 1 and 2
                                        ' are added, the array is re-dimensioned for 1 and 2, and
                                        ' lngPos becomes 2. A later col of 1 adds nothing, while a
                                        ' col of 4 adds columns 3 and 4.
                                        For i = CShort(lngPos + 1) To CShort(lngCol)
                                            Spread.Sheets(0).Columns.Add(i, 1)

                                            If i > 0 Then Call frm.GridArray_ReDim(intInd, i)

                                        Next
                                        lngPos = lngCol
                                    End If
                                    '- Set Properties
                                    If Not Spread_Column_Type(Spread, lngCol, GridColumn) Then Return False
                                    '- Set SELECT for data
                                    If Not Spread_Column_Set(Spread, lngCol, GridColumn) Then Return False
                                    '- Set grid row for all columns
                                    Call frm.GridArray_Set(intInd, lngCol, GridColumn)
                                End If
                            End If

                            rec(0).MoveNext()
                        End While

                    End If

                Catch exc As Exception
                    ' The exception is logged and False is returned, and the Finally block still
                    ' closes the recordset.
                    Call Log(1, exc.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    clsADO.Close(rec(0))
                End Try
            Else
                Call Log(2, clsADO.Exception, EventLogEntryType.Warning)
                Return False
            End If


            ' True is also returned when no rows matched.
            Return True

        End With
    End Function


End Module
