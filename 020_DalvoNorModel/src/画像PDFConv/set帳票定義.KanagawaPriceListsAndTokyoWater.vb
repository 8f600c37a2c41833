' Builds page-layout definitions for reading tables out of scanned forms: two
' registered-unit-price lists and three water-works statement layouts. Each private function takes
' an existing H2_帳票定義Class and stamps its name, orderer and category. It replaces the object's
' detection list, fixed-field list and table list with new ones, then passes the finished
' definition through 罫線行間 and returns what that call gives back. Detection entries pair a keyword
' and a match mode with a page region. Fixed fields name single values read from fixed regions.
' The table describes title rows, detail row counts and, for each column, its position, line-break
' handling and recognisable character settings.
Option Strict On

Imports DalvoNor.Model.登録単価
Imports DalvoNor.Model.画像PDFConv

Namespace 画像PDFConv
    Partial Public Class set帳票定義

        ''' <summary>
        ''' Fills in the 横浜市 registered unit price list: two keyword checks, one title field, and
        ''' one table of 28 single-line detail rows by 7 columns. The passed object is changed in
        ''' place and its three lists are replaced, not appended to, so a definition object reused
        ''' across calls keeps only the last layout written into it.
        ''' </summary>
        Private Function 神奈川県横浜市土木_登録単価一覧表_2(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

            ' The Catch only rethrows with a bare Throw, so a failure in any helper reaches the
            ' caller with its original stack trace, and the passed definition may be left partly
            ' filled.
            Try

                帳票定義.帳票名 = "神奈川県横浜市土木_登録単価一覧表_2"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "登録単価"

                ' The first check accepts text that contains "個別登録単価". The second check further
                ' down requires the exact word "単価" in a separate, lower region. Both are stored
                ' in lst帳票判定 in that order.
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "個別登録単価"
                帳票判定.キーワード一致 = "含む"
                ' Throughout these functions the code subtracts 補正X only from the first two set座標
                ' arguments and 補正Y only from the last two, so the arguments read as two
                ' horizontal bounds followed by two vertical bounds. This region spans 728 to 1882
                ' across and 266 to 334 down.
                Dim 座標 As New H2_座標Class
                座標 = set座標(728, 1882, 266, 334)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)
                帳票判定 = New H2_帳票判定Class
                帳票判定.キーワード = "単価"
                帳票判定.キーワード一致 = "一致"
                座標 = New H2_座標Class
                座標 = set座標(1742, 1943, 347, 389)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定.Add(帳票判定)

                ' The header is located through the column keyword "単価" with one title row. 明細行数 =
                ' 28 and 明細当行数 = 1 give 28 detail rows of one line each, and 明細列数 = 7 matches the
                ' seven columns added below, numbered col 1 to 7.
                Dim 表 As H2_表Class = New H2_表Class
                表.タイトル列キーワード = "単価"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 28
                表.明細列数 = 7
                表.識別キーワード = ""
                表.コード識別キーワード = ""
                ' Each set認識文字種 call replaces this local, so every field and column keeps the
                ' object returned at that point. Free-text items here use the argument pattern
                ' (True, False, True, True, True, True, True, "", 0).
                Dim 認識文字種 As H2_認識文字種Class = New H2_認識文字種Class
                ' There is one fixed field, the form title. Its region, 182 to 2348 across and 268
                ' to 337 down, encloses the first detection region horizontally and covers almost
                ' the same vertical band.
                Dim 文字s As List(Of H2_文字Class) = New List(Of H2_文字Class)
                Dim 文字 As H2_文字Class = New H2_文字Class
                文字.名称 = "帳票タイトル"
                文字.領域座標 = set座標(182, 2348, 268, 337)
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                帳票定義.lst文字 = 文字s

                ' One row template stands for every detail row, matching 明細当行数 = 1, and its
                ' columns start at position 1.
                Dim 表_行 As H2_表_行Class = New H2_表_行Class
                表.lst行 = New List(Of H2_表_行Class)
                'ディ-タ行のみ定義する
                表_行.列開始位置 = 1
                表.lst行.Add(表_行)

                ' The columns are code, name, unit, applicable edition, price year-month, price
                ' and remarks, and each has 罫線行間 = 1 and 先頭空白文字数判定 = 0. Free-text columns use 改行
                ' "[改行]", while unit, edition, year-month and price use "削除". The name column adds
                ' the extra string "剪" and the edition column adds "H". The price column keeps
                ' only the sixth flag true, adds ",." and passes 65540 as the last argument, the
                ' only non-zero last argument in this table.
                Dim 表_列 As H2_表_列Class
                表.lst列 = New List(Of H2_表_列Class)

                表_列 = New H2_表_列Class
                表_列.名称 = "単価コード"
                表_列.タイトル名 = "単価コード"
                表_列.row = 1
                表_列.col = 1
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = New H2_認識文字種Class
                認識文字種 = set認識文字種(False, False, False, False, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "名称"
                表_列.タイトル名 = "名　称"
                表_列.row = 1
                表_列.col = 2
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "剪", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単位"
                表_列.タイトル名 = "単　位"
                表_列.row = 1
                表_列.col = 3
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "適用年版"
                表_列.タイトル名 = "適用年版"
                表_列.row = 1
                表_列.col = 4
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, True, True, False, "H", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単価年月"
                表_列.タイトル名 = "単価年月"
                表_列.row = 1
                表_列.col = 5
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, True, True, False, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単価"
                表_列.タイトル名 = "単価"
                表_列.row = 1
                表_列.col = 6
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, ",.", 65540)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "備考"
                表_列.タイトル名 = "備考"
                表_列.row = 1
                表_列.col = 7
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(表)
                帳票定義 = 罫線行間(帳票定義)
                ' The table is attached before 罫線行間 runs, so that call receives the complete
                ' definition with all seven columns. Its return value, not necessarily the
                ' original object, is what the caller gets.
                Return 帳票定義
            Catch ex As Exception
                Throw
            End Try

        End Function
        ''' <summary>
        ''' Fills in the prefectural civil-works unit price list. It has the same shape as the 横浜市
        ''' list, but detection looks for "登録単価一覧表", the table has 25 rows by 8 columns, the price
        ''' year-month column is dropped, and 資源区分, 管理費区分 and 摘要 follow the price.
        ''' </summary>
        Private Function 神奈川県土木_登録単価一覧表(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

            Try

                帳票定義.帳票名 = "神奈川県土木_登録単価一覧表"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "登録単価"

                ' The keyword only has to be contained in the text ("含む") within 467 to 1935
                ' across and 339 to 399 down. That band lies lower than the 266 to 334 band used
                ' by the 横浜市 list.
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "登録単価一覧表"
                帳票判定.キーワード一致 = "含む"
                ' The second check requires exactly "単価" in 1387 to 1637 across and 421 to 465
                ' down. It is added after the first check, mirroring the order in the 横浜市 list.
                Dim 座標 As New H2_座標Class
                座標 = set座標(467, 1935, 339, 399)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)
                帳票判定 = New H2_帳票判定Class
                帳票判定.キーワード = "単価"
                帳票判定.キーワード一致 = "一致"
                座標 = New H2_座標Class
                座標 = set座標(1387, 1637, 421, 465)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定.Add(帳票判定)

                ' The header keyword here is "単価コード" rather than "単価". 明細列数 = 8 matches the eight
                ' columns defined below.
                Dim 表 As H2_表Class = New H2_表Class
                表.タイトル列キーワード = "単価コード"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 25
                表.明細列数 = 8
                表.識別キーワード = ""
                表.コード識別キーワード = ""
                Dim 認識文字種 As H2_認識文字種Class = New H2_認識文字種Class
                Dim 文字s As List(Of H2_文字Class) = New List(Of H2_文字Class)
                ' The title field reads 472 to 2200 across and 340 to 392 down, which overlaps the
                ' first detection region.
                Dim 文字 As H2_文字Class = New H2_文字Class
                文字.名称 = "帳票タイトル"
                文字.領域座標 = set座標(472, 2200, 340, 392)
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                帳票定義.lst文字 = 文字s

                Dim 表_行 As H2_表_行Class = New H2_表_行Class
                表.lst行 = New List(Of H2_表_行Class)
                'ディ-タ行のみ定義する
                表_行.列開始位置 = 1
                表.lst行.Add(表_行)

                ' The code, name, unit and edition columns repeat the settings of the 横浜市 list. 単価
                ' now sits at col 5 with the same numeric settings and 65540. Cols 6 to 8 are free
                ' text with "[改行]" and an empty コード識別キーワード.
                Dim 表_列 As H2_表_列Class
                表.lst列 = New List(Of H2_表_列Class)

                表_列 = New H2_表_列Class
                表_列.名称 = "単価コード"
                表_列.タイトル名 = "単価コード"
                表_列.row = 1
                表_列.col = 1
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = New H2_認識文字種Class
                認識文字種 = set認識文字種(False, False, False, False, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "名称"
                表_列.タイトル名 = "名称"
                表_列.row = 1
                表_列.col = 2
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "剪", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単位"
                表_列.タイトル名 = "単位"
                表_列.row = 1
                表_列.col = 3
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "適用年版"
                表_列.タイトル名 = "適用年版"
                表_列.row = 1
                表_列.col = 4
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, True, True, False, "H", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単価"
                表_列.タイトル名 = "単価"
                表_列.row = 1
                表_列.col = 5
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, ",.", 65540)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "資源区分"
                表_列.タイトル名 = "資源区分"
                表_列.row = 1
                表_列.col = 6
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "管理費区分"
                表_列.タイトル名 = "管理費区分"
                表_列.row = 1
                表_列.col = 7
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "摘要"
                表_列.タイトル名 = "摘要"
                表_列.row = 1
                表_列.col = 8
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(表)
                帳票定義 = 罫線行間(帳票定義)
                ' As before, the result of 罫線行間 on the completed definition is returned.
                Return 帳票定義
            Catch ex As Exception
                Throw
            End Try

        End Function
        ''' <summary>
        ''' Fills in the water-works breakdown statement. It uses one exact-match check on "内訳書", a
        ''' 表名 field read from the same region, twelve per-row code fields in a strip at the right
        ''' edge, and an 11-column table of which six columns are read and renumbered through
        ''' col_出力. Its category is "工種別内訳", while the two layouts that follow use "単価表".
        ''' </summary>
        Private Function 東京都水道_内訳書(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

            Try

                帳票定義.帳票名 = "東京都水道_内訳書"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "工種別内訳"

                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "内訳書"
                帳票判定.キーワード一致 = "一致"
                ' The region 1457 to 2074 across and 260 to 360 down serves both the detection
                ' check and the 表名 field added next.
                Dim 座標 As New H2_座標Class
                座標 = set座標(1457, 2074, 260, 360)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                Dim 認識文字種 As H2_認識文字種Class = New H2_認識文字種Class
                Dim 文字s As List(Of H2_文字Class) = New List(Of H2_文字Class)
                Dim 文字 As H2_文字Class
                文字 = New H2_文字Class
                文字.名称 = "表名"
                座標 = set座標(1457, 2074, 260, 360)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)

                ' The loop builds one "子明細コード_" field per detail row, all within 3280 to 3370
                ' across. i01 counts entries and y1 holds the top of the current band. Str puts a
                ' leading space before positive numbers, so the first name is "子明細コード_ 1", and any
                ' lookup by name has to use that exact form.
                Dim i01 As Integer = 0
                ' The first band starts at 532. Each band's bottom is CInt(y1 + 143.75), so the
                ' first ends at 675.75 rounded to 676 while the next top is 675, and neighbouring
                ' bands share one unit.
                Dim y1 As Integer = 532
                Do
                    ' The counter is raised before the test, so names start at 1. Reaching 13
                    ' leaves the loop before a thirteenth field is built, which caps the list at
                    ' 12 and matches 明細行数 = 12.
                    i01 = i01 + 1
                    If i01 = 13 Then
                        Exit Do
                    Else
                    End If
                    文字 = New H2_文字Class
                    文字.名称 = "子明細コード_" & Str(i01)
                    座標 = set座標(3280, 3370, y1, CInt(y1 + 143.75))
                    文字.領域座標 = 座標
                    文字.識別キーワード = ""
                    文字.コード識別キーワード = ""
                    認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                    文字.認識文字種 = 認識文字種
                    文字s.Add(文字)
                    ' The step is a whole 143 even though each band is 143.75 high, so the bottom
                    ' of band n is computed fresh from y1 each time and rounding does not
                    ' accumulate.
                    y1 = y1 + 143
                    ' The twelfth band starts at 532 + 11 × 143 = 2105, and the next top, 2248, is
                    ' still within 2257. With these numbers the count test at 13 is what ends the
                    ' loop, and this bound only matters if the start, step or count change.
                    If y1 > 2257 Then
                        Exit Do
                    End If
                Loop

                帳票定義.lst文字 = 文字s

                ' The table is found by the keyword "名称" and has two title rows, 12 single-line
                ' detail rows and 11 source columns. None of its columns sets a タイトル名, unlike the
                ' other layouts here.
                Dim 表 As H2_表Class
                Dim 表_行 As H2_表_行Class
                ' The 名称 column sets 先頭空白文字数判定 = 44, the only non-zero value in this file. 数量, 金額
                ' and 備考 are read from source cols 5, 6 and 11 and written to col_出力 4, 5 and 6,
                ' giving six compact output columns, while source cols 4 and 7 to 10 are never
                ' read. 数量 and 金額 share the extra characters "-+.,()%", but only 数量 passes 65540.
                Dim 表_列 As H2_表_列Class

                表 = New H2_表Class
                表.タイトル列キーワード = "名称"
                表.タイトル行数 = 2
                表.明細当行数 = 1
                表.明細行数 = 12
                表.明細列数 = 11
                表.識別キーワード = ""

                表_行 = New H2_表_行Class
                表.lst行 = New List(Of H2_表_行Class)
                'ディ-タ行のみ定義する
                表_行.列開始位置 = 1
                表.lst行.Add(表_行)

                表.lst列 = New List(Of H2_表_列Class)

                表_列 = New H2_表_列Class
                表_列.名称 = "名称"
                表_列.row = 1
                表_列.col = 1
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 44
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "形状"
                表_列.row = 1
                表_列.col = 2
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単位"
                表_列.row = 1
                表_列.col = 3
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "数量"
                表_列.row = 1
                表_列.col = 5
                表_列.col_出力 = 4
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "金額"
                表_列.row = 1
                表_列.col = 6
                表_列.col_出力 = 5
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "備考"
                表_列.row = 1
                表_列.col = 11
                表_列.col_出力 = 6
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(表)

                帳票定義 = 罫線行間(帳票定義)

                ' The definition returned is whatever 罫線行間 produced from the finished table.
                Return 帳票定義

            Catch ex As Exception
                Throw
            End Try

        End Function
        ''' <summary>
        ''' Fills in the itemised detail sheet. It uses an exact-match check on "内訳明細書", six fixed
        ''' fields (名称, 規格, 参照コード, 表名, 算定数量, 算定単位) and one table that reads the first five columns
        ''' and 摘要 out of eleven.
        ''' </summary>
        Private Function 東京都水道_内訳明細書(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

            Try

                帳票定義.帳票名 = "東京都水道_内訳明細書"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "単価表"

                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "内訳明細書"
                帳票判定.キーワード一致 = "一致"
                ' Detection looks at 1400 to 2500 across and 260 to 341 down. The 表名 field below
                ' uses the narrower 1457 to 2074 over the same vertical band.
                Dim 座標 As New H2_座標Class
                座標 = set座標(1400, 2500, 260, 341)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                Dim 認識文字種 As H2_認識文字種Class = New H2_認識文字種Class
                Dim 文字s As List(Of H2_文字Class) = New List(Of H2_文字Class)
                '--------------------------------------------------------------
                Dim 文字 As H2_文字Class = New H2_文字Class
                ' Both offsets are 0, so each subtraction leaves its literal unchanged, for
                ' example 316 - 0 = 316. Setting 補正X to 10 would move 名称 to 306 to 2990 and shift
                ' 規格, 参照コード, 算定数量 and 算定単位 the same way, but not 表名, whose coordinates are written
                ' without the offsets.
                Dim 補正X As Integer = 0
                ' 参照コード is the only field here with a non-empty コード識別キーワード, the comma-separated
                ' string ">明細,<号)". 算定数量 uses the numeric-style flags with the seventh flag true
                ' and 65540 as the last argument.
                Dim 補正Y As Integer = 0
                文字.名称 = "名称"
                座標 = set座標(316 - 補正X, 3000 - 補正X, 371 - 補正Y, 413 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "規格"
                座標 = set座標(316 - 補正X, 3000 - 補正X, 415 - 補正Y, 465 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "参照コード"
                座標 = set座標(200 - 補正X, 571 - 補正X, 322 - 補正Y, 372 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ">明細,<号)"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "表名"
                座標 = set座標(1457, 2074, 260, 341)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "算定数量"
                座標 = set座標(2460 - 補正X, 2730 - 補正X, 418 - 補正Y, 461 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "算定単位"
                座標 = set座標(2740 - 補正X, 2930 - 補正X, 418 - 補正Y, 461 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                帳票定義.lst文字 = 文字s

                Dim 表 As H2_表Class
                Dim 表_行 As H2_表_行Class
                Dim 表_列 As H2_表_列Class

                表 = New H2_表Class
                表.タイトル列キーワード = "名称"
                表.タイトル行数 = 2
                表.明細当行数 = 1
                表.明細行数 = 12
                表.明細列数 = 11
                表.識別キーワード = ""
                表.コード識別キーワード = ""

                表_行 = New H2_表_行Class
                表.lst行 = New List(Of H2_表_行Class)
                'ディ-タ行のみ定義する
                表_行.列開始位置 = 1
                表.lst行.Add(表_行)

                表.lst列 = New List(Of H2_表_列Class)

                表_列 = New H2_表_列Class
                表_列.名称 = "名称"
                表_列.タイトル名 = "名　称　／　形　状　・　寸 法"
                表_列.row = 1
                表_列.col = 1
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = New H2_認識文字種Class
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単位"
                表_列.タイトル名 = "単　位"
                表_列.row = 1
                表_列.col = 2
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単価"
                表_列.タイトル名 = "単　価"
                表_列.row = 1
                表_列.col = 3
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "数量"
                表_列.タイトル名 = "数　量"
                表_列.row = 1
                表_列.col = 4
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "金額"
                表_列.タイトル名 = "金　額"
                表_列.row = 1
                表_列.col = 5
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "摘要"
                表_列.タイトル名 = "摘　要"
                表_列.row = 1
                表_列.col = 8
                表_列.col_出力 = 6
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(表)

                帳票定義 = 罫線行間(帳票定義)

                ' The return comes from 罫線行間 after the table has been attached.
                Return 帳票定義

            Catch ex As Exception
                Throw
            End Try

        End Function
        ''' <summary>
        ''' Fills in the unit-price sheet. Its single detection keyword string "代価表|単価表" is stored
        ''' as given, pipe included, with exact match mode. The sheet has seven fixed fields, adding
        ''' 昼夜区分, and a six-column table read directly without col_出力.
        ''' </summary>
        Private Function 東京都水道_単価表(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

            Try

                帳票定義.帳票名 = "東京都水道_単価表"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "単価表"

                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "代価表|単価表"
                帳票判定.キーワード一致 = "一致"
                ' The region 1388 to 2019 across and 257 to 347 down is reused for the 表名 field,
                ' this time through the offsets.
                Dim 座標 As New H2_座標Class
                座標 = set座標(1388, 2019, 257, 347)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                Dim 認識文字種 As H2_認識文字種Class = New H2_認識文字種Class
                ' 参照コード reads 215 to 490 across and 260 to 310 down with the keyword string
                ' ">第,<号". 昼夜区分 sits near the top right at 2497 to 2640 across.
                Dim 文字s As List(Of H2_文字Class) = New List(Of H2_文字Class)
                '--------------------------------------------------------------
                Dim 文字 As H2_文字Class = New H2_文字Class
                ' The offsets are again 0. Unlike the detail sheet, every field here, 表名 included,
                ' subtracts them, so changing 補正X or 補正Y would shift all seven fixed regions
                ' together.
                Dim 補正X As Integer = 0
                Dim 補正Y As Integer = 0
                文字.名称 = "名称"
                座標 = set座標(959 - 補正X, 2500 - 補正X, 355 - 補正Y, 400 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "規格"
                座標 = set座標(959 - 補正X, 2500 - 補正X, 401 - 補正Y, 446 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "参照コード"
                座標 = set座標(215 - 補正X, 490 - 補正X, 260 - 補正Y, 310 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ">第,<号"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "表名"
                座標 = set座標(1388 - 補正X, 2019 - 補正X, 257 - 補正Y, 347 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "昼夜区分"
                座標 = set座標(2497 - 補正X, 2640 - 補正X, 262 - 補正Y, 315 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "算定数量"
                座標 = set座標(2433 - 補正X, 2745 - 補正X, 370 - 補正Y, 416 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                文字 = New H2_文字Class
                文字.名称 = "算定単位"
                座標 = set座標(2750 - 補正X, 2990 - 補正X, 370 - 補正Y, 416 - 補正Y)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                文字s.Add(文字)
                '--------------------------------------------------------------
                帳票定義.lst文字 = 文字s

                Dim 表 As H2_表Class
                Dim 表_行 As H2_表_行Class
                ' There is one title row and 明細列数 = 6, matching cols 1 to 6. Unlike the detail
                ' sheet, 単価 and 金額 use the free-text pattern, and only 数量 uses the numeric flags
                ' with "-+.,()%" and 65540. 摘要 uses (False, False, False, True, True, True, True,
                ' "", 0), a pattern that appears nowhere else in this file.
                Dim 表_列 As H2_表_列Class

                表 = New H2_表Class
                表.タイトル列キーワード = "名称"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 12
                表.明細列数 = 6
                表.識別キーワード = ""
                表.コード識別キーワード = ""

                表_行 = New H2_表_行Class
                表.lst行 = New List(Of H2_表_行Class)
                'ディ-タ行のみ定義する
                表_行.列開始位置 = 1
                表.lst行.Add(表_行)

                表.lst列 = New List(Of H2_表_列Class)

                表_列 = New H2_表_列Class
                表_列.名称 = "名称"
                表_列.タイトル名 = "名　称　／　形状　・　寸法"
                表_列.row = 1
                表_列.col = 1
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単位"
                表_列.タイトル名 = "単　位"
                表_列.row = 1
                表_列.col = 2
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "単価"
                表_列.タイトル名 = "単　価"
                表_列.row = 1
                表_列.col = 3
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "数量"
                表_列.タイトル名 = "数　量"
                表_列.row = 1
                表_列.col = 4
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "金額"
                表_列.タイトル名 = "金　額"
                表_列.row = 1
                表_列.col = 5
                表_列.改行 = "削除"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表.lst列.Add(表_列)

                表_列 = New H2_表_列Class
                表_列.名称 = "摘要"
                表_列.タイトル名 = "摘　要"
                表_列.row = 1
                表_列.col = 6
                表_列.改行 = "[改行]"
                表_列.先頭空白文字数判定 = 0
                表_列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, True, True, True, True, "", 0)
                表_列.認識文字種 = 認識文字種
                表_列.コード識別キーワード = ""
                表.lst列.Add(表_列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(表)

                帳票定義 = 罫線行間(帳票定義)

                ' The result of 罫線行間 is returned, so the caller receives whatever that call
                ' produced from this definition.
                Return 帳票定義

            Catch ex As Exception
                Throw
            End Try

        End Function


    End Class

End Namespace
