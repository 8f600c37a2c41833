' Builds the bound data table and the grid columns for one of five grids on a form, driven by
' configuration rows read from s_0001. intInd picks which DataSet and DataTable pair on the form
' gets a new table, and the grid is rebound to that DataSet. Each configuration row that has a
' "col" property grows the grid up to that column, adds a typed DataTable column, and passes the
' column to Spread_Column_Type and Spread_Column_Set before the parameters are stored with
' frm.GridArray_Set. For grid 1, a "caption" row also sets the form's title text and its get, put
' and set strings.
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.Compatibility

Partial Module F100B

    ''' <summary>
    ''' frm is late bound, so it must expose SpreadDS1 to SpreadDS5, SpreadDT1 to SpreadDT5,
    ''' GridArray_ReDim, GridArray_Set, Text, strGet, strPut and strSet. strCap is written back to
    ''' the caller only when a caption row is read for grid 1. The function returns True only if the
    ''' query opens and every row is processed without an exception or a failed column helper.
    ''' </summary>
    Public Function F100Tdb(ByRef frm As Object, ByRef Spread As FpSpread, ByRef intInd As Short, ByRef intTool As Short, ByRef lngUID As Integer, ByRef strCap As String, ByRef Con_Set As Control_Setting) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim rst As ADODB.Recordset() = New ADODB.Recordset(0) {}
        Dim dts As DataSet = Nothing
        Dim dtt As DataTable = Nothing
        Dim dts2 As New DataSet
        Dim strSQL, strDBN As String
        Dim shtCol As Integer, shtCou As Short
        Dim lngFie As Integer
        Dim Arr As New GridColumn_Parameter
        Dim sngWid As Single
        Dim intCol, intPre As Integer
        Dim strPro, strMethod, strFie As String
        Dim Err_Ex As Exception
        'intInd = 1 Fenster
        'intInd = 2 Objekte
        'intInd = 3 Datei
        'intInd = 4 Datenbank
        'intInd = 5 Mehrsprachigkeit

        Select Case intInd
            ' Tables.Add sits outside the Try block, so adding a table whose name already exists
            ' in the same DataSet throws straight to the caller. Any intInd outside 1 to 5 leaves
            ' dtt as Nothing and binds an empty DataSet.
            Case 1
                'Tabelle anlegen an neue Tabelle
                frm.SpreadDT1 = frm.SpreadDS1.Tables.Add("t_0101")
                dtt = frm.SpreadDT1
                dts2 = frm.SpreadDS1
            Case 2
                frm.SpreadDT2 = frm.SpreadDS2.Tables.Add("t_0102")
                dtt = frm.SpreadDT2
                dts2 = frm.SpreadDS2
            Case 3
                frm.SpreadDT3 = frm.SpreadDS3.Tables.Add("t_0103")
                dtt = frm.SpreadDT3
                dts2 = frm.SpreadDS3
            Case 4
                frm.SpreadDT4 = frm.SpreadDS4.Tables.Add("t_0104")
                dtt = frm.SpreadDT4
                dts2 = frm.SpreadDS4
            Case 5
                frm.SpreadDT5 = frm.SpreadDS5.Tables.Add("t_0105")
                dtt = frm.SpreadDT5
                dts2 = frm.SpreadDS5
        End Select

        'Grid neu anbinden
        Spread.DataSource = dts2
        ' Arr carries the cube, table and record keys from Con_Set into the column helpers and
        ' into the stored grid parameters.
        Arr.bytKub = Con_Set.bytKub
        Arr.lngTbl = Con_Set.lngTbl
        Arr.lngRec = Con_Set.lngRec
        ' -1 means no grid column exists yet, so the first row that gives a column starts adding
        ' at column 0.
        intCol = -1

        'Array für Grid anpassen
        If intInd > 0 Then frm.GridArray_ReDim(intInd, 0)

        ' Columns are cleared and automatic generation is turned off, so the grid columns come
        ' only from the configuration rows and not from the bound DataSet.
        Spread.Sheets(0).Columns.Clear()
        Spread.Sheets(0).DataAutoCellTypes = False
        Spread.Sheets(0).DataAutoHeadings = False
        Spread.Sheets(0).DataAutoSizeColumns = False
        Spread.Sheets(0).AutoGenerateColumns = False
        Spread.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        Spread.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell

        'Daten der Tabelle in Grid übertragen und Spaltenformate einstellen
        strSQL = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & Con_Set.bytKub & " AND int000 = " & 100 + intInd & " ORDER BY tex010"
        ' Configuration rows are selected by cube and by int000 = 100 + intInd, so grid 2 reads
        ' rows with 102, sorted by the properties text.
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL) Then
            Try
                If Rs.MoveFirst(rst(0)) Then
                    Do While Not rst(0).BOF And Not rst(0).EOF

                        ' Null fields fall back to -1 or to an empty string, so the later code
                        ' never has to handle DBNull.
                        If Not IsDBNull(rst(0).Fields("int002").Value) Then Arr.lngFie = rst(0).Fields("int002").Value Else Arr.lngFie = -1
                        If Not IsDBNull(rst(0).Fields("vch010").Value) Then Arr.strTxt = rst(0).Fields("vch010").Value Else Arr.strTxt = ""
                        If Not IsDBNull(rst(0).Fields("vch020").Value) Then Arr.strCon = rst(0).Fields("vch020").Value Else Arr.strCon = ""
                        If Not IsDBNull(rst(0).Fields("tex010").Value) Then Arr.strPro = rst(0).Fields("tex010").Value Else Arr.strPro = ""
                        If Not IsDBNull(rst(0).Fields("tex020").Value) Then Arr.strGet = rst(0).Fields("tex020").Value Else Arr.strGet = ""
                        If Not IsDBNull(rst(0).Fields("tex021").Value) Then Arr.strPut = rst(0).Fields("tex021").Value Else Arr.strPut = ""
                        If Not IsDBNull(rst(0).Fields("tex022").Value) Then Arr.strSet = rst(0).Fields("tex022").Value Else Arr.strSet = ""

                        strPro = PropertyGet(Arr.strPro, "col")
                        If Len(strPro) > 0 Then
                            ' A value that is not numeric makes CInt throw, which is caught below
                            ' and returns False.
                            shtCol = CInt(strPro)

                            If shtCol >= 0 Then
                                'Spalten anlegen
                                If shtCol > intCol Then
                                    ' Missing columns are filled in as well. With intCol at -1 and
                                    ' col 2, columns 0, 1 and 2 are added, and the grid array is
                                    ' grown for 1 and 2 (0 was sized before the loop). A col at or
                                    ' below intCol adds nothing and reconfigures the existing
                                    ' column.
                                    For shtCou = intCol + 1 To shtCol
                                        Spread.Sheets(0).Columns.Add(shtCou, 1)
                                        If shtCou > 0 Then frm.GridArray_ReDim(intInd, shtCou)
                                    Next
                                    intCol = shtCol
                                End If

                                ' The thousands part of lngFie picks the field prefix and the
                                ' remainder gives a three-digit suffix. For example, 4012 becomes
                                ' "int" plus "012", which is "int012", and it is added as an Int32
                                ' column.
                                strFie = Choose(CDbl((Arr.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea")
                                strFie = strFie & VB6.Format(Arr.lngFie Mod 1000, "000")
                                Select Case (Arr.lngFie \ 1000)
                                    Case 0
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.Byte"))
                                    Case 1
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.Decimal"))
                                    Case 2
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.DateTime"))
                                    Case 3
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.Int16"))
                                    Case 4
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.Int32"))
                                    Case 5
                                    ' Kind 5 adds no DataTable column, so the table can have fewer
                                    ' columns than the grid.
                                    Case 6
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.String"))
                                    Case 7
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.String"))
                                    Case 8
                                        dtt.Columns.Add(strFie, System.Type.GetType("System.Single"))
                                End Select

                                ' If either helper fails, the function stops; Finally still closes
                                ' the recordset.
                                If Spread_Column_Type(Spread, shtCol, Arr) = False Then Return False
                                If Spread_Column_Set(Spread, shtCol, Arr) = False Then Return False
                                frm.GridArray_Set(intInd, shtCol, Arr)
                            End If
                        End If

                        ' Caption rows act only for grid 1; the other cases are empty.
                        If Arr.strCon = "caption" Then
                            Select Case intInd
                                Case 1
                                    frm.Text = Arr.strTxt
                                    strCap = Arr.strTxt
                                    frm.strGet = Arr.strGet
                                    frm.strPut = Arr.strPut
                                    frm.strSet = Arr.strSet
                                Case 2
                                Case 3
                                Case 4
                                Case 5
                            End Select
                        End If
                        rst(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                ' Any exception while reading the rows or building the columns is logged as an
                ' error and makes the function return False.
                Err_Ex = ex
                Log(1, Err_Ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Rs.Close(rst(0))
            End Try
        Else
            ' When the query cannot be opened, the recordset's exception text is logged as a
            ' warning and no columns are built.
            Log(2, Rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True

    End Function

End Module
