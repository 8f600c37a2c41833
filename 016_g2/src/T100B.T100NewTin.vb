' Validates drawing and image item properties held in an integer array. Each entry that is not
' allowed is reset to a default, a message is appended to a caller-supplied log, and the function
' reports whether anything was reset. A separate routine deletes a record's rows from two numbered
' tables. The three validators share one pattern: walk a fixed index span, grow the array if it is
' too short, turn each entry into text and compare it with a list of allowed values or a numeric
' test. Because the array and log are passed ByRef, callers see the corrected values and the
' collected messages directly. The deletion routine builds its SQL from properties of the passed
' form object and runs one DELETE per table, stopping at the first failure.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Module T100B
    ''' <summary>
    ''' ツール用
    ''' </summary>
    Public Function T100NewTin(ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef PropertyArray() As Integer, ByRef intKub As Short, ByRef strAdd As String, ByRef strLog As String) As Boolean
        ' Stays False unless at least one entry is replaced, so the caller can tell whether the
        ' array was changed.
        Dim blnDefault As Boolean
        Dim strWork As String

        ' Indexes 7 through 17 are fixed positions in the array, and each Case below handles one
        ' of them, so all eleven are checked in a single pass.
        For ii As Integer = 7 To 17
            ' Count - 1 is the highest existing index. When the array ends early, ReDim Preserve
            ' grows it to exactly ii, keeping earlier values and filling new slots with 0. For
            ' example, a 10-element array reaching ii = 10 gains slot 10 holding 0, which then
            ' reads as "0" and passes most checks below.
            If ii > PropertyArray.Count - 1 Then
                ReDim Preserve PropertyArray(ii)
            End If
            ' The Integer is turned into its decimal text, so the Select Case lists compare
            ' against strings such as "0" or "-1" rather than numbers. A stored 5 becomes "5" and
            ' falls to Case Else for a field that allows only 0 and 1.
            strWork = PropertyArray(ii)
            Select Case ii
                Case 7
                    Select Case strWork
                        Case "0", "1"
                        Case Else
                            ' Each log entry is the caller's strAdd prefix followed by the message
                            ' and two carriage returns, so entries from several calls stay
                            ' separated in strLog.
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［方向］の値が不正だったため、下向きを設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select
                Case 8
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ｽﾃｯﾌﾟ］の値が不正だったため、1を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 0
                        blnDefault = True
                    End If
                Case 9
                    Select Case strWork
                        Case "0", "-1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［項目値を出力する］の値が不正だったため、項目値を出力するに設定しました。" & vbCr & vbCr
                            ' For this flag -1 is the replacement, unlike most fields here, which
                            ' fall back to 0.
                            PropertyArray(ii) = -1
                            blnDefault = True
                    End Select
                Case 10
                    Select Case strWork
                        Case "0", "1", "2", "3", "4"
                        Case Else                                 '不正時は0
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［図種類］の値が不正だったため、楕円を設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select
                Case 11
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［図の余白］の値が不正だったため、0を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 0
                        blnDefault = True
                    End If
                Case 12
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［塗りつぶし］の値が不正だったため、黒を設定しました。" & vbCr & vbCr
                        ' The same constant is written for the line colour at index 14.
                        PropertyArray(ii) = -2147483630
                        blnDefault = True
                    End If
                Case 13
                    Select Case strWork
                        Case "0", "-1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［塗りつぶさない］の値が不正だったため、項目値を塗りつぶさないに設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

                Case 14
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［線色］の値が不正だったため、黒を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = -2147483630
                        blnDefault = True
                    End If
                Case 15
                    Select Case strWork
                        Case "0", "1", "2", "3", "4"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［ｽﾀｲﾙ］の値が不正だったため、項目値を設定なしに設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

                Case 16
                    Select Case strWork
                        Case "0", "1", "2", "3", "4", "5", "6", "7"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［線の種類］の値が不正だったため、項目値を実線に設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

                Case 17
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、1を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 1
                        blnDefault = True
                    ElseIf CInt(strWork) < 0 Or CInt(strWork) > 1584 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、1を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 1
                        blnDefault = True
                    End If
            End Select
        Next ii

        ' True when any index from 7 to 17 was reset.
        Return blnDefault
    End Function
    ''' <summary>
    ''' NULベース
    ''' </summary>
    Public Function T100NewNul(ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef PropertyArray() As Integer, ByRef intKub As Short, ByRef strAdd As String, ByRef strLog As String) As Boolean
        Dim blnDefault As Boolean
        Dim strWork As String

        ' The loop runs over the index span between the P_Zu_Umu and P_Zu_SenSize constants. The
        ' Case labels rely on those constants lying inside that span, and an index in the span
        ' with no matching Case is grown if needed but left unchecked.
        For ii As Integer = P_Zu_Umu To P_Zu_SenSize
            If ii > PropertyArray.Count - 1 Then
                ReDim Preserve PropertyArray(ii)
            End If
            strWork = PropertyArray(ii)
            Select Case ii
                Case P_Zu_Umu
                    Select Case strWork                           '図の表示・非表示
                        Case "0", "-1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［図を出力する］の値が不正だったため、図を出力しないに設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select
                Case P_Zu_Kind
                    Select Case strWork
                        ' Allows seven shape codes, 0 to 6, two more than the 0 to 4 range
                        ' accepted for the shape field at index 10 in T100NewTin.
                        Case "0", "1", "2", "3", "4", "5", "6"
                        Case Else                                 '不正時は0
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［図種類］の値が不正だったため、左斜め線を設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select
                Case P_Zu_Ma
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［図の余白］の値が不正だったため、0を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 0
                        blnDefault = True
                    End If
                Case P_Zu_Nuri
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［塗りつぶし］の値が不正だったため、黒を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = -2147483630
                        blnDefault = True
                    End If
                Case P_Zu_NoNuri
                    Select Case strWork
                        Case "0", "-1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［塗りつぶさない］の値が不正だったため、項目値を塗りつぶさないに設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

                Case P_Zu_SenColor
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［線色］の値が不正だったため、黒を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = -2147483630
                        blnDefault = True
                    End If
                Case P_Zu_Style
                    Select Case strWork
                        Case "0", "1", "2", "3", "4"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［ｽﾀｲﾙ］の値が不正だったため、項目値を設定なしに設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

                Case P_Zu_SenKind
                    Select Case strWork
                        Case "0", "1", "2", "3", "4", "5", "6", "7"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［線の種類］の値が不正だったため、項目値を実線に設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

                Case P_Zu_SenSize
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、1を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 1
                        blnDefault = True
                    ElseIf CInt(strWork) < 0 Or CInt(strWork) > 1584 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、1を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 1
                        blnDefault = True
                    End If
            End Select
        Next ii

        Return blnDefault
    End Function
    ''' <summary>
    ''' Validates the image sizing and placement fields. Like the other validators, it returns True
    ''' when any value was replaced and reports each replacement through strLog.
    ''' </summary>
    Public Function T100NewIma(ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef PropertyArray() As Integer, ByRef intKub As Short, ByRef strAdd As String, ByRef strLog As String) As Boolean
        Dim blnDefault As Boolean
        Dim strWork As String

        ' Covers the span from P_AutoSize to P_Gazo_Pos with the same grow-then-check pattern as
        ' the two routines above.
        For ii As Integer = P_AutoSize To P_Gazo_Pos
            If ii > PropertyArray.Count - 1 Then
                ReDim Preserve PropertyArray(ii)
            End If
            strWork = PropertyArray(ii)
            Select Case ii
                Case P_AutoSize
                    Select Case strWork
                        Case "0", "-1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［図ｻｲｽﾞの自動調整をする］の値が不正だったため、調整しないに設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select
                Case P_Gazo_H
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［図高さ(ｾﾙ)］の値が不正だったため、0を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 0
                        blnDefault = True
                    End If
                Case P_Gazo_W
                    ' Width is checked the same way as height, with 0 as the replacement.
                    If Not IsNumeric(strWork) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［図高さ(ｾﾙ)］の値が不正だったため、0を設定しました。" & vbCr & vbCr
                        PropertyArray(ii) = 0
                        blnDefault = True
                    End If
                Case P_Gazo_HouHou
                    Select Case strWork
                        Case "0", "1"
                        Case Else                                 '不正時は0
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［調整方法］の値が不正だったため、標準に設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

                Case P_Gazo_Thu
                    Select Case strWork
                        ' Accepts 0, 1 or 2; anything else becomes 0.
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［ﾄﾘﾐﾝｸﾞ］の値が不正だったため、ﾄﾘﾐﾝｸﾞしないに設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select
                Case P_Gazo_Pos
                    Select Case strWork
                        Case "0", "1", "2", "3", "4"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［図の出力位置］の値が不正だったため、左上に設定しました。" & vbCr & vbCr
                            PropertyArray(ii) = 0
                            blnDefault = True
                    End Select

            End Select
        Next ii
        Return blnDefault
    End Function
    ''' <summary>
    ''' 該当レコードを削除する
    ''' </summary>
    Public Function T100Del(ByRef frm As Object, ByRef bytToID As Byte) As Boolean
        ' One Command object is reused for both tables, and only its text changes on each pass.
        Dim cm As New ADODB_Processing.Command

        ' ii takes the values 12 and 13, which select the two tables the rows are deleted from.
        For ii As Short = 12 To 13
            cm.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' frm is late bound, so Name, intTool, lngUID and lngMID are resolved at run time and
            ' must exist on the passed object.
            Select Case frm.Name
                Case "J000F"
                    ' Format pads the number to four digits, giving t_0012 and t_0013. tin000 is
                    ' matched against intTool + bytToID, and the rows are narrowed further by both
                    ' int000 and int001.
                    cm.CommandText = "DELETE FROM t_" & Support.Format(ii, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & _
                                     " AND int000 = " & frm.lngUID _
                                  & " AND int001 = " & frm.lngMID
                Case "O000F"
                    ' Adding 1000 switches to t_1012 and t_1013. Only tin000 and int000 are
                    ' matched here, so every row with that tool value and lngUID is removed
                    ' regardless of int001.
                    cm.CommandText = "DELETE FROM t_" & Support.Format(ii + 1000, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & _
                                     " AND int000 = " & frm.lngUID
            End Select
            ' A failed execute logs the command's exception as a warning and returns False at
            ' once, so when the first table fails the second DELETE is not sent.
            If Not cm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                Call GlobB.Log(1, cm.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next ii

        ' Reached only after both DELETE statements succeed.
        Return True
    End Function

End Module
