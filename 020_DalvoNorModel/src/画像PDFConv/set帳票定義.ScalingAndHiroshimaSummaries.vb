' Builds report-layout definitions for two Hiroshima prefecture form families, a summary sheet and
' a per-work-type breakdown, each with a 農林 variant. It also derives rescaled copies of any list
' of definitions. Each builder fills the definition it is given with keyword checks, text regions
' and one table, runs it through 罫線行間 and returns that same object. GenerateScaled帳票定義s clones
' every input definition and hands the copy to 帳票定義_座標縮小. That method walks the table, keyword and
' text coordinates and passes each non-Nothing one to 帳票定義_座標縮小_sub for a linear transform.
Option Explicit On

Namespace 画像PDFConv
Partial Public Class set帳票定義

    ''' <summary>
    ''' Produces one scaled copy per input definition, in input order, with 帳票名suffix appended to
    ''' each copy's name. Nothing in gives Nothing out, while an empty list gives an empty list.
    ''' intOffset_x_左 is a String, so inside each coordinate sum in 帳票定義_座標縮小_sub it is converted to
    ''' a number at run time.
    ''' </summary>
    Public Function GenerateScaled帳票定義s(lst帳票定義 As List(Of H2_帳票定義Class), 帳票名suffix As String, intOffset_x_左 As String, intOffset_y_上 As Integer,
        intOffset_x As Integer, intOffset_y As Integer, dec係数_x As Decimal, dec係数_y As Decimal) As List(Of H2_帳票定義Class)

        If IsNothing(lst帳票定義) Then Return Nothing
        Dim lst As New List(Of H2_帳票定義Class)
        For Each 帳票定義 In lst帳票定義
            ' The copy, not the input, is what gets transformed. 帳票定義_座標縮小_sub writes into the
            ' coordinate objects it receives, so whether the input definition stays unchanged
            ' depends on how deep Clone copies.
            Dim 帳票 As H2_帳票定義Class = 帳票定義.Clone
            帳票.帳票名 = 帳票定義.帳票名 & 帳票名suffix
            帳票定義_座標縮小(intOffset_x_左, intOffset_y_上, intOffset_x, intOffset_y, dec係数_x, dec係数_y, 帳票)
            lst.Add(帳票)
        Next
        Return lst
    End Function

    ''' <summary>
    ''' 座標先 is ByRef so that the caller sees the new object it is given each time, and a definition
    ''' that took an earlier copy keeps it. 座標元 must not be Nothing.
    ''' </summary>
    Private Sub 座標複写(ByRef 座標先 As H2_座標Class, 座標元 As H2_座標Class)
        座標先 = New H2_座標Class
        座標先.x = 座標元.x
        座標先.x1 = 座標元.x1
        座標先.y = 座標元.y
        座標先.y1 = 座標元.y1
        Return
    End Sub

    ''' <summary>
    ''' Applies the transform of 帳票定義_座標縮小_sub to every coordinate set of one definition. That
    ''' covers the first table's region, each keyword-check region, each text region, and for every
    ''' table its shading-check region, its row heights and each column region. Any coordinate left
    ''' Nothing is skipped, and each transformed one is assigned back to its owner. Exceptions are
    ''' passed on to the caller.
    ''' </summary>
    Private Sub 帳票定義_座標縮小(intOffset_x_左 As String, intOffset_y_上 As Integer, intOffset_x As Integer,
                                  intOffset_y As Integer, dec係数_x As Decimal, dec係数_y As Decimal, ByRef 帳票 As H2_帳票定義Class)
        Try
            ' 位置 decides for the whole definition whether the y offset applies. lst表 must hold at
            ' least one table, because its first entry is read before lst表 itself is tested for
            ' Nothing.
            Dim str上下 As String = 帳票.位置

            '表の座標縮小
            If Not IsNothing(帳票.lst表(0).領域座標) Then
                帳票.lst表(0).領域座標 = 帳票定義_座標縮小_sub(帳票.lst表(0).領域座標, str上下, intOffset_x_左, intOffset_y_上, intOffset_x, intOffset_y, dec係数_x, dec係数_y)
            End If

            '帳票判定：座標の縮小
            If Not IsNothing(帳票.lst帳票判定) Then
                ' Keyword-check regions get the same offsets and factors as content regions, so a
                ' scaled definition checks its keywords at the moved positions.
                For Each 判定 In 帳票.lst帳票判定
                    If Not IsNothing(判定.座標) Then
                        判定.座標 = 帳票定義_座標縮小_sub(判定.座標, str上下, intOffset_x_左, intOffset_y_上, intOffset_x, intOffset_y, dec係数_x, dec係数_y)
                    End If
                Next
            End If

            'lst文字：座標の縮小
            If Not IsNothing(帳票.lst文字) Then
                For Each 文字 In 帳票.lst文字
                    If Not IsNothing(文字.領域座標) Then
                        文字.領域座標 = 帳票定義_座標縮小_sub(文字.領域座標, str上下, intOffset_x_左, intOffset_y_上, intOffset_x, intOffset_y, dec係数_x, dec係数_y)
                    End If
                Next
            End If

            '表座標の縮小
            If Not IsNothing(帳票.lst表) Then
                ' Row heights are scaled by dec係数_y alone, with no offsets, and only when the
                ' table has a column list. For example, a detail height of 200 at a factor of 0.9
                ' becomes CInt(180) = 180, and a title height of 1 at 0.4 becomes 0.
                For Each 表 In 帳票.lst表
                    '網掛判定座標の狭小
                    If Not IsNothing(表.網掛判定) Then
                        表.網掛判定 = 帳票定義_座標縮小_sub(表.網掛判定, str上下, intOffset_x_左, intOffset_y_上, intOffset_x, intOffset_y, dec係数_x, dec係数_y)
                    End If
                    'タイトル高さ・明細行高さ
                    If Not IsNothing(表.lst列) Then
                        表.タイトル行高さ = CInt(表.タイトル行高さ * dec係数_y)
                        表.明細行高さ = CInt(表.明細行高さ * dec係数_y)
                    End If
                    'セル座標の縮小
                    If Not IsNothing(表.lst列) Then
                        For Each col In 表.lst列
                            If Not IsNothing(col.領域座標) Then
                                col.領域座標 = 帳票定義_座標縮小_sub(col.領域座標, str上下, intOffset_x_左, intOffset_y_上, intOffset_x, intOffset_y, dec係数_x, dec係数_y)
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Maps one coordinate in place and returns the same object: on each axis, new = CInt(old ×
    ''' factor + offset + extra offset). The x offsets always apply, and intOffset_y_上 always
    ''' applies, but intOffset_y counts only when str上下 is exactly "下". Example: x = 1000, dec係数_x =
    ''' 0.9, intOffset_x = 10 and intOffset_x_左 = "5" give 900 + 10 + 5 = 915. y = 500, dec係数_y =
    ''' 0.9, intOffset_y = 100 and intOffset_y_上 = 20 give 470 when 位置 is "上" and 570 when it is
    ''' "下". CInt rounds halves to the nearest even integer.
    ''' </summary>
    Private Function 帳票定義_座標縮小_sub(座標 As H2_座標Class, str上下 As String, intOffset_x_左 As String, intOffset_y_上 As Integer, intOffset_x As Integer, intOffset_y As Integer,
                                           dec係数_x As Decimal, dec係数_y As Decimal) As H2_座標Class
        ' intOffset_y is ByVal, so zeroing it affects only this call, and the next coordinate
        ' still receives the caller's value.
        If str上下 <> "下" Then intOffset_y = 0
        座標.x = CInt(座標.x * dec係数_x + intOffset_x + intOffset_x_左)
        座標.x1 = CInt(座標.x1 * dec係数_x + intOffset_x + intOffset_x_左)
        座標.y = CInt(座標.y * dec係数_y + intOffset_y + intOffset_y_上)
        座標.y1 = CInt(座標.y1 * dec係数_y + intOffset_y + intOffset_y_上)
        Return 座標
    End Function

    ''' <summary>
    ''' Fills the summary-sheet definition. Three keywords must match exactly in fixed regions, six
    ''' text regions cover three item-name areas and the values beside them, and a one-row,
    ''' one-column placeholder table keyed on "変更回数" has no region of its own. The argument is
    ''' modified and returned, so caller and return value refer to the same object.
    ''' </summary>
    Private Function 広島県_総括情報表(帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        Try
            '帳票定義名
            帳票定義.帳票名 = "広島県_総括情報表"
            帳票定義.発注者 = "広島県"
            帳票定義.定義区分 = "基本情報"

            '---帳票判定---
            'lst帳票判定:1.キーワード「総括情報表」header 2020 / 2300 245 / 355
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "総括情報表"
            帳票判定.キーワード一致 = "一致"
            ' The New object is replaced at once by the one set座標 returns; the same pattern
            ' repeats for each later region.
            Dim 座標 As New H2_座標Class
            座標 = set座標(1500, 2020, 245, 355)
            帳票判定.座標 = 座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)

            '帳票判定 ：二つ目header
            帳票判定 = New H2_帳票判定Class
            帳票判定.キーワード = "前世代"
            帳票判定.キーワード一致 = "一致"
            座標 = New H2_座標Class
            座標 = set座標(1750, 1881, 856, 900)
            帳票判定.座標 = 座標
            帳票定義.lst帳票判定.Add(帳票判定)

            '帳票判定：キーワード「変更回数」
            帳票判定 = New H2_帳票判定Class
            帳票判定.キーワード = "変更回数"
            帳票判定.キーワード一致 = "一致"
            座標 = New H2_座標Class
            座標 = set座標(66, 244, 457, 498)
            帳票判定.座標 = 座標
            帳票定義.lst帳票判定.Add(帳票判定)

            '---文字---
            'lst文字：項目名と項目値を設定
            Dim 認識文字種 As New H2_認識文字種Class
            ' Every text region below uses 【改行】 for 改行 and the same recognition settings, and none
            ' sets an identification keyword. Each entry is a fresh H2_文字Class, so no two regions
            ' share an object.
            Dim lst文字 As New List(Of H2_文字Class)
            '項目1
            Dim 文字 As H2_文字Class = New H2_文字Class
            文字.名称 = "項目名1"
            座標 = set座標(50, 605, 455, 845)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            '項目2
            文字 = New H2_文字Class
            文字.名称 = "項目名2"
            座標 = set座標(50, 605, 907, 1795)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            '項目3
            文字 = New H2_文字Class
            文字.名称 = "項目名3"
            座標 = set座標(50, 2237, 1807, 2242)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            ' The value regions' first number starts at 620, just past the 605 where the name
            ' regions end. The second value band is split at 1420/1430 into 項目値2-1 and 項目値2-2,
            ' sharing 907–1795 with 項目名2.
            lst文字.Add(文字)

            '項目値1
            文字 = New H2_文字Class
            文字.名称 = "項目値1"
            座標 = set座標(620, 2234, 455, 845)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            '項目値2-1
            文字 = New H2_文字Class
            文字.名称 = "項目値2-1"
            座標 = set座標(620, 1420, 907, 1795)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)

            '項目値2-2
            文字 = New H2_文字Class
            文字.名称 = "項目値2-2"
            座標 = set座標(1430, 2237, 907, 1795)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)

            帳票定義.lst文字 = lst文字

            '---表---
            Dim 表 As H2_表Class
            表 = New H2_表Class
            表.タイトル列キーワード = "変更回数"
            表.タイトル行数 = 1
            表.明細当行数 = 1
            表.明細行数 = 1
            表.明細列数 = 1
            表.識別キーワード = ""
            表.コード識別キーワード = ""
            表.タイトル行高さ = 1

            ' The table is a placeholder with one title row, one detail row and one column named
            ' ダミー. The column has no region, so GenerateScaled帳票定義s leaves its position untouched
            ' and only scales the row heights.
            Dim 表行 As H2_表_行Class = New H2_表_行Class
            表.lst行 = New List(Of H2_表_行Class)

            '行情報を作る
            表行.列開始位置 = 1
            表.lst行.Add(表行)

            '列情報を作る
            表.lst列 = New List(Of H2_表_列Class)
            Dim 表列 As New H2_表_列Class
            表列.名称 = "ダミー"
            表列.row = 1
            表列.col = 1
            表列.改行 = ""
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(表)
            帳票定義 = 罫線行間(帳票定義)

            ' 罫線行間 is applied last, once every list is in place, and its result replaces 帳票定義
            ' before it is returned.
            Return 帳票定義

        Catch
            ' A bare Throw passes the original exception on with its stack trace intact.
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Same construction as 広島県_総括情報表, but for the 農林 layout. 発注者 holds two values separated by
    ''' "|", and only two keyword checks are set, with no 変更回数 check. The value regions reach
    ''' further, up to 3350, and タイトル行高さ is not assigned.
    ''' </summary>
    Private Function 広島県_総括情報表_農林(帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        Try
            '帳票定義名
            帳票定義.帳票名 = "広島県_総括情報表_農林"
            帳票定義.発注者 = "広島県|広島県農林"
            帳票定義.定義区分 = "基本情報"

            '---帳票判定---
            'lst帳票判定:1.キーワード「総括情報表」header 2020 / 2300 245 / 355
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "総括情報表"
            帳票判定.キーワード一致 = "一致"
            Dim 座標 As New H2_座標Class
            座標 = set座標(1396, 2145, 245, 355)
            帳票判定.座標 = 座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)

            '帳票判定 ：二つ目header
            帳票判定 = New H2_帳票判定Class
            帳票判定.キーワード = "前世代"
            帳票判定.キーワード一致 = "一致"
            座標 = New H2_座標Class
            座標 = set座標(2074, 2310, 903, 946)
            帳票判定.座標 = 座標
            帳票定義.lst帳票判定.Add(帳票判定)

            'lst文字：項目名と項目値を設定
            Dim 認識文字種 As New H2_認識文字種Class
            ' Regions follow the summary sheet's name-then-value pattern, with name areas ending
            ' at 605 and values beginning at 620. The second value band is split at 1960/1975
            ' instead of 1420/1430.
            Dim lst文字 As New List(Of H2_文字Class)
            '項目1
            Dim 文字 As H2_文字Class = New H2_文字Class
            文字.名称 = "項目名1"
            座標 = set座標(50, 605, 405, 829)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            '項目2
            文字 = New H2_文字Class
            文字.名称 = "項目名2"
            座標 = set座標(50, 605, 954, 1940)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            '項目3
            文字 = New H2_文字Class
            文字.名称 = "項目名3"
            座標 = set座標(50, 605, 1953, 2042)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)

            '項目値1
            文字 = New H2_文字Class
            文字.名称 = "項目値1"
            座標 = set座標(620, 3350, 405, 829)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            '項目値2-1
            文字 = New H2_文字Class
            文字.名称 = "項目値2-1"
            座標 = set座標(620, 1960, 954, 1940)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)

            '項目値2-2
            文字 = New H2_文字Class
            文字.名称 = "項目値2-2"
            座標 = set座標(1975, 3350, 954, 1940)
            文字.領域座標 = 座標
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            文字.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)

            帳票定義.lst文字 = lst文字

            '---表---
            Dim 表 As H2_表Class
            表 = New H2_表Class
            表.タイトル列キーワード = "変更回数"
            表.タイトル行数 = 1
            表.明細当行数 = 1
            表.明細行数 = 1
            表.明細列数 = 1
            表.識別キーワード = ""
            表.コード識別キーワード = ""

            ' Placeholder table identical to the one in 広島県_総括情報表, apart from タイトル行高さ, which is
            ' not assigned here.
            Dim 表行 As H2_表_行Class = New H2_表_行Class
            表.lst行 = New List(Of H2_表_行Class)

            '行情報を作る
            表行.列開始位置 = 1
            表.lst行.Add(表行)

            '列情報を作る
            表.lst列 = New List(Of H2_表_列Class)
            Dim 表列 As New H2_表_列Class
            表列.名称 = "ダミー"
            表列.row = 1
            表列.col = 1
            表列.改行 = ""
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(表)
            帳票定義 = 罫線行間(帳票定義)

            Return 帳票定義

        Catch
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Fills the work-type breakdown definition with two "含む" keyword checks, a table with its own
    ''' region and shading-check region, six named columns and two free text areas. strMode "縮尺1"
    ''' changes only the second coordinate pair of both keyword regions, to 402–445. Any other
    ''' value, including the default "", uses 408–449.
    ''' </summary>
    Private Function 広島県_工種別内訳(帳票定義 As H2_帳票定義Class, Optional strMode As String = "") As H2_帳票定義Class

        Try
            '帳票定義名
            帳票定義.帳票名 = "広島県_工種別内訳"
            帳票定義.発注者 = "広島県"
            帳票定義.定義区分 = "工種別内訳"

            '---帳票判定---
            '備考（縮尺1の調整 2024-02-27）
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "備考"
            帳票判定.キーワード一致 = "含む"
            Dim 座標 As New H2_座標Class
            ' Only the exact string "縮尺1" selects the first set of values.
            If strMode = "縮尺1" Then
                帳票判定.座標 = set座標(2880, 2990, 402, 445)
            Else
                帳票判定.座標 = set座標(2880, 2990, 408, 449)
            End If
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)

            '費目・工種・施工名称など
            帳票判定 = New H2_帳票判定Class
            帳票判定.キーワード = "費目・工種・施工名称など"
            帳票判定.キーワード一致 = "含む"
            座標 = New H2_座標Class
            If strMode = "縮尺1" Then
                帳票判定.座標 = set座標(50, 1178, 402, 445)
            Else
                帳票判定.座標 = set座標(50, 1178, 408, 449)
            End If
            帳票定義.lst帳票判定.Add(帳票判定)

            '---表---
            Dim 表 As New H2_表Class
            表.領域座標 = set座標(42, 3372, 396, 2250)
            表.網掛判定 = set座標(1200, 1500, 460, 530)
            表.タイトル列キーワード = "費目・工種"
            表.タイトル行数 = 1
            表.明細当行数 = 1
            表.明細行数 = 9
            表.明細列数 = 6
            表.タイトル行高さ = 53
            表.明細行高さ = 200
            表.識別キーワード = ""

            '---文字---
            Dim 認識文字種 As New H2_認識文字種Class
            ' The heights set just above (53 and 200) are the values GenerateScaled帳票定義s rescales;
            ' at dec係数_y 0.9 they become CInt(47.7) = 48 and 180.
            Dim lst文字 As New List(Of H2_文字Class)

            ' The 発注者 text band starts at 2253, just past the 2250 where the table region ends.
            Dim 文字 As H2_文字Class = New H2_文字Class
            'lst文字:帳票タイトル
            文字.名称 = "帳票タイトル"
            文字.領域座標 = set座標(750, 2600, 245, 348)
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            '文字:発注者
            文字 = New H2_文字Class
            文字.名称 = "発注者"
            文字.領域座標 = set座標(1400, 2000, 2253, 2300)
            文字.識別キーワード = ""
            文字.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            文字.認識文字種 = 認識文字種
            lst文字.Add(文字)
            帳票定義.lst文字 = lst文字

            '表行
            Dim 表行 As New H2_表_行Class
            表.lst行 = New List(Of H2_表_行Class)
            '行情報を作る
            表行.列開始位置 = 1
            表.lst行.Add(表行)

            '列
            表.lst列 = New List(Of H2_表_列Class)

            ' Columns are numbered 1 to 6 on row 1, each column's first pair beginning where the
            ' previous one's ends (1182, 1500/1510, 1728, 2123, 2494). 費目 and 備考 take their band
            ' from 450, the middle four from 550. Those two keep line breaks as [改行], and the
            ' others use 削除.
            Dim 表列 As New H2_表_列Class
            '費目
            表列.名称 = "費目"
            表列.タイトル名 = "費目・工種・施工名称など"
            表列.row = 1
            表列.col = 1
            表列.改行 = "[改行]"
            表列.先頭空白文字数判定 = 44
            表列.罫線行間 = 1
            表列.領域座標 = set座標(42, 1182, 450, 649)

            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '数量
            表列 = New H2_表_列Class
            表列.名称 = "数量"
            表列.タイトル名 = "数量"
            表列.row = 1
            表列.col = 2
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            表列.領域座標 = set座標(1182, 1500, 550, 649)
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540) '2 ^ 2 (特記) + 2 ^16 (.)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '単位
            表列 = New H2_表_列Class
            表列.名称 = "単位"
            表列.タイトル名 = "単位"
            表列.row = 1
            表列.col = 3
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            表列.領域座標 = set座標(1510, 1728, 550, 649)
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '単価
            表列 = New H2_表_列Class
            表列.名称 = "単価"
            表列.タイトル名 = "単価"
            表列.row = 1
            表列.col = 4
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            表列.領域座標 = set座標(1728, 2123, 550, 649)
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '金額
            表列 = New H2_表_列Class
            表列.名称 = "金額"
            表列.タイトル名 = "金額"
            表列.row = 1
            表列.col = 5
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            表列.領域座標 = set座標(2123, 2494, 550, 649)
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '備考
            表列 = New H2_表_列Class
            表列.名称 = "備考"
            表列.タイトル名 = "備考"
            表列.row = 1
            表列.col = 6
            表列.改行 = "[改行]"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            表列.領域座標 = set座標(2494, 3364, 450, 649)
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表列.コード識別キーワード = ">単第0-|単第0 -,<号|表"
            表.lst列.Add(表列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(表)
            帳票定義 = 罫線行間(帳票定義)
            Return 帳票定義
        Catch
            Throw
        End Try


    End Function


    ''' <summary>
    ''' Builds the 農林 breakdown layout. The page is checked by an exact match against "本工事費|附帯工事費"
    ''' and by a single-character "備" check. The table has seven columns, with 費目 followed by 費目_2,
    ''' which has no タイトル名. No text list, column region, shading region or row height is set, so
    ''' scaling moves only the table region and keyword regions.
    ''' </summary>
    Private Function 広島県_工種別内訳_農林(帳票定義 As H2_帳票定義Class) As H2_帳票定義Class

        Try
            '帳票定義名
            帳票定義.帳票名 = "広島県_工種別内訳_農林"
            帳票定義.発注者 = "広島県|広島県農林"
            帳票定義.定義区分 = "工種別内訳"

            '---帳票判定---
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "本工事費|附帯工事費"
            帳票判定.キーワード一致 = "一致"
            Dim 座標 As New H2_座標Class
            座標 = set座標(500, 2300, 248, 354)
            帳票判定.座標 = 座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)

            '備考
            帳票判定 = New H2_帳票判定Class
            帳票判定.キーワード = "備"
            帳票判定.キーワード一致 = "一致"
            座標 = New H2_座標Class
            座標 = set座標(2727, 2784, 404, 446)
            帳票判定.座標 = 座標
            帳票定義.lst帳票判定.Add(帳票判定)

            '---表---
            Dim 表 As New H2_表Class
            表.領域座標 = set座標(40, 3370, 379, 2250)
            表.タイトル列キーワード = "費目"
            表.タイトル行数 = 1
            表.タイトル行列_セル対応 = "0=0;1=2;2=3;3=4;4=5;5=6;6=7"
            表.明細当行数 = 1
            表.明細行数 = 9
            表.明細列数 = 7
            表.識別キーワード = ""

            '表行
            Dim 表行 As New H2_表_行Class
            表.lst行 = New List(Of H2_表_行Class)
            '行情報を作る
            表行.列開始位置 = 1
            表.lst行.Add(表行)

            '列
            表.lst列 = New List(Of H2_表_列Class)

            ' タイトル行列_セル対応 above pairs 0 with 0 and then each index 1–6 with the next one up (1=2 …
            ' 6=7). That leaves 1 unpaired on the right, the cell that 費目 occupies.
            Dim 表列 As New H2_表_列Class
            '費目
            表列.名称 = "費目"
            表列.タイトル名 = "費目・工種・施工名称など"
            表列.row = 1
            表列.col = 1
            表列.改行 = "[改行]"
            表列.先頭空白文字数判定 = 44
            表列.罫線行間 = 1

            ' The 数量 column below keeps 65540 as its last recognition argument, while 単価 and 金額
            ' use the same restricted character set with 0.
            Dim 認識文字種 As New H2_認識文字種Class
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '費目_2
            表列 = New H2_表_列Class
            表列.名称 = "費目_2"
            表列.row = 1
            表列.col = 2
            表列.改行 = "[改行]"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1

            認識文字種 = New H2_認識文字種Class
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '数量
            表列 = New H2_表_列Class
            表列.名称 = "数量"
            表列.タイトル名 = "数量"
            表列.row = 1
            表列.col = 3
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 65540) '2 ^ 2 (特記) + 2 ^16 (.)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '単位
            表列 = New H2_表_列Class
            表列.名称 = "単位"
            表列.タイトル名 = "単位"
            表列.row = 1
            表列.col = 4
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '単価
            表列 = New H2_表_列Class
            表列.名称 = "単価"
            表列.タイトル名 = "単価"
            表列.row = 1
            表列.col = 5
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '金額
            表列 = New H2_表_列Class
            表列.名称 = "金額"
            表列.タイトル名 = "金額"
            表列.row = 1
            表列.col = 6
            表列.改行 = "削除"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            表列.認識文字種 = 認識文字種
            表.lst列.Add(表列)

            '備考
            表列 = New H2_表_列Class
            表列.名称 = "備考"
            表列.タイトル名 = "備考"
            表列.row = 1
            表列.col = 7
            表列.改行 = "[改行]"
            表列.先頭空白文字数判定 = 0
            表列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            表列.認識文字種 = 認識文字種
            表列.コード識別キーワード = ">単第0-|単第0 -,<号|表"
            表.lst列.Add(表列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(表)
            帳票定義 = 罫線行間(帳票定義)
            ' As in the other builders, 罫線行間 has already run on the finished table list, and the
            ' returned object is the argument itself.
            Return 帳票定義
        Catch
            Throw
        End Try

    End Function

End Class
End Namespace
