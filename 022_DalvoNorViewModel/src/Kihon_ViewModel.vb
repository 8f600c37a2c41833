' Builds the list of unit-price application months for a selected client record, and maps a
' display setting plus a work date to a package label. GetList_単価適用日_ComboBox starts from the
' shared tanka-name list in application properties. It narrows that list to April-only months or
' to the client's district, then applies the client's adopted price category and district rules.
' It then groups the rows by month, newest first, and appends one entry per month. For some months
' it first asks Create労務単価年月Row for an extra entry that names the latest labour price month of the
' fiscal year.
Imports System.Runtime.CompilerServices
Imports FenleTra.Common
Imports FenleTra.Common.Extensions
Imports FenleTra.Data
Imports FenleTra.License
Imports FenleTra.Protection
Imports FenleTra.WPF.Extensions
Imports System.Data.OleDb
Imports DalvoNor.Model


''' -----------------------------------------------------------------------------
''' <summary>
''' Kihon側ViewModel
''' </summary>
''' <remarks>2014/9/30</remarks>
''' -----------------------------------------------------------------------------
Public Class Kihon_ViewModel

    ''' <summary>
    ''' These shared objects are read from application properties when the instance is created;
    ''' TryCast leaves a field Nothing if the key is missing or holds another type.
    ''' </summary>
    Dim Gloval_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(System.Windows.Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
    Private Global_Variable As DalvoNor.Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

    Private Global_CultureInfo As System.Globalization.CultureInfo = TryCast(System.Windows.Application.Current.Properties("ci"), System.Globalization.CultureInfo)

    'Eventログ
    Protected myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(System.Windows.Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
    'Fileログ
    Protected myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(System.Windows.Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)

    ''' <summary>
    ''' 単価適用日ComboBox(DefaultView) 積算に必要な項目だけを残してフィルタリング（List）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList_単価適用日_ComboBox(ByRef lstTankaTekiyoubi_ComboBox As List(Of Kihon_Model.row_単価適用日_ComboBox),
                                            ByVal strSaiyou As String, ByVal Selected_発注者マスター As row_HaccyuusyaMaster) As Boolean

        ' Returns True once the list is filled, and False when no client or client ID is given or
        ' when any step throws.
        Try
            ' The list is passed ByRef and cleared first, so the caller's list is rebuilt from
            ' scratch on every call.
            lstTankaTekiyoubi_ComboBox.Clear()
            '文字列表記の年月をDate型に変換して西暦yyyy年MM月で格納
            Dim culinfoseireki = New Globalization.CultureInfo("ja-JP", False)
            ' A Japanese culture with the Gregorian calendar lets the "yyyy/MM/dd" strings built
            ' below parse as Western years.
            culinfoseireki.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar()
            ' The base sequence is every tanka-name row with a non-empty price-category text;
            ' later steps only narrow or extend it.
            Dim lstTankaName As List(Of Row_TankaName) = TryCast(System.Windows.Application.Current.Properties("lst_tankaname"), List(Of Row_TankaName))
            Dim y符合 As IEnumerable(Of Row_TankaName) = From c In lstTankaName
                                                        Where Not String.IsNullOrEmpty(c.TableName_単価区分_文字)
            Dim TargetTiku As String

            '************
            'Selected_発注者マスター IsNot Nothingでない時は
            'Selected_発注者マスターの基礎単価優先してセット
            '基礎単価優先の検索 先頭の値　でフィルタリング
            '************

            If Selected_発注者マスター Is Nothing OrElse Selected_発注者マスター.ID Is Nothing Then
                ' Returns before any filtering, so a missing client leaves the list empty.
                Return False
            End If
            ' When IsGr is set, only rows whose month value is above 100000 and ends in 04 are
            ' kept, so yyyy04 passes and yyyy10 is dropped. TargetTiku stays unassigned on this
            ' path, so the "14" branches below are not taken.
            If Global_Variable.IsGr Then
                'GRの時は 労務単価適用年月日で絞る
                'この用途に使う最初のDefaultviewは，新が名称マスターの時は過去の単価全部だが，Grの時は労務単価はすべて４月
                y符合 = From a In y符合
                       Where Not String.IsNullOrEmpty(a.TableName_年月) AndAlso a.TableName_年月 > 100000 AndAlso a.TableName_年月 Mod 100 = 4
            Else

                ' The district is the second and third characters of the client ID. An ID shorter
                ' than three characters throws, and the catch block turns that into False.
                TargetTiku = Selected_発注者マスター.ID.Substring(1, 2)

                ' Keeps rows whose district code is longer than two characters and starts with the
                ' client's two-character district.
                y符合 = From a In y符合
                       Where Not String.IsNullOrEmpty(a.TableName_地区コード) AndAlso a.TableName_地区コード.Length > 2 AndAlso a.TableName_地区コード.Substring(0, 2) = TargetTiku

            End If
            '************
            'Selected_発注者マスター IsNot Nothingでない時は
            'Selected_発注者マスターの基礎単価優先してセット
            '基礎単価優先の検索 すべての値でフィルタリング
            '************

            Dim 採用単価区分 As String
            Dim 地区ルール As String

            ' District "14" takes the adopted category and district rule from the first occurrence
            ' of the client's base unit-price type number in priority order. If that number does
            ' not parse, both stay Nothing and the category filter below is skipped.
            Select Case TargetTiku
                Case "14"
                    Dim no As Integer
                    If (Integer.TryParse(Selected_発注者マスター.get基準_単価種類No(), no)) Then
                        Selected_発注者マスター.get指定単価種類Noが一番初めに出現する基礎単価優先順の値(no, "", 採用単価区分, "", 地区ルール)
                    End If
                Case Else
                    採用単価区分 = Selected_発注者マスター.get基準_採用単価区分(0)
                    地区ルール = Selected_発注者マスター.get基準_地区ルール()
            End Select

            ' The category filter runs only when a category was found; for 広島市土木, older 土木 rows up
            ' to the cutoff month are merged back in with Union.
            If Not String.IsNullOrEmpty(採用単価区分) Then
                Dim vw As New ViewModel_Tanka
                vw.GetList_TankaName_Where地区対応表(y符合, 採用単価区分, Selected_発注者マスター.ID.Substring(1, 2))
                If 採用単価区分 = "広島市土木" Then
                    Dim Y符合_広島市追加 = From a In lstTankaName
                                      Where (a.TableName_年月 <= 201403) And (a.TableName_単価区分_文字 = "土木")

                    y符合 = y符合.Union(Y符合_広島市追加)

                End If

            End If


            ' For district "14" the rows are cut down to an allowed district list. With no client
            ' base district codes, that list is every code already present, so nothing is removed.
            Select Case TargetTiku
                Case "14"
                    '土木単価
                    Dim lstTiku As New List(Of String)
                    If Selected_発注者マスター.get基準_地区コード.Count < 1 Then
                        Dim lsttiku14 As New List(Of String)

                        For Each tc As Model.Row_TankaName In y符合
                            If lsttiku14.Contains(tc.TableName_地区コード) = False Then
                                lsttiku14.Add(tc.TableName_地区コード)
                            End If
                        Next
                        lstTiku = lsttiku14
                    Else
                        ' Otherwise each client code is mapped through the district table for the
                        ' rule. If the table is empty the client codes are used as they are, and
                        ' codes with no match are dropped.
                        Dim lsttikucode As New List(Of String)
                        lsttikucode = Selected_発注者マスター.get基準_地区コード
                        Dim vwh As New ViewModel_Haccyuusya
                        Dim l地区対応表 As List(Of DalvoNor.Model.Global_Const_発注者マスター.地区対応表) = vwh.Get_lst地区対応表(地区ルール)
                        If l地区対応表.Count < 1 Then
                            lstTiku = lsttikucode

                        Else
                            For Each s地区コード As String In lsttikucode
                                Dim s地区対応表 As DalvoNor.Model.Global_Const_発注者マスター.地区対応表 =
                                    l地区対応表.Where(Function(c) c.key = s地区コード).FirstOrDefault
                                If s地区対応表 IsNot Nothing Then
                                    lstTiku.Add(s地区対応表.value)
                                End If
                            Next
                        End If
                    End If
                    '　地区コードでの単価区分ちがいをフィルタリング

                    Dim Y符合土木 = From a In y符合
                                Where lstTiku.Contains(a.TableName_地区コード)

                    ' y符合 is a deferred query, so lstTiku must stay as built here until the rows
                    ' are enumerated below.
                    y符合 = Y符合土木


            End Select


            ' Sorting newest first and then grouping keeps the groups in descending month order,
            ' because GroupBy keeps the order in which keys first appear.
            y符合 = From a In y符合 Order By a.TableName_年月 Descending
            Dim zo = y符合.GroupBy(Function(a) a.TableName_年月)

            '担当者マスターから単価対応 判断
            '担当者マスターから単価適用年月 配列 この時点で単価適用年月でグループ化したフィルタ
            For Each x8 In zo
                ' Each group is represented by its first row; a month value that is not six
                ' digits, or is not numeric, produces no entry.
                Dim r8 As Row_TankaName = x8.First
                If r8.TableName_年月.ToString.Length <> 6 OrElse Not IsNumeric(r8.TableName_年月) Then
                    Continue For
                End If
                '単価適用年月
                Dim dat As DateTime
                Dim str和暦 As String = ""
                ' The value yyyyMM is extended to yyyyMM01 and formatted as yyyy/MM/01 so it can
                ' be parsed as a date; a parse failure skips the month.
                If DateTime.TryParse(Format(CInt(CStr(r8.TableName_年月) & "01"), "0000/00/00"), culinfoseireki, Globalization.DateTimeStyles.AssumeLocal, dat) Then
                    'コンボボックスに適用年月として入力する

                    If Global_Variable.IsGr Then
                        ' With IsGr set the label shows only the era year as a fiscal year;
                        ' otherwise it shows era year and month.
                        str和暦 = dat.ToString("ggyy'年度'", Global_CultureInfo)
                    Else
                        str和暦 = dat.ToString("ggyy'年'MM月", Global_CultureInfo)
                    End If

                    ' The extra labour-price entry is considered only outside district "14" and
                    ' only when IsGr is not set.
                    Dim lasttanka As Boolean = True
                    Select Case TargetTiku
                        Case "14"
                            lasttanka = False
                        Case Else
                            If Global_Variable.IsGr = True Then
                                lasttanka = False
                            End If
                    End Select

                    If lasttanka = True Then
                        '労務のとき最終単価に　＋を付ける

                        Dim r_tanka As Kihon_Model.row_単価適用日_ComboBox = Nothing
                        Dim _lstTankaName As List(Of Model.Row_TankaName) = lstTankaName
                        ' The list built so far is passed in so the helper can see the newer
                        ' months already added and avoid repeating a labour month.
                        r_tanka = Create労務単価年月Row(r8, dat, str和暦, _lstTankaName, lstTankaTekiyoubi_ComboBox, culinfoseireki, Selected_発注者マスター)

                        ' The labour entry, when returned, goes directly before the plain entry
                        ' for the same month.
                        If Not IsNothing(r_tanka) Then lstTankaTekiyoubi_ComboBox.Add(r_tanka)

                    End If

                    Dim r_tanka2 As Kihon_Model.row_単価適用日_ComboBox

                    r_tanka2 = New Kihon_Model.row_単価適用日_ComboBox(str和暦, r8.TableName_年月)
                    lstTankaTekiyoubi_ComboBox.Add(r_tanka2)
                End If
            Next

            Return True

        Catch ex As Exception
            ' Failures are logged to both the event log and the file log; entries added before the
            ' exception stay in the caller's list.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' 労務単価の追加単価適用日の行を生成する（追加しない時はNothingを返す）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Private Function Create労務単価年月Row(ByVal targetRow As Model.Row_TankaName, ByVal dat As Date, ByVal str和暦 As String, _lstTankaName As List(Of row_TankaName), ByVal lstTankaTekiyoubi_ComboBox As List(Of Kihon_Model.row_単価適用日_ComboBox), ByVal culinfoseireki As System.Globalization.CultureInfo, ByVal Selected_発注者マスター As DalvoNor.Model.row_HaccyuusyaMaster) As Kihon_Model.row_単価適用日_ComboBox
        '労務単価適用年月日限定モード
        Dim dat年度4月年 As String

        ' The fiscal year starts in April. For January to March, labour rows are searched in the
        ' entry's own year, and the window begins at April of the previous year. For April onward,
        ' the search uses next year and the window begins at this year's April.
        Dim str対象的年度4月 As String

        If dat.Month = 1 Or dat.Month = 2 Or dat.Month = 3 Then
            dat年度4月年 = dat.Year
            str対象的年度4月 = CType(dat.Year - 1, String) & "04"
        Else
            dat年度4月年 = dat.AddYears(1).Year
            str対象的年度4月 = dat.Year & "04"
        End If

        '4月年の4月月から労務単価で行った新規分を抽出する
        Dim x = From c In _lstTankaName
                Where (c.TableName_単価区分_文字 = "労務" AndAlso (c.TableName_年月.ToString.Length > 4 AndAlso c.TableName_年月.ToString.Substring(0, 4) = dat年度4月年))


        ' The latest labour row of that year decides the suffix; with none, Nothing is returned.
        Dim rowLastRR = x.OrderByDescending(Function(c) c.TableName_年月).FirstOrDefault

        If Not IsNothing(rowLastRR) Then
            ' For the two hard-coded client IDs in January or February, the duplicate checks are
            ' skipped, so the suffix entry is always built when the other conditions hold.
            Dim row_常にある = (Selected_発注者マスター.ID = "12700097" OrElse Selected_発注者マスター.ID = "12700098") AndAlso (dat.Month = 1 OrElse dat.Month = 2)
            Dim r_tanka As Kihon_Model.row_単価適用日_ComboBox = Nothing
            If Not row_常にある Then

                ' If an entry for that labour month is already listed, no suffix entry is made.
                r_tanka = lstTankaTekiyoubi_ComboBox.Where(Function(c) c.int単価適用日 = rowLastRR.TableName_年月).FirstOrDefault

            End If


            If r_tanka Is Nothing Then

                ' The suffix applies only when the labour month is later than the target month.
                If targetRow.TableName_年月 < rowLastRR.TableName_年月 Then
                    '4月1日になっていなければ　追加して表示してよい　１月１日なら　4月1日も追加して表示
                    '年度内に過去に4月1日があれば１月１日は作りません

                    Dim r_tankaddd As Kihon_Model.row_単価適用日_ComboBox = Nothing
                    If Not row_常にある Then

                        ' Any listed entry from the fiscal April up to, but not including, the
                        ' labour month also blocks the suffix.
                        r_tankaddd = lstTankaTekiyoubi_ComboBox.Where(Function(c) str対象的年度4月 <= c.int単価適用日 And c.int単価適用日 < rowLastRR.TableName_年月).OrderByDescending(Function(c) c.int単価適用日).FirstOrDefault

                    End If
                    If r_tankaddd Is Nothing Then
                        Dim 年月文字追加Max As String = ""
                        ' dat is reused as the TryParse output; the label appends "+", the labour
                        ' month in era form, and 労務単価, while the entry keeps the target row's
                        ' month value.
                        If DateTime.TryParse(Format(CInt(rowLastRR.TableName_年月 & "01"), "0000/00/00"), culinfoseireki, Globalization.DateTimeStyles.AssumeLocal, dat) Then

                            年月文字追加Max = "+" & DateTime.Parse(Format(CInt(rowLastRR.TableName_年月 & "01"), "0000/00/00"), culinfoseireki).ToString("ggyy年MM月", Global_CultureInfo) & "労務単価"
                            Dim r追加資材3年 As New Kihon_Model.row_単価適用日_ComboBox(str和暦 & 年月文字追加Max, targetRow.TableName_年月)
                            Return r追加資材3年
                        End If

                    End If
                End If
            End If


        End If
        Return Nothing

    End Function

    ''' <summary>
    ''' ↑この関数中でしか使わないが　似たような関数がみつかりました
    ''' </summary>
    ''' <param name="argM900_表示設定"></param>
    ''' <param name="dat歩掛年月日"></param>
    ''' <param name="arg表示設定_ルール"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function get施工パッケージ基準名(ByVal argM900_表示設定 As String, ByVal dat歩掛年月日 As Date, ByVal arg表示設定_ルール As String) As String
        ' Checks run in order, so the version markers 201610版 and 201510版 win over 207P版 when a
        ' setting contains more than one.
        Try
            Dim Culture年号rekigou = New Globalization.CultureInfo("ja-JP", False)
            Culture年号rekigou.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar()
            If argM900_表示設定.Contains("201610版") Then
                Return "403パッケージ（平成27年4月基準単価）"
            ElseIf argM900_表示設定.Contains("201510版") Then
                Return "319パッケージ（平成26年4月基準単価）"
            ElseIf argM900_表示設定.Contains("207P版") Then
                'M900_表示設定というよりアプリケーションバージョンによるもの

                If dat歩掛年月日 <= DateTime.Parse("2013/03/31", Culture年号rekigou) Then
                    Return "積上げ方式"
                ElseIf #3/25/2025# <= dat歩掛年月日 Then
                    Return "412パッケージ（令和6年4月基準単価）"
                ElseIf #3/25/2024# <= dat歩掛年月日 Then
                    Return "411パッケージ（令和5年4月基準単価）"

                ElseIf #3/25/2023# <= dat歩掛年月日 Then
                    Return "411パッケージ（令和4年4月基準単価）"

                ElseIf #3/25/2022# <= dat歩掛年月日 Then

                    Return "408パッケージ（令和3年4月基準単価）"
                ElseIf #3/25/2021# <= dat歩掛年月日 Then

                    Return "409パッケージ（令和2年4月基準単価）"
                ElseIf #3/25/2020# <= dat歩掛年月日 Then

                    Return "415パッケージ（平成31年4月基準単価）"
                ElseIf #3/25/2019# <= dat歩掛年月日 Then

                    Return "419パッケージ（平成30年4月基準単価）"
                ElseIf #3/25/2018# <= dat歩掛年月日 Then

                    Return "413パッケージ（平成29年4月基準単価）"

                ElseIf #4/1/2013# <= dat歩掛年月日 And dat歩掛年月日 <= #9/30/2013# Then
                    Return "63パッケージ（平成24年9月基準単価）"
                ElseIf #10/1/2013# <= dat歩掛年月日 And dat歩掛年月日 <= #3/31/2014# Then
                    Return "209パッケージ（平成24年9月基準単価）"
                ElseIf #4/1/2014# <= dat歩掛年月日 And dat歩掛年月日 <= #3/24/2015# Then
                    Return "207パッケージ（平成25年4月基準単価）"
                ElseIf #3/25/2015# <= dat歩掛年月日 And dat歩掛年月日 <= #9/30/2015# Then
                    Return "208パッケージ（平成26年4月基準単価）"
                ElseIf #10/1/2015# <= dat歩掛年月日 And dat歩掛年月日 <= #3/24/2016# Then


                    ' In this window only rules starting with 国交省 get the 319 label; the others
                    ' keep 208.
                    If Not arg表示設定_ルール.StartsWith("国交省") Then
                        Return "208パッケージ（平成26年4月基準単価）"
                    Else 'ここで 表示=208　国交省だけ319を表示
                        Return "319パッケージ（平成26年4月基準単価）"
                    End If
                ElseIf #3/25/2016# <= dat歩掛年月日 And dat歩掛年月日 <= #3/24/2017# Then
                    Return "319パッケージ（平成27年4月基準単価）"
                ElseIf #3/25/2017# <= dat歩掛年月日 Then
                    Return "416パッケージ（平成28年4月基準単価）"
                Else
                    ' A date that falls between the bounded ranges and the later thresholds gets
                    ' an empty label.
                    Return ""
                End If
            ElseIf argM900_表示設定.Contains("63P版") Then
                Return "63パッケージ（平成24年9月基準単価）"
            Else
                Return "積上げ方式"
            End If
        Catch ex As Exception
            ' After logging, the function ends without a Return, so the caller receives Nothing.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function

End Class
