Imports FenleTra.Common.ObraNex
Imports IdrEngine
Imports DalvoNor.Model.画像PDFConv

''' <summary>
''' 画像PDFの文字認識。頁画像毎に帳票定義（帳票判定のキーワード）を判定し、定義の文字領域と表の各セルを認識して、
''' 頁毎のテキスト &lt;PDF名&gt;_page&lt;N&gt;.txt（key=value; の行、shift_jis）を出力フォルダへ書き出す。
''' 数値の列で数値でない物、二重認識で結果が異なる物は誤認識リストに加える。
''' </summary>
Public Class ViewMode_画像PDF_OCR
    Private _skData As New DalviLin
    Private _vm As New DORVEVIA.IMPDFConv.ViewModel_画像PDF
    Private _set帳票定義 As New set帳票定義
    ''' <summary>
    ''' The engine is created anew on each ThreadPoolCallBack from the manager's langId. 認識 uses it
    ''' for every rectangle, both for form detection and for reading.
    ''' </summary>
    Private _engine As Engine
    ''' <summary>
    ''' This is the page being read. It is the bitmap of the Using block in ThreadPoolCallBack and
    ''' is disposed when that block ends, so 認識 may only run inside the block.
    ''' </summary>
    Private _image As Bitmap
    ''' <summary>
    ''' The dictionary is loaded once per callback, and 認識結果整形 applies it to every reading of every
    ''' page.
    ''' </summary>
    Private _dic誤認識辞書 As Dictionary(Of String, String)
    Private _str発注者 As String
    ''' <summary>
    ''' This holds the text lines of the current page. It is reset for each image and written to
    ''' that image's .txt file.
    ''' </summary>
    Private _lst行 As List(Of String)
    'エクセル変換が数える行番号（見出しと判る表のタイトル行は数えない）
    Private _int行番号 As Integer

    ''' <summary> OCRエンジンがこのコンピュータで動作しない時は、メッセージを出して終了する </summary>
    Public Sub OCR_対応CPUチェック()
        If Not EngineFactory.IsSupportedCPU() Then
            MessageBox.Show("このコンピュータは文字認識に対応していません。終了します。")
            ' Environment.Exit ends the whole process with exit code 1, not just this thread.
            Environment.Exit(1)
        End If
    End Sub

    Public Sub ThreadPoolCallBack(ByVal threadManager As ViewModel_ThreadManager)
        _engine = EngineFactory.CreateEngine(threadManager.langId)
        _str発注者 = threadManager.str発注者
        Dim strMes As String = ""
        ' The file dictionary beside the program is read together with the system dictionary of
        ' this 発注者, once for all images of the run.
        _dic誤認識辞書 = _set帳票定義.set誤認識辞書読込_FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "H2.IMDic.txt"),
                                                               _set帳票定義.set誤認識辞書_システム(_str発注者), strMes)
        For Each strImage As String In threadManager.images
            Dim strFolder As String = threadManager.outputFolder
            ' Without an output folder, each .txt is written beside its own image.
            If String.IsNullOrWhiteSpace(strFolder) Then strFolder = IO.Path.GetDirectoryName(strImage)
            '中止の指示
            If _vm.Application終了(strFolder) Then Exit For
            Dim strPage As String = IO.Path.GetFileNameWithoutExtension(strImage)
            ' The text after the last "_page" is the page number. For example, "a_page2_page12"
            ' gives "12". Text that is not numeric gives page 0 below.
            strPage = strPage.Substring(strPage.LastIndexOf("_page", StringComparison.OrdinalIgnoreCase) + "_page".Length)
            _lst行 = New List(Of String)
            _int行番号 = 0
            Using image As New Bitmap(strImage)
                _image = image
                ' Only the first matching definition is used. When none matches, the page's .txt
                ' is still written, but it is empty.
                Dim 帳票定義 As H2_帳票定義Class = get帳票定義(threadManager.全帳票定義)
                If 帳票定義 IsNot Nothing Then 帳票認識(帳票定義, If(IsNumeric(strPage), CInt(strPage), 0), threadManager.lstH2_誤認識リスト)
            End Using
            IO.File.WriteAllLines(IO.Path.Combine(strFolder, IO.Path.GetFileNameWithoutExtension(strImage) & ".txt"), _lst行, System.Text.Encoding.GetEncoding("shift_jis"))
            ' imageNo counts the images finished, including those where no definition matched.
            threadManager.imageNo += 1
        Next
        threadManager.ThreadFinished()
    End Sub

    ''' <summary> 発注者の帳票定義から、帳票判定のキーワードが全て判定領域にある最初の定義を返す </summary>
    Private Function get帳票定義(全帳票定義 As H2_全帳票定義Class) As H2_帳票定義Class
        ' Readings are cached by rectangle, so an area shared by several definitions is sent to
        ' the engine only once per page.
        Dim dic認識済 As New Dictionary(Of String, String)
        For Each 帳票定義 In 全帳票定義.lst帳票定義
            ' The match on 発注者 uses Contains, so a definition whose 発注者 string lists several
            ' authorities applies to each of them. Definitions without 帳票判定 are skipped.
            If 帳票定義.発注者 Is Nothing OrElse Not 帳票定義.発注者.Contains(_str発注者) OrElse 帳票定義.lst帳票判定 Is Nothing Then Continue For
            Dim bln一致 As Boolean = True
            For Each 帳票判定 In 帳票定義.lst帳票判定
                Dim 座標 = 帳票判定.座標
                Dim strKey As String = 座標.x & "," & 座標.x1 & "," & 座標.y & "," & 座標.y1
                ' The area is read with class 0 and no defined characters. Blanks are removed and
                ' the text is widened to full-width, so half-width and full-width input compare
                ' alike.
                If Not dic認識済.ContainsKey(strKey) Then dic認識済(strKey) = StrConv(_vm.空白除去(認識(座標, 0, "").Text), VbStrConv.Wide)
                Dim str認識 As String = dic認識済(strKey)
                ' The keywords are alternatives split by "|", and one hit is enough: "A|B" matches
                ' either. "一致" needs the whole area to equal the keyword; otherwise containing it
                ' suffices. An empty alternative never matches.
                bln一致 = Split(帳票判定.キーワード, "|").Any(Function(strキーワード) strキーワード <> "" AndAlso
                    If(帳票判定.キーワード一致 = "一致", str認識 = StrConv(strキーワード, VbStrConv.Wide), str認識.Contains(StrConv(strキーワード, VbStrConv.Wide))))
                ' Every 帳票判定 must match. An empty lst帳票判定 leaves bln一致 True, so such a definition
                ' accepts any page.
                If Not bln一致 Then Exit For
            Next
            If bln一致 Then Return 帳票定義
        Next
        Return Nothing
    End Function

    ''' <summary> 文字領域と表を上から順に認識してテキスト行にする </summary>
    Private Sub 帳票認識(帳票定義 As H2_帳票定義Class, intPageNo As Integer, lst誤認識 As List(Of H2_誤認識リスト))
        ' Only the first table is used, and only when it has an area.
        Dim 表 As H2_表Class = If(帳票定義.lst表 Is Nothing OrElse 帳票定義.lst表.Count = 0 OrElse 帳票定義.lst表(0).領域座標 Is Nothing, Nothing, 帳票定義.lst表(0))
        ' Text areas are sorted by top edge. Those above the table's top are output before the
        ' table and the rest after it, so the line order follows the page from top to bottom.
        Dim lst文字 = If(帳票定義.lst文字, New List(Of H2_文字Class)).OrderBy(Function(文字) 文字.領域座標.y).ToList
        For Each 文字 In lst文字.Where(Function(w) 表 Is Nothing OrElse w.領域座標.y < 表.領域座標.y)
            文字認識(帳票定義, 文字, intPageNo, lst誤認識)
        Next
        If 表 IsNot Nothing Then 表認識(帳票定義, 表, intPageNo, lst誤認識)
        For Each 文字 In lst文字.Where(Function(w) 表 IsNot Nothing AndAlso w.領域座標.y >= 表.領域座標.y)
            文字認識(帳票定義, 文字, intPageNo, lst誤認識)
        Next
    End Sub

    Private Sub 文字認識(帳票定義 As H2_帳票定義Class, 文字 As H2_文字Class, intPageNo As Integer, lst誤認識 As List(Of H2_誤認識リスト))
        ' Nothing is passed for the second reading, so a text area is never flagged 確認.
        Dim str認識 As String = セル認識(文字.領域座標, 文字.認識文字種, 文字.改行, 0, Nothing)
        If str認識 <> "" Then 行追加(帳票定義, "文字", 文字.名称, 0, 0, str認識, Nothing, 文字.領域座標, 文字.コード識別キーワード, 文字.認識文字種, intPageNo, lst誤認識)
    End Sub

    ''' <summary> タイトル行（row=0, col=0）と、明細の各行・各列のセル（row=1～, col=列-1）を認識する </summary>
    Private Sub 表認識(帳票定義 As H2_帳票定義Class, 表 As H2_表Class, intPageNo As Integer, lst誤認識 As List(Of H2_誤認識リスト))
        ' The title band starts at the table top and is タイトル行高さ × タイトル行数 tall. For example, y=100,
        ' height 20 and 2 rows give y1=140.
        Dim タイトル座標 As New H2_座標Class With {.x = 表.領域座標.x, .x1 = 表.領域座標.x1, .y = 表.領域座標.y, .y1 = 表.領域座標.y + 表.タイトル行高さ * 表.タイトル行数}
        Dim strタイトル As String = セル認識(タイトル座標, Nothing, "削除", 0, Nothing)
        If strタイトル <> "" Then 行追加(帳票定義, "表", "", 0, 0, strタイトル, Nothing, タイトル座標, "", Nothing, intPageNo, lst誤認識)
        ' When the title contains the title-column keyword, the title line is not counted in
        ' _int行番号.
        If StrConv(_vm.空白除去(strタイトル), VbStrConv.Wide).Contains(StrConv(表.タイトル列キーワード, VbStrConv.Wide)) Then _int行番号 -= 1
        If 表.lst列 Is Nothing Then Exit Sub
        ' Each detail row reuses the column areas, shifted down by 明細行高さ per row.
        For int明細 As Integer = 0 To 表.明細行数 - 1
            For Each 列 In 表.lst列
                If 列.領域座標 Is Nothing Then Continue For
                Dim 座標 As New H2_座標Class With {.x = 列.領域座標.x, .x1 = 列.領域座標.x1,
                    .y = 列.領域座標.y + int明細 * 表.明細行高さ, .y1 = 列.領域座標.y1 + int明細 * 表.明細行高さ}
                Dim str認識２ As String = Nothing
                Dim str認識 As String = セル認識(座標, 列.認識文字種, 列.改行, 列.先頭空白文字数判定, str認識２)
                If str認識 = "" Then Continue For
                ' Both counts are clamped to at least 1. For example, 2 title rows, 明細当行数 2,
                ' detail index 3 and 列.row 2 give 2 + 6 + 2 − 1 = 9. The column index below is
                ' made zero-based.
                Dim introw As Integer = 表.タイトル行数 + int明細 * Math.Max(表.明細当行数, 1) + Math.Max(列.row, 1) - 1
                行追加(帳票定義, "表", 列.名称, introw, 列.col - 1, str認識, str認識２, 座標, 列.コード識別キーワード, 列.認識文字種, intPageNo, lst誤認識)
            Next
        Next
    End Sub

    ''' <summary>
    ''' 領域を認識文字種で認識し、誤認識辞書で置換する。改行は "[改行]" 指定なら【改行】、それ以外は詰める。
    ''' 先頭空白文字数判定（1文字分の幅）がある時は、字下げを空白で表す。二重認識指定がある時はその文字種で再認識する。
    ''' </summary>
    Private Function セル認識(座標 As H2_座標Class, 認識文字種 As H2_認識文字種Class, str改行 As String, int空白幅 As Integer, ByRef str認識２ As String) As String
        Dim charClass As Integer = 0
        Dim defineChar As String = ""
        ' Without a 認識文字種, the area is read with class 0 and no defined characters.
        If 認識文字種 IsNot Nothing Then _vm.Get認識文字種(charClass, defineChar, 認識文字種)
        Dim result = 認識(座標, charClass, defineChar)
        Dim str認識 As String = 認識結果整形(result.Text, str改行)
        If str認識 = "" Then Return ""
        ' The indent is result.Left divided (integer division) by the one-character width. For
        ' example, 45 \ 20 gives 2 leading spaces.
        If int空白幅 > 0 AndAlso result.Left > 0 Then str認識 = Space(result.Left \ int空白幅) & str認識
        If 認識文字種 IsNot Nothing AndAlso 認識文字種.二重認識指定 <> 0 Then
            ' The second reading uses 二重認識指定 as its character class, together with the first
            ' reading's defined characters.
            str認識２ = 認識結果整形(認識(座標, 認識文字種.二重認識指定, defineChar).Text, str改行)
        End If
        Return str認識
    End Function

    Private Function 認識結果整形(str認識 As String, str改行 As String) As String
        ' Line breaks become 【改行】 only for "[改行]"; otherwise they are removed, so multi-line text
        ' is joined.
        str認識 = _skData.skReplace(str認識, vbCrLf, If(str改行 = "[改行]", "【改行】", ""))
        If str認識.Trim = "" Then Return ""
        Return _set帳票定義.認識結果置換_分割(_str発注者, str認識, _dic誤認識辞書)
    End Function

    Private Function 認識(座標 As H2_座標Class, charClass As Integer, defineChar As String) As RecognizeResult
        ' The engine takes position and size, so the width and height come from the corner
        ' coordinates.
        Return _engine.Recognize(_image, New Rectangle(座標.x, 座標.y, 座標.x1 - 座標.x, 座標.y1 - 座標.y), charClass, defineChar)
    End Function

    ''' <summary>
    ''' テキスト行を加える。数字だけの文字種で数値でない物は「数値」、二重認識の結果が異なる物は「確認」として誤認識リストに加える。
    ''' </summary>
    Private Sub 行追加(帳票定義 As H2_帳票定義Class, str領域属性 As String, str項目名 As String, introw As Integer, intcol As Integer,
                    str認識 As String, str認識２ As String, 座標 As H2_座標Class, strコード識別キーワード As String, 認識文字種 As H2_認識文字種Class,
                    intPageNo As Integer, lst誤認識 As List(Of H2_誤認識リスト))
        Dim str区分 As String = ""
        ' Blanks and commas are removed before the numeric test, so "1, 234" tests as "1234".
        Dim str数値 As String = _skData.skReplace(_vm.空白除去(str認識), ",", "")
        ' A reading is flagged 数値 only when 数字 is the sole script enabled among those listed.
        If 認識文字種 IsNot Nothing AndAlso 認識文字種.数字 AndAlso Not (認識文字種.漢字1種 OrElse 認識文字種.漢字2種 OrElse 認識文字種.ひらがな OrElse 認識文字種.カタカナ OrElse 認識文字種.アルファベット) _
            AndAlso Not IsNumeric(str数値) Then
            str区分 = "数値"
        ElseIf str認識２ IsNot Nothing AndAlso _vm.空白除去(str認識２) <> _vm.空白除去(str認識) Then
            str区分 = "確認"
        End If
        If str区分 <> "" Then
            ' テキストデータ行番号 is the index this line gets in _lst行 (as adjusted for the title), because
            ' the counter is raised only after the line is added. 【改行】 is written back as [改行] for
            ' the list.
            lst誤認識.Add(New H2_誤認識リスト With {.帳票名 = 帳票定義.帳票名, .区分 = str区分, .PageNo = intPageNo, .テキストデータ行番号 = _int行番号,
                .定義区分 = 帳票定義.定義区分, .項目名 = str項目名, .領域属性 = str領域属性, .座標 = 座標,
                .認識文字列１ = _skData.skReplace(str認識, "【改行】", "[改行]"), .認識文字列２ = _skData.skReplace(str認識２, "【改行】", "[改行]"),
                .採用文字列 = _skData.skReplace(str認識, "【改行】", "[改行]"), .誤認識文字列 = "", .置換候補 = "", .訂正文字列 = "", .行情報 = ""})
        End If
        ' Each line is a set of key=value pairs, each ending in ";". The text is passed through
        ' KeywordHenkanToWord before it is written.
        _lst行.Add("帳票名=" & 帳票定義.帳票名 & ";定義区分=" & 帳票定義.定義区分 & ";領域属性=" & str領域属性 & ";領域属性字種=" & str項目名 &
                  ";row=" & introw & ";col=" & intcol & ";x=" & 座標.x & ";x1=" & 座標.x1 & ";y=" & 座標.y & ";y1=" & 座標.y1 &
                  ";コード識別キーワード=" & strコード識別キーワード & ";text=" & _skData.KeywordHenkanToWord(str認識) & ";")
        _int行番号 += 1
    End Sub
End Class
