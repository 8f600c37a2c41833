Namespace 画像PDFConv
Partial Public Class set帳票定義

#Region "神奈川県"
    ''' <summary>
    ''' Builds the 横浜市 cost-breakdown definition on the given object. It sets one identification
    ''' check on the title area, then one six-column table with two lines per item. lst帳票判定 and lst表
    ''' are replaced with new lists, so any entries set earlier are dropped.
    ''' </summary>
    Private Function 神奈川県横浜市土木_工種別内訳(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        ' The fields are set on the caller's own object, since a ByVal class parameter still
        ' refers to it. If a step throws, the fields set before it stay on that object.
        Try
            帳票定義.帳票名 = "神奈川県横浜市土木_工種別内訳"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "工種別内訳"
            Dim lst帳票判定 As New H2_帳票判定Class
            ' '|' separates the accepted titles. Each title is spelled out in full, including the
            ' 本工事内訳書（合併区分別） variant, whereas the 含む checks on the 内訳書 sheets list a single word.
            lst帳票判定.キーワード = "本委託内訳書|本工事内訳書|委託費内訳表|直接業務費内訳表|諸経費内訳表|本工事内訳書（合併区分別）"
            ' Both 工種別内訳 definitions use 一致 here, while the 内訳書 and 単価表 definitions use 含む.
            lst帳票判定.キーワード一致 = "一致"
            Dim Hani As New H2_座標Class
            ' The first two arguments form the horizontal pair and the last two the vertical pair.
            ' The header boxes in the 内訳書 definitions confirm this by shifting the first pair by
            ' dx and the second by dy.
            Hani = set座標(600, 1880, 217, 283)
            lst帳票判定.座標 = Hani

            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(lst帳票判定)

            Dim lst表 As New H2_表Class
            lst表.タイトル列キーワード = "費目"
            lst表.タイトル行数 = 1
            ' Two lines per item is why each column below sets row to 1 or 2.
            lst表.明細当行数 = 2
            lst表.明細行数 = 28
            lst表.明細列数 = 6
            lst表.識別キーワード = ""
            ' Only this table sets 領域座標. The 内訳書 and 単価表 tables set 表題文字基準キーワード instead, and the
            ' prefecture 工種別内訳 sets neither.
            lst表.領域座標 = set座標(174, 2373, 284, 3246)

            ' Every table in this file gets exactly one 行 entry, starting at column 1.
            Dim lst行 As New H2_表_行Class
            lst表.lst行 = New System.Collections.Generic.List(Of H2_表_行Class)
            lst行.列開始位置 = 1
            lst表.lst行.Add(lst行)

            lst表.lst列 = New List(Of H2_表_列Class)
            Dim lst列 As New H2_表_列Class
            lst列.名称 = "費目"
            lst列.row = 1
            lst列.col = 1
            lst列.改行 = "[改行]"
            ' Only the first column sets a nonzero 先頭空白文字数判定; every other column passes 0.
            lst列.先頭空白文字数判定 = 44
            ' In both two-line layouts, 罫線行間 follows the line: 2 for the line-1 text columns and 1
            ' for the line-2 figures. The 単価表 uses 1 throughout.
            lst列.罫線行間 = 2

            ' Text columns in this file pass True, False, True, True, True, True, True with no
            ' extra characters and 0. The figure columns of the 工種別内訳 and 内訳書 tables set only the
            ' sixth flag and add -+.,()%.
            Dim 認識文字種 As New H2_認識文字種Class
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)

            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            ' lst列 is reused for each column, so this New is required. Without it, the next
            ' assignments would change the column already added, and the list would hold the same
            ' object twice.
            lst列 = New H2_表_列Class
            lst列.名称 = "単位"
            lst列.row = 1
            lst列.col = 2
            lst列.改行 = "[改行]"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 2
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "数量"
            lst列.row = 2
            lst列.col = 1
            ' Row-2 fields restart col at 1, so col_出力 places them among the six output columns
            ' (明細列数): 数量 goes to 3, 単価 to 4 and 金額 to 5. Row-1 columns take 1, 2 and 6.
            lst列.col_出力 = 3
            ' Row-2 numeric columns use 削除 here, while the text columns use [改行].
            lst列.改行 = "削除"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 1

            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
            ' Only 数量 here, and the 算定数量 header boxes later, pass 65540 as the last argument. 単価
            ' and 金額 pass 0 with otherwise identical settings.
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "単価"
            lst列.row = 2
            lst列.col = 2
            lst列.col_出力 = 4
            lst列.改行 = "削除"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "金額"
            lst列.row = 2
            lst列.col = 3
            lst列.col_出力 = 5
            lst列.改行 = "削除"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "摘要"
            lst列.row = 1
            lst列.col = 6
            lst列.改行 = "[改行]"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 2
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            lst列.認識文字種 = 認識文字種
            ' The value has a '>' part and a '<' part separated by a comma, here 第 and 号.
            lst列.コード識別キーワード = ">第,<号"
            lst表.lst列.Add(lst列)

            帳票定義.lst表 = New System.Collections.Generic.List(Of H2_表Class)
            帳票定義.lst表.Add(lst表)
            帳票定義 = 罫線行間(帳票定義)

            ' The local was reassigned from 罫線行間's result, so the object returned is the one that
            ' function gave back, which callers must take instead of relying on the argument.
            Return 帳票定義

        Catch ex As Exception
            ' Throw with no argument rethrows the same exception and keeps its original stack
            ' trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same two-line, six-column layout as the 横浜市 version. Here the columns carry タイトル名, 単位 sits
    ''' at col 3 on the first line, and the table sets no 領域座標.
    ''' </summary>
    Private Function 神奈川県土木_工種別内訳(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        ' Same build order as the 横浜市 version: identification check first, then the table, then
        ' 罫線行間 last, once the table is attached.
        Try
            帳票定義.帳票名 = "神奈川県土木_工種別内訳"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "工種別内訳"
            Dim lst帳票判定 As New H2_帳票判定Class
            lst帳票判定.キーワード = "本工事費内訳書|委託費内訳表|直接業務費内訳表|諸経費内訳表|"
            lst帳票判定.キーワード一致 = "一致"
            Dim Hani As New H2_座標Class
            ' The second argument evaluates to 1803; the subtraction is left visible so the
            ' adjustment can be traced.
            Hani = set座標(683, 1808 - 5, 297, 352)
            lst帳票判定.座標 = Hani

            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(lst帳票判定)

            ' This is the only table in this file with neither 領域座標 nor 表題文字基準キーワード.
            Dim lst表 As New H2_表Class
            ' The title keyword stays 費目 even though the first column is named 費目工種種別.
            lst表.タイトル列キーワード = "費目"
            lst表.タイトル行数 = 1
            lst表.明細当行数 = 2
            lst表.明細行数 = 28
            lst表.明細列数 = 6
            lst表.識別キーワード = ""

            Dim lst行 As New H2_表_行Class
            lst表.lst行 = New System.Collections.Generic.List(Of H2_表_行Class)
            lst行.列開始位置 = 1
            lst表.lst行.Add(lst行)

            lst表.lst列 = New List(Of H2_表_列Class)
            Dim lst列 As New H2_表_列Class
            lst列.名称 = "費目工種種別"
            lst列.タイトル名 = "費目 工種 種別"
            lst列.row = 1
            lst列.col = 1
            lst列.改行 = "[改行]"
            lst列.先頭空白文字数判定 = 44
            lst列.罫線行間 = 2

            Dim 認識文字種 As New H2_認識文字種Class
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)

            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "数量"
            lst列.タイトル名 = "数 量"
            lst列.row = 2
            lst列.col = 1
            ' In this layout 数量 is written to output column 2, 費目工種種別 takes 1, 単位 takes 3 and 摘要
            ' takes 6.
            lst列.col_出力 = 2
            lst列.改行 = "削除"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 1

            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "単位"
            lst列.タイトル名 = "単　位"
            lst列.row = 1
            lst列.col = 3
            lst列.改行 = "[改行]"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 2
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "単価"
            lst列.タイトル名 = "単　価"
            lst列.row = 2
            lst列.col = 2
            lst列.col_出力 = 4
            lst列.改行 = "削除"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "金額"
            lst列.タイトル名 = "金　額"
            lst列.row = 2
            lst列.col = 3
            lst列.col_出力 = 5
            lst列.改行 = "削除"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            lst列.認識文字種 = 認識文字種

            lst表.lst列.Add(lst列)
            lst列 = New H2_表_列Class
            lst列.名称 = "摘要"
            lst列.タイトル名 = "摘　要"
            lst列.row = 1
            lst列.col = 6
            lst列.改行 = "[改行]"
            lst列.先頭空白文字数判定 = 0
            lst列.罫線行間 = 2
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            lst列.認識文字種 = 認識文字種
            ' Both 工種別内訳 layouts read the 第…号 code from 摘要. The 内訳書 layouts read it from a 参照コード
            ' header box and leave 摘要 without a code keyword.
            lst列.コード識別キーワード = ">第,<号"
			lst表.lst列.Add(lst列)

			帳票定義.lst表 = New System.Collections.Generic.List(Of H2_表Class)
            帳票定義.lst表.Add(lst表)
            帳票定義 = 罫線行間(帳票定義)

            Return 帳票定義
        Catch ex As Exception
            Throw
        End Try
    End Function

	''' <summary>
	''' Line-item statement for 横浜市. A page matches when a title containing 内訳書 is found in the
	''' area. Six header fields are then read from fixed boxes (lst文字), followed by a six-column
	''' table with two lines per item and 明細行数 50.
	''' </summary>
	Private Function 神奈川県横浜市土木_内訳書(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class


		' 定義区分 here is 内訳表, not the 内訳書 that ends 帳票名. Both 内訳書 definitions use it.
		Try
			帳票定義.帳票名 = "神奈川県横浜市土木_内訳書"
			帳票定義.発注者 = "神奈川県"
			帳票定義.定義区分 = "内訳表"
			Dim lst帳票判定 As New H2_帳票判定Class
			lst帳票判定.キーワード = "内訳書"
			lst帳票判定.キーワード一致 = "含む"
			Dim Hani As New H2_座標Class
			' The 表名 header box below reuses these same numbers before the dy shift.
			Hani = set座標(1666, 1834, 250, 310)
			lst帳票判定.座標 = Hani

			帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
			帳票定義.lst帳票判定.Add(lst帳票判定)

			Dim 認識文字種 As New H2_認識文字種Class
			' The header boxes are collected here and attached to 帳票定義.lst文字 in one step after the
			' last Add, which replaces any earlier list.
			Dim lst文字 As New System.Collections.Generic.List(Of H2_文字Class)

			' wkst文字 is reused like lst列, so each field after the first needs its own New before
			' its values are set.
			Dim wkst文字 As New H2_文字Class

			Dim dx As Integer = 0
			' Header boxes below keep the sample page's own numbers and subtract dy from the last
			' two arguments (dx, zero here, from the first two), so changing dy moves every box at
			' once. Tops above this base come out negative: the 表名 box starts at 250 - 255 = -5.
			Dim dy As Integer = 255

			wkst文字.名称 = "名称"
			' With dy 255 the 名称 box covers 620..1650 by -5..55. The 規格 box below starts at 55, so
			' the two share an edge.
			Hani = set座標(620 - dx, 1650 - dx, 250 - dy, 310 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "規格"
			Hani = set座標(620 - dx, 1650 - dx, 310 - dy, 355 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "参照コード"
			Hani = set座標(260 - dx, 580 - dx, 250 - dy, 310 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			' Reads the 第…号 number with the same '>'/'<' pair as the 工種別内訳 摘要 column.
			wkst文字.コード識別キーワード = ">第,<号"
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "算定数量"
			' 算定数量 spans 1900..1998 and 算定単位 starts at 1999, so the quantity and its unit sit side
			' by side in the band -5..55 after the shift.
			Hani = set座標(1900 - dx, 1998 - dx, 250 - dy, 310 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
			' Unlike the 数量 column, 算定数量 sets the seventh flag as well as the sixth and adds no
			' extra characters. It shares the 65540 value.
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "算定単位"
			Hani = set座標(1999 - dx, 2160 - dx, 250 - dy, 310 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "表名"
			Hani = set座標(1666 - dx, 1834 - dx, 250 - dy, 310 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)
			帳票定義.lst文字 = lst文字


			Dim lst表 As New H2_表Class
            ' The title keyword is 名称 here, matching the first column's name; the 工種別内訳 tables use
            ' 費目.
            lst表.タイトル列キーワード = "名称"
            lst表.タイトル行数 = 1

            lst表.明細当行数 = 2
			' 明細行数 is 50 on both 内訳書 tables, 28 on the 工種別内訳 tables and 20 on the 単価表.
			lst表.明細行数 = 50
            lst表.明細列数 = 6
			lst表.識別キーワード = ""
			' Cleared at table level, which leaves the 名称 column's >CB,< as the only code keyword
			' in this table.
			lst表.コード識別キーワード = ""
            Dim 表題文字基準キーワードList As New System.Collections.Generic.List(Of H2_表題文字基準キーワードClass)
            表題文字基準キーワードList.Add(New H2_表題文字基準キーワードClass("内訳書", 0))
            表題文字基準キーワードList.Add(New H2_表題文字基準キーワードClass("適用年版", -3 - 58))

            ' The 適用年版 entry's offset evaluates to -61 (-3 - 58); the 内訳書 entry uses 0.
            lst表.表題文字基準キーワード = 表題文字基準キーワードList

            Dim lst行 As New H2_表_行Class
			lst表.lst行 = New System.Collections.Generic.List(Of H2_表_行Class)
			lst行.列開始位置 = 1
			lst表.lst行.Add(lst行)

			lst表.lst列 = New List(Of H2_表_列Class)
			Dim lst列 As New H2_表_列Class
			lst列.名称 = "名称"
			lst列.タイトル名 = "名　称"
			lst列.row = 1
			lst列.col = 1
			lst列.改行 = "[改行]"
			' In the 内訳書 and 単価表 tables every column passes 0, the first column included.
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 2

			認識文字種 = New H2_認識文字種Class
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種
            ' ">CB,<" leaves the '<' part empty.
            lst列.コード識別キーワード = ">CB,<"

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "単位"
			lst列.タイトル名 = "単　位"
			lst列.row = 1
			lst列.col = 2
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 2
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "数量"
			lst列.タイトル名 = "数　量"
            lst列.row = 2
            lst列.col = 1
            ' Same output positions as the 横浜市 工種別内訳: 3, 4 and 5 for the three figures, while 名称,
            ' 単位 and 摘要 take 1, 2 and 6.
            lst列.col_出力 = 3
			' The figure columns here use [改行], not the 削除 that both 工種別内訳 tables use.
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "単価"
			lst列.タイトル名 = "単　価"
            lst列.row = 2
            lst列.col = 2
            lst列.col_出力 = 4
            lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "金額"
			lst列.タイトル名 = "金　額"
            lst列.row = 2
            lst列.col = 3
            lst列.col_出力 = 5
            lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "摘要"
			lst列.タイトル名 = "摘　要"
            lst列.row = 1
            lst列.col = 6
            lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 2
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種
			lst列.コード識別キーワード = ""
			lst表.lst列.Add(lst列)

			帳票定義.lst表 = New System.Collections.Generic.List(Of H2_表Class)
			帳票定義.lst表.Add(lst表)
			帳票定義 = 罫線行間(帳票定義)

			Return 帳票定義
		Catch ex As Exception
			Throw
		End Try
	End Function

	''' <summary>
	''' Prefecture line-item statement. It follows the 横浜市 one but adds a 発注者コード header field, and
	''' sets col_出力 for every column except 名称.
	''' </summary>
	Private Function 神奈川県土木_内訳書(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

		Try
			帳票定義.帳票名 = "神奈川県土木_内訳書"
			帳票定義.発注者 = "神奈川県"
			帳票定義.定義区分 = "内訳表"
			Dim lst帳票判定 As New H2_帳票判定Class
			lst帳票判定.キーワード = "内訳書"
			lst帳票判定.キーワード一致 = "含む"
			Dim Hani As New H2_座標Class
			' Before the shift, this identification area (457..680 by 361..411) lies inside the 表名
			' box defined below (450..900 by 361..463).
			Hani = set座標(457, 680, 361, 411)
			lst帳票判定.座標 = Hani

			帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
			帳票定義.lst帳票判定.Add(lst帳票判定)

			Dim 認識文字種 As New H2_認識文字種Class
			Dim lst文字 As New System.Collections.Generic.List(Of H2_文字Class)

			Dim wkst文字 As New H2_文字Class

			Dim dx As Integer = 0
			' Same shift scheme with a different base: the 名称 box 415..455 becomes 51..91, and the
			' 表名 box top becomes 361 - 364 = -3.
			Dim dy As Integer = 364

			wkst文字.名称 = "名称"
			Hani = set座標(524 - dx, 1700 - dx, 415 - dy, 455 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "規格"
			Hani = set座標(524 - dx, 1700 - dx, 460 - dy, 505 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "参照コード"
			' After the shift, 参照コード (y 1..46) and 発注者コード below it (y 57..89) share x 245..420,
			' one above the other.
			Hani = set座標(245 - dx, 420 - dx, 365 - dy, 410 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ">第,<号"
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "発注者コード"
			Hani = set座標(245 - dx, 420 - dx, 421 - dy, 453 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "算定数量"
			' 算定数量 and 算定単位 share the band 375..410, which becomes 11..46 after the shift.
			Hani = set座標(1800 - dx, 1940 - dx, 375 - dy, 410 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "算定単位"
			Hani = set座標(1950 - dx, 2070 - dx, 375 - dy, 410 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "表名"
			' After the shift this box runs -3..99 vertically, so it overlaps the 名称 box (51..91)
			' between x 524 and 900.
			Hani = set座標(450 - dx, 900 - dx, 361 - dy, 463 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)
			帳票定義.lst文字 = lst文字


			Dim lst表 As New H2_表Class
			lst表.タイトル列キーワード = "名称"
			lst表.タイトル行数 = 1

			lst表.明細当行数 = 2
			lst表.明細行数 = 50
			lst表.明細列数 = 6
			lst表.識別キーワード = ""
            lst表.コード識別キーワード = ""
            Dim 表題文字基準キーワードList As New System.Collections.Generic.List(Of H2_表題文字基準キーワードClass)
            表題文字基準キーワードList.Add(New H2_表題文字基準キーワードClass("第0", 0))

            lst表.表題文字基準キーワード = 表題文字基準キーワードList

            Dim lst行 As New H2_表_行Class
			lst表.lst行 = New System.Collections.Generic.List(Of H2_表_行Class)
			lst行.列開始位置 = 1
			lst表.lst行.Add(lst行)

			lst表.lst列 = New List(Of H2_表_列Class)
			Dim lst列 As New H2_表_列Class
			lst列.名称 = "名称"
			lst列.タイトル名 = "名　称"
			lst列.row = 1
			lst列.col = 1
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 2

			認識文字種 = New H2_認識文字種Class
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)

			lst列 = New H2_表_列Class
			lst列.名称 = "数量"
			lst列.タイトル名 = "数　量"
			lst列.row = 2
			lst列.col = 1
			' 数量 goes to output 2, and 単位, read from line-1 column 3, goes to 3. This is the same
			' placement as the prefecture 工種別内訳.
			lst列.col_出力 = 2
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "単位"
			lst列.タイトル名 = "単　位"
			lst列.row = 1
			lst列.col = 3
			lst列.col_出力 = 3
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 2
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "単価"
			lst列.タイトル名 = "単　価"
			lst列.row = 2
			lst列.col = 2
			lst列.col_出力 = 4
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "金額"
			lst列.タイトル名 = "金　額"
			lst列.row = 2
			lst列.col = 3
			lst列.col_出力 = 5
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "摘要"
			lst列.タイトル名 = "摘　要"
			lst列.row = 1
			lst列.col = 6
			lst列.col_出力 = 6
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 2
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種
			lst列.コード識別キーワード = ""
			lst表.lst列.Add(lst列)

			帳票定義.lst表 = New System.Collections.Generic.List(Of H2_表Class)
			帳票定義.lst表.Add(lst表)
			帳票定義 = 罫線行間(帳票定義)

			Return 帳票定義
		Catch ex As Exception
			Throw
		End Try
	End Function


	''' <summary>
	''' Unit-price sheet. 明細当行数 is 1, and the header and table each use their own base values.
	''' </summary>
	Private Function 神奈川県横浜市土木_単価表(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class


		' Built in the same order as the 内訳書 definitions: check, header boxes, table, then 罫線行間.
		Try
			帳票定義.帳票名 = "神奈川県横浜市土木_単価表"
			帳票定義.発注者 = "神奈川県"
			帳票定義.定義区分 = "単価表"
			Dim lst帳票判定 As New H2_帳票判定Class
			' With 含む, a title containing either word passes, so a 内訳書 title inside this area also
			' satisfies this check. This area (1624..1790, 224..282) overlaps the 横浜市 内訳書 area
			' (1666..1834, 250..310).
			lst帳票判定.キーワード = "単価表|内訳書"
			lst帳票判定.キーワード一致 = "含む"
            Dim Hani As New H2_座標Class

            Hani = set座標(1624, 1790, 224, 282)
            lst帳票判定.座標 = Hani

			帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
			帳票定義.lst帳票判定.Add(lst帳票判定)

			Dim 認識文字種 As New H2_認識文字種Class
			Dim lst文字 As New System.Collections.Generic.List(Of H2_文字Class)

			Dim wkst文字 As New H2_文字Class

			Dim dx As Integer = 0
			' With this base the 名称 box 220..278 becomes -8..50, so every header box on this sheet
			' starts above the base line.
			Dim dy As Integer = 228

			wkst文字.名称 = "名称"
			Hani = set座標(600 - dx, 1600 - dx, 220 - dy, 278 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "規格"
			Hani = set座標(600 - dx, 1600 - dx, 292 - dy, 343 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "参照コード"
			Hani = set座標(204 - dx, 590 - dx, 220 - dy, 278 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			' Uses >共SJ,<号 instead of the >第,<号 of the other 参照コード boxes; the '<' part is the
			' same.
			wkst文字.コード識別キーワード = ">共SJ,<号"
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "表名"
			' Starts 4 above the identification area (220 against 224) and ends at 278 against
			' 282. After the shift it runs -8..50.
			Hani = set座標(1624 - dx, 1790 - dx, 220 - dy, 278 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "算定数量"
			' 算定数量 (1800..2050) and 算定単位 (2060..2260) share 220..278, the same band as 名称 and 表名.
			Hani = set座標(1800 - dx, 2050 - dx, 220 - dy, 278 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)

			wkst文字 = New H2_文字Class
			wkst文字.名称 = "算定単位"
			Hani = set座標(2060 - dx, 2260 - dx, 220 - dy, 278 - dy)
			wkst文字.領域座標 = Hani
			wkst文字.識別キーワード = ""
			wkst文字.コード識別キーワード = ""
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			wkst文字.認識文字種 = 認識文字種
			lst文字.Add(wkst文字)
			帳票定義.lst文字 = lst文字


			Dim lst表 As New H2_表Class
			lst表.タイトル列キーワード = "名称"
			lst表.タイトル行数 = 1

			' One line per item, and every column below uses 罫線行間 1.
			lst表.明細当行数 = 1
			lst表.明細行数 = 20
			lst表.明細列数 = 6
			lst表.識別キーワード = ""
			lst表.コード識別キーワード = ""
			Dim 表題文字基準キーワードList As New System.Collections.Generic.List(Of H2_表題文字基準キーワードClass)
			表題文字基準キーワードList.Add(New H2_表題文字基準キーワードClass("単価表", 0))
			表題文字基準キーワードList.Add(New H2_表題文字基準キーワードClass("適用年版", -10 - 130))
            表題文字基準キーワードList.Add(New H2_表題文字基準キーワードClass("名称", -22 - 141))

            ' Three anchors: 単価表 at 0, 適用年版 at -140 (-10 - 130) and 名称 at -163 (-22 - 141).
            lst表.表題文字基準キーワード = 表題文字基準キーワードList

			Dim lst行 As New H2_表_行Class
			lst表.lst行 = New System.Collections.Generic.List(Of H2_表_行Class)
			lst行.列開始位置 = 1
			lst表.lst行.Add(lst行)

			lst表.lst列 = New List(Of H2_表_列Class)
			Dim lst列 As New H2_表_列Class
			lst列.名称 = "名称"
			lst列.タイトル名 = "名　称"
			lst列.row = 1
			lst列.col = 1
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1

			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "単位"
			lst列.タイトル名 = "単　位"
			lst列.row = 1
			' 単位 sits at line-1 column 3, and 単価 and 金額 at line-2 columns 3 and 4. No column in
			' this table sets col_出力.
			lst列.col = 3
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "数量"
			lst列.タイトル名 = "数　量"
			lst列.row = 2
			lst列.col = 1
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "単価"
			lst列.タイトル名 = "単　価"
			lst列.row = 2
			lst列.col = 3
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			' 単価 and 金額 use the text flags with no extra characters, so only 数量 keeps the -+.,()%
			' set in this table.
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "金額"
			lst列.タイトル名 = "金　額"
			lst列.row = 2
			lst列.col = 4
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
			lst列.認識文字種 = 認識文字種

			lst表.lst列.Add(lst列)
			lst列 = New H2_表_列Class
			lst列.名称 = "摘要"
			lst列.タイトル名 = "摘　要"
			lst列.row = 1
			lst列.col = 6
			lst列.改行 = "[改行]"
			lst列.先頭空白文字数判定 = 0
			lst列.罫線行間 = 1
			認識文字種 = set認識文字種(False, False, False, True, True, True, True, ".[]Σ*%/円箇所管理区", 0)
			' 摘要 alone uses this flag set with its own extra characters, and it sets no code
			' keyword.
			lst列.認識文字種 = 認識文字種
			lst列.コード識別キーワード = ""
			lst表.lst列.Add(lst列)

			帳票定義.lst表 = New System.Collections.Generic.List(Of H2_表Class)
			帳票定義.lst表.Add(lst表)
			帳票定義 = 罫線行間(帳票定義)

			Return 帳票定義
		Catch ex As Exception
			Throw
		End Try
	End Function
#End Region
End Class
End Namespace
