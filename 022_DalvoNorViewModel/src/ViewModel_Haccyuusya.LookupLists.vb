' Builds lookup lists and resolves dates from master data held in _dsHyoujyun, read through
' _dm_Hyoujyun. Most methods select T130 header rows whose L000 lies in a fixed numeric band of
' their own. They filter those headers by a caller rule against a header field, then read the T131
' detail rows that share the header's L000_設計書No. Named settings stored in the M900 spare columns
' are read through DalviLin.PrmGet. No method throws: exceptions are logged as warnings and the
' method returns what it has built or a fallback value.
Option Explicit On
Imports DalvoNor.Model
Imports FenleTra.Common.ObraNex
Imports FenleTra.Model

Partial Public Class ViewModel_Haccyuusya

  ''' <summary>
  ''' 対象印刷場所から該当する条件で地区対応表決定 ver0.2
  ''' </summary>
  Public Function Get_lst地区対応表(ByVal 地区ルール As String) As List(Of Global_Const_発注者マスター.地区対応表)
    ' Filled only from the band 20000000–20999999; on an exception the rows added so far are still
    ' returned.
    Dim lst As New List(Of Global_Const_発注者マスター.地区対応表)
    Try
      Dim lst工事番号リスト As New List(Of DataSet_Hyoujyun.T130Row)
      If _dm_Hyoujyun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyoujyun, lst工事番号リスト, 20000000, 20999999) Then
        For Each T130Row1 As DataSet_Hyoujyun.T130Row In lst工事番号リスト
          ' A null or empty rule accepts every header row; otherwise only rows whose A008_初期値名称
          ' equals the rule exactly are used.
          Dim b追加 As Boolean = False
          '全てを対象とする
          If String.IsNullOrEmpty(地区ルール) Then b追加 = True : Else If T130Row1.A008_初期値名称 = 地区ルール Then b追加 = True : Else b追加 = False
          If b追加 Then
            ' Each accepted header contributes all of its T131 rows with the same L000_設計書No, so a
            ' header with three detail rows adds three entries.
            Dim lst工事マスター As New List(Of DataSet_Hyoujyun.T131Row)
            '発注者マスター区画_工事マスター  名称(L001_積算No)対象積算工事（主工事用ファイル名称）
            If _dm_Hyoujyun.GetList_T131_L000(_dsHyoujyun, lst工事マスター, T130Row1.L000_設計書No) Then
              For Each T131Row1 As DataSet_Hyoujyun.T131Row In lst工事マスター
                Dim IntL007_経費合算積算No As Integer
                ' A null L007_経費合算積算No is passed on as 0. L001 and L006 are converted with CStr,
                ' and the fourth argument is always empty.
                If T131Row1.IsL007_経費合算積算NoNull Then IntL007_経費合算積算No = 0 : Else IntL007_経費合算積算No = T131Row1.L007_経費合算積算No
                lst.Add(New Global_Const_発注者マスター.地区対応表(CStr(T131Row1.L001_積算No), CStr(T131Row1.L006_経費合算設計書No), T130Row1.A008_初期値名称, "", IntL007_経費合算積算No))
              Next
            End If
          End If
        Next
      End If
    Catch ex As Exception
      ' Only ex.Message is reported, as a warning with event ID 1, to both the event log and the
      ' file log; the caller cannot tell a failure from an empty result.
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
    End Try
    Return lst
  End Function
  ''' <summary>
  ''' 単価適用日の決定　ver0.1
  ''' </summary>
  Public Function Get_lst単価適用日対応表(ByVal 単価適用日ルール As String) As List(Of Global_Const_発注者マスター.単価適用日対応表)
    Dim lst As New List(Of Global_Const_発注者マスター.単価適用日対応表)
    Try
      Dim lst工事番号リスト As New List(Of DataSet_Hyoujyun.T130Row)
      ' Same scheme as Get_lst地区対応表, but over the band 21000000–21999999; an empty rule again
      ' selects every header.
      If _dm_Hyoujyun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyoujyun, lst工事番号リスト, 21000000, 21999999) Then
        For Each T130Row1 As DataSet_Hyoujyun.T130Row In lst工事番号リスト
          Dim b追加 As Boolean = False
          '全てを対象とする
          If String.IsNullOrEmpty(単価適用日ルール) Then b追加 = True : Else If T130Row1.A008_初期値名称 = 単価適用日ルール Then b追加 = True : Else b追加 = False
          If b追加 Then
            Dim lst工事マスター As New List(Of DataSet_Hyoujyun.T131Row)
            '発注者マスター区画_工事マスター  名称(L001_積算No)対象積算工事（主工事用ファイル名称）
            If _dm_Hyoujyun.GetList_T131_L000(_dsHyoujyun, lst工事マスター, T130Row1.L000_設計書No) Then
              For Each T131Row1 As DataSet_Hyoujyun.T131Row In lst工事マスター
                ' Unlike Get_lst地区対応表, no L007 value is carried; each entry holds L001 and L006 as
                ' strings, the header's A008 and an empty string.
                lst.Add(New Global_Const_発注者マスター.単価適用日対応表(CStr(T131Row1.L001_積算No), CStr(T131Row1.L006_経費合算設計書No), T130Row1.A008_初期値名称, ""))
              Next
            End If
          End If
        Next
      End If
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
    End Try
    Return lst
  End Function
  ''' <summary>
  ''' リストを返す。
  '''  from リスト of Global_Const_発注者マスター.歩掛年月対応表
  ''' </summary>
  Public Function Get_lst歩掛年月対応表(ByVal 歩掛年月ルール As String) As List(Of Global_Const_発注者マスター.歩掛年月対応表)
    ' Here a blank or whitespace rule returns an empty list at once, the opposite of the two
    ' methods above, where an empty rule selects everything.
    If String.IsNullOrWhiteSpace(歩掛年月ルール) Then Return New List(Of Global_Const_発注者マスター.歩掛年月対応表)
    Dim lst As New List(Of Global_Const_発注者マスター.歩掛年月対応表)

    Try
      Dim lst工事番号リスト As New List(Of DataSet_Hyoujyun.T130Row)
      ' The band 22000000–22099999 stops below 22100000, where the year-rule headers read by
      ' Get歩掛年月日_開始日_終了日_Fromルール begin.
      If _dm_Hyoujyun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyoujyun, lst工事番号リスト, 22000000, 22099999) Then

        For Each T130Row1 As DataSet_Hyoujyun.T130Row In lst工事番号リスト

          Dim b追加 As Boolean = False

          If T130Row1.A008_初期値名称 = 歩掛年月ルール Then b追加 = True : Else b追加 = False

          If b追加 Then
            Dim lst工事マスター As New List(Of DataSet_Hyoujyun.T131Row)
            '発注者マスター区画_工事マスター  名称(L001_積算No)対象積算工事（主工事用ファイル名称）
            If _dm_Hyoujyun.GetList_T131_L000(_dsHyoujyun, lst工事マスター, T130Row1.L000_設計書No) Then
              For Each T131Row1 As DataSet_Hyoujyun.T131Row In lst工事マスター
                ' The entry carries D000_対象年月日 as a date in place of L006.
                lst.Add(New Global_Const_発注者マスター.歩掛年月対応表(CStr(T131Row1.L001_積算No), T131Row1.D000_対象年月日, T130Row1.A008_初期値名称, ""))
              Next
            End If
          End If
        Next
      End If

    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
    End Try

    Return lst
  End Function
  ''' <summary>
  ''' 歩掛年月日開始日・終了日をルールから決定
  ''' 工種別単価適用日は　BY VAL　で受ける。
  ''' </summary>
  Public Function Get歩掛年月日_開始日_終了日_Fromルール(ByVal 発注者_歩掛年度ルール As String, ByVal 発注者_表示設定ルール As String, ByVal intSelected単価適用日 As Integer, ByVal Selected歩掛年度_ガチガチ As String,
                                                        ByRef 歩掛年月日_開始日 As DateTime, ByRef 歩掛年月日_終了日 As DateTime) As Boolean
    ' Delegates with an empty orderer name, so only the A020/A021 match can select a header. The
    ' key outputs are given literals, so the resolved keys are discarded and only the two dates
    ' reach the caller.
    Return Get歩掛年月日_開始日_終了日_Fromルール(発注者_歩掛年度ルール, 発注者_表示設定ルール, "", intSelected単価適用日, Selected歩掛年度_ガチガチ, 歩掛年月日_開始日, 歩掛年月日_終了日, "", 0)
  End Function
  ''' <summary>
  ''' 歩掛年月日開始日・終了日をルールから決定->工種別歩掛年月キーを返す
  ''' </summary>
  Public Function Get歩掛年月日_開始日_終了日_Fromルール(ByVal 発注者_歩掛年度ルール As String, ByVal 発注者_表示設定ルール As String, ByVal 発注図書_発注者名 As String, ByVal intSelected単価適用日 As Integer, ByVal Selected歩掛年度_ガチガチ As String,
  ByRef 歩掛年月日_開始日 As DateTime, ByRef 歩掛年月日_終了日 As DateTime, ByRef 工種別歩掛年月キー As String, ByRef int工種別単価適用日キー As Integer) As Boolean
    ' 単価適用日 is matched against the L001..L006 range of each detail row; 歩掛年度 is the fallback key
    ' used when no header rule produces a match.
    Dim 単価適用日 As Integer = intSelected単価適用日
    Dim 歩掛年度 As String = Selected歩掛年度_ガチガチ
    Try
      Dim lst歩掛年度ID = New List(Of DataSet_Hyoujyun.T130Row)
      ' Year-rule headers live in the band 22100000–22199999. If this read fails, the fallback
      ' below is skipped as well and False is returned.
      If _dm_Hyoujyun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyoujyun, lst歩掛年度ID, 22100000, 22199999) Then
        Dim Skstr As DalviLin
        For Each r歩掛年度ID In lst歩掛年度ID
          Dim bo対象設定年月 As Boolean = False
          ' A header qualifies when A020 equals the year rule and A021 equals the display rule.
          ' Failing that, it qualifies when A020 matches and the 絞込キーワード list in its M900_M_予備2
          ' names the orderer.
          If r歩掛年度ID.A020_事業名 = 発注者_歩掛年度ルール AndAlso r歩掛年度ID.A021_工事名1 = 発注者_表示設定ルール Then
            bo対象設定年月 = True
          ElseIf r歩掛年度ID.A020_事業名 = 発注者_歩掛年度ルール AndAlso Not r歩掛年度ID.IsM900_M_予備2Null AndAlso Not String.IsNullOrWhiteSpace(r歩掛年度ID.M900_M_予備2) AndAlso Not String.IsNullOrWhiteSpace(発注図書_発注者名) Then
            ' DalviLin is created only the first time a keyword check is needed.
            If Skstr Is Nothing Then Skstr = New DalviLin
            ' Both sides are wrapped in commas so that only whole list items match. For example,
            ' the list "A,B" becomes ",A,B,", which contains ",B," for an orderer "B " after Trim,
            ' but an orderer "AB" finds no match.
            If ("," & Skstr.PrmGet(r歩掛年度ID.M900_M_予備2, "絞込キーワード") & ",").Contains("," & 発注図書_発注者名.Trim & ",") Then
              bo対象設定年月 = True
            Else
              bo対象設定年月 = False
            End If
          Else
            bo対象設定年月 = False
          End If

          If bo対象設定年月 Then
            Dim lst工事マスター = New List(Of DataSet_Hyoujyun.T131Row)
            If _dm_Hyoujyun.GetList_T131_L000(_dsHyoujyun, lst工事マスター, r歩掛年度ID.L000_設計書No) Then
              For Each r工事マスター In lst工事マスター
                ' The first detail row with L001 ≤ 単価適用日 ≤ L006 wins, in the order
                ' GetList_T131_L000 returns the rows. For example, 単価適用日 150 selects a row with
                ' L001 100 and L006 199, and the key becomes 100.
                If 単価適用日 >= r工事マスター.L001_積算No And r工事マスター.L006_経費合算設計書No >= 単価適用日 Then
                  'この工種で単価適用日が決定された
                  int工種別単価適用日キー = r工事マスター.L001_積算No
                  ' Without a child design number, the key string is cleared and both dates are
                  ' taken directly from D000/D001. With one, the key is that number and each date
                  ' is overwritten only when its column is non-null, so otherwise the caller's
                  ' incoming value is kept.
                  If r工事マスター.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null OrElse String.IsNullOrWhiteSpace(r工事マスター.A010_経費近接項目_子設計書基本情報_子設計書番号) Then
                    '毎年マスターは子設計書を参照しない
                    工種別歩掛年月キー = Nothing
                    歩掛年月日_開始日 = r工事マスター.D000_対象年月日
                    歩掛年月日_終了日 = r工事マスター.D001_経費区分対象年月日
                  Else
                    '子設計書を参照
                    工種別歩掛年月キー = r工事マスター.A010_経費近接項目_子設計書基本情報_子設計書番号
                    If Not r工事マスター.IsD000_対象年月日Null Then
                      歩掛年月日_開始日 = r工事マスター.D000_対象年月日
                    End If
                    If Not r工事マスター.IsD001_経費区分対象年月日Null Then
                      歩掛年月日_終了日 = r工事マスター.D001_経費区分対象年月日
                    End If
                  End If
                  ' Returns at the first match; later headers and rows are not examined.
                  Return True
                End If
              Next
            End If
          End If
        Next
        ' Fallback when no header matched: takes the first T131 row anywhere in the table whose
        ' L006 equals the given year string, regardless of 単価適用日 and of any band.
        If Not String.IsNullOrWhiteSpace(歩掛年度) Then
          '次に歩掛年度ガチガチ条件で対象歩掛年月の取得を試みる
          Dim r歩掛年月d As DataSet_Hyoujyun.T131Row = _dsHyoujyun.T131.Where(Function(a) a.L006_経費合算設計書No = 歩掛年度).FirstOrDefault
          If r歩掛年月d IsNot Nothing Then
            '工種別単価適用日の決定
            int工種別単価適用日キー = r歩掛年月d.L001_積算No
            ' The outputs follow the same rules as the header path above.
            If r歩掛年月d.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null OrElse String.IsNullOrWhiteSpace(r歩掛年月d.A010_経費近接項目_子設計書基本情報_子設計書番号) Then
              '毎年マスターは子設計書を参照しない
              工種別歩掛年月キー = Nothing
              歩掛年月日_開始日 = r歩掛年月d.D000_対象年月日
              歩掛年月日_終了日 = r歩掛年月d.D001_経費区分対象年月日
            Else
              '子設計書を参照
              工種別歩掛年月キー = r歩掛年月d.A010_経費近接項目_子設計書基本情報_子設計書番号
              If Not r歩掛年月d.IsD000_対象年月日Null Then
                歩掛年月日_開始日 = r歩掛年月d.D000_対象年月日
              End If
              If Not r歩掛年月d.IsD001_経費区分対象年月日Null Then
                歩掛年月日_終了日 = r歩掛年月d.D001_経費区分対象年月日
              End If
            End If
            Return True
          End If
        End If
      End If

    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
    End Try
    ' Reached when nothing matched, or after an exception was logged.
    Return False

  End Function
  ''' <summary>
  ''' 歩掛年月日から週休補正を決定
  ''' </summary>
  Public Function Get_lst週休補正(ByVal 都道府県 As String, ByVal 歩掛年月日 As DateTime, ByVal 発注者_表示するフラグ As String, ByVal 県コード As String) As List(Of Global_Const_発注者マスター.週休補正)
    Dim lstret As New List(Of Global_Const_発注者マスター.週休補正)
    ' The first entry is always a placeholder named 補正なし with empty fields, so the list is never
    ' empty, even after an error.
    lstret.Add(New Global_Const_発注者マスター.週休補正("", "", "補正なし", "", "", ""))
    Try
      Dim lst工事情報マスター見出し情報 As New List(Of DataSet_Hyoujyun.T130Row)
      ' Headers come from the band 23000000–23999999. They are kept when A008 equals 都道府県 and
      ' 歩掛年月日 lies within D010..D011, inclusive at both ends.
      If _dm_Hyoujyun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyoujyun, lst工事情報マスター見出し情報, 23000000, 23999999) Then
        Dim Skstr As DalviLin = New DalviLin
        For Each r工事情報マスター見出し情報 As DataSet_Hyoujyun.T130Row In lst工事情報マスター見出し情報
          '都道府県のあったシートを決定------------------------------------------------------------
          If r工事情報マスター見出し情報.A008_初期値名称 = 都道府県 AndAlso
             (r工事情報マスター見出し情報.D010_事業年度 <= 歩掛年月日 And
             歩掛年月日 <= r工事情報マスター見出し情報.D011_起工年度) Then
            Dim lst工事マスター = New List(Of DataSet_Hyoujyun.T131Row)
            If _dm_Hyoujyun.GetList_T131_L000(_dsHyoujyun, lst工事マスター, r工事情報マスター見出し情報.L000_設計書No) Then
              ' First pass: int1 becomes Global_Protect.ProKubu if any detail row lists that value
              ' in the プログラム区分 parameter of M900_M_予備9; otherwise it stays -1.
              Dim int1 As Integer = -1
              For Each r工事マスター In lst工事マスター.OrderBy(Function(a) a.L001_積算No)
                If r工事マスター.IsM900_M_予備9Null Then Continue For
                For Each item1 In Split(Skstr.PrmGet(r工事マスター.M900_M_予備9, "プログラム区分"), ",")
                  If item1 = (Global_Protect.ProKubu).ToString Then
                    int1 = Global_Protect.ProKubu
                    ' Exit For leaves only the item loop; later rows can only set the same value
                    ' again.
                    Exit For
                  End If
                Next
              Next
              'まず最下層の実シートを優先に行う。
              For Each r工事マスター In lst工事マスター.OrderBy(Function(a) a.L001_積算No)
                If Not r工事マスター.IsM900_M_予備9Null Then
                  Dim str1 As String = Skstr.PrmGet(r工事マスター.M900_M_予備9, "プログラム区分")
                  ' Second pass, in L001 order. When the current program value was found, only
                  ' rows listing it are kept; when it was not, only rows with an empty プログラム区分 are
                  ' kept. For example, with ProKubu 2, a row listing "1,2" passes and a row
                  ' listing "1" is skipped.
                  If int1 >= 0 Then
                    Dim ary1() = Split(str1, ",")
                    Dim bo1 As Boolean = False
                    For Each item1 In ary1
                      If item1 = int1.ToString Then bo1 = True
                    Next
                    If Not bo1 Then Continue For
                  Else
                    If str1 <> "" Then Continue For
                  End If
                  Dim str表示するフラグ As String = Skstr.PrmGet(r工事マスター.M900_M_予備9, "表示するフラグ")
                  ' A blank 表示するフラグ on the row matches any caller flag.
                  If String.IsNullOrWhiteSpace(str表示するフラグ) OrElse str表示するフラグ = 発注者_表示するフラグ Then
                    '対象表示シートがある場合->週休補正区分をlstに格納する
                    Dim str週休補正区分 As String = Skstr.PrmGet(r工事マスター.M900_M_予備9, "週休補正区分")
                    Dim str番号 As String = Skstr.PrmGet(r工事マスター.M900_M_予備9, "階層")
                    ' The sheet name defaults to A001_経費区分ID.
                    Dim str経費区分IDorシート名 As String = r工事マスター.A001_経費区分ID
                    ' For 県コード "14", the A011 title takes precedence and A010 is used only when
                    ' A011 is null. For other codes, A011 is ignored and A010 replaces the default
                    ' when it is present.
                    Select Case 県コード
                      Case "14"
                        If r工事マスター.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull Then
                          If Not r工事マスター.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then
                            str経費区分IDorシート名 = r工事マスター.A010_経費近接項目_子設計書基本情報_子設計書番号
                          End If
                        Else
                          str経費区分IDorシート名 = r工事マスター.A011_経費区分名称_子設計書基本情報_事業名称タイトル
                        End If
                      Case Else
                        If Not r工事マスター.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then
                          str経費区分IDorシート名 = r工事マスター.A010_経費近接項目_子設計書基本情報_子設計書番号
                        End If
                    End Select
                    ' Each entry stores the header's A008 and A010_積算1_タイトル, the chosen name, the
                    ' raw A001, the whole M900_M_予備9 string and its 階層 parameter.
                    lstret.Add(New Global_Const_発注者マスター.週休補正(r工事情報マスター見出し情報.A008_初期値名称, r工事情報マスター見出し情報.A010_積算1_タイトル, str経費区分IDorシート名, r工事マスター.A001_経費区分ID, r工事マスター.M900_M_予備9, str番号))
                  End If
                End If
              Next
            End If
          End If
        Next
      End If

    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
    End Try
    Return lstret
  End Function

  Public Function Get_地区別名(ByVal 県コード As String, ByVal 地区コード As String) As String

    Try
      Dim int県コード As Integer
      ' Both codes must parse as integers; otherwise an empty string is returned without logging.
      If Not Integer.TryParse(県コード, int県コード) Then Return ""
      Dim int地区コード As Integer
      If Not Integer.TryParse(地区コード, int地区コード) Then Return ""
      ' The band is built from the original text, not the parsed value, so leading zeros count.
      ' 県コード "14" gives 20114000–20114999, and "07" gives 20107000–20107999.
      Dim intTempL000start = CInt("201" & 県コード & "000")
      Dim intTempL000end = CInt("201" & 県コード & "999")
      Dim lstT131 As New List(Of DataSet_Hyoujyun.T131Row)
      ' T131 rows are read directly by L000 band; no T130 header is involved.
      If _dm_Hyoujyun.GetList_T131_AND_OVER_L000_UNDER_L000(_dsHyoujyun, lstT131, intTempL000start, intTempL000end) Then
        For Each r In lstT131
          ' The first row whose L001 equals the numeric 地区コード returns its M010 value, so "3" and
          ' "03" select the same row.
          If r.L001_積算No = CDbl(地区コード) Then
            Return r.M010_基礎単価_賃料地域補正
          End If
        Next
      End If

    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
    End Try
    ' Reached when no row matched, or after an exception was logged.
    Return ""
  End Function
End Class
