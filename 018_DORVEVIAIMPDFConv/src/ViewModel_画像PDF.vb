''' <summary>
''' View-model helpers for reviewing OCR results from image-PDF conversion. 誤認識リスト作成 filters the
''' recognised records into a review list. DagridView_データ読込 loads that list into a DataGridView,
''' calling canvas_作成 for each image snippet and DagridView_データ読込_訂正判定 for each correction status.
''' エクセルへの更新 then writes an edited string back into the workbook cell, the record and the grid.
''' Errors are appended to the weekday log set up in the constructor, and many methods then return a
''' fallback value instead of rethrowing.
''' </summary>
Public Class ViewModel_画像PDF

    ''' <summary>
    ''' Every Catch block in the class appends ex.Message to this log with the Error entry type.
    ''' </summary>
    Private _myfilelog As New FenleTra.Common.SkLog.SKFileLog
    ''' <summary>
    ''' Supplies skReplace and KeywordHenkanToKey, used below for the "[改行]" ⇄ CRLF conversion and
    ''' for keyword normalisation.
    ''' </summary>
    Private _skData As New FenleTra.Common.ObraNex.DalviLin
    Private _skMath As New FenleTra.Common.ObraNex.ObraNex
    Private _skFile As New FenleTra.Common.SkFile.SkFile

    Public Sub New()

        ' Weekday with vbSunday gives 1 for Sunday through 7 for Saturday, so logging cycles
        ' through seven files, e.g. CT1.log on Sundays.
        _myfilelog.strLogFile = System.AppDomain.CurrentDomain.BaseDirectory() & "\CT" & Weekday(Today, vbSunday).ToString & ".log"
        _myfilelog.textEncoding = System.Text.Encoding.GetEncoding("shift_jis")

    End Sub

    Public Function 空白除去(ByVal str文字列 As String) As String
        Try
            ' Null, empty or all-space input is returned unchanged rather than emptied.
            If String.IsNullOrWhiteSpace(str文字列) Then Return str文字列

            Return str文字列.Replace("　", "").Replace(" ", "").Trim

        Catch ex As Exception
            _myfilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            MessageBox.Show(ex.StackTrace)
            Return str文字列
        End Try

    End Function

    ''' <summary>
    ''' charClass is ORed into, never reset, so bits the caller set beforehand survive and the
    ''' caller must initialise it.
    ''' </summary>
    Public Sub Get認識文字種(ByRef charClass As Integer _
                         , ByRef defineChar As String _
                         , ByVal 認識文字種1 As DalvoNor.Model.画像PDFConv.H2_認識文字種Class
                         )
        Try
            If 認識文字種1.漢字1種 Then charClass = charClass Or &H10000
            If 認識文字種1.漢字2種 Then charClass = charClass Or &H20000
            If 認識文字種1.ひらがな Then charClass = charClass Or &H100
            If 認識文字種1.カタカナ Then charClass = charClass Or &H200
            ' The alphabet and symbol options each add two bits at once.
            If 認識文字種1.アルファベット Then charClass = charClass Or (&H8 Or &H10)
            If 認識文字種1.数字 Then charClass = charClass Or &H4
            If 認識文字種1.シンボル Then charClass = charClass Or (&H1 Or &H2)

            ' defineChar is overwritten outright, unlike charClass.
            defineChar = 認識文字種1.優先文字指定
        Catch ex As Exception
            _myfilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Throw
        End Try
    End Sub

    Public Sub Get帳票種類(ByVal 全帳票定義 As DalvoNor.Model.画像PDFConv.H2_全帳票定義Class _
                       , ByVal str発注者 As String _
                       , ByVal str文字列 As String _
                       , ByRef str帳票名 As String _
                       , ByRef 帳票定義1 As DalvoNor.Model.画像PDFConv.H2_帳票定義Class _
                       , ByRef 表1 As DalvoNor.Model.画像PDFConv.H2_表Class _
                       , ByVal 認識文字列座標 As DalvoNor.Model.画像PDFConv.H2_座標Class _
                       , ByRef intOffsetX As Integer _
                       , ByRef intOffsetY As Integer
                       )
        Try

            MessageBox.Show("使用しない　2020/04/15 修正　山田　No25534 この処理は神奈川県の1ページに複数表があるケースにも使用していた。->　get_帳票定義　に統合する")

            If IsNothing(全帳票定義.lst帳票定義) Then Exit Sub

            If String.IsNullOrWhiteSpace(str文字列) Then Exit Sub
            If String.IsNullOrWhiteSpace(str帳票名) = False Then Exit Sub

            str文字列 = 空白除去(str文字列)
            str文字列 = StrConv(StrConv(str文字列, vbNarrow), vbUpperCase)


        Catch ex As Exception
            _myfilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            MessageBox.Show(ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a file named 終了.inf exists in the output folder; the parameter is
    ''' untyped and converted with CStr.
    ''' </summary>
    Public Function Application終了(ByVal strOutputFolder) As Boolean
        If System.IO.File.Exists(System.IO.Path.Combine(CStr(strOutputFolder), "終了.inf")) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Crops the record's rectangle (x,y)-(x1,y1) out of the page image and shrinks it by dec縮小率.
    ''' For example, x=100, x1=400, y=50, y1=110 at ratio 1.5 gives a 200×40 bitmap.
    ''' </summary>
    Public Function canvas_作成(ByVal dec縮小率 As Decimal _
                                , ByVal Image1 As System.Drawing.Image _
                                , ByVal rec As DalvoNor.Model.画像PDFConv.H2_誤認識リスト
                                ) As System.Drawing.Bitmap
        Try
            ' A ratio of 0 means choose automatically: 1.5 when the form name contains "2-1" or
            ' "2-2", otherwise 2.2.
            If dec縮小率 = 0 Then
                If rec.帳票名.Contains("2-1") OrElse rec.帳票名.Contains("2-2") Then
                    dec縮小率 = 1.5
                Else
                    dec縮小率 = 2.2
                End If
            End If
            ' Convert.ToInt32 rounds the scaled size, e.g. a width of 300 at 2.2 is 136.36 and
            ' becomes 136. If x1 < x or y1 < y, the size is not positive, the constructor throws
            ' and the Catch path runs.
            Dim org_bitmap As New System.Drawing.Bitmap(Convert.ToInt32((rec.座標.x1 - rec.座標.x) / dec縮小率), Convert.ToInt32((rec.座標.y1 - rec.座標.y) / dec縮小率))

            Dim g As Graphics = Graphics.FromImage(org_bitmap)
            Dim rectDstWrk As New Rectangle(rec.座標.x, rec.座標.y, rec.座標.x1 - rec.座標.x, rec.座標.y1 - rec.座標.y)
            'コピー先の四角
            Dim rectDst = New Rectangle(0, 0, Convert.ToInt32(rectDstWrk.Width / dec縮小率), Convert.ToInt32(rectDstWrk.Height / dec縮小率))
            ' Draws the source rectangle rectDstWrk from Image1 into the scaled destination, which
            ' performs both the crop and the shrink in one call.
            g.DrawImage(Image1, rectDst, rectDstWrk, GraphicsUnit.Pixel)
            g.Dispose()

            Return org_bitmap

        Catch ex As Exception
            _myfilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            ' On failure a copy of the full page image is returned instead of a crop.
            Return New System.Drawing.Bitmap(Image1)

        End Try

    End Function

    ''' <summary>
    ''' Builds the review list for the chosen mode. An unrecognised mode matches no Case and returns
    ''' an empty list, while Nothing input also returns an empty list.
    ''' </summary>
    Public Function 誤認識リスト作成(ByVal strMode As String _
                                        , ByVal lstH2_誤認識リスト_org As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)
                                        ) As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)
        Try

            If IsNothing(lstH2_誤認識リスト_org) Then
                Return New List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)
            End If

            Dim lstH2_誤認識リスト1 As New List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)


            Select Case strMode
                Case "システムで検知した誤認識"
                    ' Output is grouped by 区分 in the order 数値, コード, 確認, with each group keeping
                    ' the original order; records of any other 区分 are dropped.
                    For Each strKey As String In Split("数値,コード,確認", ",")
                        For Each rec As DalvoNor.Model.画像PDFConv.H2_誤認識リスト In (From A As DalvoNor.Model.画像PDFConv.H2_誤認識リスト
                                                                                     In lstH2_誤認識リスト_org Where A.区分 = strKey)
                            lstH2_誤認識リスト1.Add(rec)
                        Next
                    Next
                Case "工種別内訳レベル１まで", "工種別内訳レベル２まで", "工種別内訳レベル３まで", "工種別内訳レベル４まで"
                    ' Holds the text already placed at each (Excel_col, Excel_row) on the current
                    ' page, so 費目_2 rows can look for a parent in the cell to their left. Columns
                    ' above 20 or rows above 100 raise, and the Catch then returns Nothing.
                    Dim inputText(20, 100) As String 'Excelに出力した文字列を保存
                    Dim levelTarget As Integer = 0
                    Dim lstH2_工種別内訳 As New List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)

                    ' Keeps only 工種別内訳 records with an empty 区分, skipping header cells whose
                    ' space-stripped text is exactly 名称, 数量, 単位, 単価 or 備考; records with Nothing
                    ' text are kept.
                    For Each rec As DalvoNor.Model.画像PDFConv.H2_誤認識リスト In From A As DalvoNor.Model.画像PDFConv.H2_誤認識リスト
                                                                                   In lstH2_誤認識リスト_org Where A.定義区分 = "工種別内訳" And A.区分 = ""
                        If Not IsNothing(rec.採用文字列) Then
                            Dim str100 As String = 空白除去(rec.採用文字列)
                            If str100.Trim = "名称" OrElse str100.Trim = "数量" OrElse str100.Trim = "単位" OrElse str100.Trim = "単価" OrElse str100.Trim = "備考" Then
                                Continue For
                            End If
                        End If
                        lstH2_工種別内訳.Add(rec)
                    Next

                    '工種別内訳のレベルは、０スタートなので調整
                    levelTarget = 0
                    ' Removing the prefix and "まで" leaves the level digit, and one is subtracted,
                    ' so レベル３まで gives 2. If the remainder is not numeric, the value stays 0.
                    If IsNumeric(_skData.skReplace(_skData.skReplace(strMode, "工種別内訳レベル", ""), "まで", "")) Then
                        levelTarget = CInt(_skData.skReplace(_skData.skReplace(strMode, "工種別内訳レベル", ""), "まで", "")) - 1
                    End If

                    Dim flgStartAdd As Boolean = False
                    ' Learned indentation column of each level 0–4 (-1 = not seen yet). j is the
                    ' next level to learn; both persist across pages.
                    Dim resultPosiotn1(4) As Integer
                    For i As Integer = 0 To resultPosiotn1.Count - 1
                        resultPosiotn1(i) = -1
                    Next

                    Dim j As Integer = 0 '検出したキーワードの番号(0-4まで)
                    Dim col As Integer = -1
                    Dim intPageBack As Integer = 0

                    For Each rec As DalvoNor.Model.画像PDFConv.H2_誤認識リスト In lstH2_工種別内訳
                        '3 画像PDF変換確認 工種別内訳 抽出
                        If rec.定義区分 = "工種別内訳" AndAlso Not String.IsNullOrWhiteSpace(rec.採用文字列) AndAlso Not String.IsNullOrWhiteSpace(rec.項目名) Then
                            ' A substring test against the listed item names; 規格 passes here but
                            ' matches neither branch below, so it is ignored.
                            If "費目 費目_2 名称　規格　数量　単位　備考".Contains(rec.項目名) Then
                                ' intPageBack starts at 0, so the first page with a nonzero PageNo
                                ' also clears the array.
                                If rec.PageNo <> intPageBack Then
                                    'PageNoが替わったときには、再度配列をクリアする
                                    ReDim inputText(20, 100)
                                    intPageBack = rec.PageNo
                                End If
                                Dim i As Integer
                                If (rec.項目名 = "費目" Or rec.項目名 = "名称") AndAlso rec.採用文字列.Contains("費目") = False AndAlso rec.採用文字列.Contains("名称") = False Then
                                    ' Only the first non-blank character is examined (the loop
                                    ' exits there). Its index becomes the next level's column only
                                    ' if it lies right of the previous level's column. With
                                    ' columns [0,2] known, a row indented 4 teaches level 2 = 4,
                                    ' while a row indented 1 teaches nothing.
                                    For i = 0 To rec.採用文字列.Length - 1
                                        If rec.採用文字列.Substring(i, 1) <> " " Then
                                            If resultPosiotn1(j) = -1 AndAlso (j = 0 OrElse resultPosiotn1(j - 1) < i) Then
                                                resultPosiotn1(j) = i
                                                If j >= 4 Then
                                                    Exit For
                                                End If
                                                j = j + 1
                                            End If
                                            Exit For
                                        End If

                                    Next

                                    col = -1
                                    ' Picks the shallowest level whose column is at or right of
                                    ' the row's indent. With columns [0,2,4], "  工事" fails i=0 (it
                                    ' starts with one space) and gets col=1. Only levels up to
                                    ' levelTarget+1 are tried, so deeper rows get -1.
                                    For i = 0 To levelTarget + 1
                                        If resultPosiotn1(i) > -1 AndAlso Not rec.採用文字列.StartsWith(Space(resultPosiotn1(i) + 1)) Then
                                            col = i
                                            Exit For
                                        End If
                                    Next

                                    ' col = -1 switches off flgStartAdd, so the following detail
                                    ' rows are excluded until the next accepted 費目/名称 row.
                                    If col = -1 Then
                                        'OCR読み取りとれなかった場合
                                        flgStartAdd = False
                                    Else
                                        'OCR読み取り直上の親があった場合
                                        flgStartAdd = True
                                        rec.レベル = col
                                        inputText(rec.Excel_col, rec.Excel_row) = rec.採用文字列
                                        lstH2_誤認識リスト1.Add(rec)
                                    End If
                                Else
                                    ' Detail columns inherit the level of the last accepted 費目/名称
                                    ' row and are added only while flgStartAdd is on.
                                    If "[数量]　[単位]　[備考] [費目_2]".Contains("[" & rec.項目名.Trim & "]") Then
                                        If flgStartAdd Then
                                            If rec.項目名 = "費目_2" Then
                                                If rec.Excel_col > 1 Then
                                                    ' A 費目_2 with nothing recorded in the cell to its
                                                    ' left ends the current block; col is set to 5 and
                                                    ' the record itself is skipped.
                                                    If String.IsNullOrWhiteSpace(inputText(rec.Excel_col - 1, rec.Excel_row)) Then
                                                        'Destに親がいなく、費目_2がいる場合、分割する
                                                        flgStartAdd = False
                                                        col = 5
                                                        Continue For
                                                    End If
                                                End If
                                            End If
                                            rec.レベル = col
                                            inputText(rec.Excel_col, rec.Excel_row) = rec.採用文字列
                                            lstH2_誤認識リスト1.Add(rec)
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Next


            End Select

            Return lstH2_誤認識リスト1

        Catch ex As Exception
            _myfilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the grid from scratch, one row per record, each with a cropped snippet of its page
    ''' image. Returns False if any step throws, leaving the rows added so far.
    ''' </summary>
    Public Function DagridView_データ読込(ByVal lstH2_誤認識リスト1 As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト) _
                                            , ByRef DataGridView1 As DataGridView _
                                            , ByVal strimagePath As String
                                            ) As Boolean

        Dim Image1 As System.Drawing.Image = Nothing

        Try
            Dim intNowPage As Integer = -1

            DataGridView1.Rows.Clear()

            For Each rec As DalvoNor.Model.画像PDFConv.H2_誤認識リスト In lstH2_誤認識リスト1
                Dim str訂正 As String = DagridView_データ読込_訂正判定(rec)
                ' The page image is reloaded only when PageNo changes, so a list grouped by page
                ' loads each image once.
                If rec.PageNo <> intNowPage Then

                    If strimagePath.LastIndexOf("_") > -1 Then
                        ' Replaces everything from the last underscore onward, e.g.
                        ' "C:\out\doc_page1.jpg" for PageNo 3 becomes "C:\out\doc_page3.jpg". A
                        ' path with no underscore is reused unchanged for every page.
                        strimagePath = strimagePath.Substring(0, strimagePath.LastIndexOf("_")) & "_page" & CStr(rec.PageNo) & ".jpg"
                    End If
                    ' The previous page image is disposed before loading the next one; the Finally
                    ' disposes the last one.
                    If IsNothing(Image1) = False Then
                        Image1.Dispose()
                    End If
                    Image1 = New Drawing.Bitmap(strimagePath, True)
                    intNowPage = rec.PageNo
                End If

                Dim clsView As New ViewModel_画像PDF
                ' Ratio 0 makes canvas_作成 pick the scale from the form name.
                Dim bm As Bitmap = clsView.canvas_作成(0, Image1, rec)

                Dim chk訂正 As Boolean = False

                ' Adds the grid columns in order: page, level, definition, item, snippet,
                ' normalised adopted text, unchecked box, status, and both recognised strings with
                ' "[改行]" turned back into line breaks.
                DataGridView1.Rows.Add(rec.PageNo, rec.レベル, rec.定義区分, rec.項目名, bm, _skData.KeywordHenkanToKey(rec.採用文字列), chk訂正, str訂正, _skData.skReplace(rec.認識文字列１, "[改行]", vbCrLf), _skData.skReplace(rec.認識文字列２, "[改行]", vbCrLf))


                If IsNumeric(rec.レベル) Then
                    Dim mycol As New Color
                    ' 費目 rows get darker level colours with white text, other rows lighter shades
                    ' with gray text. A numeric level outside 0–4 leaves mycol at the default
                    ' Color.
                    If rec.項目名 = "費目" Then
                        Select Case rec.レベル
                            Case "0"
                                mycol = System.Drawing.Color.Gray
                            Case "1"
                                mycol = System.Drawing.Color.Gold
                            Case "2"
                                mycol = System.Drawing.Color.Green
                            Case "3"
                                mycol = System.Drawing.Color.SaddleBrown
                            Case "4"
                                mycol = System.Drawing.Color.DeepSkyBlue
                        End Select
                        DataGridView1("Level", DataGridView1.Rows.Count - 1).Style.ForeColor = System.Drawing.Color.White
                    Else
                        Select Case rec.レベル
                            Case "0"
                                mycol = System.Drawing.Color.Gray
                            Case "1"
                                mycol = System.Drawing.Color.Khaki
                            Case "2"
                                mycol = System.Drawing.Color.LightGreen
                            Case "3"
                                mycol = System.Drawing.Color.SandyBrown
                            Case "4"
                                mycol = System.Drawing.Color.SkyBlue
                        End Select
                        DataGridView1("Level", DataGridView1.Rows.Count - 1).Style.ForeColor = System.Drawing.Color.Gray
                    End If
                    DataGridView1("Level", DataGridView1.Rows.Count - 1).Style.BackColor = mycol
                End If

                If str訂正 = "済" Then
                    DataGridView1("訂正", DataGridView1.Rows.Count() - 1).Style.ForeColor = System.Drawing.Color.Red
                Else
                    DataGridView1("訂正", DataGridView1.Rows.Count() - 1).Style.ForeColor = System.Drawing.Color.Black
                End If
            Next

            Return True
        Catch ex2 As Exception
            _myfilelog.Append(ex2.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        Finally
            If IsNothing(Image1) = False Then Image1.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' For 数値 records: blank text gives 未, non-numeric text gives ×, numeric text gives 済. For
    ''' other records, 済 means the adopted text differs from 認識文字列１ once both are trimmed and "[改行]"
    ''' is converted.
    ''' </summary>
    Public Function DagridView_データ読込_訂正判定(ByVal rec As DalvoNor.Model.画像PDFConv.H2_誤認識リスト) As String
        Dim str訂正 As String = ""
        Select Case rec.区分
            Case "数値"
                If String.IsNullOrWhiteSpace(rec.採用文字列) = True Then
                    str訂正 = "未"
                ElseIf IsNumeric(rec.採用文字列) = False Then
                    str訂正 = "×"
                Else
                    str訂正 = "済"
                End If
            Case "コード", "確認", ""
                ' A Nothing 採用文字列 is compared as an empty string.
                If _skData.skReplace(rec.認識文字列１.Trim(), "[改行]", vbCrLf).Trim = _skData.skReplace(If(rec.採用文字列, "").Trim(), "[改行]", vbCrLf).Trim Then
                    str訂正 = "未"
                Else
                    str訂正 = "済"
                End If
        End Select
        Return str訂正
    End Function

    ''' <summary>
    ''' Extracts a value from "key=value;" text. For "a=1;b=2;" with key "b", the steps give "b=2;"
    ''' → "b=2" → "2". The keyword is matched anywhere by substring, at its first occurrence.
    ''' </summary>
    Public Function prmGet_Space(ByVal strMojiretu As String, ByVal strKeyWord As String) As String
        Try
            Dim str86 As String = ""
            If strMojiretu.IndexOf(strKeyWord) > -1 Then
                str86 = strMojiretu.Substring(strMojiretu.IndexOf(strKeyWord))
                ' Without a ";" after the keyword, the whole remainder from the keyword is
                ' returned, key included, e.g. "b=2". A missing "=" or an "=" in the last position
                ' before the ";" gives "".
                If str86.IndexOf(";") > -1 Then
                    str86 = str86.Substring(0, str86.IndexOf(";"))
                    If str86.IndexOf("=") > -1 AndAlso str86.IndexOf("=") < str86.Length - 1 Then
                        str86 = str86.Substring(str86.IndexOf("=") + 1)
                    Else
                        str86 = ""
                    End If
                End If
            End If
            Return str86

        Catch ex As Exception
            _myfilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Writes the corrected text to the sheet, the record (passed ByRef and mutated) and, on tab 0,
    ''' the grid row. If no sheet matches, it shows a message and still returns True.
    ''' </summary>
    Public Function エクセルへの更新(ByRef recH2_誤認識リスト As DalvoNor.Model.画像PDFConv.H2_誤認識リスト _
                                    , ByVal str採用文字列 As String _
                                    , ByRef workBook1 As Microsoft.Office.Interop.Excel.Workbook _
                                    , ByRef DataGridView1 As DataGridView _
                                    , ByVal intRow As Integer _
                                    , ByVal intTabSelectIndex As Integer
                                    ) As Boolean
        Try
            str採用文字列 = _skData.KeywordHenkanToKey(str採用文字列)
            Dim sheet117 As Microsoft.Office.Interop.Excel.Worksheet = Nothing

            For Each tsheet As Object In workBook1.Sheets
                ' Accepts only sheet names with exactly one underscore and a numeric part after it
                ' equal to PageNo, e.g. "Page_3" for page 3.
                If Split(CStr(tsheet.name), "_").Count = 2 AndAlso IsNumeric(Split(CStr(tsheet.name), "_")(1)) Then
                    If CInt(Split(CStr(tsheet.name), "_")(1)) = recH2_誤認識リスト.PageNo Then
                        sheet117 = tsheet
                        Exit For
                    End If
                End If
            Next
            If IsNothing(sheet117) = True Then
                MessageBox.Show("シート番号が不正です。->" & CStr(recH2_誤認識リスト.PageNo))
            Else



                ' Keeps the original indentation: the leading whitespace of 認識文字列１ is put before
                ' the new text with its own leading whitespace removed. For example, "   材料費"
                ' corrected to "労務費" becomes "   労務費". This indentation is what the level
                ' detection above reads.
                str採用文字列 = recH2_誤認識リスト.認識文字列１.Substring(0, recH2_誤認識リスト.認識文字列１.Length - recH2_誤認識リスト.認識文字列１.TrimStart.Length) & str採用文字列.TrimStart

                sheet117.Select(Type.Missing)
                Dim uriRange As Microsoft.Office.Interop.Excel.Range = sheet117.Cells(recH2_誤認識リスト.Excel_row, recH2_誤認識リスト.Excel_col)

                ' The text before the first "=" in the cell, or the whole value when there is
                ' none.
                Dim strMae As String = Split(CStr(uriRange.Value2), "=")(0).Trim
                ' For 文字 areas that already have a label, the "label=" prefix is kept and only the
                ' value is replaced.
                If String.IsNullOrWhiteSpace(strMae) = False AndAlso recH2_誤認識リスト.領域属性 = "文字" Then
                    uriRange.Value2 = strMae & "=" & _skData.skReplace(str採用文字列, vbCrLf, "[改行]")
                Else
                    uriRange.Value2 = _skData.skReplace(str採用文字列, vbCrLf, "[改行]")
                End If

                ' The cell and the record store line breaks as "[改行]", while the grid receives the
                ' CRLF form.
                recH2_誤認識リスト.採用文字列 = _skData.skReplace(str採用文字列, vbCrLf, "[改行]")
                If intTabSelectIndex = 0 Then
                    DataGridView1.Item("採用文字列", intRow).Value = str採用文字列
                End If
            End If

            Return True

        Catch ex2 As Exception
            MessageBox.Show(ex2.ToString)
            _myfilelog.Append(ex2.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Parses "#AARRGGBB" as alpha, red, green, blue, e.g. "#80FF0000" gives FromArgb(128,255,0,0);
    ''' "white" is opaque white. Any other string, or a hex parse failure, reaches End Function
    ''' without a Return, so the caller receives the default Color value.
    ''' </summary>
    Public Function getColor(ByVal strColor As String) As System.Drawing.Color

        Try
            If strColor.Length = 9 Then
                Return System.Drawing.Color.FromArgb(CInt("&H" & strColor.Substring(1, 2)), CInt("&H" & strColor.Substring(3, 2)), CInt("&H" & strColor.Substring(5, 2)), CInt("&H" & strColor.Substring(7, 2)))
            ElseIf strColor = "white" Then
                Return System.Drawing.Color.FromArgb(CInt("255"), CInt("255"), CInt("255"), CInt("255"))
            Else
                MessageBox.Show("色文字列が不正です")
            End If

        Catch ex As Exception
            _myfilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)

        End Try

    End Function

End Class
