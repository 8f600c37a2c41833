' Checks a range's comment text, read as a colon-separated list of property numbers, to decide
' whether output should stop and how many items it then covers. Each number is passed with
' frm.lngMID to ModuB.Pro_Get, which fills the kind, method, common and data-set values that the
' Select Case tests. The first property that qualifies sets lngEndCou from PropertyArray entries
' 5, 3 and 2 and leaves the loop. If none qualifies, lngEndCou keeps its incoming value. Any
' exception is logged, its message goes to strException, and the function returns False.
Partial Module F100B
    Public Function F100OutChk(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, _
         ByRef wRangeExcel As Object, ByRef lngEndCou As Integer, ByRef strException As String) As Boolean
        '-- If the 処理中断条件 is specified, execution is discontinued.
        '   Input    wSheetExcel              :WorkSheet
        '            wRangeExcel              :Range
        '   I/O      lngEndCou                :count of end or suspension
        '   Output   strException             :Character string when the exception occurs
        Try
            Dim posOUTEXECUTE As String
            Dim wStr As String
            ' The comment text is the only input for the stop conditions, for example "12:35"
            ' names two properties.
            posOUTEXECUTE = wRangeExcel.Comment.Text

            ' Takes the text before the first colon as the current number and keeps the rest for
            ' later passes; with no colon the whole text is used once and the rest becomes empty.
            If InStr(posOUTEXECUTE, ":") Then
                'ﾌﾟﾛﾊﾟﾃｨ中断1と中断2がある場合
                wStr = Left(posOUTEXECUTE, InStr(posOUTEXECUTE, ":") - 1) ' 1．処理中断1を取出
                posOUTEXECUTE = Mid(posOUTEXECUTE, InStr(posOUTEXECUTE, ":") + 1) '2．処理中断2
            Else
                '処理中断1のみの場合
                wStr = posOUTEXECUTE
                posOUTEXECUTE = ""
            End If

            '-- Each explicit property condition
            Dim p_Common As Integer
            Dim p_kind As Byte
            Dim p_smethod As Integer
            Dim p_dSet As Integer
            ' An empty segment ends the loop, so an empty comment returns True without touching
            ' lngEndCou. A non-numeric segment makes CInt throw, which leads to the Catch block.
            Do While Len(wStr) > 0
                ModuB.Pro_Get(frm.lngMID, CInt(wStr), p_kind, p_smethod, p_Common, p_dSet)

                ' Methods 10, 30 to 38, 50, 105 and any value not listed never stop the loop and
                ' fall through to the next number.
                Select Case p_smethod
                    ' With Range
                    Case 10
                        ' Without Range
                    Case 30 To 38
                        ' Color etc.
                    Case 40
                        ' Stops only when the common value is a multiple of 1000: 2000 gives 0 and
                        ' stops, while 2005 gives 5 and moves on.
                        If p_Common Mod 1000 > 0 Then
                        Else
                            '処理中断
                            If PropertyArray(5).lngDat = 0 Then
                                ' A nonzero entry 5 is used as the count directly. Otherwise the
                                ' count is the inclusive span from entry 2 to entry 3 (4 to 10
                                ' gives 1 + 6 = 7), or 0 when entry 3 is 0.
                                If PropertyArray(3).lngDat = 0 Then
                                    lngEndCou = 0
                                Else
                                    lngEndCou = 1 + (PropertyArray(3).lngDat - PropertyArray(2).lngDat)
                                End If
                            Else
                                lngEndCou = PropertyArray(5).lngDat
                            End If
                            Exit Do
                        End If
                        ' Font (Name)
                    Case 50
                        ' Property itself (Top position, Left position etc.)
                    Case 101
                        ' Data sets -6 to -1 continue. Any other value stops with the same count
                        ' rule.
                        Select Case p_dSet
                            Case -6, -5, -4, -1
                            Case -3, -2
                            Case Else
                                If PropertyArray(5).lngDat = 0 Then
                                    If PropertyArray(3).lngDat = 0 Then
                                        lngEndCou = 0
                                    Else
                                        lngEndCou = 1 + (PropertyArray(3).lngDat - PropertyArray(2).lngDat)
                                    End If
                                Else
                                    lngEndCou = PropertyArray(5).lngDat
                                End If
                                Exit Do
                        End Select

                    Case 102
                        ' Only data set -1 stops here. -2 and all other values continue.
                        Select Case p_dSet
                            Case -2
                            Case -1
                                If PropertyArray(5).lngDat = 0 Then
                                    If PropertyArray(3).lngDat = 0 Then
                                        lngEndCou = 0
                                    Else
                                        lngEndCou = 1 + (PropertyArray(3).lngDat - PropertyArray(2).lngDat)
                                    End If
                                Else
                                    lngEndCou = PropertyArray(5).lngDat
                                End If
                                Exit Do
                        End Select

                    ' Methods 103 and 104 always stop, whatever the data set.
                    Case 103
                        '--処理中断
                        If PropertyArray(5).lngDat = 0 Then
                            If PropertyArray(3).lngDat = 0 Then
                                lngEndCou = 0
                            Else
                                lngEndCou = 1 + (PropertyArray(3).lngDat - PropertyArray(2).lngDat)
                            End If
                        Else
                            lngEndCou = PropertyArray(5).lngDat
                        End If
                        Exit Do

                    Case 104
                        '--処理中断
                        If PropertyArray(5).lngDat = 0 Then
                            If PropertyArray(3).lngDat = 0 Then
                                lngEndCou = 0
                            Else
                                lngEndCou = 1 + (PropertyArray(3).lngDat - PropertyArray(2).lngDat)
                            End If
                        Else
                            lngEndCou = PropertyArray(5).lngDat
                        End If
                        Exit Do

                    Case 105
                End Select
                ' Moves to the next segment. A trailing colon leaves an empty segment, which ends
                ' the loop.
                If InStr(posOUTEXECUTE, ":") Then
                    'ﾌﾟﾛﾊﾟﾃｨ中断1と中断2がある場合
                    wStr = Left(posOUTEXECUTE, InStr(posOUTEXECUTE, ":") - 1) ' 1．処理中断1を取出
                    posOUTEXECUTE = Mid(posOUTEXECUTE, InStr(posOUTEXECUTE, ":") + 1) '2．処理中断2
                Else
                    '処理中断1のみの場合
                    wStr = posOUTEXECUTE
                    posOUTEXECUTE = ""
                End If
            Loop
        Catch oExcept As Exception
            Log(1, oExcept.Message, EventLogEntryType.Error)
            ' The message is returned to the caller as well as logged, and False tells the caller
            ' the check did not complete.
            strException = oExcept.Message
            Return False
        End Try
        Return True
    End Function
End Module
