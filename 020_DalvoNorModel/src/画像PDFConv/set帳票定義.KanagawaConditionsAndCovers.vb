' Builds the recognition layouts for several Kanagawa Prefecture and Yokohama City estimate forms,
' as part of the partial class set帳票定義. Each private function takes an H2_帳票定義Class and stamps its
' 帳票名, 発注者 and 定義区分. It then attaches one identification rule, which is a keyword, a match mode
' and a region from set座標. It also attaches a list of named text fields, each with a region and
' character settings from set認識文字種, and a list holding one table layout. Every function ends by
' passing the filled definition to 罫線行間 and returning that result, so the field and table lists
' must be set before that call. Option Strict Off lets implicit narrowing and late binding compile
' in this file.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Reflection.MethodBase
Imports synolia.Common

Namespace 画像PDFConv
    Partial Public Class set帳票定義

#Region "神奈川県"

#Region "積算基準"

        ''' <summary>
        ''' 神奈川県 積算基準
        ''' </summary>
        ''' <param name="帳票定義"></param>
        ''' <returns></returns>
        Private Function 神奈川県_積算諸条件(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            ' The three header assignments below overwrite whatever the caller's object already
            ' held. Any exception from set座標, set認識文字種 or 罫線行間 leaves through the Catch below.
            Try

                帳票定義.帳票名 = "神奈川県_積算諸条件"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "基本情報"

                '帳票判定
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "積算諸条件調書"
                帳票判定.キーワード一致 = "含む"
                ' The New instance is replaced straight away by the object set座標 returns, and that
                ' returned object is what 帳票判定 keeps. The keyword 積算諸条件調書 is paired with match
                ' mode 含む and the region 240, 2255, 255, 404.
                Dim 座標 As New H2_座標Class
                座標 = set座標(240, 2255, 255, 404)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                ' This first instance is never used, because every field reassigns 認識文字種 from
                ' set認識文字種 before storing it.
                Dim 認識文字種 As New H2_認識文字種Class
                '文字情報
                Dim lst文字 As New List(Of H2_文字Class)

                ' Each text field gets a name, a region, empty identification keywords, the 【改行】
                ' marker and the same set認識文字種 arguments. Every field here keeps 1205, 2255 as the
                ' first two set座標 arguments and advances the last two, for example 404–454 and
                ' then 454–505, so neighbouring entries share an edge value.
                Dim 文字 As New H2_文字Class
                文字.名称 = "主たる工種"
                座標 = set座標(1205, 2255, 404, 454)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' After each Add, 文字 is pointed at a new instance before the next field is filled.
                ' The list holds references, so refilling the same object would change the entry
                ' already added.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "施工地域・工事場所区分"
                座標 = set座標(1205, 2255, 454, 505)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' The 454–505 pair starts exactly where the previous field's pair ended.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "現場環境改善費計上区分"
                座標 = set座標(1205, 2255, 505, 556)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Third field, 505–556. The step stays near 51 for each entry.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "緊急工事による補正"
                座標 = set座標(1205, 2255, 556, 607)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Fourth field, 556–607.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "前払金支出割"
                座標 = set座標(1205, 2255, 607, 658)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Fifth field, 607–658.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "契約保証の方法"
                座標 = set座標(1205, 2255, 658, 709)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' This entry ends at 709, and the next one starts at 760, so no field in this list
                ' covers 709–760.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "共通仮設昔率補正"
                座標 = set座標(1205, 2255, 760, 810)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Resumes the roughly 51-unit step at 760–810.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "現場管理費率補正"
                座標 = set座標(1205, 2255, 810, 861)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 810–861.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "一般管理費率補正"
                座標 = set座標(1205, 2255, 861, 912)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 861–912.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "間接労務費・工場管理費計上区分"
                座標 = set座標(1205, 2255, 912, 963)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 912–963.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "週休割増補正区分"
                座標 = set座標(1205, 2255, 963, 1014)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 963–1014.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "土木工事標準積算某準書 適用年版分"
                座標 = set座標(1205, 2255, 1014, 1064)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 1014–1064. The name string is stored exactly as written and becomes the field's
                ' 名称.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "土木工事資材等単価表 適用年版"
                座標 = set座標(1205, 2255, 1064, 1115)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Last of the thirteen fields, at 1064–1115, the largest pair in this list.
                lst文字.Add(文字)


                帳票定義.lst文字 = lst文字


                ' The table is a minimal layout: title keyword 設計金額, one title row, one detail row
                ' and one column. Its single column is named ダミー.
                Dim 表 As New H2_表Class
                表.タイトル列キーワード = "設計金額"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 1
                表.明細列数 = 1
                表.識別キーワード = ""
                表.コード識別キーワード = ""

                ' A single row descriptor whose columns start at position 1, matching the one
                ' column added below.
                Dim 表行 As New H2_表_行Class
                ' 表列 is declared without New and is only used after a new instance is assigned.
                Dim 表列 As H2_表_列Class
                表.lst行 = New List(Of H2_表_行Class)
                表行.列開始位置 = 1
                表.lst行.Add(表行)

                表.lst列 = New List(Of H2_表_列Class)
                表列 = New H2_表_列Class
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

                ' 帳票定義 was reassigned from 罫線行間, so callers should use this returned value rather
                ' than the object they passed in.
                Return 帳票定義
            Catch ex As Exception
                ' A bare Throw rethrows the caught exception with its original stack trace. No
                ' cleanup or logging happens on this path.
                Throw
            End Try
        End Function

        ''' <summary>
        ''' 神奈川県横浜市 積算基準
        ''' </summary>
        ''' <param name="帳票定義"></param>
        ''' <returns></returns>
        Private Function 神奈川県横浜市_表紙次頁(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            ' Follows the same steps as 神奈川県_積算諸条件, but the identification uses match mode 一致 with
            ' a smaller region. 発注者 is still set to 神奈川県.
            Try

                帳票定義.帳票名 = "神奈川県横浜市_表紙次頁"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "基本情報"

                '帳票判定
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "積算諸条件調書"
                帳票判定.キーワード一致 = "一致"
                ' The identification region is 210, 630, 839, 910, searched for the same keyword
                ' 積算諸条件調書 as the prefecture form.
                Dim 座標 As New H2_座標Class
                座標 = set座標(210, 630, 839, 910)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                ' Overwritten by each set認識文字種 call before use.
                Dim 認識文字種 As New H2_認識文字種Class
                '文字情報
                Dim lst文字 As New List(Of H2_文字Class)

                ' 文字 is created twice in a row. The first instance is dropped, and the second is
                ' the one filled and added.
                Dim 文字 As New H2_文字Class
                文字 = New H2_文字Class
                文字.名称 = "主たる工種"
                座標 = set座標(1217, 2243, 411, 449)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' The first field uses 1217, 2243, 411, 449. Every entry after it is given the
                ' identical arguments 1217, 2243, 461, 499.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "施工地域・工事場所区分"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Same region as the previous field.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "現場環境改善費計上区分"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Same region again.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "緊急工事による補正"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Same region again.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "前払金施主出割合"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' The name is stored as written here, 前払金施主出割合.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "施工地域・工事場所区分"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 施工地域・工事場所区分 is added a second time. List(Of T) keeps both, so lst文字 holds two
                ' entries with that name.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "契約保証の方法"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Same region as the entries above.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "週休割増補正区分"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Same region.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "土木工事標準積算基準　適用年版"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Name written with a full-width space.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "土木工事資材等単価表　適用年版"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Same full-width space form.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "直接工事費変動係数"
                座標 = set座標(1217, 2243, 461, 499)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Eleventh entry. lst文字 now holds eleven fields, two of which share a name.
                lst文字.Add(文字)

                帳票定義.lst文字 = lst文字


                ' The table title keyword is 積算諸条件調書, the same string as the identification
                ' keyword. The other Yokohama tables use 設計金額.
                Dim 表 As New H2_表Class
                表.タイトル列キーワード = "積算諸条件調書"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 1
                表.明細列数 = 1
                表.識別キーワード = ""
                表.コード識別キーワード = ""

                ' One row descriptor, columns starting at 1.
                Dim 表行 As New H2_表_行Class
                ' Assigned a new instance before use.
                Dim 表列 As H2_表_列Class
                表.lst行 = New List(Of H2_表_行Class)
                表行.列開始位置 = 1
                表.lst行.Add(表行)

                表.lst列 = New List(Of H2_表_列Class)
                表列 = New H2_表_列Class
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

                ' Returns the object produced by 罫線行間.
                Return 帳票定義
            Catch ex As Exception
                ' Rethrows unchanged.
                Throw
            End Try
        End Function

        ''' <summary>
        ''' 神奈川県横浜市_表紙２_委託
        ''' </summary>
        ''' <param name="帳票定義"></param>
        ''' <returns></returns>
        Private Function 神奈川県横浜市_表紙２_委託(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            ' Identifies the page by the keyword 前払 in match mode 含む and defines only two text
            ' fields.
            Try

                帳票定義.帳票名 = "神奈川県横浜市_表紙２_委託"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "基本情報"

                '帳票判定
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "前払"
                帳票判定.キーワード一致 = "含む"
                ' Region 180, 430, 310, 400. The 前払い field below reuses the last pair, 310–400,
                ' with 460–660 as its first pair.
                Dim 座標 As New H2_座標Class
                座標 = set座標(180, 430, 310, 400)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                ' Replaced by set認識文字種 before use.
                Dim 認識文字種 As New H2_認識文字種Class
                '文字情報
                Dim lst文字 As New List(Of H2_文字Class)

                ' 前払い region: 460, 660, 310, 400.
                Dim 文字 As New H2_文字Class
                文字.名称 = "前払い"
                座標 = set座標(460, 660, 310, 400)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' The next field keeps 460–660 and moves to 420–500.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "部分払い"
                座標 = set座標(460, 660, 420, 500)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Second and last field.
                lst文字.Add(文字)


                帳票定義.lst文字 = lst文字


                ' Placeholder table: title keyword 設計金額, 1×1, with one column named ダミー.
                Dim 表 As New H2_表Class
                表.タイトル列キーワード = "設計金額"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 1
                表.明細列数 = 1
                表.識別キーワード = ""
                表.コード識別キーワード = ""

                ' Single row descriptor.
                Dim 表行 As New H2_表_行Class
                ' Assigned before use.
                Dim 表列 As H2_表_列Class
                表.lst行 = New List(Of H2_表_行Class)
                表行.列開始位置 = 1
                表.lst行.Add(表行)

                表.lst列 = New List(Of H2_表_列Class)
                表列 = New H2_表_列Class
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

                ' Returns the 罫線行間 result.
                Return 帳票定義
            Catch ex As Exception
                ' Rethrows unchanged.
                Throw
            End Try
        End Function

        ''' <summary>
        ''' 神奈川県横浜市_表紙３_委託
        ''' </summary>
        ''' <param name="帳票定義"></param>
        ''' <returns></returns>
        Private Function 神奈川県横浜市_表紙３_委託(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            ' Identification keyword 適用年版 with match mode 一致. The same string is also the name of
            ' the first field.
            Try

                帳票定義.帳票名 = "神奈川県横浜市_表紙３_委託"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "基本情報"

                '帳票判定
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "適用年版"
                帳票判定.キーワード一致 = "一致"
                ' Region 210, 580, 670, 730. The 適用年版 field's pair 630–750 spans that 670–730
                ' pair.
                Dim 座標 As New H2_座標Class
                座標 = set座標(210, 580, 670, 730)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                ' Replaced before use.
                Dim 認識文字種 As New H2_認識文字種Class
                '文字情報
                Dim lst文字 As New List(Of H2_文字Class)

                ' All four fields use 650, 2220. Each last pair is 120 units wide and starts 140
                ' after the previous one: 630–750, 770–890, 910–1030 and 1050–1170.
                Dim 文字 As New H2_文字Class
                文字.名称 = "適用年版"
                座標 = set座標(650, 2220, 630, 750)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Next field starts at 770.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "施工地域・工事場所区分"
                座標 = set座標(650, 2220, 770, 890)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 910–1030.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "適用工種"
                座標 = set座標(650, 2220, 910, 1030)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 1050–1170.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "調整区分"
                座標 = set座標(650, 2220, 1050, 1170)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Fourth and last field.
                lst文字.Add(文字)

                帳票定義.lst文字 = lst文字


                ' Placeholder table: title keyword 設計金額, 1×1, one ダミー column.
                Dim 表 As New H2_表Class
                表.タイトル列キーワード = "設計金額"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 1
                表.明細列数 = 1
                表.識別キーワード = ""
                表.コード識別キーワード = ""

                ' Single row descriptor.
                Dim 表行 As New H2_表_行Class
                ' Assigned before use.
                Dim 表列 As H2_表_列Class
                表.lst行 = New List(Of H2_表_行Class)
                表行.列開始位置 = 1
                表.lst行.Add(表行)

                表.lst列 = New List(Of H2_表_列Class)
                表列 = New H2_表_列Class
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

                ' Returns the 罫線行間 result.
                Return 帳票定義
            Catch ex As Exception
                ' Rethrows unchanged.
                Throw
            End Try
        End Function

        ''' <summary>
        ''' 神奈川県横浜市_表紙４_施工箇所点在
        ''' </summary>
        ''' <param name="帳票定義"></param>
        ''' <returns></returns>
        Private Function 神奈川県横浜市_表紙４_施工箇所点在(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            ' Identifies the page by 設計金額 in match mode 一致, the same string used as the table
            ' title keyword below.
            Try

                帳票定義.帳票名 = "神奈川県横浜市_表紙４_施工箇所点在"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "基本情報"

                '帳票判定
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "設計金額"
                帳票判定.キーワード一致 = "一致"
                ' Identification region 224, 614, 244, 306.
                Dim 座標 As New H2_座標Class
                座標 = set座標(224, 614, 244, 306)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                ' Replaced before use.
                Dim 認識文字種 As New H2_認識文字種Class
                '文字情報
                Dim lst文字 As New List(Of H2_文字Class)

                ' These five fields step about 130–140 per entry: 1571–1712, 1718–1849, 1855–1986,
                ' 1992–2118 and 2124–2259. The first three use 642, 2227, and the last two use
                ' 650, 2220.
                Dim 文字 As New H2_文字Class
                文字.名称 = "適用年版"
                座標 = set座標(642, 2227, 1571, 1712)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Next field at 1718–1849.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "施工地域・工事場所区分"
                座標 = set座標(642, 2227, 1718, 1849)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 1855–1986.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "適用工種"
                座標 = set座標(642, 2227, 1855, 1986)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' 1992–2118, with the first pair changed to 650, 2220.
                lst文字.Add(文字)

                文字 = New H2_文字Class
                文字.名称 = "調整区分"
                座標 = set座標(650, 2220, 1992, 2118)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' lst文字 is assigned here and again after 週休2日補正区分 is added below. The final
                ' assignment leaves the definition with all five fields.
                lst文字.Add(文字)

                帳票定義.lst文字 = lst文字

                文字 = New H2_文字Class
                文字.名称 = "週休2日補正区分"
                座標 = set座標(650, 2220, 2124, 2259)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                文字.改行 = "【改行】"
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Fifth field.
                lst文字.Add(文字)

                帳票定義.lst文字 = lst文字

                ' Placeholder table: title keyword 設計金額, 1×1, one ダミー column.
                Dim 表 As New H2_表Class
                表.タイトル列キーワード = "設計金額"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 1
                表.明細列数 = 1
                表.識別キーワード = ""
                表.コード識別キーワード = ""

                ' Single row descriptor.
                Dim 表行 As New H2_表_行Class
                ' Assigned before use.
                Dim 表列 As H2_表_列Class
                表.lst行 = New List(Of H2_表_行Class)
                表行.列開始位置 = 1
                表.lst行.Add(表行)

                表.lst列 = New List(Of H2_表_列Class)
                表列 = New H2_表_列Class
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

                ' Returns the 罫線行間 result.
                Return 帳票定義
            Catch ex As Exception
                ' Rethrows unchanged.
                Throw
            End Try
        End Function

#End Region

#Region "土木"

        ''' <summary>
        ''' Builds a real five-column layout. 定義区分 is 単価表 rather than 基本情報, and the page is
        ''' identified by 施工箇所別 in match mode 含む.
        ''' </summary>
        Private Function 神奈川県横浜市土木_施工箇所別経費情報(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
            ' Any exception from the builders or 罫線行間 is rethrown to the caller.
            Try

                帳票定義.帳票名 = "神奈川県横浜市土木_施工箇所別経費情報"
                帳票定義.発注者 = "神奈川県"
                帳票定義.定義区分 = "単価表"

                '帳票判定
                Dim 帳票判定 As New H2_帳票判定Class
                帳票判定.キーワード = "施工箇所別"
                帳票判定.キーワード一致 = "含む"
                ' Identification region 920, 1212, 226, 280.
                Dim 座標 As New H2_座標Class
                座標 = set座標(920, 1212, 226, 280)
                帳票判定.座標 = 座標
                帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
                帳票定義.lst帳票判定.Add(帳票判定)

                ' Replaced before use.
                Dim 認識文字種 As New H2_認識文字種Class
                '文字情報
                Dim lst文字 As New List(Of H2_文字Class)

                ' The single text field, 摘要工種, at 436, 2237, 324, 370. 改行 is not assigned, so it
                ' keeps whatever H2_文字Class gives it.
                Dim 文字 As New H2_文字Class
                文字.名称 = "摘要工種"
                座標 = set座標(436, 2237, 324, 370)
                文字.領域座標 = 座標
                文字.識別キーワード = ""
                文字.コード識別キーワード = ""
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                文字.認識文字種 = 認識文字種
                ' Only entry in lst文字.
                lst文字.Add(文字)

                帳票定義.lst文字 = lst文字


                ' Up to 20 detail rows, 5 columns and one line per detail. コード識別キーワード is not
                ' assigned for this table, unlike the others in this file.
                Dim 表 As New H2_表Class
                表.タイトル列キーワード = "名称"
                表.タイトル行数 = 1
                表.明細当行数 = 1
                表.明細行数 = 20
                表.明細列数 = 5
                表.識別キーワード = ""

                ' Single row descriptor with columns starting at 1.
                Dim 表行 As New H2_表_行Class
                ' Columns 1 to 5 all sit on row 1, matching 明細列数 = 5. 箇所 passes only the sixth
                ' flag as True, along with the symbols -+.,()% and &H10004, while the other four
                ' use the common settings. All five use [改行], which differs as a string from the
                ' 【改行】 used by the text fields.
                Dim 表列 As H2_表_列Class
                表.lst行 = New List(Of H2_表_行Class)
                表行.列開始位置 = 1
                表.lst行.Add(表行)

                表.lst列 = New List(Of H2_表_列Class)
                表列 = New H2_表_列Class
                表列.名称 = "箇所"
                表列.タイトル名 = "箇所"
                表列.row = 1
                表列.col = 1
                表列.改行 = "[改行]"
                表列.先頭空白文字数判定 = 0
                表列.罫線行間 = 1
                認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", &H10004)
                表列.認識文字種 = 認識文字種
                表.lst列.Add(表列)

                表列 = New H2_表_列Class
                表列.名称 = "名称"
                表列.タイトル名 = "名称"
                表列.row = 1
                表列.col = 2
                表列.改行 = "[改行]"
                表列.先頭空白文字数判定 = 0
                表列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表列.認識文字種 = 認識文字種
                表.lst列.Add(表列)

                表列 = New H2_表_列Class
                表列.名称 = "親工事"
                表列.タイトル名 = "親工事"
                表列.row = 1
                表列.col = 3
                表列.改行 = "[改行]"
                表列.先頭空白文字数判定 = 0
                表列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表列.認識文字種 = 認識文字種
                表.lst列.Add(表列)

                表列 = New H2_表_列Class
                表列.名称 = "施工地域区分"
                表列.タイトル名 = "施工地域区分"
                表列.row = 1
                表列.col = 4
                表列.改行 = "[改行]"
                表列.先頭空白文字数判定 = 0
                表列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表列.認識文字種 = 認識文字種
                表.lst列.Add(表列)

                表列 = New H2_表_列Class
                表列.名称 = "現場環境改善費"
                表列.タイトル名 = "現場環境改善費"
                表列.row = 1
                表列.col = 5
                表列.改行 = "[改行]"
                表列.先頭空白文字数判定 = 0
                表列.罫線行間 = 1
                認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
                表列.認識文字種 = 認識文字種
                表.lst列.Add(表列)

                帳票定義.lst表 = New List(Of H2_表Class)
                帳票定義.lst表.Add(表)

                帳票定義 = 罫線行間(帳票定義)

                ' Returns the 罫線行間 result.
                Return 帳票定義
            Catch ex As Exception
                ' Rethrows unchanged.
                Throw
            End Try
        End Function

#End Region

#End Region

    End Class

End Namespace
