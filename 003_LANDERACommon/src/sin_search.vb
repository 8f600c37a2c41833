Imports System.Text
Imports LANDERA.Common.Configuration
Imports FenleTra
Imports FenleTra.Common.Configuration
Imports FenleTra.Common.Win32

Public Class sin_search

    ''' <summary>
    ''' Index folder used by both searches. When it is empty, getPDFFileList falls back to a fixed
    ''' default folder and sin_search_HKWeb picks folders by 発注者. Otherwise it is the only folder
    ''' searched, with a trailing "\" added if missing.
    ''' </summary>
    Public _探三郎indexPath As String
    Private Declare Function sin_hellow Lib "sin3rou_dll.dll" (ByVal out As StringBuilder) As Integer
    ''' <summary>
    ''' Native search entry point. The keyword and index folder go in as StringBuilders, len gives
    ''' the capacity of out, and out is filled with the hit text that getPDFFileList splits on ";;"
    ''' and "::".
    ''' </summary>
    Private Declare Function sin_search Lib "sin3rou_dll.dll" (ByVal keyword As StringBuilder, indexDir As StringBuilder, len As Integer, ByVal out As StringBuilder) As Integer

    ''' <summary>
    ''' PDFファイルリスト
    ''' </summary>
    ''' <param name="searchWord"></param>
    ''' <returns></returns>
    Public Function getPDFFileList(ByVal searchWord As String, ByVal mode As String) As List(Of Model.PDFFile_Model)


        ' A blank search word or an empty native result each returns a single placeholder row with
        ' an empty ファイル名 and page 0, so callers can tell "no hits" apart from a real hit.
        Dim lst_pDFFile_Model As New List(Of Model.PDFFile_Model)
        Dim pDFFile_Model As New Model.PDFFile_Model
        Try
            'null
            If Trim(searchWord) = "" Then
                pDFFile_Model.ファイル名 = ""
                pDFFile_Model.ページ番号 = 0
                lst_pDFFile_Model.Add(pDFFile_Model)
                Return lst_pDFFile_Model
            End If

            Dim strSearchWord As New StringBuilder(searchWord)

            Dim 探三郎indexPath As String = ""
            ' The index folder is normalised to end in "\", e.g. "D:\idx" becomes "D:\idx\" and
            ' "D:\idx\" is kept as is.
            If String.IsNullOrEmpty(_探三郎indexPath) Then
                探三郎indexPath = "C:\LANDERA\sin3rou_index\"
            ElseIf (_探三郎indexPath.Substring(_探三郎indexPath.Length - 1) <> "\") Then
                探三郎indexPath = _探三郎indexPath & "\"
            Else
                探三郎indexPath = _探三郎indexPath
            End If

            Dim index_dir As New StringBuilder(探三郎indexPath)
            ' The capacity 300000 is also passed as len, so the native side is told the size the
            ' buffer really has; both numbers must change together.
            Dim out As New StringBuilder(300000)

            Call sin_search(strSearchWord, index_dir, 300000, out)
            If out.ToString.Length < 1 Then
                pDFFile_Model.ファイル名 = ""
                pDFFile_Model.ページ番号 = 0
                lst_pDFFile_Model.Add(pDFFile_Model)
                Return lst_pDFFile_Model
            End If

            ' Hits are separated by ";;" and each holds "path::page"; an item that does not split
            ' into exactly two parts is skipped by the Length = 2 check.
            Dim arr検索結果 As String() = Split(out.ToString(), ";;")

            For index = 0 To arr検索結果.Length - 1
                Dim f行分 As String = arr検索結果(index)
                Dim arr行 = Split(f行分, "::")

                If arr行.Length = 2 Then

                    Dim newModel As New Model.PDFFile_Model
                    newModel.フルパス = arr行(0)
                    newModel.ファイル名 = System.IO.Path.GetFileName(arr行(0))

                    ' In 金入り検索 mode only 金抜_ hits are kept, and each is shown under the 金入_ name,
                    ' so the result points at the counterpart of the indexed file.
                    Select Case mode
                        Case "金入り検索"
                            If Not newModel.ファイル名.StartsWith("金抜_") Then
                                Continue For
                            Else
                                newModel.ファイル名 = newModel.ファイル名.Replace("金抜_", "金入_")
                            End If
                    End Select

                    Select Case mode
                        Case "金入り検索"
                            ' The server root folder is swapped for the web root, backslashes
                            ' become slashes and the prefix is switched, giving the URL of the 金入_
                            ' file beside the indexed one.
                            newModel.url = arr行(0).Replace("C:\inetpub\wwwroot\hk\PDF\", "http://www.pdf-server.example:81/PDF/")
                            newModel.url = newModel.url.Replace("\", "/")
                            newModel.url = newModel.url.Replace("金抜_", "金入_")

                    End Select

                    Dim intページ = 0

                    ' A page that is not a number leaves intページ at 0.
                    Int32.TryParse(arr行(1), intページ)

                    Select Case mode
                        Case "金入り検索"

                            ' Except for the four listed files, the page reported for a 金入 hit is
                            ' halved and rounded away from zero. For example, page 7 gives 3.5 and
                            ' then 4, and page 8 gives 4.
                            Select Case newModel.ファイル名
                                'ページ指定がしてあると思われるもの：intページをそのまま使う
                                Case "金入_1406_市道神崎町正儀線（幸崎川橋）橋梁舗装補修工事.pdf",
                                     "金入_1405_市道南方柳町線安全施設設置工事（２６－１）.pdf",
                                     "金入_1405_市道福浜町築港栄町線道路舗装補修工事.PDF",
                                     "金入_140402県道寒河本庄岡山線（金岡西町地内）道路舗装補修工事.pdf"
                                    newModel.ページ番号 = intページ
                                Case Else
                                    '1.対象の金入りPDFの場合：ページをintページ÷2する。
                                    'sin3rou_comのバグ修正
                                    newModel.ページ番号 = Math.Round(intページ / 2, MidpointRounding.AwayFromZero)
                            End Select

                        Case Else
                            newModel.ページ番号 = intページ
                    End Select

                    ' Hits are de-duplicated on file name plus page. Two index entries that land
                    ' on the same page after halving (pages 7 and 8 both give 4) therefore produce
                    ' one row.
                    Dim xx2 = lst_pDFFile_Model.Where(Function(c) c.ファイル名 = newModel.ファイル名 And c.ページ番号 = newModel.ページ番号).FirstOrDefault
                    If xx2 Is Nothing Then
                        lst_pDFFile_Model.Add(newModel)
                    End If
                End If
            Next

        Catch ex As Exception
            ' The error row is added to the local list, but the method then throws, so callers
            ' only see the ApplicationException carrying the message.
            pDFFile_Model.ファイル名 = ex.Message
            pDFFile_Model.ページ番号 = 0
            lst_pDFFile_Model.Add(pDFFile_Model)
            Throw New ApplicationException(ex.Message)
        End Try

        Return lst_pDFFile_Model
    End Function

    ''' <summary>
    ''' Returns one row per document, merging the 金抜_ and 金入_ versions of the same file. ページ番号 and
    ''' url describe the 金抜_ file; ページ番号_金入 and url_金入 describe the 金入_ file. Page lists are
    ''' comma-separated text, or "表示" when no page applies. A blank search word skips the index
    ''' search and lists files by folder only. Otherwise index hits are merged first and folder hits
    ''' are added after them.
    ''' </summary>
    Public Function sin_search_HKWeb(searchWord As String, mode As String, haccyusya As String, Optional 部局 As String = "", Optional 工種 As String = "", Optional tankatekiyoubi_start As DateTime = Nothing, Optional tankatekiyoubi_end As DateTime = Nothing, Optional bln社内 As Boolean = False) As List(Of Row_PDFFile)
        Dim retList As New List(Of Row_PDFFile)

        Try
            ' setNewRow_PDFFile uses this pair to turn a file path under the web folder into its
            ' URL, so the two roots must stay in step.
            Dim strPDFフォルダ_wwwroot_ルートパス = "C:\inetpub\wwwroot\hk\PDF\"
            Dim strPDFフォルダURL As String = "http://www.pdf-server.example:81/PDF/"

            'trim null
            If Trim(searchWord) = "" Then
                'フォルダ検索
                フォルダ検索(haccyusya, 部局, 工種, tankatekiyoubi_start, tankatekiyoubi_end, searchWord, strPDFフォルダ_wwwroot_ルートパス, strPDFフォルダURL, retList, bln社内)
            Else

                Dim strSearchWord As New StringBuilder(searchWord)

                Dim lst探三郎Path As New List(Of String)
                ' Index folders are chosen by 発注者 only when no explicit folder is set. Several
                ' folders can be listed; all of them are searched and their outputs concatenated.
                If String.IsNullOrEmpty(_探三郎indexPath) Then
                    If haccyusya = "広島県" Then
                        lst探三郎Path.Add("C:\LANDERA\sin3rou_index_広島県\")
                    ElseIf (haccyusya = "福山市" Or haccyusya = "三原市" Or haccyusya = "広島水道企業団" Or haccyusya = "東広島市" Or haccyusya = "竹原市") Then
                        lst探三郎Path.Add("C:\LANDERA\sin3rou_index_広島市以外\")
                    ElseIf haccyusya = "広島市" Then
                        Const fc広島市index As String = "C:\LANDERA\sin3rou_index_広島市\"

                        ' For 広島市, 部局 picks the scope. Blank searches the root and every
                        ' subfolder; コンサル or 委託 searches only the root; 工事 searches every folder
                        ' below 工事, or just the one named by 工種.
                        Select Case 部局.Trim
                            Case ""
                                lst探三郎Path.Add(fc広島市index)

                                Dim dirs = System.IO.Directory.GetDirectories(fc広島市index, "*", System.IO.SearchOption.AllDirectories)
                                For Each fdir In dirs
                                    lst探三郎Path.Add(fdir & "\")
                                Next

                            Case "コンサル", "委託"
                                lst探三郎Path.Add(fc広島市index)
                            Case "工事"

                                If String.IsNullOrWhiteSpace(工種) Then
                                    '工事直下全部

                                    Dim dirs = System.IO.Directory.GetDirectories(fc広島市index & "工事", "*", System.IO.SearchOption.AllDirectories)
                                    For Each fdir In dirs
                                        lst探三郎Path.Add(fdir & "\")
                                    Next
                                Else
                                    'インデックスが分かれている場合は↓を使用
                                    Dim path工種index As String = fc広島市index & "工事\" & 工種 & "\"
                                    ' GetFullPath resolves the combined path, so a 工種 such as
                                    ' "..\x" that leads out of the 工事 folder is not added.
                                    If IsUnderFolder(fc広島市index & "工事\", path工種index) Then
                                        lst探三郎Path.Add(path工種index)
                                    End If
                                End If


                        End Select


                        If bln社内 Then
                            ' The _社内 index sits beside the 広島市 index, with "_社内" appended to the
                            ' folder name before the trailing "\".
                            lst探三郎Path.Add(fc広島市index.TrimEnd("\") & "_社内\")

                        End If

                    ElseIf haccyusya.StartsWith("岡山") Then
                        lst探三郎Path.Add("C:\LANDERA\sin3rou_index_岡山\")
                    ElseIf haccyusya = "神奈川県" Then
                        lst探三郎Path.Add("C:\LANDERA\sin3rou_index_神奈川_他\")
                    ElseIf haccyusya = "横浜市" Then
                        ' For 横浜市, a blank 部局 searches both the 工事 index and the shared 神奈川 index.
                        ' 工事 picks only the first; any other value picks only the second.
                        If String.IsNullOrWhiteSpace(部局) Then
                            lst探三郎Path.Add("C:\LANDERA\sin3rou_index_神奈川_横浜市_工事\")
                            lst探三郎Path.Add("C:\LANDERA\sin3rou_index_神奈川_他\")
                        Else
                            If 部局.Trim = "工事" Then
                                lst探三郎Path.Add("C:\LANDERA\sin3rou_index_神奈川_横浜市_工事\")
                            Else
                                lst探三郎Path.Add("C:\LANDERA\sin3rou_index_神奈川_他\")
                            End If
                        End If

                    ElseIf haccyusya = "川崎市" Or haccyusya = "藤沢市" Then
                        lst探三郎Path.Add("C:\LANDERA\sin3rou_index_神奈川_横浜市以外\")
                    ElseIf haccyusya = "東京都" Then
                        Const fc東京都 = "C:\LANDERA\sin3rou_index_東京都\"
                        lst探三郎Path.Add(fc東京都)
                        If bln社内 Then
                            lst探三郎Path.Add(fc東京都.TrimEnd("\") & "_社内\")

                        End If
                    Else
                        ' Any 発注者 not matched above uses the general index folder.
                        lst探三郎Path.Add("C:\LANDERA\sin3rou_index\")
                    End If
                ElseIf _探三郎indexPath.Substring(_探三郎indexPath.Length - 1) <> "\" Then
                    lst探三郎Path.Add(_探三郎indexPath & "\")
                Else
                    lst探三郎Path.Add(_探三郎indexPath)
                End If


                Dim ret As String = ""
                For Each f探三郎path In lst探三郎Path
                    ' Each folder is searched by running the external command inside it. A folder
                    ' without a working index returns "" and contributes nothing.
                    Dim res = sin3rou_comによる検索(searchWord, f探三郎path)

                    ret = ret & res
                Next

                ' Whitespace-only output from every folder counts as no hits and gives a single
                ' placeholder row with an empty name and page 0. The folder search below still
                ' runs and may add rows after it.
                If String.IsNullOrWhiteSpace(ret) Then
                    'no Record data
                    Dim row = New Row_PDFFile
                    row.ファイル名 = ""
                    row.ページ番号 = 0
                    retList.Add(row)
                Else
                    ' The command output holds one hit per CRLF line in the form "path::page";
                    ' blank or malformed lines fail the Length = 2 check.
                    Dim arr検索結果 As String() = Split(ret, vbCrLf)

                    For index = 0 To arr検索結果.Length - 1
                        Dim f行分 As String = arr検索結果(index)
                        Dim arr行 = Split(f行分, "::")

                        If arr行.Length = 2 Then

                            Dim newRow = setNewRow_PDFFile(arr行(0), strPDFフォルダ_wwwroot_ルートパス, strPDFフォルダURL, haccyusya, bln社内)

                            ' setNewRow_PDFFile returns a row with no フルパス when the path is
                            ' outside the 発注者 folders or is not a 金抜_/金入_ file, so such hits are
                            ' dropped here.
                            If Not String.IsNullOrWhiteSpace(newRow.フルパス) Then
                                ' Starts as the text "表示". It is replaced by the page number only
                                ' for a .pdf hit whose page parses, so spreadsheets keep "表示".
                                Dim intページnum = "表示"

                                If newRow.ファイル名.EndsWith(".pdf", StringComparison.CurrentCultureIgnoreCase) Then

                                    Dim intページ = 0

                                    If Int32.TryParse(arr行(1), intページ) Then
                                        intページnum = intページ
                                    End If

                                End If


                                ' Substring(3) drops the three-character 金抜_ or 金入_ prefix, so
                                ' both versions of one document share the same key. Rows are
                                ' merged only when the 社内 flag also matches.
                                Dim filenameNOext = System.IO.Path.GetFileNameWithoutExtension(newRow.ファイル名).Substring(3)

                                Dim existRow As Row_PDFFile = Nothing

                                For Each row In retList
                                    Dim filename現在ループNOext = System.IO.Path.GetFileNameWithoutExtension(row.ファイル名).Substring(3)
                                    If filenameNOext = filename現在ループNOext And newRow.社内 = row.社内 Then
                                        existRow = row
                                        Exit For
                                    End If
                                Next

                                If existRow Is Nothing Then
                                    '追加
                                    If newRow.ファイル名.StartsWith("金抜_") Then
                                        ' Each page is stored followed by a comma, e.g. "3," and
                                        ' then "3,5,". The trailing comma is removed and the list
                                        ' sorted in the final loop.
                                        newRow.ページ番号 = intページnum & ","

                                    Else
                                        newRow.ページ番号_金入 = intページnum & ","

                                    End If

                                    retList.Add(newRow)
                                Else
                                    '同じファイルの金入金抜

                                    If newRow.ファイル名.StartsWith("金抜_") Then
                                        existRow.url = newRow.url

                                        ' Prefixing a comma turns "3,15," into ",3,15,", so
                                        ' searching for ",5," matches whole numbers only. Page 5
                                        ' is then appended, while a repeated 15 is not.
                                        If existRow.ページ番号 Is Nothing OrElse Not ("," & existRow.ページ番号).Contains("," & intページnum & ",") Then
                                            existRow.ページ番号 &= intページnum & ","

                                        End If
                                    Else
                                        existRow.url_金入 = newRow.url_金入

                                        If existRow.ページ番号_金入 Is Nothing OrElse Not ("," & existRow.ページ番号_金入).Contains("," & intページnum & ",") Then
                                            existRow.ページ番号_金入 &= intページnum & ","

                                        End If
                                    End If

                                End If
                            End If

                        End If

                    Next

                End If


                フォルダ検索(haccyusya, 部局, 工種, tankatekiyoubi_start, tankatekiyoubi_end, searchWord, strPDFフォルダ_wwwroot_ルートパス, strPDFフォルダURL, retList, bln社内)
            End If

            '金入金抜
            For Each row In retList
                ' A row found only as 金入_ gets the URL of a sibling 金抜_ file when one exists on
                ' disk, tried as .pdf, then .xls, then .xlsx. The URL is built from the folder of
                ' the 金入 URL plus the new name, and its page becomes "表示".
                If row.url Is Nothing AndAlso row.url_金入 IsNot Nothing Then
                    '金抜add
                    Dim path金抜 = System.IO.Path.GetDirectoryName(row.フルパス) & "\" & "金抜_" & System.IO.Path.GetFileNameWithoutExtension(row.フルパス).Substring(3)

                    Dim 拡張子 = ""

                    If System.IO.File.Exists(path金抜 & ".pdf") Then
                        拡張子 = ".pdf"
                    ElseIf System.IO.File.Exists(path金抜 & ".xls") Then
                        拡張子 = ".xls"
                    ElseIf System.IO.File.Exists(path金抜 & ".xlsx") Then
                        拡張子 = ".xlsx"
                    End If

                    If Not String.IsNullOrEmpty(拡張子) Then
                        Dim url = New Uri(row.url_金入)
                        Dim tmpPos = row.url_金入.LastIndexOf("/")

                        Dim folderPath金入 = row.url_金入.Substring(0, tmpPos)
                        Dim filename金抜 = System.IO.Path.GetFileNameWithoutExtension(row.url_金入)
                        row.url = folderPath金入 & "/" & "金抜_" & filename金抜.Substring(3) & 拡張子
                        row.ページ番号 = "表示"

                    End If

                End If

                ' Likewise, a row found only as 金抜_ gets a 金入_ URL, but only a .pdf sibling
                ' counts. An .xls or .xlsx 金抜 name is therefore switched to .pdf before the prefix
                ' is swapped.
                If row.url_金入 Is Nothing AndAlso row.url IsNot Nothing Then
                    '金入add
                    Dim path金入 = System.IO.Path.GetDirectoryName(row.フルパス) & "\" & "金入_" & System.IO.Path.GetFileNameWithoutExtension(row.フルパス).Substring(3)

                    Dim 拡張子 = ""

                    If System.IO.File.Exists(path金入 & ".pdf") Then
                        拡張子 = ".pdf"
                    End If

                    If Not String.IsNullOrEmpty(拡張子) Then
                        Dim url = New Uri(row.url)
                        Dim tmpPos = row.url.LastIndexOf("/")

                        Dim folderPath金抜 = row.url.Substring(0, tmpPos)
                        Dim file金抜PDF As String
                        Select Case System.IO.Path.GetExtension(row.url)
                            Case ".xlsx"
                                file金抜PDF = System.IO.Path.GetFileName(row.url).Replace(".xlsx", ".pdf")
                            Case ".xls"
                                file金抜PDF = System.IO.Path.GetFileName(row.url).Replace(".xls", ".pdf")

                            Case Else
                                file金抜PDF = System.IO.Path.GetFileName(row.url)
                        End Select


                        row.url_金入 = folderPath金抜 & "/" & "金入_" & file金抜PDF.Substring(3)
                        row.ページ番号_金入 = "表示"
                    End If

                End If

                ' Trailing commas are removed before sorting, e.g. "12,3," becomes "12,3" and then
                ' "3,12".
                If row.ページ番号 IsNot Nothing Then
                    row.ページ番号 = row.ページ番号.Trim(",")
                    row.ページ番号 = ページ番号ソート(row.ページ番号)
                End If
                If row.ページ番号_金入 IsNot Nothing Then
                    row.ページ番号_金入 = row.ページ番号_金入.Trim(",")
                    row.ページ番号_金入 = ページ番号ソート(row.ページ番号_金入)
                End If
            Next

        Catch ex As Exception
            ' This error row never reaches the caller, because the method throws right after; the
            ' caught exception's message is what surfaces.
            Dim row = New Row_PDFFile
            row.ファイル名 = ex.ToString
            row.ページ番号 = 0
            retList.Add(row)
            Throw New ApplicationException(ex.Message)
        End Try

        Return retList
    End Function

    ''' <summary>
    ''' Returns True when candidate resolves to a path inside baseDir, compared without case. The
    ''' base gets a trailing "\" so that a sibling like "...\工事2\" does not count as inside
    ''' "...\工事\". Any path error, such as invalid characters, gives False.
    ''' </summary>
    Private Shared Function IsUnderFolder(baseDir As String, candidate As String) As Boolean
        Try
            Dim fullBase As String = IO.Path.GetFullPath(baseDir)
            If Not fullBase.EndsWith("\") Then fullBase &= "\"
            Dim fullCandidate As String = IO.Path.GetFullPath(candidate)
            Return fullCandidate.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Exchanges data with sin3rou_com.exe through files in the index folder. The search word is
    ''' written as Shift_JIS to sinput_&lt;stamp&gt;.dat, and the program is started with the stamp
    ''' as its only argument and awaited. Its Shift_JIS reply is read from
    ''' sresult_&lt;stamp&gt;.dat, then both files are deleted. Returns "" when anything fails.
    ''' </summary>
    Private Function sin3rou_comによる検索(searchWord As String, 探三郎indexPath As String) As String
        Dim retStr As String = ""
        ' The stamp runs down to seconds plus milliseconds, which keeps file names apart for calls
        ' made close together.
        Dim sResiltFileName = Now.ToString("yyyy-MM-dd-HH-mm-ss-") & Now.Millisecond
        Try
            Dim index_dir As New StringBuilder(探三郎indexPath)

            Dim sRet As New StringBuilder(1024 * 1024 * 32)
            Dim wr As New IO.StreamWriter(探三郎indexPath & "sinput_" & sResiltFileName & ".dat", False, System.Text.Encoding.GetEncoding("shift_jis"))
            wr.Write(searchWord)
            wr.Close()

            Dim r = Process.Start(探三郎indexPath & "sin3rou_com.exe", sResiltFileName)
            ' The result file is read only after the process exits, so this call blocks for the
            ' whole search.
            r.WaitForExit()
            Dim rd As New IO.StreamReader(探三郎indexPath & "sresult_" & sResiltFileName & ".dat", System.Text.Encoding.GetEncoding("shift_jis"))
            retStr = rd.ReadToEnd
            rd.Close()
            IO.File.Delete(探三郎indexPath & "sinput_" & sResiltFileName & ".dat")
            IO.File.Delete(探三郎indexPath & "sresult_" & sResiltFileName & ".dat")

        Catch ex As Exception
            ' A listed folder without an index (a parent folder of split indexes, a missing _社内
            ' index) gives no hits; the other folders are still searched.
            If IO.File.Exists(探三郎indexPath & "sinput_" & sResiltFileName & ".dat") Then
                IO.File.Delete(探三郎indexPath & "sinput_" & sResiltFileName & ".dat")
            End If
        End Try

        Return retStr

    End Function
    ''' <summary>
    ''' Sorts a comma list numerically when it starts with a digit, e.g. "12,3,7" becomes "3,7,12",
    ''' and drops items that are not integers. Text such as "表示" is returned unchanged.
    ''' </summary>
    Private Function ページ番号ソート(argソート前ページ番号 As String) As String
        Dim retStr As String

        Dim tmpIntページ As Integer
        If Int32.TryParse(argソート前ページ番号.Substring(0, 1), tmpIntページ) Then
            Dim arrページ番号() As String = Split(argソート前ページ番号, ",")
            Dim lstページ番号 As New List(Of Integer)

            For Each ftmp As String In arrページ番号

                If Int32.TryParse(ftmp, tmpIntページ) Then
                    lstページ番号.Add(ftmp)
                End If
            Next
            lstページ番号.Sort()

            retStr = String.Join(",", lstページ番号.ToArray)
        Else
            retStr = argソート前ページ番号
        End If
        Return retStr
    End Function
    ''' <summary>
    ''' Adds rows for 金入_ files whose folder date falls in the unit-price date window and, when a
    ''' search word is given, whose file name contains it. Documents already in retList are not
    ''' added again, and each new row shows "表示" for its 金入 page. Exceptions are passed on
    ''' unchanged.
    ''' </summary>
    Private Function フォルダ検索(haccyusya As String, 部局 As String, 工種 As String, tankatekiyoubi_start As DateTime, tankatekiyoubi_end As DateTime, searchWord As String, strPDFフォルダルートパス As String, strPDFフォルダURL As String, ByRef retList As List(Of Row_PDFFile), bln社内 As Boolean) As Boolean

        Try

            If retList Is Nothing Then Return False

            Dim mod_フォルダ構造 = New Model_フォルダ構造
            Dim str金入りPDFフォルダパス = mod_フォルダ構造.get発注者_フォルダパス(haccyusya)

            Dim str金入りFileName As String = "金入_*"

            Dim lstPath基本 As New List(Of String)
            lstPath基本.Add(str金入りPDFフォルダパス)
            If bln社内 Then
                ' The 社内 tree has the same layout, with "\PDF\" replaced by "\PDF_社内\".
                lstPath基本.Add(str金入りPDFフォルダパス.Replace("\PDF\", "\PDF_社内\"))
            End If


            Dim enc = System.Text.Encoding.GetEncoding("shift_jis")
            Dim ci = System.Globalization.CultureInfo.CurrentCulture.CompareInfo

            For Each strPath基本 In lstPath基本
                Dim arr金入PDFFile = New String() {}
                ' The file list is cached in 金入_ファイルリスト.txt in the base folder. Once written, it
                ' is reused as is, so files added later are not listed until that cache file is
                ' removed.
                If IO.File.Exists(strPath基本 & "\金入_ファイルリスト.txt") Then
                    arr金入PDFFile = IO.File.ReadAllLines(strPath基本 & "\金入_ファイルリスト.txt", enc)
                Else
                    If IO.Directory.Exists(strPath基本) Then
                        arr金入PDFFile = System.IO.Directory.GetFiles(strPath基本, str金入りFileName, System.IO.SearchOption.AllDirectories)
                        IO.File.WriteAllLines(strPath基本 & "\金入_ファイルリスト.txt", arr金入PDFFile, enc)
                    End If
                End If

                '対象の日付のフォルダに限定する
                Dim lst金入りFile As New List(Of String)
                ' 部局 and 工種 narrow the search by lengthening the path prefix that each listed file
                ' must start with.
                If Not String.IsNullOrWhiteSpace(部局) Then
                    strPath基本 = strPath基本 & "\" & 部局
                End If
                If Not String.IsNullOrWhiteSpace(工種) Then
                    strPath基本 = strPath基本 & "\" & 工種
                End If

                ' DateTime parameters left at their default fall before the cutoff literal and
                ' count as unset. Both unset gives the last three years up to now; only a start
                ' gives start plus three years; only an end gives end minus three years.
                Dim dt単価開始 As DateTime = tankatekiyoubi_start
                Dim dt単価終了 As DateTime = tankatekiyoubi_end
                If dt単価開始 <= #1/1/2000# And dt単価終了 <= #1/1/2000# Then
                    dt単価開始 = Now.Date.AddYears(-3)
                    dt単価終了 = Now
                Else
                    If dt単価開始 > #1/1/2000# And dt単価終了 <= #1/1/2000# Then
                        dt単価終了 = dt単価開始.AddYears(3)
                    End If
                    If dt単価開始 <= #1/1/2000# And dt単価終了 > #1/1/2000# Then
                        dt単価開始 = dt単価終了.AddYears(-3)
                    End If
                End If

                If arr金入PDFFile.Count > 0 Then
                    Dim wkFile As New File
                    For Each strfull金入PDFFilePath In arr金入PDFFile
                        If strfull金入PDFFilePath.StartsWith(strPath基本, StringComparison.OrdinalIgnoreCase) Then
                            'ok
                            Dim arrフォルダfullPathFolderName = System.IO.Path.GetFileName(System.IO.Path.GetDirectoryName(strfull金入PDFFilePath)).Split("_")
                            If arrフォルダfullPathFolderName.Length > 2 Then
                                If arrフォルダfullPathFolderName(1).Length = 5 Then
                                    Dim tankaDate As DateTime = wkFile.conv和暦ToDate(arrフォルダfullPathFolderName(1))
                                    If dt単価開始 <= tankaDate AndAlso tankaDate <= dt単価終了 Then

                                        If Not String.IsNullOrWhiteSpace(searchWord) Then
                                            '指定あり
                                            If Not System.IO.Path.GetFileName(strfull金入PDFFilePath) Like "金入_*" Then
                                                'コメントデータ
                                                Continue For
                                            End If

                                            ' The match ignores case and full/half width, so a
                                            ' half-width search word finds a full-width name.
                                            If ci.IndexOf(System.IO.Path.GetFileName(strfull金入PDFFilePath), searchWord, System.Globalization.CompareOptions.IgnoreWidth Or System.Globalization.CompareOptions.IgnoreCase) <= -1 Then
                                                Continue For
                                            End If
                                        End If


                                        lst金入りFile.Add(strfull金入PDFFilePath)
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If

                If lst金入りFile.Count > 0 Then
                    For Each str金入りFilePath In lst金入りFile

                        Dim fileName_wkNOext = System.IO.Path.GetFileNameWithoutExtension(str金入りFilePath).Substring(3)
                        ' Documents are matched on file name without the three-character prefix. A
                        ' document already found through the index, in either version, is
                        ' therefore not listed twice.
                        If retList.Where(Function(c) Not String.IsNullOrWhiteSpace(c.ファイル名) AndAlso System.IO.Path.GetFileNameWithoutExtension(c.ファイル名).Substring(3) = fileName_wkNOext).FirstOrDefault Is Nothing Then
                            Dim newRow = setNewRow_PDFFile(str金入りFilePath, strPDFフォルダルートパス, strPDFフォルダURL, haccyusya, bln社内)
                            newRow.ページ番号_金入 = "表示"
                            retList.Add(newRow)
                        End If
                    Next
                End If

            Next

            ' An empty result gets the placeholder row only when the search word is blank; with a
            ' search word, an empty list is returned.
            If retList.Count < 1 AndAlso String.IsNullOrWhiteSpace(searchWord) Then
                Dim row = New Row_PDFFile
                row.ファイル名 = ""
                row.ページ番号 = 0
                retList.Add(row)

            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Turns the date into a year-folder name by replacing a leading 平成 with "H" or 令和 with "R" in
    ''' the Date_Time result. It returns the index of the folder with that name. When none matches,
    ''' it returns 0 if bln開始_終了 is True and the last index otherwise.
    ''' </summary>
    Private Function get年度フォルダIndex(arr全年度フォルダ As String(), 日付 As DateTime, bln開始_終了 As Boolean) As Integer
        Dim str年度フォルダ名 As String = New FenleTra.Common.ObraNex.ObraNex().Date_Time("四月始和暦年度", 日付)
        Dim str値 As String = ""
        If str年度フォルダ名.StartsWith("平成") Then
            str値 = str値 & "H" & str年度フォルダ名.Substring(2)
        ElseIf str年度フォルダ名.StartsWith("令和") Then
            str値 = str値 & "R" & str年度フォルダ名.Substring(2)
        End If

        For f0 = 0 To arr全年度フォルダ.Count - 1
            If System.IO.Path.GetFileName(arr全年度フォルダ(f0)) = str値 Then
                Return f0
            End If
        Next

        If bln開始_終了 Then
            Return 0
        Else
            Return arr全年度フォルダ.Count - 1
        End If

    End Function
    ''' <summary>
    ''' Builds a row from a file path. It maps the server source roots to the web root and keeps the
    ''' path only if one of the "/"-separated 発注者 names appears as a whole folder name in it. It
    ''' then reads 工事名 and 単価適用日 from the parent folder name. A path that fails the 発注者 check, or is
    ''' not a 金抜_/金入_ file, gives an empty row.
    ''' </summary>
    Private Function setNewRow_PDFFile(str金抜きPDFファイルパス As String, strPDFフォルダ_wwwroot_ルートパス As String, strPDFフォルダURL As String, haccyusya As String, bln社内 As Boolean) As Row_PDFFile
        Dim retRow As New Row_PDFFile

        Try
            Dim str金抜きPDFURL As String
            ' Both the C: and D: source roots map to the same web root; paths under neither are
            ' kept as given.
            retRow.フルパス = str金抜きPDFファイルパス.Replace("C:\LANDERA\PDF_セキュリティ無し\", strPDFフォルダ_wwwroot_ルートパス)
            retRow.フルパス = retRow.フルパス.Replace("D:\LANDERA\PDF_セキュリティ無し\", strPDFフォルダ_wwwroot_ルートパス)

            If Not String.IsNullOrEmpty(haccyusya) Then
                Dim chk As Boolean = False
                ' haccyusya may hold several names separated by "/"; finding any one of them as a
                ' folder in the path is enough.
                For Each fha In Split(haccyusya, "/")
                    If retRow.フルパス.Contains(System.IO.Path.DirectorySeparatorChar & fha & System.IO.Path.DirectorySeparatorChar) Then
                        '含む
                        chk = True
                        Exit For
                    End If
                Next
                If Not chk Then
                    Return New Row_PDFFile
                End If
            End If

            retRow.ファイル名 = System.IO.Path.GetFileName(str金抜きPDFファイルパス)

            If retRow.ファイル名.StartsWith("金抜_") Or retRow.ファイル名.StartsWith("金入_") Then

                ' The parent folder is read as parts joined by "_": part 1 is the date code, and
                ' parts 3 onward form 工事名. For example, "a_R0504_b_橋梁_補修" gives 工事名 "橋梁_補修" and
                ' 単価適用日 "令和05年04月". Folders with fewer than four parts leave both empty.
                Dim fstr工事名 As String() = System.IO.Path.GetFileName(System.IO.Path.GetDirectoryName(retRow.フルパス)).Split("_")
                If fstr工事名.Length >= 4 Then
                    For index改 = 3 To fstr工事名.Length - 1
                        Dim sp As String
                        If index改 = 3 Then
                            sp = ""
                        Else
                            sp = "_"
                        End If
                        retRow.工事名 &= sp & fstr工事名(index改)
                    Next

                    '単価適用日(フォルダ名取得）
                    Dim str単価適用日 As String = fstr工事名(1)

                    If str単価適用日.Length = 5 Then
                        Select Case str単価適用日.Substring(0, 1)
                            Case "H"
                                retRow.単価適用日 = "平成"
                            Case "R"
                                retRow.単価適用日 = "令和"
                        End Select
                        retRow.単価適用日 &= str単価適用日.Substring(1, 2) & "年" & str単価適用日.Substring(3, 2) & "月"

                    End If

                End If

                str金抜きPDFURL = retRow.フルパス.Replace(strPDFフォルダ_wwwroot_ルートパス, strPDFフォルダURL)

                If bln社内 AndAlso str金抜きPDFURL.Contains("_社内") Then
                    ' The plain root replacement does not match "PDF_社内\", so 社内 files need this
                    ' second mapping from the 社内 folder to the 社内 URL.
                    str金抜きPDFURL = str金抜きPDFURL.Replace(strPDFフォルダ_wwwroot_ルートパス.TrimEnd("\") & "_社内\", strPDFフォルダURL.TrimEnd("/") & "_社内/")
                End If

                str金抜きPDFURL = str金抜きPDFURL.Replace("\", "/")

                ' The 金抜_ URL goes to url and the 金入_ URL to url_金入, which the merge in
                ' sin_search_HKWeb relies on.
                If retRow.ファイル名.StartsWith("金抜_") Then
                    retRow.url = str金抜きPDFURL
                Else
                    retRow.url_金入 = str金抜きPDFURL
                End If

                If bln社内 AndAlso
                    Not String.IsNullOrWhiteSpace(str金抜きPDFURL) AndAlso
                    str金抜きPDFURL.Contains("_社内/") Then

                    retRow.社内 = True
                End If

                If IO.File.Exists(retRow.フルパス) Then
                    ' Other files in the same folder, excluding 金入_/金抜_ files and Thumbs.db, are
                    ' recorded as URLs, each followed by "|".
                    For Each ffile In System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(retRow.フルパス))
                        Dim fname = System.IO.Path.GetFileName(ffile)
                        If Not (fname.Contains("金入_") Or fname.Contains("金抜_") Or fname = "Thumbs.db") Then
                            retRow.フォルダ内ファイル &= ffile.Replace(strPDFフォルダ_wwwroot_ルートパス, strPDFフォルダURL) & "|"
                            retRow.フォルダ内ファイル = retRow.フォルダ内ファイル.Replace("\", "/")
                        End If
                    Next
                End If
                Return retRow
            Else
                'コメントデータ
                Return New Row_PDFFile
            End If

        Catch ex As Exception
            retRow.フルパス = ""
            retRow.ファイル名 = ex.ToString
            Throw New ApplicationException(ex.Message)
        End Try


    End Function

    ''' <summary>
    '''　PDFの起動
    ''' </summary>
    ''' <param name="ファイルパス_ファイル名">フルパス。フォルダー名、ファイル名</param>
    ''' <param name="intページ番号">ページ番号</param>
    ''' <returns></returns>
    Public Function Disp_File(ファイルパス_ファイル名 As String, intページ番号 As Integer) As String

        ' Returns "" when the file was opened and a message otherwise. Only names ending in ".pdf"
        ' or ".PDF" open in the PDF viewer at the given page. checkInstall(32) supplies the viewer
        ' path, and an empty path gives the not-installed message. Other files, including other
        ' casings of .pdf, open with their shell association.
        Try
            If System.IO.File.Exists(ファイルパス_ファイル名) Then

                If ファイルパス_ファイル名.EndsWith(".pdf") Or ファイルパス_ファイル名.EndsWith(".PDF") Then
                    Dim strTargetFile As String = ファイルパス_ファイル名
                    Dim sRead2 = New FenleTra.Common.Configuration.Install.Adobe_Reader_Acrobat
                    Dim Adobe_Reader_Acrobat_pass As String = sRead2.checkInstall(32)
                    If Adobe_Reader_Acrobat_pass = "" Then
                        Return "Adobe ReaderまたはAcrobatがインストールされていないため、PDFを表示できません。"
                    Else
                        '32bit
                        CreateObject("WScript.Shell").Exec(Adobe_Reader_Acrobat_pass & " /n /A ""page=" & intページ番号 & " messages=0=OpenActions"" """ & strTargetFile)
                        Dim drv = New LANDERA.Common.DownLoad_SecurityPDF
                    End If
                Else
                    System.Diagnostics.Process.Start(ファイルパス_ファイル名)
                End If

            Else
                Return ファイルパス_ファイル名 & " は存在しません。"
            End If
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' フォルダータブを表示する
    ''' </summary>
    ''' <param name="strファイルパス"></param>
    ''' <returns></returns>
    Public Function Disp_Folder(strファイルパス As String) As Boolean
        ' Returns False only when the Explorer process cannot be started.
        Try

            '"/n,"を指定すれば, 1つのウィンドウで開く 
            System.Diagnostics.Process.Start("EXPLORER.EXE", "/n, " & strファイルパス)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 検索結果の絞り込み
    ''' </summary>
    ''' <param name="pdfList">検索結果</param>
    ''' <param name="str検索_フォルダー名">絞り込み。半角スペース区切り。and検索</param>
    ''' <param name="str検索_ファイル名">絞り込み。半角スペース区切り。and検索</param>
    ''' <returns>絞り込み後のlist</returns>
    Public Function Set_pdfList(ByRef pdfList As List(Of Model.PDFFile_Model), str検索_フォルダー名 As String, str検索_ファイル名 As String) As List(Of Model.PDFFile_Model)
        ' Keeps rows with a non-blank ファイル名 whose name and folder contain every space-separated
        ' term. Both sides are converted to full width first, so half- and full-width input match.
        ' The kept rows are new models, with ファイル名 set to the parent folder plus base name and 属性
        ' set to the extension. Any exception returns the original list unfiltered.
        Try
            Dim newPdfList As New List(Of Model.PDFFile_Model)
            For Each pdf In pdfList
                If pdf.ファイル名 IsNot Nothing AndAlso Trim(pdf.ファイル名) <> "" Then

                    Dim f As String = pdf.フルパス
                    ' strFolder is the full path with the last segment's text removed, e.g.
                    ' "D:\x\y\a.pdf" gives "D:\x\y\".
                    Dim strFolder As String = Replace(f, Split(f, "\")(Split(f, "\").Count - 1), "")
                    Dim ss = Split(f, "\")


                    Dim strFileName1 As String = ""

                    If ss.Count > 2 Then
                        ' strFileName1 keeps the last two segments, e.g. "y\a.pdf". It is then
                        ' split on ".", so "y\a" becomes the name and "pdf" the 属性; with more
                        ' dots, only the first two parts are used.
                        strFileName1 = ss(ss.Count - 2) & "\" & ss(ss.Count - 1)
                    Else
                        If ss.Count > 1 Then
                            strFileName1 = ss(ss.Count - 1)
                        Else
                            strFileName1 = ""
                        End If
                    End If


                    Dim str屬性 As String = ""

                    Dim ssp = Split(strFileName1, ".")

                    If ssp.Count > 1 Then
                        str屬性 = ssp(1)
                        strFileName1 = ssp(0)
                    Else
                        str屬性 = ""
                    End If

                    ss = Split(str検索_ファイル名, " ")
                    Dim gg As Integer = 0
                    For Each c As String In ss
                        ' An empty filter string matches everything. The check sits inside the
                        ' loop because splitting "" still yields one empty item.
                        If str検索_ファイル名 <> "" Then
                            If Not StrConv(strFileName1, VbStrConv.Wide).Contains(StrConv(c, VbStrConv.Wide)) Then
                                gg = 1
                                Exit For
                            End If
                        End If
                    Next

                    If gg = 1 Then Continue For

                    ss = Split(str検索_フォルダー名, " ")
                    gg = 0
                    For Each c As String In ss
                        If str検索_フォルダー名 <> "" Then
                            If Not StrConv(strFolder, VbStrConv.Wide).Contains(StrConv(c, VbStrConv.Wide)) Then
                                gg = 1
                                Exit For
                            End If
                        End If
                    Next

                    If gg = 1 Then Continue For

                    Dim pDFFile_Model2 = New Model.PDFFile_Model
                    pDFFile_Model2.属性 = str屬性
                    pDFFile_Model2.フルパス = f
                    pDFFile_Model2.ファイル名 = strFileName1
                    pDFFile_Model2.ページ番号 = pdf.ページ番号

                    newPdfList.Add(pDFFile_Model2)
                End If
            Next
            Return newPdfList

        Catch ex As Exception
            Return pdfList
        End Try
    End Function

End Class
