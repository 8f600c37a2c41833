' Builds the recognition definitions for three specific forms and provides the shared helpers
' those definitions and the OCR post-processing rely on. Each form builder fills the passed 帳票定義
' in place: its name, orderer and category, the keyword plus page region used to identify the
' form, any free-text fields, and one table with its column layout and allowed character sets.
' Each builder then hands the result to 罫線行間, which derives a table-wide ruled-line spacing from
' the columns. The remaining functions parse coordinate lists from key=value text, and build,
' apply, load and save a misrecognition dictionary whose keys are compared in full-width uppercase
' form.
Imports DalvoNor.Model.共通

Namespace 画像PDFConv
Partial Public Class set帳票定義

    ''' <summary>
    ''' Fills the supplied definition object and returns that same object, so the caller's instance
    ''' is modified too. The table has 2 title rows, 12 detail rows of one line each and a declared
    ''' width of 11 columns, of which seven are described below.
    ''' </summary>
    Private Function 東京都水道_管弁類材料内訳書(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        Try

            帳票定義.帳票名 = "東京都水道_管弁類材料内訳表"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "単価表"

            '帳票判定取得
            Dim H2_帳票判定 As New H2_帳票判定Class
            ' The form is identified by this keyword inside the region below; "含む" is the match
            ' mode passed along, whereas the 前橋市 form uses "一致".
            H2_帳票判定.キーワード = "管弁類材料内訳書"
            H2_帳票判定.キーワード一致 = "含む"
            Dim H2_座標 As New H2_座標Class
            ' set座標 orders each pair, so (1310, 2178, 255, 343) gives x 1310 to 2178 and y 255 to
            ' 343 unchanged because both pairs are already ascending.
            H2_座標 = set座標(1310, 2178, 255, 343)
            H2_帳票判定.座標 = H2_座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(H2_帳票判定)

            ' The character-set flags passed to set認識文字種 are, in order: 漢字1種, 漢字2種, ひらがな, カタカナ,
            ' アルファベット, 数字, シンボル, then the priority characters and the 二重認識指定 value.
            Dim o_認識文字種 As New H2_認識文字種Class
            Dim lst文字 As New List(Of H2_文字Class)
            Dim x As New H2_文字Class
            x = New H2_文字Class
            x.名称 = "表名"
            ' The title field reads the same region that is used to identify the form.
            H2_座標 = set座標(1310, 2178, 255, 343)
            x.領域座標 = H2_座標
            x.識別キーワード = ""
            x.コード識別キーワード = ""
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            x.認識文字種 = o_認識文字種
            lst文字.Add(x)

            帳票定義.lst文字 = lst文字


            ' タイトル列キーワード names the title of the first column, "名称", which is defined below with
            ' col 1.
            Dim H2_表 As New H2_表Class

            H2_表.タイトル列キーワード = "名称"
            H2_表.タイトル行数 = 2
            H2_表.明細当行数 = 1
            H2_表.明細行数 = 12
            H2_表.明細列数 = 11
            H2_表.識別キーワード = ""
            H2_表.コード識別キーワード = ""

            Dim H2_表_行 As New H2_表_行Class

            ' A single row definition whose columns start at position 1, matching 明細当行数 = 1.
            H2_表.lst行 = New List(Of H2_表_行Class)
            H2_表_行.列開始位置 = 1
            H2_表.lst行.Add(H2_表_行)

            H2_表.lst列 = New List(Of H2_表_列Class)

            Dim H2_表_列 As New H2_表_列Class
            H2_表_列.名称 = "名称"
            H2_表_列.タイトル名 = "名　称　"
            H2_表_列.row = 1
            H2_表_列.col = 1
            ' Text columns pass "[改行]" as their line-break handling, while the unit and numeric
            ' columns below pass "削除".
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = New H2_認識文字種Class
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            ' This column never sets 先頭空白文字数判定, so it keeps whatever default the column class
            ' gives it, unlike every other column in this table.
            H2_表_列.名称 = "形状"
            H2_表_列.タイトル名 = "形　状"
            H2_表_列.row = 1
            H2_表_列.col = 2
            H2_表_列.改行 = "[改行]"
            H2_表_列.罫線行間 = 1
            o_認識文字種 = New H2_認識文字種Class
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "単位"
            H2_表_列.タイトル名 = "単　位"
            H2_表_列.row = 1
            H2_表_列.col = 3
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "単価"
            H2_表_列.タイトル名 = "単　価"
            H2_表_列.row = 1
            H2_表_列.col = 4
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            ' Numeric columns allow only digits, plus the priority characters minus, plus, period,
            ' comma, parentheses and percent.
            o_認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "数量"
            H2_表_列.タイトル名 = "数　量"
            H2_表_列.row = 1
            H2_表_列.col = 5
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            ' Same numeric set as 単価 and 金額, but with a non-zero 二重認識指定 value; the other numeric
            ' columns pass 0.
            o_認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "金額"
            H2_表_列.タイトル名 = "金　額"
            H2_表_列.row = 1
            H2_表_列.col = 6
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "摘要"
            H2_表_列.タイトル名 = "摘　要"
            H2_表_列.row = 1
            ' The remarks are read from source column 8 but given output column 7 through col_出力;
            ' source column 7 has no entry in this list.
            H2_表_列.col = 8
            H2_表_列.col_出力 = 7
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種   '認識種指定
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(H2_表)


            帳票定義 = 罫線行間(帳票定義)

            ' At this point 罫線行間 has copied the shared column spacing (1 for every column here)
            ' onto the table.
            Return 帳票定義

        Catch ex As Exception
            ' The bare Throw rethrows the original exception, so any failure while building the
            ' definition reaches the caller.
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Same layout and character sets as the 管弁類 builder; only the form name, the identifying
    ''' keyword and the region (1155 to 2367 by 263 to 341) differ.
    ''' </summary>
    Private Function 東京都水道_給水管類材料内訳明細書(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        Try

            帳票定義.帳票名 = "東京都水道_給水管類材料内訳明細書"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "単価表"

            '帳票判定取得
            Dim H2_帳票判定 As New H2_帳票判定Class
            H2_帳票判定.キーワード = "給水管類材料内訳明細書"
            H2_帳票判定.キーワード一致 = "含む"
            Dim H2_座標 As New H2_座標Class
            ' The same region is reused below for the title text field.
            H2_座標 = set座標(1155, 2367, 263, 341)
            H2_帳票判定.座標 = H2_座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(H2_帳票判定)

            Dim o_認識文字種 As New H2_認識文字種Class
            Dim lst文字 As New List(Of H2_文字Class)
            Dim x As New H2_文字Class
            x = New H2_文字Class
            x.名称 = "表名"
            H2_座標 = set座標(1155, 2367, 263, 341)
            x.領域座標 = H2_座標
            x.識別キーワード = ""
            x.コード識別キーワード = ""
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            x.認識文字種 = o_認識文字種
            lst文字.Add(x)

            帳票定義.lst文字 = lst文字

            Dim H2_表 As New H2_表Class

            H2_表.タイトル列キーワード = "名称"
            H2_表.タイトル行数 = 2
            H2_表.明細当行数 = 1
            H2_表.明細行数 = 12
            H2_表.明細列数 = 11
            H2_表.識別キーワード = ""
            H2_表.コード識別キーワード = ""

            Dim H2_表_行 As New H2_表_行Class

            H2_表.lst行 = New List(Of H2_表_行Class)
            H2_表_行.列開始位置 = 1
            H2_表.lst行.Add(H2_表_行)

            H2_表.lst列 = New List(Of H2_表_列Class)

            Dim H2_表_列 As New H2_表_列Class
            H2_表_列.名称 = "名称"
            H2_表_列.タイトル名 = "名　称　"
            H2_表_列.row = 1
            H2_表_列.col = 1
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = New H2_認識文字種Class
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "形状"
            H2_表_列.タイトル名 = "形　状"
            H2_表_列.row = 1
            H2_表_列.col = 2
            H2_表_列.改行 = "[改行]"
            H2_表_列.罫線行間 = 1
            o_認識文字種 = New H2_認識文字種Class
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "単位"
            H2_表_列.タイトル名 = "単　位"
            H2_表_列.row = 1
            H2_表_列.col = 3
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "単価"
            H2_表_列.タイトル名 = "単　価"
            H2_表_列.row = 1
            H2_表_列.col = 4
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "数量"
            H2_表_列.タイトル名 = "数　量"
            H2_表_列.row = 1
            H2_表_列.col = 5
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "金額"
            H2_表_列.タイトル名 = "金　額"
            H2_表_列.row = 1
            H2_表_列.col = 6
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "摘要"
            H2_表_列.タイトル名 = "摘　要"
            H2_表_列.row = 1
            H2_表_列.col = 8
            H2_表_列.col_出力 = 7
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種   '認識種指定
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(H2_表)


            帳票定義 = 罫線行間(帳票定義)

            Return 帳票定義

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' A single table of 8 columns keyed by 単価コード, with one title row and 25 detail rows,
    ''' identified by two keyword checks instead of one.
    ''' </summary>
    Private Function 前橋市_明細表(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        Try

            帳票定義.帳票名 = "前橋市_明細表"
            帳票定義.発注者 = "群馬県"
            帳票定義.定義区分 = "内訳書"

            '帳票判定取得
            Dim H2_帳票判定 As New H2_帳票判定Class

            ' A one-character keyword with "一致" as the match mode; set座標 swaps the reversed x
            ' pair, so (3204, 310, 339, 399) becomes x 310 to 3204, y 339 to 399.
            H2_帳票判定.キーワード = "明"
            H2_帳票判定.キーワード一致 = "一致"
            Dim H2_座標 As New H2_座標Class
            H2_座標 = set座標(3204, 310, 339, 399)
            H2_帳票判定.座標 = H2_座標

            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(H2_帳票判定)


            ' A second identification entry, added after the first, checks for "単価" in the
            ' column-header band.
            H2_帳票判定 = New H2_帳票判定Class

            H2_帳票判定.キーワード = "単価"
            H2_帳票判定.キーワード一致 = "一致"
            H2_座標 = New H2_座標Class
            H2_座標 = set座標(1387, 1637, 421, 465)
            H2_帳票判定.座標 = H2_座標

            帳票定義.lst帳票判定.Add(H2_帳票判定)



            ' タイトル列キーワード matches the first column's タイトル名 "単価コード" defined below.
            Dim H2_表 As New H2_表Class

            H2_表.タイトル列キーワード = "単価コード"
            H2_表.タイトル行数 = 1
            H2_表.明細当行数 = 1
            H2_表.明細行数 = 25
            H2_表.明細列数 = 8
            H2_表.識別キーワード = ""
            H2_表.コード識別キーワード = ""


            Dim o_認識文字種 As New H2_認識文字種Class

            Dim lst文字 As New List(Of H2_文字Class)
            Dim x As New H2_文字Class

            ' Unlike the Tokyo builders, the title field region differs from the identification
            ' regions.
            x.名称 = "帳票タイトル"
            x.領域座標 = set座標(472, 2200, 340, 392)
            x.識別キーワード = ""
            x.コード識別キーワード = ""
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            x.認識文字種 = o_認識文字種
            lst文字.Add(x)

            帳票定義.lst文字 = lst文字


            Dim H2_表_行 As New H2_表_行Class

            H2_表.lst行 = New List(Of H2_表_行Class)
            H2_表_行.列開始位置 = 1
            H2_表.lst行.Add(H2_表_行)

            H2_表.lst列 = New List(Of H2_表_列Class)

            Dim H2_表_列 As New H2_表_列Class
            H2_表_列.名称 = "単価コード"
            H2_表_列.タイトル名 = "単価コード"
            H2_表_列.row = 1
            H2_表_列.col = 1
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = New H2_認識文字種Class
            ' The code column allows alphabet, digits and symbols but no kanji or kana.
            o_認識文字種 = set認識文字種(False, False, False, False, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "名称"
            H2_表_列.タイトル名 = "名称"
            H2_表_列.row = 1
            H2_表_列.col = 2
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            ' Full text set plus one priority character passed to recognition.
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "剪", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "単位"
            H2_表_列.タイトル名 = "単位"
            H2_表_列.row = 1
            H2_表_列.col = 3
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "適用年版"
            H2_表_列.タイトル名 = "適用年版"
            H2_表_列.row = 1
            H2_表_列.col = 4
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            ' The edition column allows alphabet and digits only, with "H" passed as its priority
            ' character.
            o_認識文字種 = set認識文字種(False, False, False, False, True, True, False, "H", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)


            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "単価"
            H2_表_列.タイトル名 = "単価"
            H2_表_列.row = 1
            H2_表_列.col = 5
            H2_表_列.改行 = "削除"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            ' Prices allow digits with comma and period as priority characters, plus the same
            ' non-zero 二重認識指定 value used for quantities in the Tokyo forms.
            o_認識文字種 = set認識文字種(False, False, False, False, False, True, False, ",.", 65540)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "資源区分"
            H2_表_列.タイトル名 = "資源区分"
            H2_表_列.row = 1
            H2_表_列.col = 6
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "管理費区分"
            H2_表_列.タイトル名 = "管理費区分"
            H2_表_列.row = 1
            H2_表_列.col = 7
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            H2_表_列 = New H2_表_列Class
            H2_表_列.名称 = "摘要"
            H2_表_列.タイトル名 = "摘要"
            H2_表_列.row = 1
            ' Here the remarks stay in column 8, and no col_出力 is set.
            H2_表_列.col = 8
            H2_表_列.改行 = "[改行]"
            H2_表_列.先頭空白文字数判定 = 0
            H2_表_列.罫線行間 = 1
            o_認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            H2_表_列.認識文字種 = o_認識文字種   '認識種指定
            H2_表_列.コード識別キーワード = ""
            H2_表.lst列.Add(H2_表_列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(H2_表)

            帳票定義 = 罫線行間(帳票定義)

            Return 帳票定義

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Sets the first table's 罫線行間 to the spacing shared by all its columns, or to -1 when the
    ''' columns disagree; for example columns 1, 1, 2 give -1, while columns all 1 give 1.
    ''' </summary>
    Private Function 罫線行間(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        Try

            ' -1 means no column has been seen yet; -2 marks a mismatch.
            Dim int罫線行間 As Integer = -1

            If Not IsNothing(帳票定義.lst表) Then

                ' Only the first table is examined, so lst表 must hold at least one table when it
                ' is not Nothing; an empty list throws here. With no columns the result stays -1.
                For Each H2_表_列 As H2_表_列Class In 帳票定義.lst表(0).lst列
                    If int罫線行間 = -1 Then
                        int罫線行間 = H2_表_列.罫線行間
                    Else
                        If int罫線行間 <> H2_表_列.罫線行間 Then
                            ' One differing value settles the result, so the scan stops early.
                            int罫線行間 = -2
                            Exit For
                        End If
                    End If

                Next

                ' Both the no-column case (-1) and the mismatch case (-2) are stored as -1.
                If int罫線行間 > -1 Then
                    帳票定義.lst表(0).罫線行間 = int罫線行間
                Else
                    帳票定義.lst表(0).罫線行間 = -1
                End If


            End If


            Return 帳票定義

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Builds a region from two x and two y values given in either order, always storing the
    ''' smaller value in x or y and the larger in x1 or y1; for example (400, 100, 50, 20) gives x
    ''' 100, x1 400, y 20, y1 50.
    ''' </summary>
    Public Function set座標(X As Integer, X1 As Integer, Y As Integer, Y1 As Integer) As H2_座標Class

        Dim H2_座標 As New H2_座標Class

        If X > X1 Then
            H2_座標.x = X1
            H2_座標.x1 = X
        Else
            H2_座標.x = X
            H2_座標.x1 = X1
        End If

        If Y > Y1 Then
            H2_座標.y = Y1
            H2_座標.y1 = Y
        Else
            H2_座標.y = Y
            H2_座標.y1 = Y1
        End If

        Return H2_座標

    End Function

    ''' <summary>
    ''' Packs the nine recognition settings into a new object; every call returns a fresh instance,
    ''' so columns never share one.
    ''' </summary>
    Public Function set認識文字種(ByVal bln漢字1種 As Boolean, ByVal bln漢字2種 As Boolean, ByVal blnひらがな As Boolean, ByVal blnカタカナ As Boolean, ByVal blnアルファベット As Boolean, ByVal bln数字 As Boolean, ByVal blnシンボル As Boolean, ByVal str優先文字指定 As String, ByVal int二重認識指定 As Integer) As H2_認識文字種Class
        Return New H2_認識文字種Class With {
            .漢字1種 = bln漢字1種,
            .漢字2種 = bln漢字2種,
            .ひらがな = blnひらがな,
            .カタカナ = blnカタカナ,
            .アルファベット = blnアルファベット,
            .数字 = bln数字,
            .シンボル = blnシンボル,
            .優先文字指定 = str優先文字指定,
            .二重認識指定 = int二重認識指定
            }
    End Function

    ''' <summary>
    ''' Returns the basic-information keywords and regions for an area name. Each entry is a line of
    ''' "name=value;" pairs, and entries without x, x1, y and y1 get a default region.
    ''' </summary>
    Public Function set基本情報取得座標(ByVal strエリア As String) As List(Of H2_基本情報取得座標Class)

        Try

            Dim sText As String = ""
            Dim obj座標 As New H2_基本情報取得座標Class

            Select Case strエリア

                Case "神奈川"

                    obj座標 = New H2_基本情報取得座標Class
                    ' sText starts with a line break and each entry is prefixed by one, so the
                    ' text always begins with an empty line.
                    sText = sText & vbCrLf & "キーワード=神奈川県;備考=発注者。神奈川県県土整備局の場合。;x=184;x1=376;y=3272;y1=3320;"
                    sText = sText & vbCrLf & "キーワード=小田原市;備考=発注者。市町村の場合。;x=236;x1=420;y=3256;y1=3300;"
                    sText = sText & vbCrLf & "キーワード=本工事費内訳書;備考=本工事費内訳書のタイトル;x=688;x1=1796;y=296;y1=352;"
                    sText = sText & vbCrLf & "キーワード=費目工種種別;備考=本工事内訳書の列項目名;"
                    sText = sText & vbCrLf & "キーワード=施工箇所が点在する工事;備考=施工箇所が点在する工事であることを示す;"
                    sText = sText & vbCrLf & "キーワード=本工事内訳書;備考=施工箇所が点在する工事で、様式が異なるタイプ;"
                    sText = sText & vbCrLf & "キーワード=積算諸条件調書;備考=積算諸条件調書の表を示す;x=177;x1=2313;y=221;y1=352;"
                    sText = sText & vbCrLf & "キーワード=内訳書;備考=内訳書の表を示す;x=1488;x1=2272;y=280;y1=372;"
                    sText = sText & vbCrLf & "キーワード=下位内訳書;備考=下位内訳書の表を示す;x=1484;x1=1720;y=280;y1=328;"
                    sText = sText & vbCrLf & "キーワード=一位単価表;備考=施工単価表の表を示す;x=1264;x1=1648;y=280;y1=328;"
                    sText = sText & vbCrLf & "キーワード=機労材構成比情報;備考=施工パッケージの表を示す;x=484;x1=544;y=224;y1=276;"
                    sText = sText & vbCrLf & "キーワード=登録単価一覧表;備考=登録単価一覧表の表を示す;x=177;x1=420;y=289;y1=328;"
                    sText = sText & vbCrLf & "キーワード=単価コード;備考=登録単価一覧表の表を示す;x=392;x1=448;y=336;y1=392;"
                    sText = sText & vbCrLf & "キーワード=市独自単価一覧表;備考=市独自の登録単価一覧表の表を示す;"
                    sText = sText & vbCrLf & "キーワード=設計積算書表紙;備考=設計積算書表紙であることを示す;x=238;x1=2334;y=529;y1=667;"

                ' "広島" and any unlisted area leave sText empty.
                Case "広島"

            End Select

            Dim objList_基本情報取得座標Class As New List(Of H2_基本情報取得座標Class)

            ' Split always yields an empty first piece here (or a single empty piece for an empty
            ' sText), and every piece becomes an entry, so the list is never empty.
            For Each str As String In Split(sText, vbCrLf)
                obj座標 = New H2_基本情報取得座標Class
                obj座標 = set基本情報取得座標_sub(str)
                objList_基本情報取得座標Class.Add(obj座標)
            Next

            Return objList_基本情報取得座標Class


        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Parses one "キーワード=…;備考=…;x=…;x1=…;y=…;y1=…;" line with PrmGet, using each key name to fetch
    ''' its value.
    ''' </summary>
    Public Function set基本情報取得座標_sub(ByVal str文字列 As String) As H2_基本情報取得座標Class

        Try

            Dim classStringData As New FenleTra.Common.ObraNex.DalviLin

            Dim obj座標 As New H2_基本情報取得座標Class With {
                .キーワード = classStringData.PrmGet(str文字列, "キーワード"), '基本情報の項目名
                .備考 = classStringData.PrmGet(str文字列, "備考") 'アプリケーションでは参照しない（プログラム側の備考）
                }

            Dim obj座標_座標 As New H2_座標Class

            ' The region is filled only when the value for x is numeric; otherwise the entry keeps
            ' a freshly created, unset H2_座標Class.
            If IsNumeric(classStringData.PrmGet(str文字列, "x")) Then
                ' The fetched values are converted implicitly to the Integer parameters of set座標,
                ' so non-numeric x1, y or y1 values throw here.
                obj座標_座標 = set座標(
                    classStringData.PrmGet(str文字列, "x"),
                    classStringData.PrmGet(str文字列, "x1"),
                    classStringData.PrmGet(str文字列, "y"),
                    classStringData.PrmGet(str文字列, "y1"))
            End If

            obj座標.座標 = obj座標_座標

            Return obj座標

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Applies each dictionary entry in turn to the recognized text and returns the rewritten text.
    ''' Keys are matched against a full-width, uppercased copy, but the replacement is spliced into
    ''' the original string, so the rest of the text keeps its own width and case. Later entries see
    ''' the output of earlier ones.
    ''' </summary>
    Public Function 認識結果置換_分割(ByVal str発注者 As String, ByVal str認識文字列 As String, ByVal dic誤認識辞書_システム As Dictionary(Of String, String)) As String
        Try

            ' Writes the incoming text to the trace listeners before any replacement.
            Trace.WriteLine(str認識文字列)

            ' Each value is the replacement text, optionally followed by "[:]" and space-separated
            ' condition words.
            For Each H2_誤認識辞書 As KeyValuePair(Of String, String) In dic誤認識辞書_システム

                'システム事前設定
                Dim str書換前 As String = StrConv(StrConv(str認識文字列, vbWide), vbUpperCase)

                Dim int無限ループ防止 As Integer = 0
                ' A replacement that itself contains the key would be found again on every pass,
                ' so at most 20 replacements are made per entry.
                While str書換前.IndexOf(H2_誤認識辞書.Key) > -1 AndAlso int無限ループ防止 < 20

                    Dim str検索位置 As Integer = str書換前.IndexOf(H2_誤認識辞書.Key)

                    '追加条件チェック
                    Dim str書込後分割 As String() = Split(H2_誤認識辞書.Value, "[:]")

                    '追加条件がある場合
                    If str書込後分割.Count = 2 AndAlso String.IsNullOrWhiteSpace(str書込後分割(1)) = False Then

                        ' When condition words exist, the replacement happens only if at least one
                        ' of them, widened and uppercased, occurs in the current text.
                        Dim blnFound As Boolean = False

                        For Each str追加検索値 As String In Split(str書込後分割(1), " ")
                            If str書換前.IndexOf(StrConv(StrConv(str追加検索値, vbWide), vbUpperCase)) > -1 Then
                                blnFound = True
                                Exit For
                            End If
                        Next

                        '追加条件一致なし＞存在しない場合は置換対象外
                        If blnFound = False Then
                            ' Without a matching condition word, this entry is skipped entirely
                            ' and the next dictionary entry is tried.
                            Exit While
                        End If

                    End If

                    Dim str先頭 As String = ""
                    If str検索位置 > -1 Then
                        ' The match position belongs to the converted copy, so 元位置取得 maps it back
                        ' to an index in the original string before cutting.
                        str先頭 = str認識文字列.Substring(0, 元位置取得(str認識文字列, str検索位置))
                    End If

                    ' The end of the match is mapped the same way, since conversion can change
                    ' lengths, and only the replacement part before "[:]" is inserted.
                    str認識文字列 = str先頭 & str書込後分割(0) & str認識文字列.Substring(元位置取得(str認識文字列, str検索位置 + H2_誤認識辞書.Key.Length))
                    ' The comparison copy is rebuilt from the new text so the next search and the
                    ' condition check use current positions.
                    str書換前 = StrConv(StrConv(str認識文字列, vbWide), vbUpperCase)
                    int無限ループ防止 = int無限ループ防止 + 1

                End While

            Next

            Return str認識文字列


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Maps a position in the widened, uppercased copy back to a position in the original text.
    ''' </summary>
    Private Function 元位置取得(ByVal str元 As String, ByVal int変換後位置 As Integer) As Integer
        ' Returns the largest prefix length of the original whose converted form is no longer than
        ' the target position.
        Dim int位置 As Integer = 0
        ' Trace: if the original prefixes of length 0, 1, 2, 3 convert to lengths 0, 1, 1, 2 and
        ' the target is 1, lengths 0 to 2 all fit, length 3 exceeds it, and 2 is returned.
        For i As Integer = 0 To str元.Length
            If StrConv(StrConv(str元.Substring(0, i), vbWide), vbUpperCase).Length > int変換後位置 Then
                Exit For
            End If
            int位置 = i
        Next
        Return int位置
    End Function

    ''' <summary>
    ''' Builds the built-in dictionary from "before[,]after[:]conditions" lines; "ああああ[,]いいい[:]え",
    ''' for example, rewrites "ああああ" to "いいい" only when "え" also appears.
    ''' </summary>
    Public Function set誤認識辞書_システム_分割(ByVal str発注者 As String) As Dictionary(Of String, String)

        Try

            Dim classStringData As New FenleTra.Common.ObraNex.DalviLin
            Dim str文字列 As String = ""
            str文字列 = str文字列 & vbCrLf & "|大分[,]区分"
            str文字列 = str文字列 & vbCrLf & "ああああ[,]いいい[:]え"

            Dim dic誤認識辞書_システム As New Dictionary(Of String, String)

            For Each str1 As String In Split(str文字列, vbCrLf)
                ' Lines without "[,]", including the empty first line, are skipped.
                If Split(str1, "[,]").Count >= 2 Then


                    ' Keys are stored widened, uppercased and trimmed, which is the form 認識結果置換_分割
                    ' searches for. Values have each full-width space passed to skReplace with a
                    ' half-width one, then are trimmed.
                    Dim str書換前 As String = StrConv(StrConv(Split(str1, "[,]")(0), vbWide), vbUpperCase).Trim
                    Dim str書込後 As String = classStringData.skReplace(Split(str1, "[,]")(1), "　", " ").Trim


                    ' A duplicate key discards the whole dictionary, and an empty one is returned.
                    If dic誤認識辞書_システム.ContainsKey(str書換前) Then
                        Return New Dictionary(Of String, String)
                    End If


                    ' A replacement equal to its key would match again after every replacement, so
                    ' this also discards the whole dictionary.
                    If str書換前.Trim = Split(str書込後, "[:]")(0).Trim Then
                        Return New Dictionary(Of String, String)
                    End If

                    dic誤認識辞書_システム.Add(str書換前, str書込後)

                End If
            Next

            Return dic誤認識辞書_システム


        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Reads the file text into str条件 and passes it to set誤認識辞書読込_FromText together with the
    ''' current dictionary and message.
    ''' </summary>
    Public Function set誤認識辞書読込_FromFile(ByVal strFilepath As String, ByRef dic誤認識辞書_システム As Dictionary(Of String, String), ByRef strMes As String) As Dictionary(Of String, String)

        Try

            Dim classFile As New FenleTra.Common.SkFile.SkFile
            If System.IO.File.Exists(strFilepath) Then
                Dim str条件 As String = ""
                classFile.Textfile_Input(strFilepath, str条件)
                Return set誤認識辞書読込_FromText(str条件, dic誤認識辞書_システム, strMes)
            Else
                ' A missing file is not an error; the passed dictionary comes back unchanged.
                Return dic誤認識辞書_システム
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Writes every entry as "key[,]value" on its own line, the same line format the dictionary
    ''' builder splits on. Keys are written in the stored widened, uppercased form, and True is
    ''' returned once the output call completes.
    ''' </summary>
    Public Function set誤認識辞書保存_ToFile(ByVal strFilepath As String, ByRef dic誤認識辞書 As Dictionary(Of String, String)) As Boolean

        Try

            Dim classFile As New FenleTra.Common.SkFile.SkFile

            Dim str条件 As String = ""

            For Each str As KeyValuePair(Of String, String) In dic誤認識辞書
                str条件 = str条件 & str.Key & "[,]" & str.Value & vbCrLf
            Next
            classFile.Textfile_Output(strFilepath, str条件)

            Return True


        Catch ex As Exception
            Throw ex
        End Try

    End Function


End Class
End Namespace
