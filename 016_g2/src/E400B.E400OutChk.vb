' Reads the colon-separated numeric codes held in an Excel cell comment and, for each one, gets
' group details through Pro_Get to decide the end count returned in lngEndCou. Only menu numbers
' 40, 50 and 51, with a group value that is a multiple of 1000, change lngEndCou, and a later such
' code overwrites an earlier one. Any exception is logged, its message is passed back in
' strException, and the function returns False; otherwise it returns True.
Partial Module E400B
#Region "E400OutChk 出力チェック"
    Public Function E400OutChk(ByRef Q000F As Q000F,
                               ByRef frm As Object,
                               ByRef wSheetExcel As Object,
                               ByRef wRangeExcel As Object,
                               ByRef lngEndCou As Integer,
                               ByRef strException As String) As Boolean

        ' The result stays False unless the loop finishes without an exception, so a False result
        ' always comes with strException set.
        E400OutChk = False

        Try
            Dim wstrCellData As String
            Dim wstrCell As String
            Dim wintGpType As Byte
            Dim wintMenuNo As Integer
            Dim wintGpMei As Integer
            Dim wintGpNo As Integer

            ' The text is split at the first colon: the part before it becomes the current code
            ' and the rest is kept for later passes. With no colon, the whole text is used once.
            ' "12:40:7" yields 12, then 40, then 7.
            wstrCell = wRangeExcel.Comment.Text
            If InStr(wstrCell, ":") <> 0 Then
                wstrCellData = Left(wstrCell, InStr(wstrCell, ":") - 1)
                wstrCell = Mid(wstrCell, InStr(wstrCell, ":") + 1)
            Else
                wstrCellData = wstrCell
                wstrCell = ""
            End If

            ' The loop ends at the first empty segment, so "12::40" never reaches 40, and an empty
            ' comment runs no passes.
            While Len(wstrCellData) > 0

                ' CInt throws on a non-numeric segment, which ends in the Catch and a False
                ' result.
                Pro_Get(frm.lngMID,
                        CInt(wstrCellData),
                        wintGpType,
                        wintMenuNo,
                        wintGpMei,
                        wintGpNo)


                Select Case wintMenuNo
                    ' Menus 10 and 30 to 38 are accepted but leave lngEndCou unchanged.
                    Case 10
                    Case 30 To 38

                    Case 40

                        ' Only a group value such as 2000 goes on to set the count; 2001 leaves it
                        ' as it was.
                        If (wintGpMei Mod 1000) > 0 Then
                            Exit Select
                        End If

                        ' A nonzero slot 5 is used directly as the count; zero falls back to the
                        ' span from slot 2 to slot 3.
                        Select Case PropertyArray(5).lngDat 'シート名
                            Case 0
                                If (PropertyArray(3).lngDat = 0) Then
                                    lngEndCou = 0
                                Else
                                    ' The span is inclusive: slot 2 = 3 and slot 3 = 7 give 7 - 3
                                    ' + 1 = 5, while slot 3 = 0 gives 0.
                                    lngEndCou = PropertyArray(3).lngDat -
                                                PropertyArray(2).lngDat + 1
                                End If
                            Case Else
                                lngEndCou = PropertyArray(5).lngDat
                        End Select
                    Case 50, 51

                        If (wintGpMei Mod 1000) > 0 Then
                            Exit Select
                        End If

                        '2016/09/13 選択　修正START ***********************************************
                        Select Case PropertyArray(5).lngDat 'シート名
                            Case 0
                                If (PropertyArray(3).lngDat = 0) Then
                                    lngEndCou = 0
                                Else
                                    lngEndCou = PropertyArray(3).lngDat -
                                                PropertyArray(2).lngDat + 1
                                End If
                            Case Else
                                lngEndCou = PropertyArray(5).lngDat
                        End Select
                        '2016/09/13 選択　修正End   ***********************************************
                End Select

                ' Takes the next code from the remainder, using the same split as before the loop.
                If InStr(wstrCell, ":") <> 0 Then
                    wstrCellData = Left(wstrCell, InStr(wstrCell, ":") - 1)
                    wstrCell = Mid(wstrCell, InStr(wstrCell, ":") + 1)
                Else
                    wstrCellData = wstrCell
                    wstrCell = ""
                End If


            End While

        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Exit Function
        End Try

        E400OutChk = True

    End Function
#End Region
End Module
