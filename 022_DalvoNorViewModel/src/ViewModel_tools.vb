' Builds a per-version summary of stoppages from text logs under one folder and writes it to a
' text file in that folder. ログ読込 first has ログ読込_sub walk each subfolder recursively. It collects
' lines from files filtered by project name and by last-write date, then adds the lines of the
' folder's own files, all into one ListClass list. A single pass over that list tracks a time
' span, the current version and the previous line's status. From these it sums running time per
' version and picks out startups that followed an unfinished status. The chosen line pairs and a
' totals block are appended to an output file that is deleted first.
Imports System.IO
Imports System.Windows
Imports FenleTra


Public Class ViewModel_tools

#Region "パラメータ修正"

    ''' <summary>
    ''' エラーログを読み込み集計
    ''' </summary>
    Public Function ログ読込(strPath As String, dteSDate As Date, dteEdate As Date, プロジェクト名 As String) As Boolean

        Try
            Dim inFileClass As New FenleTra.Common.SkFile.SkFile
            If String.IsNullOrWhiteSpace(strPath) Then
                ' An empty or blank path falls back to a fixed shared folder.
                strPath = "\\fileserver.example\hinkan\CT情報\仕様・調査\動作停止問題"
            End If
            Dim strOutFilePath As String = strPath
            ' The backslash is added only when the path lacks a trailing one. For example, project
            ' "CT" gives folder\CTエラーログ集計.txt either way.
            If strPath.Length > 0 AndAlso strPath.Substring(strPath.Length - 1, 1) <> "\" Then
                strOutFilePath = strPath & "\" & プロジェクト名 & "エラーログ集計.txt"
            Else
                strOutFilePath = strPath & プロジェクト名 & "エラーログ集計.txt"
            End If

            ' A missing folder shows a message and returns False before anything is read or
            ' deleted.
            If Not IO.Directory.Exists(strPath) Then
                MessageBox.Show("指定のフォルダーがありません。➡" & strPath)
                Return False
            End If

            Dim lstLogFile As New List(Of ListClass)
            ' Subfolder lines come first, with ID set to minutes before their file's last write.
            ' Top-level file lines follow, with ID set to their line index.
            For Each tmpPath As String In Directory.GetDirectories(strPath)
                If Directory.Exists(tmpPath) Then
                    ログ読込_sub(tmpPath, lstLogFile, dteSDate, dteEdate, プロジェクト名)
                End If
            Next

            For Each tmpfile As String In Directory.GetFiles(strPath)
                ' Skips the output itself, any earlier summary and the time-record workbook, so
                ' they are not read back as log lines.
                If tmpfile.Contains(strOutFilePath) OrElse tmpfile.Contains("エラーログ集計") OrElse tmpfile.Contains("時刻記録.xlsx") Then
                    Continue For
                End If
                Dim txt() As String = {}
                inFileClass.Textfile_Input(tmpfile, txt)
                For intI As Integer = 0 To txt.Count - 1
                    Dim tmp As New ListClass
                    tmp.Disp = tmpfile
                    tmp.Name = txt(intI)
                    tmp.ID = intI

                    lstLogFile.Add(tmp)
                Next

            Next

            Dim strFlg As String = "開始"
            Dim lstWrite As New List(Of ListClass)
            Dim strTmp起動 As String = ""
            Dim strTmp起動Disp As String = ""
            Dim strTmp起動ID As Integer = 0
            Dim dteSTime As Date = Now
            Dim dteETime As Date = Now
            Dim supSum As New Dictionary(Of String, TimeSpan)
            Dim supCnt As New Dictionary(Of String, Integer)
            Dim strバージョン As String = ""
            ' Seeds the span and version from the second collected line, since the first is a
            ' file's date header. With fewer than two lines the times stay at Now.
            If lstLogFile.Count > 1 Then
                If IsDate(Split(lstLogFile(1).Name, ",")(0)) Then
                    dteSTime = CDate(Split(lstLogFile(1).Name, ",")(0))
                    dteETime = CDate(Split(lstLogFile(1).Name, ",")(0))
                    Dim lngIndex = lstLogFile(1).Name.IndexOf("ﾊﾞｰｼﾞｮﾝ")
                    If lngIndex > 1 Then
                        strバージョン = lstLogFile(1).Name.Substring(lngIndex)
                    End If
                End If
            End If
            Dim strLastPath As String = ""
            For Each tmp As ListClass In lstLogFile
                ' The first line and each line from a new folder set the flag to "終了処理", so a
                ' startup there is never counted as a stop.
                If String.IsNullOrWhiteSpace(strLastPath) OrElse Path.GetDirectoryName(strLastPath) <> Path.GetDirectoryName(tmp.Disp) Then
                    strFlg = "終了処理"
                End If
                strLastPath = tmp.Disp
                Dim data() As String = Split(tmp.Name.Trim, ",")
                ' A lone eight-digit field that parses as a date is a file header. The span so far
                ' goes to the current version, and both times reset to midnight so the next timed
                ' line restarts the span.
                If data.Count = 1 AndAlso data(0).Trim.Length = 8 AndAlso IsDate(data(0).Substring(0, 4) & "/" & data(0).Substring(4, 2) & "/" & data(0).Substring(6, 2)) Then
                    Dim spTime As TimeSpan = dteETime - dteSTime
                    If Not supSum.ContainsKey(strバージョン) Then
                        supSum.Add(strバージョン, spTime)
                        supCnt.Add(strバージョン, 0)
                    Else
                        supSum(strバージョン) += spTime
                        supCnt(strバージョン) += 0
                    End If
                    dteSTime = CDate("00:00:00")
                    dteETime = CDate("00:00:00")
                Else
                    If data.Count > 3 Then
                        If data(3) = "起動" Then
                            ' A startup counts as a stop only when the previous status is not one
                            ' of these three markers and the previous ID exceeds 1. For example, a
                            ' previous line with fourth field "X" and ID 65 adds 1 to the count
                            ' and writes both lines.
                            If strFlg <> "開始" AndAlso strFlg <> "終了処理" AndAlso strFlg <> "互換性モードチェック 終了" AndAlso strTmp起動ID > 1 Then
                                Dim spTime As TimeSpan = dteETime - dteSTime
                                If Not supCnt.ContainsKey(strバージョン) Then
                                    supCnt.Add(strバージョン, 1)
                                Else
                                    supCnt(strバージョン) += 1
                                End If

                                ' The previous line is written with the current version appended,
                                ' followed by the startup line itself.
                                lstWrite.Add(New ListClass(strTmp起動ID, strTmp起動 & "," & strバージョン, strTmp起動Disp))
                                lstWrite.Add(tmp)
                            End If
                            ' Every startup closes the span and adds its time whether or not a
                            ' stop was counted. The span then restarts at this line's time.
                            Dim spSumTime As TimeSpan = dteETime - dteSTime
                            If Not supSum.ContainsKey(strバージョン) Then
                                supSum.Add(strバージョン, spSumTime)
                            Else
                                supSum(strバージョン) += spSumTime
                            End If
                            If Not supCnt.ContainsKey(strバージョン) Then
                                supCnt.Add(strバージョン, 0)
                            Else
                                supCnt(strバージョン) += 0
                            End If

                            ' A first field that is not a date throws here, and the Catch ends the
                            ' whole run with False.
                            dteSTime = CDate(data(0))
                            dteETime = dteSTime
                            ' Version text runs from the "ﾊﾞｰｼﾞｮﾝ" marker to the end of the line.
                            ' Lines without it keep the previous version.
                            Dim lngIndex = tmp.Name.Trim.IndexOf("ﾊﾞｰｼﾞｮﾝ")
                            If lngIndex > 1 Then
                                strバージョン = tmp.Name.Trim.Substring(lngIndex)
                            End If
                        End If
                        ' Lines with fewer than four fields clear the status, so a following
                        ' startup can count as a stop.
                        strFlg = data(3)
                    Else
                        strFlg = ""
                    End If
                    ' Remembered so the next startup can write this line as the one before it.
                    strTmp起動 = tmp.Name
                    strTmp起動Disp = tmp.Disp
                    strTmp起動ID = tmp.ID

                    ' Each dated line extends the span end. After a header reset, the first dated
                    ' line also becomes the span start.
                    If IsDate(data(0)) Then
                        dteETime = CDate(data(0))
                        If dteSTime = "00:00:00" Then
                            dteSTime = dteETime
                        End If
                    End If
                End If
            Next
            Dim strTmpH As String = ""
            ' Deleted first because every write below appends.
            If System.IO.File.Exists(strOutFilePath) Then
                System.IO.File.Delete(strOutFilePath)
            End If
            For Each tmp As ListClass In lstWrite
                ' Lines are grouped under a source-path header whenever the path changes, with a
                ' blank line between groups.
                If strTmpH <> tmp.Disp Then
                    If Not String.IsNullOrWhiteSpace(strTmpH) Then
                        inFileClass.Textfile_Append(strOutFilePath, vbCrLf)
                    End If
                    inFileClass.Textfile_Append(strOutFilePath, tmp.Disp & vbCrLf)
                End If
                inFileClass.Textfile_Append(strOutFilePath, tmp.Name & vbCrLf)
                strTmpH = tmp.Disp
            Next

            ' The span still open after the last line is added before the totals are written.
            Dim spRes As TimeSpan = dteETime - dteSTime
            If Not supSum.ContainsKey(strバージョン) Then
                supSum.Add(strバージョン, spRes)
                supCnt.Add(strバージョン, 0)
            Else
                supSum(strバージョン) += spRes
                supCnt(strバージョン) += 0
            End If
            inFileClass.Textfile_Append(strOutFilePath, vbCrLf)
            inFileClass.Textfile_Append(strOutFilePath, vbCrLf)
            ' One totals line per version: accumulated time, then the number of counted stops.
            For Each tmp As KeyValuePair(Of String, TimeSpan) In supSum
                inFileClass.Textfile_Append(strOutFilePath, tmp.Key & vbTab & "累計時間," & vbTab & tmp.Value.ToString & vbTab & ",停止回数," & vbTab & supCnt.Item(tmp.Key) & vbCrLf)
            Next
            Return True
        Catch ex As Exception
            ' Any exception shows the stack trace and returns False, and the output may be partly
            ' written.
            MessageBox.Show("ログの集計に失敗しました。" & vbCrLf & ex.StackTrace)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends to the one list shared through the recursion. Nested folders are read before the
    ''' files of their parent.
    ''' </summary>
    Private Function ログ読込_sub(strPath As String, ByRef lstLog As List(Of ListClass), dteSDate As Date, dteEdate As Date, strプロジェクト名 As String) As Boolean
        Try

            If Not Directory.Exists(strPath) Then
                Return False
            End If

            'フォルダ内フォルダ呼出
            For Each tmpP As String In Directory.GetDirectories(strPath)
                ' Every subfolder is entered, including leaf folders.
                If Directory.Exists(tmpP) Then
                    ログ読込_sub(tmpP, lstLog, dteSDate, dteEdate, strプロジェクト名)
                End If
            Next

            For Each tmpfile As String In Directory.GetFiles(strPath)
                ' "CT" skips files named with "_マイグレ版", "IH" keeps only those, and any other name
                ' keeps every file.
                Select Case strプロジェクト名
                    Case Is = "CT"
                        If tmpfile.Contains("_マイグレ版") Then
                            Continue For
                        End If
                    Case Is = "IH"
                        If Not tmpfile.Contains("_マイグレ版") Then
                            Continue For
                        End If
                End Select

                Dim inFileinfo As New FileInfo(tmpfile)
                ' The time of day is dropped, so both date bounds are inclusive by day.
                If CDate(Format(inFileinfo.LastWriteTime, "yyyy/MM/dd")) < dteSDate OrElse CDate(Format(inFileinfo.LastWriteTime, "yyyy/MM/dd")) > dteEdate Then
                    Continue For
                End If

                Dim instメインファイル As New FenleTra.Common.SkFile.SkFile
                Dim dteメインTime As Date = inFileinfo.LastWriteTime
                Dim txt() As String = {}
                instメインファイル.Textfile_Input(tmpfile, txt)
                Dim dte日付 As Date
                Dim strTmp日付 As String = ""
                For intI As Integer = 0 To txt.Count - 1
                    Dim data=Split(txt(intI),",")
                    Dim tmp As New ListClass
                    ' The first line must hold a yyyyMMdd date, which is rebuilt with slashes; a
                    ' shorter line throws. Each later line's first field is read as a time on that
                    ' date, and an unparsable one keeps the last time.
                    If intI = 0 Then
                        strTmp日付 = txt(intI)
                        strTmp日付 = strTmp日付.Substring(0, 4) & "/" & strTmp日付.Substring(4,2) & "/" & strTmp日付.Substring(6, 2)
                    ElseIf IsDate(strTmp日付 & " " & data(0)) Then
                        dte日付 = CDate(strTmp日付 & " " & data(0))
                    End If
                    ' The header line has no time yet, so its gap is measured from the default
                    ' Date and is very large.
                    Dim SPTime As TimeSpan = dteメインTime - dte日付
                    tmp.Disp = tmpfile
                    tmp.Name = txt(intI)
                    ' The whole gap in minutes is kept. For example, 1 h 05 min before the last
                    ' write gives 65.
                    tmp.ID = CInt(Fix(SPTime.TotalMinutes))

                    lstLog.Add(tmp)
                Next
            Next
            Return True
        Catch ex As Exception
            ' Lines added before a failure stay in lstLog, and the caller ignores this result.
            MessageBox.Show("ログ読込_subに失敗しました。" & vbCrLf & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' One log line: ID is a line index or a total minute count, Name is the line text, and Disp is
    ''' the source file path.
    ''' </summary>
    Private Class ListClass
        Public Sub New(ID As Integer, Name As String, Disp As String)
            _ID = ID
            _Name = Name
            _Disp = Disp
        End Sub

        Public Sub New()
        End Sub

        Private _ID As Integer
        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set
                _ID = Value
            End Set
        End Property
        Private _Name As String
        Public Property Name As String
            Get
                Return _Name
            End Get
            Set
                _Name = Value
            End Set
        End Property
        Private _Disp As String
        Public Property Disp() As String
            Get
                Return _Disp
            End Get
            Set
                _Disp = Value
            End Set
        End Property


    End Class
#End Region

End Class
