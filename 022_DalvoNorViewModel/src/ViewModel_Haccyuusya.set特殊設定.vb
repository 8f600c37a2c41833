Imports System.Windows
Imports GrapeCity.Windows.SpreadGrid
Imports FenleTra
Imports FenleTra.WPF

Imports SpreadGrid
Imports DalvoNor.Model

Partial Public Class ViewModel_Haccyuusya

    '■特殊設定が「全国」の場合、「ID=10000000」と同じだと判断するために ※2025/10/2
    Private Function set特殊設定()
        ' Fills the blank settings of every client whose 特殊設定 is 全国 from the common rule record
        ' with ID 10000000. Only blank fields are written, so a value the client already holds is
        ' never overwritten. 設定 is a deferred query, so Count and the ToList below each run it
        ' again over _clt発注者マスター.
        Dim 設定 = _clt発注者マスター.Where(Function(c) c.特殊設定 = "全国")
        ' When no client is marked 全国, the common record is not looked up at all, and no warning
        ' appears even if it is missing.
        If 設定.Count > 0 Then
            ' ID is compared with the text 10000000. If several records carry that ID,
            ' FirstOrDefault takes the first one in collection order. The common record may itself
            ' be marked 全国; it then fills its blanks from itself, which changes nothing.
            Dim 共通ルール = _clt発注者マスター.Where(Function(c) c.ID = "10000000").FirstOrDefault()
            ' Without a common record the user gets a single message and every nationwide client
            ' is left exactly as it was. Nothing is thrown, so the caller carries on with the
            ' blank fields still blank.
            If IsNothing(共通ルール) Then
                ' MessageBox.Show is modal, so the method does not continue until the user closes
                ' the box, and vbCrLf splits the text into two lines. The box appears once per
                ' call, not once per nationwide client. It appears again on every later call for
                ' as long as the data stays the same.
                MessageBox.Show("特殊設定=全国 の設定があるが、全国共通ルール(ID=10000000）が設定されていません。" & vbCrLf & "発注者マスターを確認してください。")
            Else
                ' ToList fixes the set of clients before any field is assigned. Each field is
                ' tested on its own, so a partly filled group keeps the client's values and takes
                ' only the missing ones from the common record. Such a group can end up mixing the
                ' two sources. Once copied, a value looks the same as one the user entered. A
                ' later change to the common record therefore does not reach clients filled in an
                ' earlier run. Where the common record's field is blank too, the client's field
                ' stays blank.
                For Each item In 設定.ToList()
                    ' A string counts as blank only when it is Nothing or empty. A value made only
                    ' of spaces is kept as it is, except for the three HyoujyunUser fields further
                    ' down.
                    If String.IsNullOrEmpty(item.歩掛年度) Then item.歩掛年度 = 共通ルール.歩掛年度
                    ' The rule field is tested apart from the year field. A client with its own
                    ' 歩掛年度 but a blank 歩掛年度ルール ends up pairing its own year with the common
                    ' record's rule. In the reverse case the common year is paired with the
                    ' client's own rule.
                    If String.IsNullOrEmpty(item.歩掛年度ルール) Then item.歩掛年度ルール = 共通ルール.歩掛年度ルール
                    ' Zero means "not set" for this field. A client at 0 with 2 on the common
                    ' record becomes 2, while a client at 5 stays 5. A client cannot keep 0 while
                    ' the common record holds another value.
                    If item.基準優先順 = 0 Then item.基準優先順 = 共通ルール.基準優先順
                    ' Example: a client with 地区コード "" and a common record holding "A" ends up with
                    ' "A", while a client holding "B" keeps "B". This field is separate from the
                    ' KisoNNChiku and SonryouNNChiku fields below, and filling it fills none of
                    ' them.
                    If String.IsNullOrEmpty(item.地区コード) Then item.地区コード = 共通ルール.地区コード
                    ' Like every string line in this loop, the test and the copy work on the whole
                    ' value. Text is never appended or merged, so a client value is either kept
                    ' unchanged or replaced outright by the common value.
                    If String.IsNullOrEmpty(item.部局名) Then item.部局名 = 共通ルール.部局名

                    ' For the unit price type number the "not set" marker is -1, not 0, so 0 is
                    ' kept as a real choice. A client at -1 with 3 on the common record becomes 3.
                    ' The same six-field rule repeats for Kiso01 to Kiso20 and Sonryou01 to
                    ' Sonryou10. A group added to the model is never filled unless it gets its own
                    ' six lines here.
                    If item.Kiso01TankaSyuruiNo = -1 Then item.Kiso01TankaSyuruiNo = 共通ルール.Kiso01TankaSyuruiNo
                    ' Example: a client with Kiso01TankaSyuruiNo 0 and Kiso01TankaKijyunTable ""
                    ' meets a common record holding 3 and "T". The number stays 0, because only -1
                    ' triggers the copy, and the table becomes "T".
                    If String.IsNullOrEmpty(item.Kiso01TankaKijyunTable) Then item.Kiso01TankaKijyunTable = 共通ルール.Kiso01TankaKijyunTable
                    ' The name is tested on its own and not against the table above. A client
                    ' holding "N1" keeps "N1" even when its table was just taken from the common
                    ' record, so name and table need not belong together afterwards.
                    If String.IsNullOrEmpty(item.Kiso01TankaName) Then item.Kiso01TankaName = 共通ルール.Kiso01TankaName
                    ' Saiyou is compared only for Nothing or empty, never for its content. Any
                    ' non-empty text, such as "0", counts as set and is kept.
                    If String.IsNullOrEmpty(item.Kiso01Saiyou) Then item.Kiso01Saiyou = 共通ルール.Kiso01Saiyou
                    ' TekiyouNengetu is compared as text and never parsed. Any non-empty value,
                    ' whether or not it is a valid year and month, stops the copy, and the common
                    ' value is copied without any check either.
                    If String.IsNullOrEmpty(item.Kiso01TekiyouNengetu) Then item.Kiso01TekiyouNengetu = 共通ルール.Kiso01TekiyouNengetu
                    ' Kiso01Chiku is independent of 地区コード. A client that took 地区コード from the
                    ' common record can still keep its own Kiso01Chiku, and the other way round.
                    If String.IsNullOrEmpty(item.Kiso01Chiku) Then item.Kiso01Chiku = 共通ルール.Kiso01Chiku

                    ' Groups never read each other, so whether Kiso01 was filled has no effect on
                    ' Kiso02. Each line reads and writes the same field name on both records, so
                    ' when editing, the group number must match on both sides of every line.
                    If item.Kiso02TankaSyuruiNo = -1 Then item.Kiso02TankaSyuruiNo = 共通ルール.Kiso02TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso02TankaKijyunTable) Then item.Kiso02TankaKijyunTable = 共通ルール.Kiso02TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso02TankaName) Then item.Kiso02TankaName = 共通ルール.Kiso02TankaName
                    If String.IsNullOrEmpty(item.Kiso02Saiyou) Then item.Kiso02Saiyou = 共通ルール.Kiso02Saiyou
                    If String.IsNullOrEmpty(item.Kiso02TekiyouNengetu) Then item.Kiso02TekiyouNengetu = 共通ルール.Kiso02TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso02Chiku) Then item.Kiso02Chiku = 共通ルール.Kiso02Chiku

                    ' Example: when the client's Kiso03TankaSyuruiNo is -1 and the common record's
                    ' is also -1, the copy writes -1 again. A client that started unset can
                    ' therefore still hold -1 after this method, and code that reads these numbers
                    ' must still handle -1.
                    If item.Kiso03TankaSyuruiNo = -1 Then item.Kiso03TankaSyuruiNo = 共通ルール.Kiso03TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso03TankaKijyunTable) Then item.Kiso03TankaKijyunTable = 共通ルール.Kiso03TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso03TankaName) Then item.Kiso03TankaName = 共通ルール.Kiso03TankaName
                    If String.IsNullOrEmpty(item.Kiso03Saiyou) Then item.Kiso03Saiyou = 共通ルール.Kiso03Saiyou
                    If String.IsNullOrEmpty(item.Kiso03TekiyouNengetu) Then item.Kiso03TekiyouNengetu = 共通ルール.Kiso03TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso03Chiku) Then item.Kiso03Chiku = 共通ルール.Kiso03Chiku

                    ' Only exactly -1 triggers the copy. A client holding another negative value,
                    ' such as -2, counts as set and keeps it, just as a client holding 2 keeps 2
                    ' when the common record holds 5.
                    If item.Kiso04TankaSyuruiNo = -1 Then item.Kiso04TankaSyuruiNo = 共通ルール.Kiso04TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso04TankaKijyunTable) Then item.Kiso04TankaKijyunTable = 共通ルール.Kiso04TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso04TankaName) Then item.Kiso04TankaName = 共通ルール.Kiso04TankaName
                    If String.IsNullOrEmpty(item.Kiso04Saiyou) Then item.Kiso04Saiyou = 共通ルール.Kiso04Saiyou
                    If String.IsNullOrEmpty(item.Kiso04TekiyouNengetu) Then item.Kiso04TekiyouNengetu = 共通ルール.Kiso04TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso04Chiku) Then item.Kiso04Chiku = 共通ルール.Kiso04Chiku


                    ' String.IsNullOrEmpty treats Nothing and "" alike, so either one on the
                    ' client is replaced. After the copy the client field holds whichever form the
                    ' common record had, which may itself be Nothing or "".
                    If item.Kiso05TankaSyuruiNo = -1 Then item.Kiso05TankaSyuruiNo = 共通ルール.Kiso05TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso05TankaKijyunTable) Then item.Kiso05TankaKijyunTable = 共通ルール.Kiso05TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso05TankaName) Then item.Kiso05TankaName = 共通ルール.Kiso05TankaName
                    If String.IsNullOrEmpty(item.Kiso05Saiyou) Then item.Kiso05Saiyou = 共通ルール.Kiso05Saiyou
                    If String.IsNullOrEmpty(item.Kiso05TekiyouNengetu) Then item.Kiso05TekiyouNengetu = 共通ルール.Kiso05TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso05Chiku) Then item.Kiso05Chiku = 共通ルール.Kiso05Chiku

                    If item.Kiso06TankaSyuruiNo = -1 Then item.Kiso06TankaSyuruiNo = 共通ルール.Kiso06TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso06TankaKijyunTable) Then item.Kiso06TankaKijyunTable = 共通ルール.Kiso06TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso06TankaName) Then item.Kiso06TankaName = 共通ルール.Kiso06TankaName
                    If String.IsNullOrEmpty(item.Kiso06Saiyou) Then item.Kiso06Saiyou = 共通ルール.Kiso06Saiyou
                    If String.IsNullOrEmpty(item.Kiso06TekiyouNengetu) Then item.Kiso06TekiyouNengetu = 共通ルール.Kiso06TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso06Chiku) Then item.Kiso06Chiku = 共通ルール.Kiso06Chiku

                    ' Kiso07 is processed for every nationwide client in the same way. It does not
                    ' depend on whether the client uses this group, and an unused group is filled
                    ' from the common record like any other.
                    If item.Kiso07TankaSyuruiNo = -1 Then item.Kiso07TankaSyuruiNo = 共通ルール.Kiso07TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso07TankaKijyunTable) Then item.Kiso07TankaKijyunTable = 共通ルール.Kiso07TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso07TankaName) Then item.Kiso07TankaName = 共通ルール.Kiso07TankaName
                    If String.IsNullOrEmpty(item.Kiso07Saiyou) Then item.Kiso07Saiyou = 共通ルール.Kiso07Saiyou
                    If String.IsNullOrEmpty(item.Kiso07TekiyouNengetu) Then item.Kiso07TekiyouNengetu = 共通ルール.Kiso07TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso07Chiku) Then item.Kiso07Chiku = 共通ルール.Kiso07Chiku

                    If item.Kiso08TankaSyuruiNo = -1 Then item.Kiso08TankaSyuruiNo = 共通ルール.Kiso08TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso08TankaKijyunTable) Then item.Kiso08TankaKijyunTable = 共通ルール.Kiso08TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso08TankaName) Then item.Kiso08TankaName = 共通ルール.Kiso08TankaName
                    If String.IsNullOrEmpty(item.Kiso08Saiyou) Then item.Kiso08Saiyou = 共通ルール.Kiso08Saiyou
                    If String.IsNullOrEmpty(item.Kiso08TekiyouNengetu) Then item.Kiso08TekiyouNengetu = 共通ルール.Kiso08TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso08Chiku) Then item.Kiso08Chiku = 共通ルール.Kiso08Chiku

                    If item.Kiso09TankaSyuruiNo = -1 Then item.Kiso09TankaSyuruiNo = 共通ルール.Kiso09TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso09TankaKijyunTable) Then item.Kiso09TankaKijyunTable = 共通ルール.Kiso09TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso09TankaName) Then item.Kiso09TankaName = 共通ルール.Kiso09TankaName
                    If String.IsNullOrEmpty(item.Kiso09Saiyou) Then item.Kiso09Saiyou = 共通ルール.Kiso09Saiyou
                    If String.IsNullOrEmpty(item.Kiso09TekiyouNengetu) Then item.Kiso09TekiyouNengetu = 共通ルール.Kiso09TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso09Chiku) Then item.Kiso09Chiku = 共通ルール.Kiso09Chiku

                    ' Kiso10 closes the first ten groups. Kiso11 to Kiso20 below use the same six
                    ' tests with the same markers: -1 for the type number, and Nothing or empty
                    ' for the five strings.
                    If item.Kiso10TankaSyuruiNo = -1 Then item.Kiso10TankaSyuruiNo = 共通ルール.Kiso10TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso10TankaKijyunTable) Then item.Kiso10TankaKijyunTable = 共通ルール.Kiso10TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso10TankaName) Then item.Kiso10TankaName = 共通ルール.Kiso10TankaName
                    If String.IsNullOrEmpty(item.Kiso10Saiyou) Then item.Kiso10Saiyou = 共通ルール.Kiso10Saiyou
                    If String.IsNullOrEmpty(item.Kiso10TekiyouNengetu) Then item.Kiso10TekiyouNengetu = 共通ルール.Kiso10TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso10Chiku) Then item.Kiso10Chiku = 共通ルール.Kiso10Chiku

                    If item.Kiso11TankaSyuruiNo = -1 Then item.Kiso11TankaSyuruiNo = 共通ルール.Kiso11TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso11TankaKijyunTable) Then item.Kiso11TankaKijyunTable = 共通ルール.Kiso11TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso11TankaName) Then item.Kiso11TankaName = 共通ルール.Kiso11TankaName
                    If String.IsNullOrEmpty(item.Kiso11Saiyou) Then item.Kiso11Saiyou = 共通ルール.Kiso11Saiyou
                    If String.IsNullOrEmpty(item.Kiso11TekiyouNengetu) Then item.Kiso11TekiyouNengetu = 共通ルール.Kiso11TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso11Chiku) Then item.Kiso11Chiku = 共通ルール.Kiso11Chiku


                    If item.Kiso12TankaSyuruiNo = -1 Then item.Kiso12TankaSyuruiNo = 共通ルール.Kiso12TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso12TankaKijyunTable) Then item.Kiso12TankaKijyunTable = 共通ルール.Kiso12TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso12TankaName) Then item.Kiso12TankaName = 共通ルール.Kiso12TankaName
                    If String.IsNullOrEmpty(item.Kiso12Saiyou) Then item.Kiso12Saiyou = 共通ルール.Kiso12Saiyou
                    If String.IsNullOrEmpty(item.Kiso12TekiyouNengetu) Then item.Kiso12TekiyouNengetu = 共通ルール.Kiso12TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso12Chiku) Then item.Kiso12Chiku = 共通ルール.Kiso12Chiku


                    ' Example for Kiso13: when the client's Kiso13TekiyouNengetu is "" and the
                    ' common record's is also "", the field stays "". Nothing is invented when
                    ' neither record holds a value.
                    If item.Kiso13TankaSyuruiNo = -1 Then item.Kiso13TankaSyuruiNo = 共通ルール.Kiso13TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso13TankaKijyunTable) Then item.Kiso13TankaKijyunTable = 共通ルール.Kiso13TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso13TankaName) Then item.Kiso13TankaName = 共通ルール.Kiso13TankaName
                    If String.IsNullOrEmpty(item.Kiso13Saiyou) Then item.Kiso13Saiyou = 共通ルール.Kiso13Saiyou
                    If String.IsNullOrEmpty(item.Kiso13TekiyouNengetu) Then item.Kiso13TekiyouNengetu = 共通ルール.Kiso13TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso13Chiku) Then item.Kiso13Chiku = 共通ルール.Kiso13Chiku

                    If item.Kiso14TankaSyuruiNo = -1 Then item.Kiso14TankaSyuruiNo = 共通ルール.Kiso14TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso14TankaKijyunTable) Then item.Kiso14TankaKijyunTable = 共通ルール.Kiso14TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso14TankaName) Then item.Kiso14TankaName = 共通ルール.Kiso14TankaName
                    If String.IsNullOrEmpty(item.Kiso14Saiyou) Then item.Kiso14Saiyou = 共通ルール.Kiso14Saiyou
                    If String.IsNullOrEmpty(item.Kiso14TekiyouNengetu) Then item.Kiso14TekiyouNengetu = 共通ルール.Kiso14TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso14Chiku) Then item.Kiso14Chiku = 共通ルール.Kiso14Chiku


                    If item.Kiso15TankaSyuruiNo = -1 Then item.Kiso15TankaSyuruiNo = 共通ルール.Kiso15TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso15TankaKijyunTable) Then item.Kiso15TankaKijyunTable = 共通ルール.Kiso15TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso15TankaName) Then item.Kiso15TankaName = 共通ルール.Kiso15TankaName
                    If String.IsNullOrEmpty(item.Kiso15Saiyou) Then item.Kiso15Saiyou = 共通ルール.Kiso15Saiyou
                    If String.IsNullOrEmpty(item.Kiso15TekiyouNengetu) Then item.Kiso15TekiyouNengetu = 共通ルール.Kiso15TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso15Chiku) Then item.Kiso15Chiku = 共通ルール.Kiso15Chiku

                    ' The lines inside a group can run in any order with the same result. Each one
                    ' reads only the client field it writes and the matching common field, and no
                    ' line reads a value written earlier in this loop.
                    If item.Kiso16TankaSyuruiNo = -1 Then item.Kiso16TankaSyuruiNo = 共通ルール.Kiso16TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso16TankaKijyunTable) Then item.Kiso16TankaKijyunTable = 共通ルール.Kiso16TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso16TankaName) Then item.Kiso16TankaName = 共通ルール.Kiso16TankaName
                    If String.IsNullOrEmpty(item.Kiso16Saiyou) Then item.Kiso16Saiyou = 共通ルール.Kiso16Saiyou
                    If String.IsNullOrEmpty(item.Kiso16TekiyouNengetu) Then item.Kiso16TekiyouNengetu = 共通ルール.Kiso16TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso16Chiku) Then item.Kiso16Chiku = 共通ルール.Kiso16Chiku

                    If item.Kiso17TankaSyuruiNo = -1 Then item.Kiso17TankaSyuruiNo = 共通ルール.Kiso17TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso17TankaKijyunTable) Then item.Kiso17TankaKijyunTable = 共通ルール.Kiso17TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso17TankaName) Then item.Kiso17TankaName = 共通ルール.Kiso17TankaName
                    If String.IsNullOrEmpty(item.Kiso17Saiyou) Then item.Kiso17Saiyou = 共通ルール.Kiso17Saiyou
                    If String.IsNullOrEmpty(item.Kiso17TekiyouNengetu) Then item.Kiso17TekiyouNengetu = 共通ルール.Kiso17TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso17Chiku) Then item.Kiso17Chiku = 共通ルール.Kiso17Chiku

                    If item.Kiso18TankaSyuruiNo = -1 Then item.Kiso18TankaSyuruiNo = 共通ルール.Kiso18TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso18TankaKijyunTable) Then item.Kiso18TankaKijyunTable = 共通ルール.Kiso18TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso18TankaName) Then item.Kiso18TankaName = 共通ルール.Kiso18TankaName
                    If String.IsNullOrEmpty(item.Kiso18Saiyou) Then item.Kiso18Saiyou = 共通ルール.Kiso18Saiyou
                    If String.IsNullOrEmpty(item.Kiso18TekiyouNengetu) Then item.Kiso18TekiyouNengetu = 共通ルール.Kiso18TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso18Chiku) Then item.Kiso18Chiku = 共通ルール.Kiso18Chiku

                    If item.Kiso19TankaSyuruiNo = -1 Then item.Kiso19TankaSyuruiNo = 共通ルール.Kiso19TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso19TankaKijyunTable) Then item.Kiso19TankaKijyunTable = 共通ルール.Kiso19TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso19TankaName) Then item.Kiso19TankaName = 共通ルール.Kiso19TankaName
                    If String.IsNullOrEmpty(item.Kiso19Saiyou) Then item.Kiso19Saiyou = 共通ルール.Kiso19Saiyou
                    If String.IsNullOrEmpty(item.Kiso19TekiyouNengetu) Then item.Kiso19TekiyouNengetu = 共通ルール.Kiso19TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso19Chiku) Then item.Kiso19Chiku = 共通ルール.Kiso19Chiku


                    ' Kiso20 is the last Kiso group. Every line pairs names with the same prefix,
                    ' so no Kiso field is ever copied into a Sonryou field or the other way round.
                    If item.Kiso20TankaSyuruiNo = -1 Then item.Kiso20TankaSyuruiNo = 共通ルール.Kiso20TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Kiso20TankaKijyunTable) Then item.Kiso20TankaKijyunTable = 共通ルール.Kiso20TankaKijyunTable
                    If String.IsNullOrEmpty(item.Kiso20TankaName) Then item.Kiso20TankaName = 共通ルール.Kiso20TankaName
                    If String.IsNullOrEmpty(item.Kiso20Saiyou) Then item.Kiso20Saiyou = 共通ルール.Kiso20Saiyou
                    If String.IsNullOrEmpty(item.Kiso20TekiyouNengetu) Then item.Kiso20TekiyouNengetu = 共通ルール.Kiso20TekiyouNengetu
                    If String.IsNullOrEmpty(item.Kiso20Chiku) Then item.Kiso20Chiku = 共通ルール.Kiso20Chiku


                    ' The Sonryou groups follow the Kiso rules: -1 marks an unset type number, and
                    ' the five strings are tested only for Nothing or empty.
                    If item.Sonryou01TankaSyuruiNo = -1 Then item.Sonryou01TankaSyuruiNo = 共通ルール.Sonryou01TankaSyuruiNo
                    ' Example: a client with Sonryou01TankaKijyunTable "" and
                    ' Sonryou01TankaSyuruiNo 4 meets a common record holding "T" and 7. The table
                    ' becomes "T" and the number stays 4.
                    If String.IsNullOrEmpty(item.Sonryou01TankaKijyunTable) Then item.Sonryou01TankaKijyunTable = 共通ルール.Sonryou01TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou01TankaName) Then item.Sonryou01TankaName = 共通ルール.Sonryou01TankaName
                    If String.IsNullOrEmpty(item.Sonryou01Saiyou) Then item.Sonryou01Saiyou = 共通ルール.Sonryou01Saiyou
                    If String.IsNullOrEmpty(item.Sonryou01TekiyouNengetu) Then item.Sonryou01TekiyouNengetu = 共通ルール.Sonryou01TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou01Chiku) Then item.Sonryou01Chiku = 共通ルール.Sonryou01Chiku

                    ' The Sonryou groups are filled whatever state the Kiso groups were in. A
                    ' client whose Kiso fields were all set still has its blank Sonryou fields
                    ' taken from the common record.
                    If item.Sonryou02TankaSyuruiNo = -1 Then item.Sonryou02TankaSyuruiNo = 共通ルール.Sonryou02TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou02TankaKijyunTable) Then item.Sonryou02TankaKijyunTable = 共通ルール.Sonryou02TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou02TankaName) Then item.Sonryou02TankaName = 共通ルール.Sonryou02TankaName
                    If String.IsNullOrEmpty(item.Sonryou02Saiyou) Then item.Sonryou02Saiyou = 共通ルール.Sonryou02Saiyou
                    If String.IsNullOrEmpty(item.Sonryou02TekiyouNengetu) Then item.Sonryou02TekiyouNengetu = 共通ルール.Sonryou02TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou02Chiku) Then item.Sonryou02Chiku = 共通ルール.Sonryou02Chiku

                    If item.Sonryou03TankaSyuruiNo = -1 Then item.Sonryou03TankaSyuruiNo = 共通ルール.Sonryou03TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou03TankaKijyunTable) Then item.Sonryou03TankaKijyunTable = 共通ルール.Sonryou03TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou03TankaName) Then item.Sonryou03TankaName = 共通ルール.Sonryou03TankaName
                    If String.IsNullOrEmpty(item.Sonryou03Saiyou) Then item.Sonryou03Saiyou = 共通ルール.Sonryou03Saiyou
                    If String.IsNullOrEmpty(item.Sonryou03TekiyouNengetu) Then item.Sonryou03TekiyouNengetu = 共通ルール.Sonryou03TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou03Chiku) Then item.Sonryou03Chiku = 共通ルール.Sonryou03Chiku

                    If item.Sonryou04TankaSyuruiNo = -1 Then item.Sonryou04TankaSyuruiNo = 共通ルール.Sonryou04TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou04TankaKijyunTable) Then item.Sonryou04TankaKijyunTable = 共通ルール.Sonryou04TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou04TankaName) Then item.Sonryou04TankaName = 共通ルール.Sonryou04TankaName
                    If String.IsNullOrEmpty(item.Sonryou04Saiyou) Then item.Sonryou04Saiyou = 共通ルール.Sonryou04Saiyou
                    If String.IsNullOrEmpty(item.Sonryou04TekiyouNengetu) Then item.Sonryou04TekiyouNengetu = 共通ルール.Sonryou04TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou04Chiku) Then item.Sonryou04Chiku = 共通ルール.Sonryou04Chiku

                    If item.Sonryou05TankaSyuruiNo = -1 Then item.Sonryou05TankaSyuruiNo = 共通ルール.Sonryou05TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou05TankaKijyunTable) Then item.Sonryou05TankaKijyunTable = 共通ルール.Sonryou05TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou05TankaName) Then item.Sonryou05TankaName = 共通ルール.Sonryou05TankaName
                    If String.IsNullOrEmpty(item.Sonryou05Saiyou) Then item.Sonryou05Saiyou = 共通ルール.Sonryou05Saiyou
                    If String.IsNullOrEmpty(item.Sonryou05TekiyouNengetu) Then item.Sonryou05TekiyouNengetu = 共通ルール.Sonryou05TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou05Chiku) Then item.Sonryou05Chiku = 共通ルール.Sonryou05Chiku

                    ' Sonryou06 follows the same six tests. TekiyouNengetu is compared as text
                    ' here as well, so any non-empty value is kept without being checked.
                    If item.Sonryou06TankaSyuruiNo = -1 Then item.Sonryou06TankaSyuruiNo = 共通ルール.Sonryou06TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou06TankaKijyunTable) Then item.Sonryou06TankaKijyunTable = 共通ルール.Sonryou06TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou06TankaName) Then item.Sonryou06TankaName = 共通ルール.Sonryou06TankaName
                    If String.IsNullOrEmpty(item.Sonryou06Saiyou) Then item.Sonryou06Saiyou = 共通ルール.Sonryou06Saiyou
                    If String.IsNullOrEmpty(item.Sonryou06TekiyouNengetu) Then item.Sonryou06TekiyouNengetu = 共通ルール.Sonryou06TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou06Chiku) Then item.Sonryou06Chiku = 共通ルール.Sonryou06Chiku

                    If item.Sonryou07TankaSyuruiNo = -1 Then item.Sonryou07TankaSyuruiNo = 共通ルール.Sonryou07TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou07TankaKijyunTable) Then item.Sonryou07TankaKijyunTable = 共通ルール.Sonryou07TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou07TankaName) Then item.Sonryou07TankaName = 共通ルール.Sonryou07TankaName
                    If String.IsNullOrEmpty(item.Sonryou07Saiyou) Then item.Sonryou07Saiyou = 共通ルール.Sonryou07Saiyou
                    If String.IsNullOrEmpty(item.Sonryou07TekiyouNengetu) Then item.Sonryou07TekiyouNengetu = 共通ルール.Sonryou07TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou07Chiku) Then item.Sonryou07Chiku = 共通ルール.Sonryou07Chiku

                    If item.Sonryou08TankaSyuruiNo = -1 Then item.Sonryou08TankaSyuruiNo = 共通ルール.Sonryou08TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou08TankaKijyunTable) Then item.Sonryou08TankaKijyunTable = 共通ルール.Sonryou08TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou08TankaName) Then item.Sonryou08TankaName = 共通ルール.Sonryou08TankaName
                    If String.IsNullOrEmpty(item.Sonryou08Saiyou) Then item.Sonryou08Saiyou = 共通ルール.Sonryou08Saiyou
                    If String.IsNullOrEmpty(item.Sonryou08TekiyouNengetu) Then item.Sonryou08TekiyouNengetu = 共通ルール.Sonryou08TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou08Chiku) Then item.Sonryou08Chiku = 共通ルール.Sonryou08Chiku

                    If item.Sonryou09TankaSyuruiNo = -1 Then item.Sonryou09TankaSyuruiNo = 共通ルール.Sonryou09TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou09TankaKijyunTable) Then item.Sonryou09TankaKijyunTable = 共通ルール.Sonryou09TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou09TankaName) Then item.Sonryou09TankaName = 共通ルール.Sonryou09TankaName
                    If String.IsNullOrEmpty(item.Sonryou09Saiyou) Then item.Sonryou09Saiyou = 共通ルール.Sonryou09Saiyou
                    If String.IsNullOrEmpty(item.Sonryou09TekiyouNengetu) Then item.Sonryou09TekiyouNengetu = 共通ルール.Sonryou09TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou09Chiku) Then item.Sonryou09Chiku = 共通ルール.Sonryou09Chiku

                    ' Sonryou10 is the last Sonryou group. The fields after it no longer come in
                    ' numbered groups and carry no integer field, so every test from here on is a
                    ' string test.
                    If item.Sonryou10TankaSyuruiNo = -1 Then item.Sonryou10TankaSyuruiNo = 共通ルール.Sonryou10TankaSyuruiNo
                    If String.IsNullOrEmpty(item.Sonryou10TankaKijyunTable) Then item.Sonryou10TankaKijyunTable = 共通ルール.Sonryou10TankaKijyunTable
                    If String.IsNullOrEmpty(item.Sonryou10TankaName) Then item.Sonryou10TankaName = 共通ルール.Sonryou10TankaName
                    If String.IsNullOrEmpty(item.Sonryou10Saiyou) Then item.Sonryou10Saiyou = 共通ルール.Sonryou10Saiyou
                    If String.IsNullOrEmpty(item.Sonryou10TekiyouNengetu) Then item.Sonryou10TekiyouNengetu = 共通ルール.Sonryou10TekiyouNengetu
                    If String.IsNullOrEmpty(item.Sonryou10Chiku) Then item.Sonryou10Chiku = 共通ルール.Sonryou10Chiku

                    ' Trim makes a value of only spaces count as blank for this field, so "  " is
                    ' replaced by the common record's value. Trim of Nothing returns an empty
                    ' string, so Nothing is treated as blank too. The ID, name and rule fields
                    ' after it are not trimmed and keep a spaces-only value.
                    If String.IsNullOrEmpty(Trim(item.KeisanSetteiHyoujyunUser)) Then item.KeisanSetteiHyoujyunUser = 共通ルール.KeisanSetteiHyoujyunUser
                    ' The ID is tested separately from the HyoujyunUser field above it. A client
                    ' whose spaces-only KeisanSetteiHyoujyunUser was just replaced but whose
                    ' KeisanSetteiID is set keeps its own ID next to the common record's
                    ' HyoujyunUser value.
                    If String.IsNullOrEmpty(item.KeisanSetteiID) Then item.KeisanSetteiID = 共通ルール.KeisanSetteiID
                    ' The name is copied independently of the ID. A client that kept its own
                    ' KeisanSetteiID can therefore still receive the common record's
                    ' KeisanSetteiName if its name was blank.
                    If String.IsNullOrEmpty(item.KeisanSetteiName) Then item.KeisanSetteiName = 共通ルール.KeisanSetteiName
                    ' KeisanSetteiRule closes the KeisanSettei fields. Each of the four was tested
                    ' on its own, so any mix of client and common values among them is possible.
                    If String.IsNullOrEmpty(item.KeisanSetteiRule) Then item.KeisanSetteiRule = 共通ルール.KeisanSetteiRule

                    ' The same Trim test applies to this field only. KeihiKubunKaisouID and
                    ' KeihiKubunKubun keep a spaces-only value.
                    If String.IsNullOrEmpty(Trim(item.KeihiKubunKaisouHyoujyunUser)) Then item.KeihiKubunKaisouHyoujyunUser = 共通ルール.KeihiKubunKaisouHyoujyunUser
                    ' The ID is tested without Trim, so a value of only spaces counts as set and
                    ' is kept, unlike the KeihiKubunKaisouHyoujyunUser field above it.
                    If String.IsNullOrEmpty(item.KeihiKubunKaisouID) Then item.KeihiKubunKaisouID = 共通ルール.KeihiKubunKaisouID
                    ' KeihiKubunKubun belongs to the Kaisou fields by position only. Nothing in
                    ' this loop ties its value to KeihiKubunKaisouID or checks that the two match.
                    If String.IsNullOrEmpty(item.KeihiKubunKubun) Then item.KeihiKubunKubun = 共通ルール.KeihiKubunKubun

                    ' The same Trim test applies here. The type, ID, name and rule fields below it
                    ' are tested without Trim.
                    If String.IsNullOrEmpty(Trim(item.KeihiKubunHyoujyunUser)) Then item.KeihiKubunHyoujyunUser = 共通ルール.KeihiKubunHyoujyunUser
                    ' KeihiKubunType begins the KeihiKubun fields tested without Trim. A type of
                    ' "" is replaced, while a type of " " is kept.
                    If String.IsNullOrEmpty(item.KeihiKubunType) Then item.KeihiKubunType = 共通ルール.KeihiKubunType
                    ' The ID, name and rule below are each compared on their own. A client keeping
                    ' its own KeihiKubunType can still take KeihiKubunID, KeihiKubunName or
                    ' KeihiKubunRule from the common record.
                    If String.IsNullOrEmpty(item.KeihiKubunID) Then item.KeihiKubunID = 共通ルール.KeihiKubunID
                    If String.IsNullOrEmpty(item.KeihiKubunName) Then item.KeihiKubunName = 共通ルール.KeihiKubunName
                    If String.IsNullOrEmpty(item.KeihiKubunRule) Then item.KeihiKubunRule = 共通ルール.KeihiKubunRule

                    ' From here to the end every field is a string checked only for Nothing or
                    ' empty. This includes the 標準ユーザー fields of the report pattern and the PDF
                    ' import definition, which, unlike the HyoujyunUser fields above, are not
                    ' trimmed.
                    If String.IsNullOrEmpty(item.経費区分_絞込キーワード_ルール) Then item.経費区分_絞込キーワード_ルール = 共通ルール.経費区分_絞込キーワード_ルール
                    ' Example: a client with 帳票パターン_標準ユーザー " " keeps " ", because this field has
                    ' no Trim. A client with 帳票パターン_標準ユーザー "" takes the common value.
                    If String.IsNullOrEmpty(item.帳票パターン_標準ユーザー) Then item.帳票パターン_標準ユーザー = 共通ルール.帳票パターン_標準ユーザー
                    ' The ID, name and rule of the report pattern are each tested separately. They
                    ' can end up taken from different records, just like the KeisanSettei fields.
                    If String.IsNullOrEmpty(item.帳票パターン_ID) Then item.帳票パターン_ID = 共通ルール.帳票パターン_ID
                    If String.IsNullOrEmpty(item.帳票パターン_名称) Then item.帳票パターン_名称 = 共通ルール.帳票パターン_名称
                    If String.IsNullOrEmpty(item.帳票パターン_ルール) Then item.帳票パターン_ルール = 共通ルール.帳票パターン_ルール
                    ' The PDF read definition uses the same four-field pattern as the report
                    ' pattern above: 標準ユーザー, ID, 名称 and ルール are each copied on their own when
                    ' Nothing or empty.
                    If String.IsNullOrEmpty(item.PDF読込定義_標準ユーザー) Then item.PDF読込定義_標準ユーザー = 共通ルール.PDF読込定義_標準ユーザー
                    If String.IsNullOrEmpty(item.PDF読込定義_ID) Then item.PDF読込定義_ID = 共通ルール.PDF読込定義_ID
                    If String.IsNullOrEmpty(item.PDF読込定義_名称) Then item.PDF読込定義_名称 = 共通ルール.PDF読込定義_名称
                    If String.IsNullOrEmpty(item.PDF読込定義_ルール) Then item.PDF読込定義_ルール = 共通ルール.PDF読込定義_ルール
                    ' 表示設定 and 表示設定_ルール are tested separately. A client with its own 表示設定 but a
                    ' blank rule takes only the common rule.
                    If String.IsNullOrEmpty(item.表示設定) Then item.表示設定 = 共通ルール.表示設定
                    If String.IsNullOrEmpty(item.表示設定_ルール) Then item.表示設定_ルール = 共通ルール.表示設定_ルール

                    ' 事業区分_L023 and 事業区分_L024 are each tested on their own. Filling one from the
                    ' common record has no effect on the other.
                    If String.IsNullOrEmpty(item.事業区分_L023) Then item.事業区分_L023 = 共通ルール.事業区分_L023
                    If String.IsNullOrEmpty(item.事業区分_L024) Then item.事業区分_L024 = 共通ルール.事業区分_L024
                    ' This is the last field copied for a client, after which the loop moves on to
                    ' the next nationwide client. The method itself saves and reloads nothing.
                    If String.IsNullOrEmpty(item.パラメータセンタ設定) Then item.パラメータセンタ設定 = 共通ルール.パラメータセンタ設定
                Next
            End If
        End If
    End Function

End Class
