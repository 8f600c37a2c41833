' Builds recognition definitions for scanned estimate pages from Hiroshima and Kanagawa orderers.
' Each builder fills the passed-in 帳票定義 object and returns it. The steps run in a fixed order:
' name, orderer and 定義区分; one 帳票判定 rule made of a keyword, a match mode and a set座標 region; a list
' of single-value 文字 fields; one 表 with its row and column layout; and finally a pass through
' 罫線行間. 竹原 builds nothing new: it takes a definition already made by a Hiroshima builder and
' overwrites its regions by list index, so it depends on the order in which those builders add
' fields.
Namespace 画像PDFConv
Partial Public Class set帳票定義


#Region "広島県"

#Region "表紙"
    ''' <summary>
    ''' 施工パッケージ帳票定義
    ''' </summary>
    ''' <param name="帳票定義"></param>
    ''' <returns></returns>
    Private Function 広島県_施工パッケージ(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
        ' The Catch only rethrows with Throw, which keeps the original stack trace, so any failure
        ' in set座標, set認識文字種 or 罫線行間 reaches the caller unchanged.
        Try
            帳票定義.帳票名 = "広島県_施工パッケージ"
            帳票定義.発注者 = "広島県|広島県農林"
            帳票定義.定義区分 = "単価表"
            ''帳票判定定義
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "機械構成"
            帳票判定.キーワード一致 = "含む"
            ' Despite its name, this variable holds the region where the detection keyword 機械構成 is
            ' searched for; it is not the region of the 発注者コード field defined further down.
            Dim str発注者コード座標 As New H2_座標Class
            str発注者コード座標 = set座標(40, 266, 405, 448)
            帳票判定.座標 = str発注者コード座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)
            Dim 認識文字種 As New H2_認識文字種Class
            ' 文字定義 collects the single-value fields and becomes 帳票定義.lst文字 once all six have been
            ' added.
            Dim 文字定義 As New List(Of H2_文字Class)
            'キーPDF名の定義
            '各項目定義
            Dim str文字名 As New H2_文字Class
            Dim 文字座標 As H2_座標Class
            ' Fields are added in a fixed order: 名称, 規格, 参照コード, 発注者コード, 算定数量, 算定単位. 竹原 later
            ' addresses them by index 0 to 5 in exactly this order, so inserting or reordering
            ' entries here changes which region 竹原 overwrites.
            str文字名.名称 = "名称"
            文字座標 = set座標(44, 1164, 300, 348)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            ' Creating a new object before each field keeps the entries added to 文字定義 independent
            ' of one another.
            str文字名 = New H2_文字Class
            str文字名.名称 = "規格"
            文字座標 = set座標(44, 2700, 352, 399)
            ' 規格 shares its last two set座標 arguments (352, 399) with 算定数量 and 算定単位.
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "参照コード"
            文字座標 = set座標(2344, 2744, 284, 368)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            ' 参照コード is the only field with a コード識別キーワード; the same literal is repeated on the table
            ' definition below.
            str文字名.コード識別キーワード = ">単第0-|単第0 -,<号|表"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "発注者コード"
            文字座標 = set座標(1180, 1500, 312, 344)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "算定数量"
            文字座標 = set座標(2784, 3000, 352, 399)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
            ' 算定数量 is the only field here whose set認識文字種 call departs from the common (True,
            ' False, True, True, True, True, True, "", 0) pattern: its first five flags are False
            ' and its last argument is not zero. 広島県_施工単価表 repeats the same call.
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "算定単位"
            文字座標 = set座標(3050, 3230, 352, 399)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            帳票定義.lst文字 = 文字定義

            'データ　表定義

            Dim str表 As New H2_表Class
            ' The title keyword is the same text as the first column's 名称 below.
            str表.タイトル列キーワード = "規格(積算"
            str表.タイトル行数 = 1
            str表.明細当行数 = 1
            ' Nine detail rows of one line each sit under a single title row; 明細列数 matches the six
            ' columns added below with col 1 to 6.
            str表.明細行数 = 9
            str表.明細列数 = 6
            str表.識別キーワード = ""
            ' Same literal as on the 参照コード field above.
            str表.コード識別キーワード = ">単第0-|単第0 -,<号|表"
            Dim 表座標 As H2_座標Class
            表座標 = set座標(32, 3384, 448, 2304)
            str表.領域座標 = 表座標
            ' The only entry in lst行 is one row template starting at column 1, which is why every
            ' column below uses row = 1.
            Dim str行 As New H2_表_行Class
            str表.lst行 = New List(Of H2_表_行Class)
            str行.列開始位置 = 1
            str表.lst行.Add(str行)
            str表.lst列 = New List(Of H2_表_列Class)

            ' Each column pairs a short 名称 with the full header text in タイトル名, and every column
            ' sets 罫線行間 to 1.
            Dim str列 As New H2_表_列Class
            str列.名称 = "規格(積算"
            str列.タイトル名 = "代表機労材規格(積算地区)"
            str列.row = 1
            str列.col = 1
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "構成比"
            str列.タイトル名 = "構成比"
            str列.row = 1
            str列.col = 2
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            ' The set認識文字種 call that follows differs from the other columns only in its string
            ' argument, here the digits plus "." and "%".
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "0123456789.%", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "単価(積算"
            str列.タイトル名 = "単価(積算地区)"
            str列.row = 1
            str列.col = 3
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "規格(東京"
            str列.タイトル名 = "代表機労材規格(東京地区)"
            str列.row = 1
            str列.col = 4
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "単価(東京"
            str列.タイトル名 = "単価(東京地区)"
            str列.row = 1
            str列.col = 5
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "備考"
            str列.タイトル名 = "備考"
            str列.row = 1
            str列.col = 6
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            ' 備考 passes "単第表-" as the string argument; these are characters that also appear in
            ' the table's コード識別キーワード literal.
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "単第表-", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(str表)
            帳票定義 = 罫線行間(帳票定義)
            ' The value returned is the one 罫線行間 produced. That call runs only after lst文字 and
            ' lst表 are attached, so it receives the complete definition.
            Return 帳票定義


        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 施工単価表帳票定義
    ''' </summary>
    ''' <param name="帳票定義"></param>
    ''' <returns></returns>
    Private Function 広島県_施工単価表(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
        ' Builds the same six fields in the same order as 広島県_施工パッケージ, so 竹原 can adjust either
        ' result. The differences are the detection keyword and region, the 規格 and 発注者コード regions,
        ' and a 12-row table whose columns carry 名称キーワード.
        Try
            帳票定義.帳票名 = "広島県_施工単価表"
            帳票定義.発注者 = "広島県|広島県農林"
            帳票定義.定義区分 = "単価表"
            ''帳票判定定義
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "名称・規格など"
            帳票判定.キーワード一致 = "含む"
            帳票判定.座標 = set座標(74, 1042, 403, 446)
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)
            Dim 認識文字種 As New H2_認識文字種Class
            Dim 文字定義 As New List(Of H2_文字Class)
            'キーPDF名の定義
            '各項目定義
            Dim str文字名 As New H2_文字Class
            str文字名.名称 = "名称"
            str文字名.領域座標 = set座標(44, 1164, 300, 348)
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)
            str文字名 = New H2_文字Class
            str文字名.名称 = "規格"
            str文字名.領域座標 = set座標(44, 2700, 357, 397)
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)
            str文字名 = New H2_文字Class
            str文字名.名称 = "参照コード"
            str文字名.領域座標 = set座標(2344, 2744, 284, 368)
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ">単第0-|単第0 -,<号|表"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)
            str文字名 = New H2_文字Class
            str文字名.名称 = "発注者コード"
            ' This region differs slightly from the 発注者コード region in 広島県_施工パッケージ, which is (1180,
            ' 1500, 312, 344).
            str文字名.領域座標 = set座標(1176, 1481, 311, 348)
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)
            str文字名 = New H2_文字Class
            str文字名.名称 = "算定数量"
            str文字名.領域座標 = set座標(2784, 3000, 352, 399)
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(False, False, False, False, False, True, True, "", 65540)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)
            str文字名 = New H2_文字Class
            str文字名.名称 = "算定単位"
            str文字名.領域座標 = set座標(3050, 3230, 352, 399)
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)
            帳票定義.lst文字 = 文字定義
            'データ　表定義
            Dim str表 As New H2_表Class
            ' 名称 is the title keyword and also the first column's 名称 and 名称キーワード.
            str表.タイトル列キーワード = "名称"
            str表.タイトル行数 = 1
            str表.明細当行数 = 1
            ' Twelve detail rows here, against nine in 広島県_施工パッケージ; the column count again equals
            ' the six columns added.
            str表.明細行数 = 12
            str表.明細列数 = 6
            str表.識別キーワード = ""
            str表.コード識別キーワード = ">単第0-|単第0 -,<号|表"
            str表.領域座標 = set座標(65, 3371, 398, 2252)
            Dim str行 As New H2_表_行Class
            str表.lst行 = New List(Of H2_表_行Class)
            str行.列開始位置 = 1
            str表.lst行.Add(str行)
            str表.lst列 = New List(Of H2_表_列Class)
            Dim str列 As New H2_表_列Class
            str列.名称 = "名称"
            str列.タイトル名 = "名 称 ・ 規格 な ど"
            ' Only this builder sets 名称キーワード on its columns, and each one equals the column's 名称.
            str列.名称キーワード = "名称"
            str列.row = 1
            str列.col = 1
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "数量"
            str列.タイトル名 = "数量"
            str列.名称キーワード = "数量"
            str列.row = 1
            str列.col = 2
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            ' The set認識文字種 call that follows makes 数量 the only column here with the first five and
            ' the seventh flags False, and it passes "-+.,()%" as the string.
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(False, False, False, False, False, True, False, "-+.,()%", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "単位"
            str列.タイトル名 = "単位"
            str列.名称キーワード = "単位"
            str列.row = 1
            str列.col = 3
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "単価"
            str列.タイトル名 = "単価"
            str列.名称キーワード = "単価"
            str列.row = 1
            str列.col = 4
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "金額"
            str列.タイトル名 = "金額"
            str列.名称キーワード = "金額"
            str列.row = 1
            str列.col = 5
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)
            str列 = New H2_表_列Class
            str列.名称 = "備考"
            str列.タイトル名 = "備考"
            str列.名称キーワード = "備考"
            str列.row = 1
            str列.col = 6
            str列.改行 = "[改行]"
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "単第表-", 0)
            str列.認識文字種 = 認識文字種
            ' Unlike the other columns, 備考 also carries the same コード識別キーワード as the table and the
            ' 参照コード field.
            str列.コード識別キーワード = ">単第0-|単第0 -,<号|表"
            str表.lst列.Add(str列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(str表)
            帳票定義 = 罫線行間(帳票定義)
            Return 帳票定義


        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#Region "施工パッケージ"
    ''' <summary>
    ''' 施工パッケージ帳票定義
    ''' </summary>
    ''' <param name="帳票定義"></param>
    ''' <returns></returns>
    Private Function 竹原(ByRef 帳票定義 As H2_帳票定義Class, ByVal str帳票名 As String)

        ' Overwrites regions of a definition already built by 広島県_施工パッケージ or 広島県_施工単価表. Indexes 0
        ' to 5 of lst文字 are, in order, 名称, 規格, 参照コード, 発注者コード, 算定数量 and 算定単位; for example, lst文字(4)
        ' receives the 算定数量 region (2840, 2964, 447, 482). A definition with fewer than six
        ' fields, no table or no detection rule makes these indexed accesses throw. The six field
        ' regions are overwritten whatever str帳票名 holds.
        Dim 文字座標 As New H2_座標Class
        'キーPDF名の定義
        '各項目定義

        文字座標 = set座標(162, 1015, 390, 440)
        帳票定義.lst文字(0).領域座標 = 文字座標

        文字座標 = set座標(164, 2424, 447, 482)
        帳票定義.lst文字(1).領域座標 = 文字座標

        文字座標 = set座標(2412, 2740, 388, 448)
        帳票定義.lst文字(2).領域座標 = 文字座標

        文字座標 = set座標(1232, 1508, 388, 448)
        帳票定義.lst文字(3).領域座標 = 文字座標

        文字座標 = set座標(2840, 2964, 447, 482)
        帳票定義.lst文字(4).領域座標 = 文字座標

        文字座標 = set座標(3068, 3200, 447, 482)
        帳票定義.lst文字(5).領域座標 = 文字座標
        ' Only the two names below rename the definition and move the table and detection regions.
        ' Any other value leaves 帳票名, lst表(0) and lst帳票判定(0) as the base builder set them.
        Select Case str帳票名
            ' The detection keyword and match mode come unchanged from the base definition; only
            ' the region they are checked in and the table region move.
            Case "施工パッケージ"
                帳票定義.帳票名 = "広島県_竹原市_施工パッケージ"
                文字座標 = set座標(44, 3428, 536, 2376)
                帳票定義.lst表(0).領域座標 = 文字座標

                文字座標 = set座標(162, 376, 486, 532)
                帳票定義.lst帳票判定(0).座標 = 文字座標

            ' Same adjustment for a base definition from 広島県_施工単価表, with its own table and
            ' detection regions.
            Case "施工単価表"
                帳票定義.帳票名 = "広島県_竹原市_施工単価表"
                文字座標 = set座標(80, 3436, 484, 2320)
                帳票定義.lst表(0).領域座標 = 文字座標

                文字座標 = set座標(193, 1121, 490, 531)
                帳票定義.lst帳票判定(0).座標 = 文字座標

        End Select

        ' Changes are made in place on the passed definition, which is also returned; nothing else
        ' here is altered, so 発注者, 定義区分 and the column layout stay as the base builder left them.
        Return 帳票定義
    End Function

#End Region
#End Region


#Region "神奈川県"

#Region "表紙"

    ''' <summary>
    ''' Builds a 基本情報 cover definition with two text fields and a one-cell table. 神奈川県横浜市_表紙_委託 and
    ''' 神奈川県横浜市水道_表紙_委託 use the same keyword 設計書 with the same match mode "一致", so among these three
    ''' only the detection region differs in the 帳票判定 rule.
    ''' </summary>
    Private Function 神奈川県横浜市_表紙(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
        Try
            帳票定義.帳票名 = "神奈川県横浜市_表紙"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "基本情報"
            ''帳票判定定義
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "設計書"
            帳票判定.キーワード一致 = "一致"
            ' As in the Hiroshima builders, this variable holds the detection region for the
            ' keyword, not a field region.
            Dim str発注者コード座標 As New H2_座標Class
            str発注者コード座標 = set座標(745, 1690, 639, 742)
            帳票判定.座標 = str発注者コード座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)
            Dim 認識文字種 As New H2_認識文字種Class
            Dim 文字定義 As New List(Of H2_文字Class)
            'キーPDF名の定義
            '各項目定義
            Dim str文字名 As New H2_文字Class
            Dim 文字座標 As H2_座標Class
            str文字名.名称 = "工事名"
            文字座標 = set座標(469, 2221, 825, 987)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            ' Cover fields set 改行 to "【改行】", a different literal from the "[改行]" used on the
            ' Hiroshima table columns; the Hiroshima text fields leave 改行 unset.
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "工事場所"
            文字座標 = set座標(469, 2221, 1003, 1170)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            帳票定義.lst文字 = 文字定義

            'データ　表定義

            Dim str表 As New H2_表Class
            ' The title keyword repeats the detection keyword, and the table has one row and one
            ' column, so its only column is the one named ダミー below.
            str表.タイトル列キーワード = "設計書"
            str表.タイトル行数 = 1
            str表.明細当行数 = 1
            str表.明細行数 = 1
            str表.明細列数 = 1
            str表.識別キーワード = ""
            str表.コード識別キーワード = ""
            Dim str行 As New H2_表_行Class
            str表.lst行 = New List(Of H2_表_行Class)
            str行.列開始位置 = 1
            str表.lst行.Add(str行)
            str表.lst列 = New List(Of H2_表_列Class)

            Dim str列 As New H2_表_列Class
            str列.名称 = "ダミー"
            str列.row = 1
            str列.col = 1
            ' The ダミー column sets 改行 to an empty string, unlike the two fields above.
            str列.改行 = ""
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(str表)
            帳票定義 = 罫線行間(帳票定義)
            Return 帳票定義


        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Same layout as 神奈川県横浜市_表紙, but detection uses the match mode "含む" with the keyword 設計積算書表紙,
    ''' and the field regions and detection region are different.
    ''' </summary>
    Private Function 神奈川県_表紙(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
        Try
            帳票定義.帳票名 = "神奈川県_表紙"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "基本情報"
            ''帳票判定定義
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "設計積算書表紙"
            帳票判定.キーワード一致 = "含む"
            Dim str発注者コード座標 As New H2_座標Class
            str発注者コード座標 = set座標(243, 2243, 589, 675)
            帳票判定.座標 = str発注者コード座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)
            Dim 認識文字種 As New H2_認識文字種Class
            Dim 文字定義 As New List(Of H2_文字Class)
            'キーPDF名の定義
            '各項目定義
            Dim str文字名 As New H2_文字Class
            Dim 文字座標 As H2_座標Class
            str文字名.名称 = "工事名"
            文字座標 = set座標(664, 2255, 879, 1054)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "工事場所"
            文字座標 = set座標(664, 2255, 1054, 1129)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            帳票定義.lst文字 = 文字定義

            'データ　表定義

            Dim str表 As New H2_表Class
            ' The title keyword again repeats the detection keyword.
            str表.タイトル列キーワード = "設計積算書表紙"
            str表.タイトル行数 = 1
            str表.明細当行数 = 1
            str表.明細行数 = 1
            str表.明細列数 = 1
            str表.識別キーワード = ""
            str表.コード識別キーワード = ""
            Dim str行 As New H2_表_行Class
            str表.lst行 = New List(Of H2_表_行Class)
            str行.列開始位置 = 1
            str表.lst行.Add(str行)
            str表.lst列 = New List(Of H2_表_列Class)

            Dim str列 As New H2_表_列Class
            str列.名称 = "ダミー"
            str列.row = 1
            str列.col = 1
            str列.改行 = ""
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(str表)
            帳票定義 = 罫線行間(帳票定義)
            Return 帳票定義


        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Differs from 神奈川県横浜市_表紙 in its detection region and in its two fields, (工事・業務)名 and
    ''' (工事・業務)箇所, with their own regions. The keyword 設計書 and the mode "一致" are identical, so in
    ''' the 帳票判定 rule only the region separates them.
    ''' </summary>
    Private Function 神奈川県横浜市_表紙_委託(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
        Try
            帳票定義.帳票名 = "神奈川県横浜市_表紙_委託"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "基本情報"
            ''帳票判定定義
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "設計書"
            帳票判定.キーワード一致 = "一致"
            Dim str発注者コード座標 As New H2_座標Class
            str発注者コード座標 = set座標(740, 1680, 740, 840)
            帳票判定.座標 = str発注者コード座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)
            Dim 認識文字種 As New H2_認識文字種Class
            Dim 文字定義 As New List(Of H2_文字Class)
            'キーPDF名の定義
            '各項目定義
            Dim str文字名 As New H2_文字Class
            Dim 文字座標 As H2_座標Class
            str文字名.名称 = "(工事・業務)名"
            文字座標 = set座標(540, 2210, 970, 1020)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "(工事・業務)箇所"
            文字座標 = set座標(540, 2210, 1150, 1200)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            帳票定義.lst文字 = 文字定義

            'データ　表定義

            Dim str表 As New H2_表Class
            str表.タイトル列キーワード = "設計書"
            str表.タイトル行数 = 1
            str表.明細当行数 = 1
            str表.明細行数 = 1
            str表.明細列数 = 1
            str表.識別キーワード = ""
            str表.コード識別キーワード = ""
            Dim str行 As New H2_表_行Class
            str表.lst行 = New List(Of H2_表_行Class)
            str行.列開始位置 = 1
            str表.lst行.Add(str行)
            str表.lst列 = New List(Of H2_表_列Class)

            Dim str列 As New H2_表_列Class
            str列.名称 = "ダミー"
            str列.row = 1
            str列.col = 1
            str列.改行 = ""
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(str表)
            帳票定義 = 罫線行間(帳票定義)
            Return 帳票定義


        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' The third definition detected by "一致" on 設計書; its two fields are named 委託名 and 履行場所, and
    ''' both share the set座標 arguments 709 and 2307.
    ''' </summary>
    Private Function 神奈川県横浜市水道_表紙_委託(ByVal 帳票定義 As H2_帳票定義Class) As H2_帳票定義Class
        Try
            帳票定義.帳票名 = "神奈川県横浜市水道_表紙_委託"
            帳票定義.発注者 = "神奈川県"
            帳票定義.定義区分 = "基本情報"
            ''帳票判定定義
            Dim 帳票判定 As New H2_帳票判定Class
            帳票判定.キーワード = "設計書"
            帳票判定.キーワード一致 = "一致"
            Dim str発注者コード座標 As New H2_座標Class
            str発注者コード座標 = set座標(869, 1807, 687, 775)
            帳票判定.座標 = str発注者コード座標
            帳票定義.lst帳票判定 = New List(Of H2_帳票判定Class)
            帳票定義.lst帳票判定.Add(帳票判定)
            Dim 認識文字種 As New H2_認識文字種Class
            Dim 文字定義 As New List(Of H2_文字Class)
            'キーPDF名の定義
            '各項目定義
            Dim str文字名 As New H2_文字Class
            Dim 文字座標 As H2_座標Class
            str文字名.名称 = "委託名"
            文字座標 = set座標(709, 2307, 871, 929)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            str文字名 = New H2_文字Class
            str文字名.名称 = "履行場所"
            文字座標 = set座標(709, 2307, 1075, 1127)
            str文字名.領域座標 = 文字座標
            str文字名.識別キーワード = ""
            str文字名.コード識別キーワード = ""
            str文字名.改行 = "【改行】"
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str文字名.認識文字種 = 認識文字種
            文字定義.Add(str文字名)

            帳票定義.lst文字 = 文字定義

            'データ　表定義

            Dim str表 As New H2_表Class
            str表.タイトル列キーワード = "設計書"
            str表.タイトル行数 = 1
            str表.明細当行数 = 1
            str表.明細行数 = 1
            str表.明細列数 = 1
            str表.識別キーワード = ""
            str表.コード識別キーワード = ""
            Dim str行 As New H2_表_行Class
            str表.lst行 = New List(Of H2_表_行Class)
            str行.列開始位置 = 1
            str表.lst行.Add(str行)
            str表.lst列 = New List(Of H2_表_列Class)

            Dim str列 As New H2_表_列Class
            str列.名称 = "ダミー"
            str列.row = 1
            str列.col = 1
            str列.改行 = ""
            str列.先頭空白文字数判定 = 0
            str列.罫線行間 = 1
            認識文字種 = set認識文字種(True, False, True, True, True, True, True, "", 0)
            str列.認識文字種 = 認識文字種
            str表.lst列.Add(str列)

            帳票定義.lst表 = New List(Of H2_表Class)
            帳票定義.lst表.Add(str表)
            帳票定義 = 罫線行間(帳票定義)
            ' Returned through 罫線行間 like the other cover builders.
            Return 帳票定義


        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#End Region

End Class
End Namespace
