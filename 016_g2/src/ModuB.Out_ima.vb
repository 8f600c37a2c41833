Partial Module ModuB

    ''' <summary>
    ''' Puts the picture of an image item (ima field, the bytes of the picture file) on the sheet at
    ''' cell (lngRow, lngCol), placed by the item's picture properties in PropertyArray: with
    ''' P_AutoSize it fits the area of P_Gazo_H x P_Gazo_W cells (the cell's merge area when 0),
    ''' stretched or, with P_Gazo_HouHou 1, at its own proportions; P_Gazo_Pos puts it at the
    ''' top left, top right, centre, bottom left or bottom right of that area. An empty field
    ''' writes nothing. False only after a logged error, with strException set.
    ''' </summary>
    Function Out_ima(ByRef frm As Object, ByVal DataValue As Object, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef strException As String) As Boolean
        Dim strFile As String = System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\ima" & lngFie & ".jpg"
        Dim rng As Object
        Dim shp As Object
        Dim sngW, sngH, sngL, sngT As Single

        If DataValue Is Nothing OrElse IsDBNull(DataValue) Then Return True
        Try
            System.IO.File.WriteAllBytes(strFile, DataValue)
            rng = wSheetExcel.Cells(lngRow, lngCol).MergeArea
            If Out_imaPro(P_Gazo_H) > 0 And Out_imaPro(P_Gazo_W) > 0 Then
                rng = wSheetExcel.Range(wSheetExcel.Cells(lngRow, lngCol), wSheetExcel.Cells(lngRow + Out_imaPro(P_Gazo_H) - 1, lngCol + Out_imaPro(P_Gazo_W) - 1))
            End If
            shp = wSheetExcel.Shapes.AddPicture(strFile, False, True, rng.Left, rng.Top, -1, -1)
            sngW = shp.Width
            sngH = shp.Height
            If Out_imaPro(P_AutoSize) <> 0 And sngW > 0 And sngH > 0 Then
                If Out_imaPro(P_Gazo_HouHou) = 1 Then
                    Dim sngR As Single = Math.Min(rng.Width / sngW, rng.Height / sngH)
                    sngW *= sngR
                    sngH *= sngR
                Else
                    sngW = rng.Width
                    sngH = rng.Height
                End If
                shp.LockAspectRatio = 0
                shp.Width = sngW
                shp.Height = sngH
            End If
            sngL = rng.Left
            sngT = rng.Top
            Select Case Out_imaPro(P_Gazo_Pos)
                Case 1 : sngL += rng.Width - sngW
                Case 2 : sngL += (rng.Width - sngW) / 2 : sngT += (rng.Height - sngH) / 2
                Case 3 : sngT += rng.Height - sngH
                Case 4 : sngL += rng.Width - sngW : sngT += rng.Height - sngH
            End Select
            shp.Left = sngL
            shp.Top = sngT
            Return True
        Catch ex As Exception
            Call Log(ProjectEnum.ExceptionID, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally
            If System.IO.File.Exists(strFile) Then System.IO.File.Delete(strFile)
        End Try
    End Function

    ''' <summary>
    ''' A picture property of the item, 0 when it is not set.
    ''' </summary>
    Private Function Out_imaPro(ByVal intInd As Integer) As Integer
        If PropertyArray Is Nothing OrElse intInd > UBound(PropertyArray) Then Return 0
        Return PropertyArray(intInd).lngDat.GetValueOrDefault()
    End Function
End Module
