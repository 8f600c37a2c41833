' Fills the H2_帳票定義Class it is given with the layout of one form type: a name, orderer and kind,
' one or two keyword-plus-region checks in lst帳票判定, single fields in lst文字, and one table in lst表.
' Each field and column gets a region or grid position and a character-set setting built by
' set認識文字種. Tables spanning two printed lines use row and col for where a value sits, and col_出力
' for where it goes in the output. All four functions fill the lists first and pass the finished
' definition to 罫線行間 last, returning what that call yields. Any exception is rethrown unchanged.
Imports DalvoNor.Model.SQLIte
Imports SQLite
Imports FenleTra.WPF
Imports FenleTra.Common
Imports FenleTra.Model
Imports FenleTra
Imports DalvoNor.Model.Functions

Namespace 画像PDFConv

    Partial Public Class set帳票定義

#Region "神奈川県"
        ''' <summary>
        ''' Yokohama civil unit-price sheet with one printed line per item. The sheet is recognised
        ''' by the text 枝番 inside region (200, 440, 315, 356). Header fields are read relative to
        ''' sY, and the table has 25 detail rows and six columns.
        ''' </summary>
        Private Function 神奈川県横浜市土木_単価表金入(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            ' The Catch rethrows with a bare Throw, which keeps the original stack trace. Nothing
            ' is wrapped or cleaned up on the way out.
            Try
                帳票定義.帳票名 = "神奈川県横浜市土木_単価表金入"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "単価表"

                'キーワードセット

                Dim 判定 As New H2_帳票判定Class
                ' 座標 is reused for every region below. Each set座標 result is stored into its owner
                ' before the next call reassigns the variable.
                Dim 座標 As New H2_座標Class

                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)

                判定 = New H2_帳票判定Class
                判定.キーワード = "枝番"
                判定.キーワード一致 = "含む"
                座標 = New H2_座標Class
                座標 = set座標(200, 440, 315, 356)
                判定.座標 = 座標
                帳票定義.lst帳票判定.Add(判定)

                ' Reused the same way as 座標. Each field or column keeps the object returned by its
                ' own set認識文字種 call.
                Dim int認識文字種 As New H2_認識文字種Class
                'change_欠落項目設定
                Dim lst文字 As New List(Of H2_文字Class)
                ' This first instance holds 名称. Every later field starts with New, so each entry
                ' in lst文字 is a separate object.
                Dim obj文字 As New H2_文字Class
                ' sX is subtracted from the first two set座標 arguments and sY from the last two, so
                ' each shifts one axis. With sX = 0 the horizontal bounds stay as written.
                Dim sX = 0
                ' sY is set to 315, the top of the 枝番 check region. The check itself uses
                ' unshifted coordinates, but the fields subtract sY. 枝番 becomes 315-315 = 0 to
                ' 356-315 = 41, while 名称 becomes 220-315 = -95 to 345-315 = 30. 表名 becomes -95 to
                ' -37, so every field except 枝番 gets negative vertical bounds.
                Dim sY As Integer
                '金額が2行の為、セットアップに合わせ調整
                sY = 315

                ' The flag pattern True, False, True, True, True, True, True with no extra
                ' characters and 0 is the general text setting. Most text fields and columns in
                ' this file use it.
                obj文字.名称 = "名称"
                座標 = set座標(590 - sX, 1600 - sX, 220 - sY, 345 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "参照コード"
                座標 = set座標(180 - sX, 590 - sX, 235 - sY, 300 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                ' The code keyword has two comma-separated parts, one led by '>' and one by '<'.
                ' The same shape appears as ">第,<号" in the Kanagawa layouts below.
                obj文字.コード識別キーワード = ">共SJ,<号"
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "表名"
                座標 = set座標(1624 - sX, 1790 - sX, 220 - sY, 278 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "枝番"
                座標 = set座標(300 - sX, 440 - sX, 315 - sY, 356 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                ' 枝番 uses the numeric setting: only the sixth and seventh flags True and 65540 as
                ' the last argument. 算定数量 shares it; 算定単位 goes back to the general text setting.
                int認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "算定数量"
                座標 = set座標(1800 - sX, 2050 - sX, 230 - sY, 264 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "算定単位"
                座標 = set座標(2060 - sX, 2260 - sX, 230 - sY, 264 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)


                帳票定義.lst文字 = lst文字

                '表データセット
                Dim obj表 As New H2_表Class
                ' タイトル列キーワード names the 名称 column below. With タイトル行数 1 and 明細当行数 1, each item takes
                ' one line, and the table allows 25 detail rows.
                obj表.タイトル列キーワード = "名称"
                obj表.タイトル行数 = 1
                obj表.明細当行数 = 1
                obj表.明細行数 = 25
                obj表.明細列数 = 6
                obj表.識別キーワード = ""
                obj表.コード識別キーワード = ""

                Dim obj表題文字基準キーワード As New List(Of H2_表題文字基準キーワードClass)
                ' The table's anchor keyword is the same text, 枝番, as the form check at the top.
                ' Its second argument is 0 in every layout here.
                obj表題文字基準キーワード.Add(New H2_表題文字基準キーワードClass("枝番", 0))
                obj表.表題文字基準キーワード = obj表題文字基準キーワード

                Dim obj行 As H2_表_行Class
                obj行 = New H2_表_行Class
                obj表.lst行 = New List(Of H2_表_行Class)
                ' A single row definition starting at column 1 is enough, since every column below
                ' has row = 1.
                obj行.列開始位置 = 1
                obj表.lst行.Add(obj行)


                obj表.lst列 = New List(Of H2_表_列Class)

                Dim obj列 As H2_表_列Class
                obj列 = New H2_表_列Class
                obj列.名称 = "名称"
                obj列.タイトル名 = "名　称"
                obj列.row = 1
                obj列.col = 1
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                ' 罫線行間 is 1 on all six columns here, matching the one-line items set by 明細当行数.
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "単位"
                obj列.タイトル名 = "単　位"
                obj列.row = 1
                obj列.col = 2
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "数量"
                obj列.タイトル名 = "数　量"
                obj列.row = 1
                obj列.col = 3
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                ' 数量 allows only the sixth flag plus "-+.,()%" and 65540. It differs from the 枝番
                ' numeric setting in having the seventh flag False.
                int認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "単価"
                obj列.タイトル名 = "単　価"
                obj列.row = 1
                obj列.col = 4
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                ' 単価 and 金額 use the general text setting rather than the numeric one given to 数量.
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "金額"
                obj列.タイトル名 = "金　額"
                obj列.row = 1
                obj列.col = 5
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "摘要"
                obj列.タイトル名 = "摘　要"
                obj列.row = 1
                obj列.col = 6
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                '検証項目_コードチェックの検証項目入力
                int認識文字種 = set認識文字種(False, False, False, True, True, True, True, ".[]Σ*%/円箇所管理区", 0)
                obj列.認識文字種 = int認識文字種
                obj列.コード識別キーワード = ""
                obj表.lst列.Add(obj列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(obj表)

                帳票定義 = 罫線行間(帳票定義)

                ' 罫線行間 runs only after lst表 is assigned, so it sees the complete table. Its return
                ' value, not the original argument, is what callers receive.
                Return 帳票定義
            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Kanagawa civil unit-price sheet where each item takes two printed lines. It is
        ''' recognised by 単価表 inside region (461, 1000, 365, 411). Header fields are shifted by sY,
        ''' and the 50-line table moves second-line values into output columns through col_出力.
        ''' </summary>
        Private Function 神奈川県土木_単価表(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            Try
                帳票定義.帳票名 = "神奈川県土木_単価表"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "単価表"

                'キーワードセット

                Dim 判定 As New H2_帳票判定Class
                Dim 座標 As H2_座標Class
                判定.キーワード = "単価表"
                判定.キーワード一致 = "含む"
                座標 = New H2_座標Class
                座標 = set座標(461, 1000, 365, 411)
                判定.座標 = 座標

                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(判定)

                Dim int認識文字種 As New H2_認識文字種Class
                'change_欠落項目設定
                Dim lst文字 As New List(Of H2_文字Class)
                Dim obj文字 As New H2_文字Class
                Dim sX = 0
                ' sY = 4116 - 3748 = 368, so fields stack without overlap. 参照コード and 表名 take
                ' 368-368 = 0 to 413-368 = 45. 名称 takes 414-368 = 46 to 91, and 規格 takes 460-368 =
                ' 92 to 137.
                Dim sY As Integer = 4116 - 3748
                '金額が2行の為、セットアップに合わせ調整

                obj文字.名称 = "名称"
                座標 = set座標(534 - sX, 1800 - sX, 414 - sY, 459 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                ' 規格 lies directly under 名称 with the same horizontal range, 534 to 1800.
                obj文字.名称 = "規格"
                座標 = set座標(534 - sX, 1800 - sX, 460 - sY, 505 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)


                obj文字 = New H2_文字Class
                obj文字.名称 = "参照コード"
                座標 = set座標(248 - sX, 428 - sX, 368 - sY, 413 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                ' Same two-part code keyword shape as the Yokohama 参照コード, with 第 after '>'
                ' instead.
                obj文字.コード識別キーワード = ">第,<号"
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "表名"
                座標 = set座標(464 - sX, 1000 - sX, 368 - sY, 413 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                ' After the shift, 発注者コード spans 423-368 = 55 to 85, inside the vertical band of 名称
                ' (46 to 91). It sits further left, at 248 to 460 against 534 to 1800.
                obj文字.名称 = "発注者コード"
                座標 = set座標(248 - sX, 460 - sX, 423 - sY, 453 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                ' 算定数量 and 算定単位 share the band 375-368 = 7 to 407-368 = 39. They sit side by side
                ' at 1780 to 1960 and 1970 to 2112.
                obj文字.名称 = "算定数量"
                座標 = set座標(1780 - sX, 1960 - sX, 375 - sY, 407 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "算定単位"
                座標 = set座標(1970 - sX, 2112 - sX, 375 - sY, 407 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                帳票定義.lst文字 = lst文字

                '表データセット
                Dim obj表 As New H2_表Class
                obj表.タイトル列キーワード = "名称"
                obj表.タイトル行数 = 1
                ' 明細当行数 2 matches the columns below, which are split between row = 1 and row = 2.
                obj表.明細当行数 = 2
                obj表.明細行数 = 50
                ' 明細列数 6 equals the highest col value (摘要 at col 6), even though seven column
                ' entries are added.
                obj表.明細列数 = 6
                obj表.識別キーワード = ""
                obj表.コード識別キーワード = ""

                Dim obj表題文字基準キーワード As New List(Of H2_表題文字基準キーワードClass)
                ' The anchor keyword here is "第0" rather than 枝番. 神奈川県土木_施工パッケージ uses the same
                ' anchor.
                obj表題文字基準キーワード.Add(New H2_表題文字基準キーワードClass("第0", 0))
                obj表.表題文字基準キーワード = obj表題文字基準キーワード


                Dim obj行 As H2_表_行Class
                obj行 = New H2_表_行Class
                obj表.lst行 = New List(Of H2_表_行Class)
                ' Only one row definition is added, starting at column 1, although the columns
                ' below use both row 1 and row 2.
                obj行.列開始位置 = 1
                obj表.lst行.Add(obj行)


                obj表.lst列 = New List(Of H2_表_列Class)

                Dim obj列 As H2_表_列Class
                obj列 = New H2_表_列Class
                obj列.名称 = "名称"
                obj列.タイトル名 = "名　称"
                obj列.row = 1
                obj列.col = 1
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                ' 罫線行間 is 2 for 名称, 単位 and 摘要 on row 1. It is 1 for 単価_0 and for every row-2
                ' column.
                obj列.罫線行間 = 2
                int認識文字種 = New H2_認識文字種Class
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "数量"
                obj列.タイトル名 = "数　量"
                ' Output order comes from col_出力, not from grid position. 数量 (row 2, col 1) goes
                ' to 2, 単位 to 3, 単価 (row 2, col 2) to 5, 金額 (row 2, col 3) to 6 and 摘要 to 7. 名称
                ' and 単価_0 set no col_出力.
                obj列.row = 2
                obj列.col = 1
                obj列.col_出力 = 2
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "単位"
                obj列.タイトル名 = "単　位"
                obj列.row = 1
                obj列.col = 3
                obj列.col_出力 = 3
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 2
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                ' 単価_0, titled 単価ワーク, reads row 1 col 4 and has no output position. The value
                ' named 単価 comes from row 2 col 2.
                obj列.名称 = "単価_0"
                obj列.タイトル名 = "単　価ワーク"
                obj列.row = 1
                obj列.col = 4
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "単価"
                obj列.タイトル名 = "単　価"
                obj列.row = 2
                obj列.col = 2
                obj列.col_出力 = 5
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                ' 単価 and 金額 use the numeric flags with "-+.,()%" like 数量, but pass 0 instead of
                ' 65540 as the last argument.
                int認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "金額"
                obj列.タイトル名 = "金　額"
                obj列.row = 2
                obj列.col = 3
                obj列.col_出力 = 6
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "摘要"
                obj列.タイトル名 = "摘　要"
                obj列.row = 1
                obj列.col = 6
                obj列.col_出力 = 7
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 2
                '検証項目_コードチェックの検証項目入力
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                ' 摘要 here uses the general text setting, unlike the restricted set in the Yokohama
                ' layout.
                obj列.認識文字種 = int認識文字種
                obj列.コード識別キーワード = ""
                obj表.lst列.Add(obj列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(obj表)

                帳票定義 = 罫線行間(帳票定義)

                Return 帳票定義
            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Kanagawa civil construction-package sheet. It uses the same check region, the same sY of
        ''' 368 and the same two-line table shape as 神奈川県土木_単価表. The check keyword is 機労材, and the
        ''' columns are 名称規格, 東京単価, 構成比, 地区単価, 明細情報 and 摘要.
        ''' </summary>
        Private Function 神奈川県土木_施工パッケージ(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            Try
                帳票定義.帳票名 = "神奈川県土木_施工パッケージ"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "単価表"

                'キーワードセット

                Dim 判定 As New H2_帳票判定Class
                Dim 座標 As H2_座標Class
                判定.キーワード = "機労材"
                判定.キーワード一致 = "含む"
                座標 = New H2_座標Class
                座標 = set座標(461, 1000, 365, 411)
                判定.座標 = 座標

                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(判定)

                Dim int認識文字種 As New H2_認識文字種Class
                'change_欠落項目設定
                Dim lst文字 As New List(Of H2_文字Class)
                Dim obj文字 As New H2_文字Class
                Dim sX = 0
                ' The same offset as the unit-price layout. 算定数量 and 算定単位 here span 380-368 = 12
                ' to 404-368 = 36, a narrower band than the 7 to 39 used there.
                Dim sY As Integer = 4116 - 3748
                '金額が2行の為、セットアップに合わせ調整

                obj文字.名称 = "名称"
                座標 = set座標(532 - sX, 1800 - sX, 414 - sY, 459 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                ' 規格 starts at 464, left of 名称 at 532. In 神奈川県土木_単価表 both start at 534.
                obj文字.名称 = "規格"
                座標 = set座標(464 - sX, 1680 - sX, 460 - sY, 505 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)


                obj文字 = New H2_文字Class
                obj文字.名称 = "参照コード"
                座標 = set座標(248 - sX, 428 - sX, 368 - sY, 413 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ">第,<号"
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "表名"
                座標 = set座標(464 - sX, 1000 - sX, 368 - sY, 413 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "発注者コード"
                座標 = set座標(248 - sX, 460 - sX, 414 - sY, 452 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                ' In this code keyword the part after '<' is empty. The field spans 414-368 = 46
                ' to 452-368 = 84 vertically.
                obj文字.コード識別キーワード = ">CB,<"
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)


                obj文字 = New H2_文字Class
                obj文字.名称 = "算定数量"
                座標 = set座標(1780 - sX, 1960 - sX, 380 - sY, 404 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                obj文字 = New H2_文字Class
                obj文字.名称 = "算定単位"
                座標 = set座標(1970 - sX, 2112 - sX, 380 - sY, 404 - sY)
                obj文字.領域座標 = 座標
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                帳票定義.lst文字 = lst文字

                '表データセット
                Dim obj表 As New H2_表Class
                obj表.タイトル列キーワード = "名称"
                obj表.タイトル行数 = 1
                ' The two-line structure is the same as the unit-price table. Outputs are 東京単価 2,
                ' 構成比 3, 地区単価 4, 明細情報 5 and 摘要 6; 名称規格 sets none. Every column here, including the
                ' price columns, uses the general text setting.
                obj表.明細当行数 = 2
                obj表.明細行数 = 50
                obj表.明細列数 = 6
                obj表.識別キーワード = ""
                obj表.コード識別キーワード = ""

                Dim obj表題文字基準キーワード As New List(Of H2_表題文字基準キーワードClass)
                obj表題文字基準キーワード.Add(New H2_表題文字基準キーワードClass("第0", 0))
                obj表.表題文字基準キーワード = obj表題文字基準キーワード


                Dim obj行 As H2_表_行Class
                obj行 = New H2_表_行Class
                obj表.lst行 = New List(Of H2_表_行Class)
                obj行.列開始位置 = 1
                obj表.lst行.Add(obj行)


                obj表.lst列 = New List(Of H2_表_列Class)

                Dim obj列 As H2_表_列Class
                obj列 = New H2_表_列Class
                ' 名称規格 takes row 1 col 1 with 罫線行間 2, the cell 名称 occupies in the unit-price
                ' layout.
                obj列.名称 = "名称規格"
                obj列.タイトル名 = "名称　／　規格"
                obj列.row = 1
                obj列.col = 1
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 2
                int認識文字種 = New H2_認識文字種Class
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                ' 東京単価 is read from the second line under 名称規格 and placed at output 2.
                obj列.名称 = "東京単価"
                obj列.タイトル名 = "東京単価"
                obj列.row = 2
                obj列.col = 1
                obj列.col_出力 = 2
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "構成比"
                obj列.タイトル名 = "構成比"
                obj列.row = 1
                obj列.col = 3
                obj列.col_出力 = 3
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 2
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)


                obj列 = New H2_表_列Class
                obj列.名称 = "地区単価"
                obj列.タイトル名 = "地区単価"
                obj列.row = 2
                obj列.col = 2
                obj列.col_出力 = 4
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "明細情報"
                obj列.タイトル名 = "明細情報"
                obj列.row = 2
                obj列.col = 3
                obj列.col_出力 = 5
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "摘要"
                obj列.タイトル名 = "摘　要"
                obj列.row = 1
                obj列.col = 6
                obj列.col_出力 = 6
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 2
                '検証項目_コードチェックの検証項目入力
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj列.コード識別キーワード = ""
                obj表.lst列.Add(obj列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(obj表)

                帳票定義 = 罫線行間(帳票定義)

                Return 帳票定義
            Catch ex As Exception
                Throw
            End Try
        End Function

#End Region

#Region "神奈川県_登録単価一覧表"
        ''' <summary>
        ''' Yokohama registered unit-price list, with 定義区分 登録単価 instead of 単価表. Two checks are
        ''' added: 個別登録単価 contained in (728, 1882, 266, 334), and 単価 with match mode 一致 in (1654,
        ''' 1812, 346, 388). Coordinates are used without offsets. There is one field, and the table
        ''' has 28 single-line rows and six columns.
        ''' </summary>
        Private Function 神奈川県横浜市土木_登録単価一覧表(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            Try
                帳票定義.帳票名 = "神奈川県横浜市土木_登録単価一覧表"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "登録単価"

                'キーワードセット
                Dim 判定 As New H2_帳票判定Class
                Dim 座標 As H2_座標Class
                判定.キーワード = "個別登録単価"
                判定.キーワード一致 = "含む"
                座標 = New H2_座標Class
                座標 = set座標(728, 1882, 266, 334)
                判定.座標 = 座標

                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(判定)

                判定 = New H2_帳票判定Class
                判定.キーワード = "単価"
                判定.キーワード一致 = "一致"
                座標 = New H2_座標Class
                座標 = set座標(1654, 1812, 346, 388)
                判定.座標 = 座標

                帳票定義.lst帳票判定.Add(判定)

                '表データセット
                Dim obj表 As New H2_表Class
                ' The title column keyword 単価 is the same text as the second check keyword and the
                ' 単価 column's title.
                obj表.タイトル列キーワード = "単価"
                obj表.タイトル行数 = 1
                obj表.明細当行数 = 1
                obj表.明細行数 = 28
                obj表.明細列数 = 6
                obj表.識別キーワード = ""
                obj表.コード識別キーワード = ""

                Dim int認識文字種 As New H2_認識文字種Class
                Dim lst文字 As New List(Of H2_文字Class)
                ' Declared without New here; the first instance is created just below.
                Dim obj文字 As H2_文字Class

                obj文字 = New H2_文字Class
                obj文字.名称 = "帳票タイトル"
                ' The 帳票タイトル region, 182 to 2348 by 268 to 337, horizontally contains the 個別登録単価
                ' check region (728 to 1882). Vertically it starts two units lower (268 against
                ' 266).
                obj文字.領域座標 = set座標(182, 2348, 268, 337)
                obj文字.識別キーワード = ""
                obj文字.コード識別キーワード = ""
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj文字.認識文字種 = int認識文字種
                lst文字.Add(obj文字)

                帳票定義.lst文字 = lst文字

                ' No 表題文字基準キーワード is set in this layout, unlike the three above.
                Dim obj行 As H2_表_行Class
                obj行 = New H2_表_行Class
                obj表.lst行 = New List(Of H2_表_行Class)
                obj行.列開始位置 = 1
                obj表.lst行.Add(obj行)

                obj表.lst列 = New List(Of H2_表_列Class)
                Dim obj列 As H2_表_列Class
                obj列 = New H2_表_列Class
                obj列.名称 = "単価コード"
                obj列.タイトル名 = "単価コード"
                obj列.row = 1
                obj列.col = 1
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = New H2_認識文字種Class
                ' 単価コード clears the first four flags and keeps the fifth to seventh, with no extra
                ' characters.
                int認識文字種 = set認識文字種(False, False, False, False, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "名称"
                obj列.タイトル名 = "名　称"
                obj列.row = 1
                obj列.col = 2
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                ''change_OK
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "剪", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "単位"
                obj列.タイトル名 = "単　位"
                obj列.row = 1
                obj列.col = 3
                ''change_OK
                obj列.改行 = "削除"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "適用年版"
                obj列.タイトル名 = "適用年版"
                obj列.row = 1
                obj列.col = 4
                ''change_OK
                obj列.改行 = "削除"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                ' 適用年版 keeps only the fifth and sixth flags and adds "H" as an extra character.
                int認識文字種 = set認識文字種(False, False, False, False, True, True, False, "H", 0)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "単価"
                obj列.タイトル名 = "単価"
                obj列.row = 1
                obj列.col = 5
                ''change_OK
                obj列.改行 = "削除"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                ' 単価 uses the numeric flags with "," and "." and 65540, the same last argument as
                ' the unit-price quantity columns.
                int認識文字種 = set認識文字種(False, False, False, False, False, True, False, ",.", 65540)
                obj列.認識文字種 = int認識文字種
                obj表.lst列.Add(obj列)

                obj列 = New H2_表_列Class
                obj列.名称 = "備考"
                obj列.タイトル名 = "備考"
                obj列.row = 1
                obj列.col = 6
                ''change_OK
                obj列.改行 = "[改行]"
                obj列.先頭空白文字数判定 = 0
                obj列.罫線行間 = 1
                int認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                obj列.認識文字種 = int認識文字種
                obj列.コード識別キーワード = ""
                obj表.lst列.Add(obj列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(obj表)

                帳票定義 = 罫線行間(帳票定義)

                Return 帳票定義
            Catch ex As Exception
                Throw
            End Try
        End Function
#End Region

    End Class

End Namespace
