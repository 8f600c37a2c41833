' Measures an Excel print area, looks up a caption, and stores and restores per-item property
' lists. Pro_Put appends an entry to the module-level ItemArray and reads ordered property values
' from t_0013 into PropertyArray. It then packs those values into a carriage-return-separated
' string on that entry. Pro_Get later finds the entry by its two IDs, hands back its key fields
' and unpacks the string into PropertyArray again. Both reset PropertyArray, so it holds only the
' list from the latest call, and each database read opens an ADODB_Processing.Recordset, reads
' inside Try, closes in Finally and logs failures.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB

Partial Module ModuB

    '   *******************************************************************
    '   関数名 : Get_PrintArea
    '   機能   : EXCELシートのPrintAreaから印字範囲を獲得する
    '   備考   :
    '   *******************************************************************
    Public Function Get_PrintArea(ByRef wBookExcel As Object, ByRef lngVer As Integer, ByRef lngHor As Integer) As Boolean
        Dim strValArea As String
        Dim intVerEndRow As Integer
        Dim intHorEndCol As Integer
        Dim lngVerEndPos As Integer
        Dim lngHorEndPos As Integer

        ' Without a print area there is nothing to measure, so this returns False and leaves
        ' lngVer and lngHor unchanged.
        If Len(wBookExcel.ActiveSheet.PageSetup.PrintArea) = 0 Then
            Return False
        End If
        strValArea = wBookExcel.ActiveSheet.PageSetup.PrintArea
        ' Keeps only the end cell of the range, so "$A$1:$F$40" becomes "$F$40". The next step
        ' strips the leading "$" to give "F$40".
        If InStr(strValArea, ":") <> 0 Then
            strValArea = Mid(strValArea, InStr(strValArea, ":") + 1)
        End If
        strValArea = Mid(strValArea, 2)
        ' A remaining "$" means the area ends at a cell: the text after it is the row ("40") and
        ' the text before it is the column ("F"). A whole-row area like "$1:$40" reduces to "40"
        ' and takes the numeric branch. A whole-column area like "$A:$F" reduces to "F" and takes
        ' the last branch, leaving the other extent at 0.
        If InStr(strValArea, "$") <> 0 Then 'IF文の中はintVerEndRowとlngVerEndPosの処理
            ' Measures to the bottom edge (Top plus height) of the row after the last printed one,
            ' which is row 41 for "40". Excel's points are scaled by 4/3, the point-to-pixel ratio
            ' at 96 DPI.
            intVerEndRow = wBookExcel.ActiveSheet.Rows(Mid(strValArea, InStr(strValArea, "$") + 1)).Row + 1
            lngVerEndPos = wBookExcel.ActiveSheet.Rows(intVerEndRow).Top * (4 / 3)
            lngVerEndPos = lngVerEndPos + wBookExcel.ActiveSheet.Rows(intVerEndRow).height * (4 / 3)
            ' Columns work the same way: this measures to the right edge of the column after the
            ' end column, which is G for "F".
            intHorEndCol = wBookExcel.ActiveSheet.Columns(Left(strValArea, InStr(strValArea, "$") - 1)).Column + 1
            lngHorEndPos = wBookExcel.ActiveSheet.Columns(intHorEndCol).Left * (4 / 3)
            lngHorEndPos = lngHorEndPos + wBookExcel.ActiveSheet.Columns(intHorEndCol).width * (4 / 3)
        ElseIf IsNumeric(strValArea) Then
            intVerEndRow = wBookExcel.ActiveSheet.Rows(strValArea).Row + 1
            lngVerEndPos = wBookExcel.ActiveSheet.Rows(intVerEndRow).Top * (4 / 3)
            lngVerEndPos = lngVerEndPos + wBookExcel.ActiveSheet.Rows(intVerEndRow).height * (4 / 3)
        Else
            intHorEndCol = wBookExcel.ActiveSheet.Columns(strValArea).Column + 1
            lngHorEndPos = wBookExcel.ActiveSheet.Columns(intHorEndCol).Left * (4 / 3)
            lngHorEndPos = lngHorEndPos + wBookExcel.ActiveSheet.Columns(intHorEndCol).width * (4 / 3)
        End If
        ' The ByRef values only grow, so repeated calls leave the largest extent seen.
        If lngVer < lngVerEndPos Then
            lngVer = lngVerEndPos
        End If
        If lngHor < lngHorEndPos Then
            lngHor = lngHorEndPos
        End If
        Return True
    End Function

    '   *******************************************************************
    '   関数名 : Set_ActiveListBar()
    '   機能   :
    '   戻り値 :
    '   備考   :
    '   *******************************************************************
    Public Sub Set_ActiveListBar(ByRef frm As N100F, ByRef intInd As Short, ByRef strTxt As String)
        Dim i As Short

        If intInd = -1 Then
            For intInd = 0 To 10 - 1
            Next
        End If

        ' At an index of ten or more, a notice is shown and nothing else happens.
        If intInd >= 10 Then
            Beep()
            MessageBox.Show("これ以上追加できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    '   *******************************************************************
    '   関数名 : master_Caption()
    '   機能   :
    '   備考   :
    '   *******************************************************************
    Public Function master_Caption(ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As String
        Dim r As New ADODB_Processing.Recordset
        Dim typRECORD As Recordset() = New Recordset(0) {}
        Dim strSQL As String
        strSQL = "SELECT vch010 FROM s_2001" &
                 " WHERE tin000 = " & bytKub &
                 " AND int000 = " & lngTbl &
                 " AND int001 = " & lngRec &
                 " AND int002 = -1"

        ' Returns vch010 of the first matching row whose int002 is -1. No row, an open failure or
        ' a read error all yield an empty string.
        If r.Open(My.Settings.ADODB_ConnectionClass, typRECORD(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If Not typRECORD(0).BOF And Not typRECORD(0).EOF Then
                    Return typRECORD(0).Fields("vch010").Value
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return ""
            Finally
                r.Close(typRECORD(0))
            End Try
        Else
            Log(2, r.Exception, EventLogEntryType.Warning)
            Return ""
        End If
        Return ""
    End Function

    '   *******************************************************************
    '   関数名 : Pro_Put()
    '   機能   : プロパティーを追加する
    '   備考   :
    '   *******************************************************************
    Public Sub Pro_Put(ByRef intTool As Short, ByRef bytToID As Byte, ByRef lngUID As Integer, ByRef _
                        lngMID As Integer, ByRef lngIID As Integer, ByRef Con_Set As Control_Setting)
        Dim r As New ADODB_Processing.Recordset
        Dim typRECORD(0) As Recordset
        Dim strSQL As String
        Dim i As Integer
        Dim lngDat As Integer
        Dim n As Short
        Dim strPro As String = ""

        ' Discards the property list from any earlier call.
        ReDim PropertyArray(0)


        '++++++++++++++++++++++
        '  ItemArray
        '++++++++++++++++++++++
        n = UBound(ItemArray)
        ' The new entry goes in the old last slot and one empty slot is added past it, so
        ' ItemArray always ends with an unused element. Pro_Get stops before that element.
        ReDim Preserve ItemArray(n + 1)
        ItemArray(n).lngMID = lngMID
        ItemArray(n).lngIID = lngIID
        ItemArray(n).bytKub = Con_Set.bytKub
        ItemArray(n).lngTbl = Con_Set.lngTbl
        ItemArray(n).lngRec = Con_Set.lngRec
        ItemArray(n).lngFie = Con_Set.lngFie

        ' The tool key matched against tin000 is the sum intTool + bytToID. Rows come sorted by
        ' int003, the property's index.
        strSQL = SQL_SELECT_FROM("t_0013") &
                 " WHERE tin000 = " & (intTool + bytToID) &
                 " AND int000 = " & lngUID &
                 " AND int001 = " & lngMID &
                 " AND int002 = " & lngIID &
                 " ORDER BY int003"

        '++++++++++++++++++++++
        '  PropertyArray
        '++++++++++++++++++++++
        If r.Open(My.Settings.ADODB_ConnectionClass, typRECORD(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' Because rows are sorted by int003, the last row holds the largest index, and
                ' that index sizes PropertyArray.
                If r.MoveLast(typRECORD(0)) Then
                    i = typRECORD(0).Fields("int003").Value
                    ReDim Preserve PropertyArray(i)
                    i = 0
                    ' Index 0 defaults to Con_Set.intPag, but a row with int003 = 0 overwrites it.
                    lngDat = Con_Set.intPag
                    PropertyArray(i).lngDat = lngDat
                    If r.MoveFirst(typRECORD(0)) Then
                        Do Until typRECORD(0).EOF
                            i = typRECORD(0).Fields("int003").Value
                            lngDat = typRECORD(0).Fields("int010").Value
                            ' Each int010 value lands at its int003 index. Indexes with no row
                            ' stay 0.
                            PropertyArray(i).lngDat = lngDat
                            typRECORD(0).MoveNext()
                        Loop
                    End If
                    ' Each value is followed by vbCr. For example, intPag 2 and rows (1, 5) and
                    ' (3, 7) give "2", "5", "0", "7", so "2\r5\r0\r7\r" is stored.
                    For i = 0 To UBound(PropertyArray)
                        strPro = strPro & PropertyArray(i).lngDat.ToString & vbCr  '2003.07.03
                    Next
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                r.Close(typRECORD(0))
            End Try
        Else
            Log(2, r.Exception, EventLogEntryType.Warning)
        End If
        ' If the query found nothing or failed, the entry keeps an empty property string.
        ItemArray(n).strPro = strPro

    End Sub

    '   *******************************************************************
    '   関数名 : Pro_Get()
    '   機能   : プロパティーを取得する
    '   備考   :
    '   *******************************************************************
    Public Sub Pro_Get(ByRef lngMID As Integer, ByRef lngIID As Integer, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer)
        Dim i, j As Integer
        Dim lngPos As Integer
        Dim strPro As String
        ReDim PropertyArray(0)
        ' The bound of UBound minus one skips the spare trailing slot that Pro_Put leaves, and the
        ' first entry matching both IDs wins. With no match, the ByRef outputs are untouched and
        ' PropertyArray keeps its one zero element.
        For i = 0 To UBound(ItemArray) - 1
            If ItemArray(i).lngMID = lngMID And ItemArray(i).lngIID = lngIID Then
                bytKub = ItemArray(i).bytKub
                lngTbl = ItemArray(i).lngTbl
                lngRec = ItemArray(i).lngRec
                lngFie = ItemArray(i).lngFie
                strPro = ItemArray(i).strPro
                ' InStr returns 0 once no vbCr remains, which compares equal to False and ends the
                ' loop. Each pass consumes one vbCr-terminated piece.
                Do Until InStr(strPro, vbCr) = False
                    ReDim Preserve PropertyArray(j)
                    ' A non-numeric piece leaves its slot at 0 but still advances j, so the
                    ' indexes stay aligned with those Pro_Put wrote.
                    If IsNumeric(Left(strPro, InStr(strPro, vbCr) - 1)) Then
                        PropertyArray(j).lngDat = Left(strPro, InStr(strPro, vbCr))
                    End If
                    strPro = Mid(strPro, InStr(strPro, vbCr) + 1)
                    j = j + 1
                Loop
                Exit For
            End If
        Next
    End Sub


End Module
