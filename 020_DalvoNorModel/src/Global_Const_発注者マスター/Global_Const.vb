' Holds lookup tables and named string constants for the 発注者マスター settings. Kiso_Chiku fills two
' lists each time it is constructed. The first maps two-digit keys to five-digit values under
' several named tables and categories. The second lists seven-digit codes to exclude. 地区対応表 and
' its two look-alike classes are the records such tables hold. 週休補正 bundles one set of data: it
' turns a raw string into a coefficient dictionary through an outside method, and splits its 階層
' text into a group number and a name each time 階層 is assigned.
Namespace Global_Const_発注者マスター

    Public Class Kiso_Chiku
        Public Const 未設定 As String = ""
        Public Const 画面指定 As String = "画面指定" '2018/02/14 ADD
        Public Const 権限有で確定 As String = "権限有で確定"

        ''' <summary>
        ''' These table-name constants are the values stored in 地区対応表.対応表名, so a lookup should
        ''' compare against them rather than against retyped literals; one typo in a literal would
        ''' silently match nothing.
        ''' </summary>
        Public Const 基準優先順_地区 As String = "基準優先順_地区"
        Public Const 地区対応表_下水道推進損料_全国 As String = "地区対応表_下水道推進損料_全国"

        Public Const 地区対応表_機械設備_全国 As String = "地区対応表_機械設備_全国"

        ''' <summary>
        ''' Each Kiso_Chiku instance builds its own lists in the constructor, and the fields are
        ''' public and mutable, so changes made through one instance are not seen by another. The
        ''' same key appears once per table and category here, so a search by key alone returns
        ''' whichever entry comes first in insertion order.
        ''' </summary>
        Public lst県地区_対応表 As List(Of 地区対応表)
        ''' <summary>
        ''' Holds seven-digit codes as plain strings, with no duplicate check; membership tests
        ''' against a List are a linear scan, which is cheap for the handful of entries added below.
        ''' </summary>
        Public lst地区_除外表 As List(Of String)
        ''' <summary>
        ''' Builds every table eagerly in one pass: 48 average-price entries, 48 minimum-price
        ''' entries and 48 機械設備 entries, then the exclusion codes, so each construction allocates
        ''' all of them again.
        ''' </summary>
        Public Sub New()
            Me.lst県地区_対応表 = New List(Of 地区対応表)
            Me.lst地区_除外表 = New List(Of String)

            ' Keys run "01" to "47" plus "63", and each key maps to one value within a table and
            ' category. Because the 協会平均価格 and 協会最低価格 blocks share both the key set and the table
            ' name, a lookup must filter on key, 対応表名 and 対応表区分 together to pick the right value.
            Me.lst県地区_対応表.Add(New 地区対応表("01", "00001", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("02", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("03", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("04", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("05", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("06", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("07", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("08", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("09", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("10", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("11", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("12", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("13", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("14", "00002", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("15", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("16", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("17", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("18", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("19", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("20", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("21", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("22", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("23", "00003", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("24", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("25", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("26", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("27", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("28", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("29", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("30", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("31", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("32", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("33", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("34", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("35", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("36", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("37", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("38", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("39", "00004", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2018/11/14　平均価格に戻す。　'2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("40", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("41", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("42", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("43", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("44", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("45", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("46", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格"))
            ' List order is insertion order, so "63" sits before "47"; code that iterates this
            ' list or takes the first match sees it in that position, whereas a string sort would
            ' place "63" after "47".
            Me.lst県地区_対応表.Add(New 地区対応表("63", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2021/01/20
            Me.lst県地区_対応表.Add(New 地区対応表("47", "00005", 地区対応表_下水道推進損料_全国, "協会平均価格")) '2016/12/09 ADD

            ' The 協会最低価格 block repeats the same keys in the same table, and in this data each
            ' value is ten above the average-price one. For example, key "15" gives "00003" under
            ' 協会平均価格 but "00013" here, and key "01" gives "00001" versus "00011".
            Me.lst県地区_対応表.Add(New 地区対応表("01", "00011", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2017/01/05

            Me.lst県地区_対応表.Add(New 地区対応表("02", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("03", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("04", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("05", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("06", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("07", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("08", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("09", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("10", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("11", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("12", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("13", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("14", "00012", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("15", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("16", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("17", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("18", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("19", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("20", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("21", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("22", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("23", "00013", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("24", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("25", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("26", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("27", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("28", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("29", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("30", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("31", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("32", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("33", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("34", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("35", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("36", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("37", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("38", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD
            Me.lst県地区_対応表.Add(New 地区対応表("39", "00014", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2018/11/14　平均価格に戻す。
            Me.lst県地区_対応表.Add(New 地区対応表("40", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("41", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("42", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("43", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("44", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("45", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("46", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格"))
            Me.lst県地区_対応表.Add(New 地区対応表("63", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2021/01/20
            Me.lst県地区_対応表.Add(New 地区対応表("47", "00015", 地区対応表_下水道推進損料_全国, "協会最低価格")) '2016/12/09 ADD

            '2015/04/01
            Me.lst県地区_対応表.Add(New 地区対応表("01", "00004", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("02", "00005", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("03", "00005", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("04", "00005", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("05", "00005", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("06", "00005", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("07", "00005", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("08", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("09", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("10", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("11", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("12", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("13", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("14", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("15", "00006", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("16", "00006", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("17", "00006", 地区対応表_機械設備_全国)) '2016/01/05
            ' 機械設備 entries use the three-argument constructor, so their 対応表区分 stays "" and their
            ' order stays 0. Their values do not follow key ranges: key "17" maps to "00006", "18"
            ' to "00002" and "19" back to "00001", so a value must always be looked up and never
            ' inferred from neighbouring keys.
            Me.lst県地区_対応表.Add(New 地区対応表("18", "00002", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("19", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("20", "00001", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("21", "00003", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("22", "00003", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("23", "00003", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("24", "00003", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("25", "00002", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("26", "00002", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("27", "00002", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("28", "00002", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("29", "00002", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("30", "00002", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("31", "00007", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("32", "00007", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("33", "00007", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("34", "00007", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("35", "00007", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("36", "00008", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("37", "00008", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("38", "00008", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("39", "00008", 地区対応表_機械設備_全国)) '2016/01/05 2019/04/30 8を5へ変更 '2020/08/25 8に戻し
            Me.lst県地区_対応表.Add(New 地区対応表("40", "00009", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("41", "00009", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("42", "00009", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("43", "00009", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("44", "00009", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("45", "00009", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("46", "00009", 地区対応表_機械設備_全国)) '2016/01/05
            Me.lst県地区_対応表.Add(New 地区対応表("63", "00009", 地区対応表_機械設備_全国)) '2021/01/20
            Me.lst県地区_対応表.Add(New 地区対応表("47", "00010", 地区対応表_機械設備_全国)) '2016/01/05

            ' These codes are seven digits long, unlike the two-digit keys of the table above, so
            ' they are matched against a different kind of value than 地区対応表.key.
            Me.lst地区_除外表.Add("1034210") '2017/06/20
            Me.lst地区_除外表.Add("1034240")  '2017/11/10
            Me.lst地区_除外表.Add("1034340")  '2017/11/10
            Me.lst地区_除外表.Add("1034370")  '2017/11/10
        End Sub

    End Class
    ''' <summary>
    ''' One entry of a keyed table: key and value are plain strings, 対応表名 names the table the entry
    ''' belongs to, and 対応表区分 separates categories inside that table. Any of the three constructors
    ''' sets key, value and name, while the category and order keep their defaults unless passed in.
    ''' </summary>
    Public Class 地区対応表
        ''' <summary>
        ''' Auto-properties with no initializer, so key and value are Nothing only if a caller later
        ''' clears them; every constructor assigns both.
        ''' </summary>
        Property key As String
        Property value As String
        Private _対応表名 As String
        Property 対応表名 As String
            Get
                Return Me._対応表名
            End Get
            Set(ByVal value As String)
                Me._対応表名 = value
            End Set
        End Property
        ''' <summary>
        ''' Starts as "" rather than Nothing, so entries built with the three-argument constructor
        ''' compare equal to "" under both VB's = operator and String.Equals.
        ''' </summary>
        Private _対応表区分 As String = ""
        Property 対応表区分 As String
            Get
                Return Me._対応表区分
            End Get
            Set(ByVal value As String)
                Me._対応表区分 = value
            End Set
        End Property
        ''' <summary>
        ''' Defaults to 0, and no entry in Kiso_Chiku passes an order, so every entry there has
        ''' order 0; sorting by order alone would not separate them.
        ''' </summary>
        Property order As Integer = 0
        Public Sub New(ByVal argKey As String, argValue As String, arg対応表名 As String)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
        End Sub
        Public Sub New(ByVal argKey As String, argValue As String, arg対応表名 As String, arg対応表区分 As String)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
            対応表区分 = arg対応表区分
        End Sub
        ''' <summary>
        ''' Only this overload sets order; the shorter overloads leave it at 0 and, for the
        ''' three-argument form, leave 対応表区分 at "".
        ''' </summary>
        Public Sub New(ByVal argKey As String, argValue As String, arg対応表名 As String, arg対応表区分 As String, argOrder As Integer)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
            対応表区分 = arg対応表区分
            order = argOrder
        End Sub
    End Class
    ''' <summary>
    ''' Same shape and defaults as 地区対応表, kept as a separate type so that lists of these entries
    ''' cannot be mixed with 地区対応表 lists at compile time.
    ''' </summary>
    Public Class 単価適用日対応表
        Property key As String
        Property value As String
        Private _対応表名 As String
        Property 対応表名 As String
            Get
                Return Me._対応表名
            End Get
            Set(ByVal value As String)
                Me._対応表名 = value
            End Set
        End Property
        Private _対応表区分 As String = ""
        Property 対応表区分 As String
            Get
                Return Me._対応表区分
            End Get
            Set(ByVal value As String)
                Me._対応表区分 = value
            End Set
        End Property
        Property order As Integer = 0
        Public Sub New(ByVal argKey As String, argValue As String, arg対応表名 As String)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
        End Sub
        Public Sub New(ByVal argKey As String, argValue As String, arg対応表名 As String, arg対応表区分 As String)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
            対応表区分 = arg対応表区分
        End Sub
        Public Sub New(ByVal argKey As String, argValue As String, arg対応表名 As String, arg対応表区分 As String, argOrder As Integer)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
            対応表区分 = arg対応表区分
            order = argOrder
        End Sub
    End Class
    ''' <summary>
    ''' Same layout as 地区対応表 except that value is a Date, so date comparisons on it need no parsing;
    ''' every constructor assigns value, so it never keeps Date's default.
    ''' </summary>
    Public Class 歩掛年月対応表
        Property key As String
        Property value As Date
        Private _対応表名 As String
        Property 対応表名 As String
            Get
                Return Me._対応表名
            End Get
            Set(ByVal value As String)
                Me._対応表名 = value
            End Set
        End Property
        Private _対応表区分 As String = ""
        Property 対応表区分 As String
            Get
                Return Me._対応表区分
            End Get
            Set(ByVal value As String)
                Me._対応表区分 = value
            End Set
        End Property
        Property order As Integer = 0
        Public Sub New(ByVal argKey As String, argValue As Date, arg対応表名 As String)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
        End Sub
        Public Sub New(ByVal argKey As String, argValue As Date, arg対応表名 As String, arg対応表区分 As String)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
            対応表区分 = arg対応表区分
        End Sub
        Public Sub New(ByVal argKey As String, argValue As Date, arg対応表名 As String, arg対応表区分 As String, argOrder As Integer)
            key = argKey
            value = argValue
            対応表名 = arg対応表名
            対応表区分 = arg対応表区分
            order = argOrder
        End Sub
    End Class
    Public Class 週休補正
        Property 都道府県 As String
        Property 年度 As String
        Private _DisplayLabel As String
        Property DisplayLabel As String
            Get
                Return Me._DisplayLabel
            End Get
            Set(ByVal value As String)
                Me._DisplayLabel = value
            End Set
        End Property
        Property 週休補正区分 As String
        ''' <summary>
        ''' The property below exposes only a getter, but it hands out the dictionary itself, so
        ''' callers can still add or change coefficients in place; only the reference is fixed after
        ''' construction.
        ''' </summary>
        Private _週休補正係数Dictionary As Dictionary(Of String, String)
        ReadOnly Property 週休補正係数Dictionary As Dictionary(Of String, String)
            Get
                Return Me._週休補正係数Dictionary
            End Get
        End Property

        ''' <summary>
        ''' Starts as Nothing, and the group fields keep their defaults until the 階層 setter runs;
        ''' the constructor always assigns 階層, so both fields are derived for every instance.
        ''' </summary>
        Private _階層 As String = Nothing
        Property 階層 As String
            Get
                Return Me._階層
            End Get
            Set(ByVal value As String)
                Me._階層 = value
                ' Recomputing here keeps 階層GroupNo and 階層GroupName in step with 階層 on every
                ' assignment, including later ones made through the public setter.
                Set階層GroupNoAndName()
            End Set
        End Property
        Private _階層GroupNo As Integer
        ReadOnly Property 階層GroupNo As Integer
            Get
                Return Me._階層GroupNo
            End Get
        End Property
        Private _階層GroupName As String
        ReadOnly Property 階層GroupName As String
            Get
                Return Me._階層GroupName
            End Get
        End Property
        ''' <summary>
        ''' Splits 階層 on "_" and reads the parts by position. For example, "3_ABC" gives group
        ''' number 3 and name "ABC", while Nothing or "" gives -1 and "".
        ''' </summary>
        Private Sub Set階層GroupNoAndName()
            'set階層GroupName
            If String.IsNullOrEmpty(階層) Then
                Me._階層GroupNo = -1
                Me._階層GroupName = ""
                Return
            End If
            ' Split on a non-empty string always returns at least one element, so s(0) is safe to
            ' read once the empty check above has passed.
            Dim s() As String = 階層.Split("_"c)
            ' TryParse writes 0 into the field when it fails, so the field is reset to -1 to mark
            ' a non-numeric prefix. For example, "ABC" yields -1 with name "", and "X_ABC" yields
            ' -1 with name "ABC".
            If Not Integer.TryParse(s(0), Me._階層GroupNo) Then
                Me._階層GroupNo = -1
            End If
            ' Only the second part is kept, so "3_A_B" gives name "A" and drops "B"; a value with
            ' no underscore, such as "3", gives group 3 and name "".
            If s.Length > 1 Then
                Me._階層GroupName = s(1)
            Else
                Me._階層GroupName = ""
            End If
        End Sub

        ''' <summary>
        ''' strM900 is not stored; it is consumed immediately by Generate週休補正係数Dictionary, and only
        ''' the resulting dictionary is kept.
        ''' </summary>
        Public Sub New(ByVal arg都道府県 As String, ByVal arg年度 As String, argDisplayLabel As String, ByVal arg週休補正区分 As String, ByVal strM900 As String, ByVal arg階層 As String)
            Me.都道府県 = arg都道府県
            Me.年度 = arg年度
            Me.DisplayLabel = argDisplayLabel
            Me.週休補正区分 = arg週休補正区分
            ' Global. is required because inside this class the unqualified name 週休補正 resolves to
            ' this class itself, not the type in DalvoNor.Model.
            Me._週休補正係数Dictionary = Global.DalvoNor.Model.週休補正.Generate週休補正係数Dictionary(strM900)
            ' Assigned through the property rather than the field, so the setter fills 階層GroupNo
            ' and 階層GroupName; writing _階層 directly would leave them at 0 and Nothing.
            Me.階層 = arg階層
        End Sub
    End Class

    ''' <summary>
    ''' Every constant in these small classes is a shared literal. For example, 画面指定 has the same
    ''' text in every class that declares it, so comparing a value against any class's 画面指定 gives
    ''' the same result.
    ''' </summary>
    Public Class Sonryou_Saiyou
        Public Const 未設定 As String = ""
    End Class

    Public Class Sonryou_Chiku
        Public Const 未設定 As String = ""
        Public Const 画面指定 As String = "画面指定" '2018/02/14 ADD
    End Class

    Public Class KeisanSettei
        Public Const 未設定 As String = "" '2021/02/09 ADD
        Public Const 画面指定 As String = "画面指定"
    End Class

    Public Class CyouhyouPattern
        Public Const 未設定 As String = "" '2021/02/09 ADD
        Public Const 画面指定 As String = "画面指定"
    End Class

    Public Class KeihiKubun '2018/05/30 ADD
        Public Const 未設定 As String = ""
        Public Const 画面指定 As String = "画面指定"
    End Class

    Public Class PDFYomikomiTeigi '2018/05/30 ADD
        Public Const 未設定 As String = ""
        Public Const 画面指定 As String = "画面指定"
    End Class

    ''' <summary>
    ''' Holds fixed names as strings, which callers can compare against or use directly instead of
    ''' repeating the literal text.
    ''' </summary>
    Public Class User '2018/02/14 ADD
        Public Const ユーザー設定Name As String = "ユーザー設定"
        Public Const 旧単価パターンName As String = "旧単価パターン"
    End Class

End Namespace
