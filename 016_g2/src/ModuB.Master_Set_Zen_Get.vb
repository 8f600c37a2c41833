' Reads one field from a row of a numbered master table into a value the caller passes in, and
' sets up ListView and FarPoint Spread columns. Both reader functions build a SELECT through
' SQL_SELECT_FROM and open it with ADODB_Processing.Recordset on the configured connection. They
' then read the first row only and turn a numeric field code into a column name: the thousands
' part gives the type prefix and the remainder gives a three-digit index. Spread_Column_Set uses
' the same code scheme to bind a grid column. ListView_Column_Click keeps its sort state in each
' column header's ImageKey.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Imports g2.Common

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Module ModuB

    ''' <summary>
    ''' Adds one field of a row from table t_NNNN into vntDat and returns True when the query ran,
    ''' whether or not a row was found. It returns False when lngPutTbl gives no query, when the
    ''' open fails, or when reading throws. vntDat and dat010 are ByRef, so results go back to the
    ''' caller.
    ''' </summary>
    Function Master_Set_Zen_Get(ByRef vntDat As Object, ByRef dat010 As Date, ByRef intSet As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngKey As Integer, ByRef lngPutTbl As Integer, ByRef lngPutFie As Integer, ByRef tin000 As Byte, ByRef int000 As Integer) As Boolean

        Dim NET As New ADODB_Processing.Recordset

        Dim RST(5) As ADODB.Recordset
        Dim OST As ADODB.Stream

        Dim Str1 As String, Str2 As String

        ' lngPutTbl picks the key layout. Codes 30 to 38 match int001 directly. Code 40 splits
        ' lngRec, so 12345 queries int001 = 12000 and int002 = 345. Code 39, code 40 with a zero
        ' remainder (for example 12000), and any other code leave Str1 empty, and the function
        ' returns False.
        Select Case lngPutTbl
            Case 30, 31, 32, 33, 34, 35, 36, 37, 38
                ' VB6.Format pads the table number, so lngTbl 5 gives the table name t_0005.
                Str1 = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & tin000 & " AND int000 = " & int000 & " AND tin001 = " & bytKub & " AND int001 = " & lngRec
            Case 40
                If lngRec Mod 1000 > 0 Then
                    Str1 = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & tin000 & " AND int000 = " & int000 & " AND tin001 = " & bytKub & " AND int001 = " & (lngRec \ 1000) * 1000 & " AND int002 = " & lngRec Mod 1000
                Else
                    Str1 = ""
                End If
            Case 39
                Str1 = ""
            Case Else
                Str1 = ""
        End Select

        ' Len of an empty string is 0, so only a built query reaches the database.
        If Len(Str1) Then
            If NET.Open(My.Settings.ADODB_ConnectionClass, RST(1), Str1) Then

                Try
                    ' Only the first row of the result is read, with no MoveNext.
                    If Not RST(1).BOF And Not RST(1).EOF Then

                        ' The thousands part picks the prefix and the rest gives the three-digit
                        ' suffix: 4012 gives index 5, prefix "int" and column "int012". Only codes
                        ' 0 to 8999 fall inside the nine Choose entries.
                        Str2 = VB.Choose(lngPutFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngPutFie Mod 1000, "000")

                        If Not IsDBNull(RST(1).Fields(Str2).Value) Then

                            Select Case lngPutFie \ 1000 + 1

                                ' Numeric prefixes (tin, mon, sin, int, rea) are summed, so
                                ' repeated calls total a value. A DBNull accumulator is replaced,
                                ' not added to.
                                Case 1, 2, 4, 5, 9
                                    'Enhanced Adding of values in case one is null
                                    If IsDBNull(vntDat) Then
                                        vntDat = RST(1).Fields(Str2).Value
                                    Else
                                        vntDat = vntDat + RST(1).Fields(Str2).Value
                                    End If

                                ' Dates overwrite the value rather than accumulate.
                                Case 3

                                    vntDat = RST(1).Fields(Str2).Value

                                ' Image fields return the marker "ole" instead of data. The bytes
                                ' are written to temp.xls under the temp path, Manufacturer and
                                ' product-name folders, overwriting any earlier file. dat010 gets
                                ' the row's dat010 stamp, or the current time when that is null.
                                Case 6
                                    vntDat = "ole"
                                    If IsDBNull(RST(1).Fields("dat010").Value) Then
                                        dat010 = Now
                                    Else
                                        dat010 = RST(1).Fields("dat010").Value
                                    End If
                                    OST = New ADODB.Stream
                                    OST.Type = ADODB.StreamTypeEnum.adTypeBinary

                                    OST.Open()

                                    OST.Write(RST(1).Fields(Str2).Value)

                                    OST.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls", ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                    OST.Close()
                                    OST = Nothing

                                Case 7, 8

                                    ' With intSet 3, text is joined as lines, each value followed
                                    ' by CR LF; other settings append directly.
                                    Select Case intSet
                                        Case 3
                                            vntDat = vntDat & RST(1).Fields(Str2).Value & vbCr & vbLf
                                        Case Else
                                            vntDat = vntDat & RST(1).Fields(Str2).Value
                                    End Select

                            End Select
                        Else

                            ' A null field still gives a defined result. Numbers start at 0 only
                            ' if nothing was accumulated, dates become today's date, and text with
                            ' intSet 3 gets an empty line.
                            Select Case lngPutFie \ 1000 + 1

                                Case 1, 2, 4, 5, 9
                                    If IsDBNull(vntDat) Then
                                        vntDat = 0
                                    End If

                                Case 3

                                    vntDat = Today

                                Case 6

                                Case 7, 8

                                    Select Case intSet
                                        Case 3
                                            vntDat = vntDat & vbCr & vbLf
                                        Case Else
                                            vntDat = vntDat & ""
                                    End Select

                            End Select

                        End If

                    End If

                Catch ex As Exception
                    ' Exceptions are logged at level 1 and reported as False; the Finally block
                    ' still closes the recordset.
                    Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                    Return False
                Finally
                    NET.Close(RST(1))
                End Try

            Else
                ' When the open fails, the helper's Exception text is logged as a warning.
                Log(2, NET.Exception, System.Diagnostics.EventLogEntryType.Warning)
                Return False
            End If
        Else
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Does the same read-and-accumulate as Master_Set_Zen_Get, but the row is keyed by tin000 =
    ''' bytKub, int000 = lngRec and int001 = lngKey. There is no table-code switch, so every call
    ''' builds a query.
    ''' </summary>
    Function Master_Set_Zen_Set(ByRef vntDat As Object, ByRef dat010 As Date, ByRef intSet As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngKey As Integer, ByRef lngKeySet As Integer, ByRef lngPutFie As Integer) As Boolean

        Dim NET As New ADODB_Processing.Recordset
        Dim RST(5) As ADODB.Recordset
        Dim OST As ADODB.Stream

        ' lngKeySet is ByRef, so a caller passing 0 gets lngKey back.
        If lngKeySet = 0 Then lngKeySet = lngKey

        Dim Str1 As String, Str2 As String

        Str1 = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub & " AND int000 = " & lngRec & " AND int001 = " & lngKey

        If NET.Open(My.Settings.ADODB_ConnectionClass, RST(1), Str1) Then

            Try
                If Not RST(1).BOF And Not RST(1).EOF Then

                    Str2 = VB.Choose(lngPutFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngPutFie Mod 1000, "000")

                    If Not IsDBNull(RST(1).Fields(Str2).Value) Then

                        Select Case lngPutFie \ 1000 + 1

                            Case 1, 2, 4, 5, 9
                                'Enhanced Adding of values in case one is null
                                If IsDBNull(vntDat) Then
                                    vntDat = RST(1).Fields(Str2).Value
                                Else
                                    vntDat = vntDat + RST(1).Fields(Str2).Value
                                End If

                            Case 3

                                vntDat = RST(1).Fields(Str2).Value

                            Case 6
                                vntDat = "ole"
                                If IsDBNull(RST(1).Fields("dat010").Value) Then
                                    dat010 = Now
                                Else
                                    dat010 = RST(1).Fields("dat010").Value
                                End If
                                OST = New ADODB.Stream
                                OST.Type = ADODB.StreamTypeEnum.adTypeBinary

                                OST.Open()

                                OST.Write(RST(1).Fields(Str2).Value)

                                OST.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls", ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                OST.Close()
                                OST = Nothing

                            Case 7, 8

                                ' Unlike the Get version, text starts from the field itself when
                                ' vntDat is DBNull instead of being joined onto it.
                                Select Case intSet
                                    Case 3
                                        If IsDBNull(vntDat) Then
                                            vntDat = RST(1).Fields(Str2).Value & vbCr & vbLf
                                        Else
                                            vntDat = vntDat & RST(1).Fields(Str2).Value & vbCr & vbLf
                                        End If
                                    Case Else
                                        If IsDBNull(vntDat) Then
                                            vntDat = RST(1).Fields(Str2).Value
                                        Else
                                            vntDat = vntDat & RST(1).Fields(Str2).Value
                                        End If
                                End Select

                        End Select
                    Else

                        Select Case lngPutFie \ 1000 + 1

                            Case 1, 2, 4, 5, 9
                                If IsDBNull(vntDat) Then
                                    vntDat = 0
                                End If

                            Case 3

                                vntDat = Today

                            Case 6

                            Case 7, 8

                                ' Null text with intSet 3 still adds an empty line, so each call
                                ' with a row found adds one line.
                                Select Case intSet
                                    Case 3
                                        If IsDBNull(vntDat) Then
                                            vntDat = vbCr & vbLf
                                        Else
                                            vntDat = vntDat & vbCr & vbLf
                                        End If
                                    Case Else
                                        If IsDBNull(vntDat) Then
                                            vntDat = ""
                                        Else
                                            vntDat = vntDat & ""
                                        End If
                                End Select

                        End Select

                    End If

                End If

            Catch ex As Exception
                Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                Return False
            Finally
                NET.Close(RST(1))
            End Try

        Else
            Log(2, NET.Exception, System.Diagnostics.EventLogEntryType.Warning)
            Return False
        End If

        Return True

    End Function

    Function master_Fun(ByRef frm As Object) As Short

    End Function

    ''' <summary>
    ''' Sorts on a three-state header click. The column's ImageKey holds the state, "l1" for
    ''' ascending and "l2" for descending. A new ListViewItemComparer on that column is assigned,
    ''' which makes the ListView sort again.
    ''' </summary>
    Public Sub ListView_Column_Click(ByRef ListView As System.Windows.Forms.ListView, ByRef intCol As Short)

        'Sort the list view
        Select Case ListView.Columns(intCol).ImageKey
            ' In VB string comparison an empty ImageKey equals Nothing, so an unsorted column
            ' starts ascending. After "l1", clicks alternate between descending and ascending. Any
            ' other key leaves the sorter unchanged.
            Case Nothing, "l0"
                ListView.Columns(intCol).ImageKey = "l1"
                ListView.ListViewItemSorter = New ListViewItemComparer(intCol, System.Windows.Forms.SortOrder.Ascending)
            Case "l1"
                ListView.Columns(intCol).ImageKey = "l2"
                ListView.ListViewItemSorter = New ListViewItemComparer(intCol, System.Windows.Forms.SortOrder.Descending)
            Case "l2"
                ListView.Columns(intCol).ImageKey = "l1"
                ListView.ListViewItemSorter = New ListViewItemComparer(intCol, System.Windows.Forms.SortOrder.Ascending)
        End Select

        'Remove any sort images from the other columns.

        Dim Col As System.Windows.Forms.ColumnHeader

        ' Resetting the other headers to "l0" means the next click on any of them starts
        ' ascending.
        For Each Col In ListView.Columns

            If Col.Index <> intCol Then Col.ImageKey = "l0"

        Next
    End Sub

    ''' <summary>
    ''' Sets up column lngCol of the first sheet from a GridColumn_Parameter. lngFie gives the
    ''' binding; width, height and lock come from GCP.strPro through PropertyGet, and the header
    ''' label from GCP.strTxt. Always returns True; a non-numeric width or height makes CInt throw
    ''' out to the caller.
    ''' </summary>
    Function Spread_Column_Set(ByRef Spread As FpSpread, ByRef lngCol As Integer, ByRef GCP As ModuB.GridColumn_Parameter) As Boolean

        Dim strTmp As String

        Dim SprClm As Column

        SprClm = Spread.Sheets(0).Columns(lngCol)

        With SprClm

            ' Image fields (codes 5000 to 5999) get no DataField. Others use the same prefix
            ' mapping as the readers, so 6003 binds to "vch003".
            If GCP.lngFie \ 1000 + 1 = 6 Then
            Else
                .DataField = VB.Choose(GCP.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(GCP.lngFie Mod 1000, "000")
            End If

            strTmp = ModuB.PropertyGet(GCP.strPro, "width")

            ' A missing width counts as "0", which hides the column. "-1" gives zero width but
            ' keeps the column's current visibility.
            If Len(strTmp) = 0 Then strTmp = "0"

            Select Case strTmp
                Case "-1"
                    .Width = 0
                Case "0"
                    .Width = 0
                    .Visible = False
                Case Else
                    .Width = CInt(strTmp)
            End Select

            ' One default row height covers all rows, so it is taken only from column 0's
            ' properties.
            If lngCol = 0 Then 'Row height is only set from 1 Field
                strTmp = ModuB.PropertyGet(GCP.strPro, "height")
                If Len(strTmp) > 0 Then
                    Spread.Sheets(0).Rows.Default.Height = CInt(strTmp)
                End If
            End If

            If .Visible Then
                .Label = GCP.strTxt

                ' Header height starts at 20 and grows by 20 per CR in the label, so "Qty" & vbCr
                ' & "Unit" needs 40. The check only raises the height, so across calls the tallest
                ' label wins.
                If InStr(GCP.strTxt, vbCr) Then
                    Dim lngHight As Single
                    lngHight = 20
                    strTmp = GCP.strTxt
                    Do While InStr(strTmp, vbCr)

                        lngHight = lngHight + 20
                        strTmp = Mid(strTmp, InStr(strTmp, vbCr) + 1)

                    Loop

                    If Spread.Sheets(0).ColumnHeader.Rows.Default.Height < lngHight Then Spread.Sheets(0).ColumnHeader.Rows.Default.Height = lngHight

                End If

                ' Header text and lock are set only on visible columns. CBool accepts "True",
                ' "False" or numbers, and an absent key leaves Locked as it was.
                strTmp = ModuB.PropertyGet(GCP.strPro, "locked")
                If Len(strTmp) > 0 Then .Locked = CBool(strTmp)

            End If

        End With

        Return True

    End Function

End Module
