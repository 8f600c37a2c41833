' Builds and updates the per-orderer unit-price detail settings, kept as two ordered lists of
' row_単価詳細設定: base prices (基礎) and loss prices (損料). The lists come from one of three sources: an
' orderer master row, a stored price pattern found by orderer or region for the chosen month, or a
' pattern found by exact name. They can then be checked or rewritten by rule. The rule pass
' narrows the shared _lstTankaName catalogue step by step. It filters by price type, then by
' adoption category with a possible second-choice category, then by a date rule that turns the
' chosen month into a target yyyyMM or range, and finally by region through 地区の絞込. Most methods
' catch exceptions, write the message to both logs and report failure as False or an empty list.
Imports System.Collections.ObjectModel
Imports FenleTra
Imports FenleTra.Common
Imports System.Globalization
Imports DalvoNor.Model
Imports GrapeCity.Windows.SpreadGrid
Imports FenleTra.WPF.Collections
Imports System.Windows
Imports DalvoNor.Model.Global_Const_発注者マスター
Imports FenleTra.WPF

''' <summary>
''' State is limited to references taken from application properties, the selected month property
''' and the two collections declared at the end of the class. The pattern and rule methods work on
''' collections passed in by reference, while get_clt単価詳細設定_From発注者マスター and 地区の絞込 use the fields.
''' </summary>
Public Class Kihon_ViewModel_単価詳細設定
  ''' <summary>
  ''' These fields take references from Application.Current.Properties once, when the instance is
  ''' constructed, so later replacements there are not seen. TryCast leaves a field Nothing when the
  ''' key is missing or holds another type.
  ''' </summary>
  Private Gloval_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
  Private Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)
  Private Global_CultureInfo As CultureInfo = TryCast(Application.Current.Properties("ci"), CultureInfo)
  ''' <summary>
  ''' Both logs receive the message of exceptions caught in this class, always with the Warning
  ''' type. The file log also records skipped pattern lookups.
  ''' </summary>
  Protected myEventlog As SkLog.SKEventLog = TryCast(Application.Current.Properties("eventlog"), SkLog.SKEventLog)
  Protected myFilelog As SkLog.SKFileLog = TryCast(Application.Current.Properties("filelog"), SkLog.SKFileLog)
  ''' <summary>
  ''' _lstTankaName is the catalogue that every pattern and rule query filters; a row carries type
  ''' number, table name, region code, year-month, category text, permission flag and display names.
  ''' _lstTankaSyurui maps a type number to the type name that 地区の絞込 uses to choose its region
  ''' filter.
  ''' </summary>
  Private _lstTankaName As List(Of Row_TankaName) = TryCast(Application.Current.Properties("lst_tankaname"), List(Of Row_TankaName))
  Private _lstTankaSyurui As List(Of Row_TankaSyurui) = TryCast(Application.Current.Properties("lst_tankasyurui"), List(Of Row_TankaSyurui))

  ''' <summary>
  ''' The two collections are created once here; the load and pattern methods only Clear and refill
  ''' them, so other holders of the same collection objects see the new contents.
  ''' </summary>
  Public Sub New()
    _clt単価詳細設定_基礎 = New ItemPropertyChangedObservableCollection(Of row_単価詳細設定)()
    _clt単価詳細設定_損料 = New ItemPropertyChangedObservableCollection(Of row_単価詳細設定)()
  End Sub

  ''' <summary>
  ''' Integer month chosen on screen. The Case Else branch of Rule_KisoTanka_適用年月_地区_To_LinQ
  ''' compares this property with correspondence-table keys, independently of the month argument
  ''' passed to that method.
  ''' </summary>
  Public Property selected単価適用日 As Integer

  ''' <summary>
  ''' Replaces both field collections with the rows returned by the master row's get基礎単価設定 and
  ''' get損料単価設定, in that order. Both are cleared first, so an exception part way leaves them partly
  ''' filled; the message is logged and False returned.
  ''' </summary>
  Public Function get_clt単価詳細設定_From発注者マスター(selected発注者マスター As row_HaccyuusyaMaster) As Boolean
    Try
      Me._clt単価詳細設定_基礎.Clear()
      Me._clt単価詳細設定_損料.Clear()
      For Each dr In selected発注者マスター.get基礎単価設定
        Me._clt単価詳細設定_基礎.Add(dr)
      Next
      For Each dr In selected発注者マスター.get損料単価設定
        Me._clt単価詳細設定_損料.Add(dr)
      Next
      Return True
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Finds a stored price pattern (a T230 row) for the orderer name, region ID and month, then
  ''' rebuilds both collections from it through 単価パターンによる単価詳細設定の更新_sub. On success the pattern's
  ''' name, update date and 歩掛 date are written back through the ByRef arguments. Date columns that
  ''' are null leave the caller's values as they were. False covers no pattern, an excluded case and
  ''' an error.
  ''' </summary>
  Public Function 単価パターンによる単価詳細設定の更新(ByRef clt単価詳細設定_基礎 As ObservableCollection(Of row_単価詳細設定),
                                  ByRef clt単価詳細設定_損料 As ObservableCollection(Of row_単価詳細設定),
                                  ByVal 選択された発注図書_発注者名 As String,
                                  ByVal selected単価適用日 As Integer,
                                  ByVal コンボで選択された単価地区ID As String,
                                  ByRef str確定単価パターン名 As String,
                                  ByRef dat確定単価パターン更新日 As Date,
                                  ByRef dat確定単価パターン歩掛年月日 As Date) As Boolean
    ' Only the two listed protection kinds continue; any other kind returns False before anything
    ' is read or changed. The protection object is fetched again here rather than taken from the
    ' field.
    Select Case (TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)).ProKubu
      Case SkProtection.SkProtection.PROTECT_KUBUN.CHIKUSI 'システム部門ごとの機能制限調整
      Case SkProtection.SkProtection.PROTECT_KUBUN.H2F 'システム部門ごとの機能制限調整
      Case Else
        Return False
    End Select

    ' An empty orderer name stops at once. For the two named orderers, months from the thresholds
    ' shown onward (202301 and 202307) are excluded from pattern matching. In that case a notice
    ' goes to the file log and False is returned with the collections untouched.
    If String.IsNullOrWhiteSpace(選択された発注図書_発注者名) = True Then
      Return False
    ElseIf 選択された発注図書_発注者名 = "神奈川県県政総合センター（農道・土地改良）" Then
      If selected単価適用日 >= 202301 Then
        myFilelog.Append("旧単価パターン見ない　発注者名 = " & 選択された発注図書_発注者名, EventLogEntryType.Warning)
        Return False
      End If
    ElseIf 選択された発注図書_発注者名 = "神奈川県環境農政局港湾" Then
      If selected単価適用日 >= 202307 Then
        myFilelog.Append("旧単価パターン見ない　発注者名 = " & 選択された発注図書_発注者名, EventLogEntryType.Warning)
        Return False
      End If
    End If
    ' blnRet stays False unless a pattern is found and the sub-routine reports success, so every
    ' path that falls through returns False.
    Dim blnRet As Boolean = False
    Try
      ' Pins the ja-JP culture to the Gregorian calendar, so the four-digit years in the date
      ' strings parsed below are read as Western years.
      Dim jp As New CultureInfo("ja-JP", False)
      jp.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
      Dim str更新単価地区名 As String = ""
      ' Collects catalogue rows for exactly this region ID and month that have both a region name
      ' and a category text. Groups keep the order in which their first row appears after sorting.
      ' FirstOrDefault therefore returns the group holding the row with the lowest 単価区分_県_地区コード
      ' text, and that group's first ChikuName becomes the region name to match.
      Dim qlst単価パターン地区 = From c In _lstTankaName
                                  Where c.ChikuName IsNot Nothing And c.ChikuName <> "" And
                                        c.TableName_単価区分_文字 IsNot Nothing And c.TableName_単価区分_文字 <> "" And
                                        c.TableName_地区コード = コンボで選択された単価地区ID And
                                        c.TableName_年月 = selected単価適用日
                                  Order By c.TableName_年月 Descending, c.TableName_単価区分_県_地区コード
                                  Select c.TableName_単価区分_文字, c.TableName_単価区分_県_地区コード, c.TableName_地区コード, c.ChikuName, c.TankaSyuruiNo
                                  Group By TableName_単価区分_文字, TableName_単価区分_県_地区コード, TableName_地区コード, TankaSyuruiNo
                                  Into g = Group

      Dim dr_単価パターン地区 = qlst単価パターン地区.FirstOrDefault
      If dr_単価パターン地区 IsNot Nothing Then
        str更新単価地区名 = dr_単価パターン地区.g.First.ChikuName
      End If

      ' Only region names starting with one of the two prefecture prefixes go on to pattern
      ' matching. Any other name ends with False, including the empty name left when no catalogue
      ' row matched. The prefix is then stripped, and two half-width spellings are replaced by
      ' their full-width forms.
      If str更新単価地区名.StartsWith("神奈川県") = True Or str更新単価地区名.StartsWith("東京都") = True Then

        str更新単価地区名 = str更新単価地区名.Replace("神奈川県", "").Trim
        str更新単価地区名 = str更新単価地区名.Replace("東京都", "").Trim
        If str更新単価地区名 = "横浜･川崎A" Then str更新単価地区名 = "横浜・川崎Ａ"
        If str更新単価地区名 = "川崎B" Then str更新単価地区名 = "川崎Ｂ"
        Dim str更新単価パターン名_年月 As String
        Dim datCheck基準日 As Date '現在の年月のチェック用のDateを作成
        ' Builds the era prefix that stored pattern names start with. Format turns 202304 into
        ' 2023/04/01, which parses as 1 April 2023. In the custom date format {0}{1} are copied
        ' literally and MM gives the month after the current culture's date separator.
        ' String.Format then puts the era letter in {0}, using GetEra minus 1 because eras count
        ' from 1. It puts the two-digit era year in {1}, so 2023/04 becomes R05/04. An unparsable
        ' month returns False.
        If DateTime.TryParse(Format(selected単価適用日, "0000/00/'01'"), jp, System.Globalization.DateTimeStyles.AssumeLocal, datCheck基準日) Then
          Dim wareki As New System.Globalization.JapaneseCalendar() '和暦計算用
          Dim WarekiTitle As String() = {"M", "T", "S", "H", "R"}
          Dim 和暦年月 As String
          和暦年月 = datCheck基準日.ToString("{0}{1}/MM")
          str更新単価パターン名_年月 = String.Format(和暦年月, WarekiTitle(wareki.GetEra(datCheck基準日) - 1), wareki.GetYear(datCheck基準日).ToString("00"))
        Else
          Return False
        End If

        Dim ds単価 As DataSet_User = CType(Application.Current.Properties("dataset_user"), DataSet_User)
        Dim dic単価パターン名辞書 As New Dictionary(Of String, DataSet_User.T230Row)
        Dim str単価パターン名 As String
        ' Indexes the stored patterns, which are the T230 rows whose 設計書No lies between 100000 and
        ' 29999999 inclusive. Each key is 初期値名称 cut before its first '('. The full name is kept
        ' when it contains the one city name tested, or when the bracket is the first character.
        ' When several rows reduce to the same key, the first one read is kept.
        For Each dr単価パターン In From a In ds単価.T230 Where a.L000_設計書No >= 100000 And a.L000_設計書No <= 29999999
          If dr単価パターン.A008_初期値名称.Contains("相模原市") Then
            str単価パターン名 = dr単価パターン.A008_初期値名称
          Else
            Dim index_括弧 As Integer = dr単価パターン.A008_初期値名称.IndexOf("(")
            If index_括弧 > 0 Then
              str単価パターン名 = dr単価パターン.A008_初期値名称.Substring(0, index_括弧)
            Else
              str単価パターン名 = dr単価パターン.A008_初期値名称
            End If
          End If

          If dic単価パターン名辞書.ContainsKey(str単価パターン名) = False Then
            dic単価パターン名辞書.Add(str単価パターン名, dr単価パターン)
          End If
        Next

        ' First choice is a key that starts with the era month, a space and the orderer name, such
        ' as "R05/04 " followed by the name. Failing that, every key is compared, after narrowing
        ' both sides with StrConv, with the era month, a space and the region name. There is no
        ' early exit, so with several matches the last one in enumeration order wins.
        Dim kv_単価パターン = (From p In dic単価パターン名辞書 Where p.Key.StartsWith(str更新単価パターン名_年月 & " " & 選択された発注図書_発注者名)).FirstOrDefault
        ' FirstOrDefault on no match gives a default KeyValuePair whose Key is Nothing, which is
        ' what this test and the one below detect.
        If kv_単価パターン.Key Is Nothing Then
          For Each d In dic単価パターン名辞書
            If StrConv(d.Key, VbStrConv.Narrow, 0) = StrConv(str更新単価パターン名_年月 & " " & str更新単価地区名, VbStrConv.Narrow, 0) Then
              kv_単価パターン = d
            End If
          Next
        End If


        ' Only a found pattern reaches the sub-routine. The pattern name is written back even if
        ' the sub-routine later fails, while True is reported only when it succeeds.
        If kv_単価パターン.Key IsNot Nothing Then
          Dim int確定単価パターンＩＤ As Integer = kv_単価パターン.Value.L000_設計書No
          str確定単価パターン名 = kv_単価パターン.Value.A008_初期値名称
          If kv_単価パターン.Value.IsD016_更新日Null = False Then
            dat確定単価パターン更新日 = kv_単価パターン.Value.D016_更新日
          End If
          If 単価パターンによる単価詳細設定の更新_sub(clt単価詳細設定_基礎, clt単価詳細設定_損料, int確定単価パターンＩＤ, dat確定単価パターン歩掛年月日) = True Then
            blnRet = True
          End If
        End If
      End If
    Catch ex As Exception
      ' An exception is logged and reported as False; ByRef outputs already assigned keep their
      ' new values.
      blnRet = False
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
    End Try
    Return blnRet
  End Function

  ''' <summary>
  ''' Same rebuild, but the pattern is chosen by exact 初期値名称 among T230 rows whose M900_M_予備2 is set
  ''' and contains the text 代理店=data; the first such row is used. The update date is written back
  ''' only when not null. A missing pattern, a failed rebuild or an exception all give False.
  ''' </summary>
  Public Function 単価パターン名による単価詳細設定の更新(ByRef clt単価詳細設定_基礎 As ObservableCollection(Of row_単価詳細設定),
                                  ByRef clt単価詳細設定_損料 As ObservableCollection(Of row_単価詳細設定),
                                  ByVal arg単価パターン名 As String,
                                  ByRef arg単価パターン更新日 As Date,
                                  ByRef dat確定単価パターン歩掛年月日 As Date) As Boolean
    Try
      Dim ds単価 As DataSet_User = CType(Application.Current.Properties("dataset_user"), DataSet_User)
      Dim dic単価パターン名辞書 As New Dictionary(Of String, DataSet_User.T230Row)
      Dim dr_単価パターン = (From a In ds単価.T230 Where a.IsM900_M_予備2Null = False AndAlso a.M900_M_予備2.Contains("代理店=data") AndAlso a.A008_初期値名称 = arg単価パターン名).FirstOrDefault
      If dr_単価パターン Is Nothing Then
        Return False
      Else
        If dr_単価パターン.IsD016_更新日Null = False Then
          arg単価パターン更新日 = dr_単価パターン.D016_更新日
        End If
        If 単価パターンによる単価詳細設定の更新_sub(clt単価詳細設定_基礎, clt単価詳細設定_損料, dr_単価パターン.L000_設計書No, dat確定単価パターン歩掛年月日) = True Then
          Return True
        End If
      End If
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
    End Try
    Return False
  End Function
  ''' <summary>
  ''' Shared rebuild step. It reads the T231 row for the pattern ID, collects its ranked base and
  ''' loss entries, and refills both collections with fresh rows numbered from 1. With no T231 row
  ''' it returns False and leaves the collections untouched. The collections are cleared only after
  ''' every rank has been read, so an exception while reading ranks leaves them as they were.
  ''' </summary>
  Private Function 単価パターンによる単価詳細設定の更新_sub(ByRef clt単価詳細設定_基礎 As ObservableCollection(Of row_単価詳細設定),
                                  ByRef clt単価詳細設定_損料 As ObservableCollection(Of row_単価詳細設定),
                                   ByVal arg単価パターンID As Integer,
                                  ByRef dat確定単価パターン歩掛年月日 As Date) As Boolean
    Try

      Dim dr単価パターン歩掛年月日 As DataSet_User.T231Row = (From a In CType(Application.Current.Properties("dataset_user"), DataSet_User).T231 Where a.L000_設計書No = arg単価パターンID).FirstOrDefault
      If dr単価パターン歩掛年月日 IsNot Nothing Then
        ' The 歩掛 date is written back only when present, and before the ranks are read, so it
        ' stays set even if a later step fails.
        If dr単価パターン歩掛年月日.IsD000_対象年月日Null = False Then
          dat確定単価パターン歩掛年月日 = dr単価パターン歩掛年月日.D000_対象年月日
        End If

        ' Each entry pairs a rank column's text with the list it belongs to. Base ranks 1 to 10
        ' are read without a null test. Base ranks 11 to 20 and all ten loss ranks are skipped
        ' when null. Entries are added in rank order, which becomes the Order numbering below.
        Dim clt単価詳細設定_登録 As New List(Of Structure_Key_Value)
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M100_基礎単価01位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M101_基礎単価02位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M102_基礎単価03位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M103_基礎単価04位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M104_基礎単価05位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M105_基礎単価06位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M106_基礎単価07位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M107_基礎単価08位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M108_基礎単価09位, "基礎"))
        clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M109_基礎単価10位, "基礎"))
        If dr単価パターン歩掛年月日.IsM110_基礎単価11位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M110_基礎単価11位, "基礎"))
        If dr単価パターン歩掛年月日.IsM111_基礎単価12位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M111_基礎単価12位, "基礎"))
        If dr単価パターン歩掛年月日.IsM112_基礎単価13位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M112_基礎単価13位, "基礎"))
        If dr単価パターン歩掛年月日.IsM113_基礎単価14位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M113_基礎単価14位, "基礎"))
        If dr単価パターン歩掛年月日.IsM114_基礎単価15位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M114_基礎単価15位, "基礎"))
        If dr単価パターン歩掛年月日.IsM115_基礎単価16位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M115_基礎単価16位, "基礎"))
        If dr単価パターン歩掛年月日.IsM116_基礎単価17位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M116_基礎単価17位, "基礎"))
        If dr単価パターン歩掛年月日.IsM117_基礎単価18位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M117_基礎単価18位, "基礎"))
        If dr単価パターン歩掛年月日.IsM118_基礎単価19位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M118_基礎単価19位, "基礎"))
        If dr単価パターン歩掛年月日.IsM119_基礎単価20位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M119_基礎単価20位, "基礎"))
        If dr単価パターン歩掛年月日.IsM150_損料単価01位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M150_損料単価01位, "損料"))
        If dr単価パターン歩掛年月日.IsM151_損料単価02位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M151_損料単価02位, "損料"))
        If dr単価パターン歩掛年月日.IsM152_損料単価03位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M152_損料単価03位, "損料"))
        If dr単価パターン歩掛年月日.IsM153_損料単価04位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M153_損料単価04位, "損料"))
        If dr単価パターン歩掛年月日.IsM154_損料単価05位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M154_損料単価05位, "損料"))
        If dr単価パターン歩掛年月日.IsM155_損料単価06位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M155_損料単価06位, "損料"))
        If dr単価パターン歩掛年月日.IsM156_損料単価07位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M156_損料単価07位, "損料"))
        If dr単価パターン歩掛年月日.IsM157_損料単価08位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M157_損料単価08位, "損料"))
        If dr単価パターン歩掛年月日.IsM158_損料単価09位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M158_損料単価09位, "損料"))
        If dr単価パターン歩掛年月日.IsM159_損料単価10位Null = False Then clt単価詳細設定_登録.Add(New Structure_Key_Value(dr単価パターン歩掛年月日.M159_損料単価10位, "損料"))

        clt単価詳細設定_基礎.Clear()
        clt単価詳細設定_損料.Clear()
        ' Each list is numbered from 1 with its own counter, and a counter moves only when a row
        ' is actually added. Skipped entries therefore leave no gaps: if base ranks 1, 2 and 4
        ' resolve, they receive Order 1, 2 and 3.
        Dim intKisoOrder As Integer = 1
        Dim intSonryouOrder As Integer = 1
        For Each kv In clt単価詳細設定_登録
          ' An entry is used only when its text splits on ':' into exactly two parts and the first
          ' part equals some catalogue row's TankaKijyunTable. That first catalogue row supplies
          ' type number, table, region code, region name and price name. Entries failing either
          ' test are dropped without a message, and Comments and Saiyou start empty.
          Dim strs単価 As String() = Split(kv.key, ":")
          If strs単価.Length = 2 Then
            Dim dr = (From a In _lstTankaName Where a.TankaKijyunTable = strs単価(0)).FirstOrDefault
            If dr IsNot Nothing Then
              Dim new単価詳細設定 As New row_単価詳細設定
              new単価詳細設定.TankaSyuruiNo = dr.TankaSyuruiNo
              new単価詳細設定.TankaKijyunTable = dr.TankaKijyunTable
              new単価詳細設定.単価区分_県_地区コード = dr.TableName_単価区分_県_地区コード
              new単価詳細設定.Chiku = dr.ChikuName
              new単価詳細設定.TankaName = dr.TankaName
              new単価詳細設定.Comments = ""
              new単価詳細設定.Saiyou = ""
              Select Case kv.value
                Case "基礎"
                  new単価詳細設定.Order = intKisoOrder
                  clt単価詳細設定_基礎.Add(new単価詳細設定)
                  intKisoOrder += 1
                Case "損料"
                  new単価詳細設定.Order = intSonryouOrder
                  clt単価詳細設定_損料.Add(new単価詳細設定)
                  intSonryouOrder += 1
              End Select

            End If
          End If
        Next
        Return True
      End If
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
    End Try
    Return False
  End Function

  ''' <summary>
  ''' Checks each row of both collections against the catalogue (blnUpdate False), or rewrites it
  ''' (blnUpdate True), using the orderer's rules. Candidates are narrowed by price type, then for
  ''' base prices by category, and finally by month rule and region. In update mode the first
  ''' surviving candidate's names are copied into the row. A row with no candidate gets an empty
  ''' TankaName and an explanatory comment. In check mode RuleUpdate_TankaSyousaiSettei_Comments
  ''' writes nothing.
  ''' </summary>
  Public Function ルールによる単価詳細設定の更新(ByVal blnUpdate As Boolean,
                                 ByRef clt単価詳細設定_基礎 As ObservableCollection(Of row_単価詳細設定),
                                  ByRef clt単価詳細設定_損料 As ObservableCollection(Of row_単価詳細設定),
                                  ByVal selected単価適用日 As Integer,
                                  ByVal selected単価適用日_名称 As String,
                                  ByVal Selected_歩掛年月日 As Row_歩掛年月日,
                                  ByVal コンボで選択された単価地区ID As String,
                                  ByVal 発注者マスターの基準優先順 As Integer) As Boolean
    Try
      '名前一覧_QLst（設計単価用）
      Dim vm_Tanka As New ViewModel_Tanka
      Dim jp As New CultureInfo("ja-JP", False)
      jp.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
      Dim コンボで選択された歩掛年月 As Integer
      Dim dateコンボで選択された歩掛年月日 As Date
      ' A missing 歩掛 selection, or one whose text is shorter than six characters, gives month −1.
      ' Otherwise the date is printed as yyyyMM and converted to an integer on assignment, so 15
      ' April 2023 gives 202304.
      If Selected_歩掛年月日 Is Nothing OrElse Selected_歩掛年月日.ToString.Length < 6 Then
        コンボで選択された歩掛年月 = -1
      Else
        dateコンボで選択された歩掛年月日 = Selected_歩掛年月日.歩掛年月日
        コンボで選択された歩掛年月 = dateコンボで選択された歩掛年月日.ToString("yyyyMM", jp)
      End If

      '基礎単価
      For Each dr単価 In clt単価詳細設定_基礎
        ' Rows with none of Saiyou, TekiyouNengetu or Chiku set are left untouched.
        If String.IsNullOrEmpty(dr単価.Saiyou) = False Or String.IsNullOrEmpty(dr単価.TekiyouNengetu) = False Or String.IsNullOrEmpty(dr単価.Chiku) = False Then
          Dim intTankaSyuruiNo = dr単価.TankaSyuruiNo
          '建労(TankaSyuruiNo_対応名前実用_Key TankaSyuruiNo)の一覧
          Dim lstDr建労 As List(Of Row_TankaName) = Rule_TankaSyuruiNo_To_LinQ(_lstTankaName, intTankaSyuruiNo.ToString)

          If lstDr建労.Count > 0 Then
            ' The original category text is kept because the four "X, otherwise Y" forms are
            ' rewritten to their first choice here. The later steps still need the original text
            ' to know which second choice applies. For months up to 201403, three city-prefixed
            ' names are also reduced to their plain form. Saiyou is rewritten on the row itself in
            ' both modes.
            Dim str単価区分_採用_元 = dr単価.Saiyou
            Select Case str単価区分_採用_元
              Case "[安値]_無ければ[建設物価]"
                dr単価.Saiyou = "安値"
              Case "[平均]_無ければ[建設物価]"
                dr単価.Saiyou = "平均"
              Case "[市場単価安値]_無ければ[土木コスト情報]"
                dr単価.Saiyou = "市場単価安値"
              Case "[市場単価平均]_無ければ[土木コスト情報]"
                dr単価.Saiyou = "市場単価平均"
              Case Else
                If selected単価適用日 <= 201403 Then
                  Select Case dr単価.Saiyou
                    Case "広島市平均"
                      dr単価.Saiyou = "平均"
                    Case "広島市安値"
                      dr単価.Saiyou = "安値"
                    Case "広島市土木"
                      dr単価.Saiyou = "土木"
                  End Select
                End If
            End Select

            ' Saiyou is a property passed ByRef, so VB copies the callee's final value back into
            ' the row when the call returns. If the first choice has no rows and the second-choice
            ' category is used, the row's Saiyou ends up holding that category. The same
            ' write-back applies to the category argument of Rule_KisoTanka_適用年月_地区_To_LinQ below.
            Dim lstDr建労採用 As List(Of Row_TankaName) = Rule_KisoTanka_Saiyou_To_LinQ(lstDr建労, dr単価.TankaSyuruiNo, dr単価.Saiyou, str単価区分_採用_元, selected単価適用日)

            If lstDr建労採用.Count > 0 Then
              Dim strRule_TekiyouNengetu As String = String.Empty
              ' This step returns the category-filtered list unchanged, so it never removes
              ' candidates. A missing 歩掛 selection sends the row to the generic not-configured
              ' message.
              Dim lstDr建労採用_適用年月 = Rule_KisoTanka_適用年月_To_LinQ(lstDr建労採用, dr単価.TekiyouNengetu, selected単価適用日, strRule_TekiyouNengetu)
              If lstDr建労採用_適用年月.Count > 0 AndAlso Selected_歩掛年月日 IsNot Nothing Then
                Dim lstDr = Rule_KisoTanka_適用年月_地区_To_LinQ(lstDr建労採用_適用年月, 発注者マスターの基準優先順, dr単価.TankaKijyunTable, dr単価.TekiyouNengetu, dr単価.Saiyou, str単価区分_採用_元, dr単価.Chiku, selected単価適用日, selected単価適用日_名称, コンボで選択された単価地区ID, コンボで選択された歩掛年月, Selected_歩掛年月日.歩掛年月日)
                If lstDr.Count > 0 Then

                  ' Update mode copies the first candidate's price name, base table (converted
                  ' through ViewModel_Tanka) and region code into the row. In check mode, a row
                  ' that already matches with no comment and a row that does not both end the
                  ' iteration without changes.
                  If blnUpdate = True Then
                    dr単価.TankaName = lstDr(0).TankaName
                    dr単価.TankaKijyunTable = vm_Tanka.Convert_TableName_To_KijyunName(lstDr(0).TableName)
                    dr単価.単価区分_県_地区コード = lstDr(0).TableName_単価区分_県_地区コード
                  Else
                    If String.IsNullOrEmpty(dr単価.Comments) = True AndAlso dr単価.TankaName = lstDr(0).TankaName Then
                    Else
                      Continue For
                    End If
                  End If
                Else
                  ' No candidates survived. The comment names the first missing input, a month of
                  ' 0 or an empty region ID, before using the generic not-configured text. That
                  ' generic text may itself be empty for exempt rows.
                  Dim strComments As String = ""
                  If selected単価適用日 = 0 Then
                    strComments = "単価適用日が指定されていません。"
                  Else
                    If コンボで選択された単価地区ID = "" Then
                      strComments = "単価地区が指定されていません。"
                    Else
                      strComments = getMessageシステム設定されてない単価(dr単価, selected単価適用日, コンボで選択された単価地区ID)
                    End If
                  End If
                  RuleUpdate_TankaSyousaiSettei_Comments(blnUpdate, dr単価, strComments)
                  Continue For
                End If
              Else
                ' The month step or the 歩掛 selection left nothing, so the generic message is used.
                RuleUpdate_TankaSyousaiSettei_Comments(blnUpdate, dr単価, getMessageシステム設定されてない単価(dr単価, selected単価適用日, コンボで選択された単価地区ID))
                Continue For
              End If
            Else
              RuleUpdate_TankaSyousaiSettei_Comments(blnUpdate, dr単価, getMessageシステム設定されてない単価(dr単価, selected単価適用日, コンボで選択された単価地区ID))
              Continue For
            End If
          Else
            ' No catalogue row has this type number apart from rows named 設定しない, so a fixed marker
            ' text becomes the comment.
            RuleUpdate_TankaSyousaiSettei_Comments(blnUpdate, dr単価, "_lstTankaNameに無い")
            Continue For
          End If
        End If
      Next

      '損料
      For Each dr単価 In clt単価詳細設定_損料
        ' Loss prices skip the category steps. The whole price-type list goes straight to the
        ' month and region step with an empty original category, so no second-choice category is
        ' tried. Only TankaName and TankaKijyunTable are updated, and there is no separate
        ' missing-region message.
        If String.IsNullOrEmpty(dr単価.Saiyou) = False Or String.IsNullOrEmpty(dr単価.TekiyouNengetu) = False Or String.IsNullOrEmpty(dr単価.Chiku) = False Then
          Dim intTankaSyuruiNo = dr単価.TankaSyuruiNo
          '建労(TankaSyuruiNo_対応名前実用_Key TankaSyuruiNo)の一覧
          Dim lstDr建労 As List(Of Row_TankaName) = Rule_TankaSyuruiNo_To_LinQ(_lstTankaName, intTankaSyuruiNo.ToString)

          If lstDr建労.Count > 0 AndAlso Selected_歩掛年月日 IsNot Nothing Then
            Dim lstDr = Rule_KisoTanka_適用年月_地区_To_LinQ(lstDr建労, 発注者マスターの基準優先順, dr単価.TankaKijyunTable, dr単価.TekiyouNengetu, dr単価.Saiyou, "", dr単価.Chiku, selected単価適用日, selected単価適用日_名称, コンボで選択された単価地区ID, コンボで選択された歩掛年月, Selected_歩掛年月日.歩掛年月日)
            If lstDr.Count > 0 Then
              If blnUpdate = True Then
                dr単価.TankaName = lstDr(0).TankaName
                dr単価.TankaKijyunTable = vm_Tanka.Convert_TableName_To_KijyunName(lstDr(0).TableName)
              Else
                If String.IsNullOrEmpty(dr単価.Comments) = True AndAlso dr単価.TankaName = lstDr(0).TankaName Then
                Else
                  Continue For
                End If
              End If
            Else
              Dim strComments As String = ""
              If selected単価適用日 = 0 Then
                strComments = "単価適用日が指定されていません。"
              Else
                strComments = getMessageシステム設定されてない単価(dr単価, selected単価適用日, コンボで選択された単価地区ID)
              End If
              RuleUpdate_TankaSyousaiSettei_Comments(blnUpdate, dr単価, strComments)
              Continue For
            End If
          Else
            RuleUpdate_TankaSyousaiSettei_Comments(blnUpdate, dr単価, "_lstTankaNameに無い")
            Continue For
          End If
        End If
      Next
      ' Returns True after both loops, whether or not any row changed.
      Return True

    Catch ex As Exception
    End Try
  End Function

  ''' <summary>
  ''' Price-type candidates are catalogue rows whose type number matches the given text and whose
  ''' TankaName is not 設定しない. On an exception the empty list sends the caller's row to the
  ''' not-in-catalogue comment.
  ''' </summary>
  Private Function Rule_TankaSyuruiNo_To_LinQ(qlstTankaName As List(Of Row_TankaName), ByVal TankaSyuruiNo As String) As List(Of Row_TankaName)
    Try
      Return (From c In qlstTankaName Where c.TankaSyuruiNo = TankaSyuruiNo And c.TankaName <> "設定しない").ToList
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
      Return New List(Of Row_TankaName)
    End Try
  End Function

  ''' <summary>
  ''' Writes only in update mode, clearing TankaName together with setting the comment so the row
  ''' shows no price. In check mode nothing changes and True is still returned.
  ''' </summary>
  Friend Function RuleUpdate_TankaSyousaiSettei_Comments(ByVal blnUpdate As Boolean, ByRef dr_TankaSyousaiSettei As row_単価詳細設定, strComments As String) As Boolean
    Try
      If blnUpdate = True Then
        dr_TankaSyousaiSettei.TankaName = String.Empty
        dr_TankaSyousaiSettei.Comments = strComments
      End If
      Return True
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Builds the not-configured comment, or returns an empty string for rows that need none. For
  ''' months up to 201403 with a region ID starting 34, the 農林 category and four listed region names
  ''' are exempt. The listed categories are always exempt, including an empty Saiyou. Otherwise the
  ''' text is the fixed prefix plus the price name, or plus whichever of category, month rule and
  ''' region are set, such as [平均] 地区[X], followed by a request to configure it.
  ''' </summary>
  Private Function getMessageシステム設定されてない単価(dr_TankaSyousaiSettei As row_単価詳細設定, ByVal selected単価適用日 As Integer,
                                     ByVal コンボで選択された単価地区ID As String) As String
    Try
      If selected単価適用日 <= 201403 AndAlso String.IsNullOrEmpty(コンボで選択された単価地区ID) = False AndAlso コンボで選択された単価地区ID.StartsWith("34") = True Then
        If dr_TankaSyousaiSettei.Saiyou = "農林" Then
          Return ""
        End If
        Select Case dr_TankaSyousaiSettei.Chiku
          Case "広島県 広島県処分費",
               "広島県 広島県ﾒｰｶｰ",
               "広島市 広島市水道",
               "広島市 広島市単価契約"
            Return ""
        End Select
      End If
      Select Case dr_TankaSyousaiSettei.Saiyou
        Case "広島市平均",
             "広島市安値",
             "労務",
             ""
          Return ""
      End Select
      Dim strComments As String = "システム設定されていない単価："
      If dr_TankaSyousaiSettei.TankaName <> "" Then
        Return strComments & dr_TankaSyousaiSettei.TankaName
      Else
        If dr_TankaSyousaiSettei.Saiyou <> "" Then strComments &= "[" & dr_TankaSyousaiSettei.Saiyou & "]"
        If dr_TankaSyousaiSettei.TekiyouNengetu <> "" Then strComments &= " 適用日[" & dr_TankaSyousaiSettei.TekiyouNengetu & "]"
        If dr_TankaSyousaiSettei.Chiku <> "" Then strComments &= " 地区[" & dr_TankaSyousaiSettei.Chiku & "]"

        Return strComments & "の対象の単価をシステム設定してください。"
      End If
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
    End Try
    Return ""
  End Function

  ''' <summary>
  ''' Narrows by adoption category, and an empty category keeps every candidate. Otherwise the
  ''' category and month are mapped through ルールによる単価採用 of a new blank master row, and rows whose
  ''' category text equals the result are returned. If none match and the original text was one of
  ''' the four "X, otherwise Y" forms, the second choice is written back and used as the filter; any
  ''' other text yields the empty list.
  ''' </summary>
  Private Function Rule_KisoTanka_Saiyou_To_LinQ(qlstTankaName As List(Of Row_TankaName), ByVal TankaSyuruiNo As Integer, ByRef 単価区分_採用 As String, ByVal 単価区分_採用_元 As String, ByVal intSelected単価適用日 As Integer) As List(Of Row_TankaName)
    Try
      If 単価区分_採用 = "" Then
        Return (From c In qlstTankaName).ToList
      End If

      Dim dr_発注者マスター As New row_HaccyuusyaMaster

      Dim strルールによる単価採用 As String = dr_発注者マスター.ルールによる単価採用(単価区分_採用, intSelected単価適用日)

      Dim qlst単価採用 = From c In qlstTankaName Where c.TableName_単価区分_文字 = strルールによる単価採用
      If qlst単価採用.Count > 0 Then
        Return qlst単価採用.ToList
      End If

      Select Case 単価区分_採用_元
        Case "[安値]_無ければ[建設物価]",
             "[平均]_無ければ[建設物価]"
          strルールによる単価採用 = "建設物価"
        Case "[市場単価安値]_無ければ[土木コスト情報]",
             "[市場単価平均]_無ければ[土木コスト情報]"
          strルールによる単価採用 = "土木コスト情報"
        Case Else
          Return qlst単価採用.ToList
      End Select

      単価区分_採用 = strルールによる単価採用

      Return (From x In qlstTankaName Where x.TableName_単価区分_文字 = strルールによる単価採用).ToList
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
      Return New List(Of Row_TankaName)
    End Try
  End Function

  ''' <summary>
  ''' Passes the list through as a new list for every strTekiyouNengetu value;
  ''' strRule_TekiyouNengetu is not assigned.
  ''' </summary>
  Private Function Rule_KisoTanka_適用年月_To_LinQ(qlstTankaName As List(Of Row_TankaName),
                                      strTekiyouNengetu As String,
                                      int画面指定された単価適用日 As Integer,
                                      ByRef strRule_TekiyouNengetu As String) As List(Of Row_TankaName)
    Try
      Select Case strTekiyouNengetu
      End Select
      Return qlstTankaName.ToList
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
      Return New List(Of Row_TankaName)
    End Try
  End Function

  ''' <summary>
  ''' Core rule step: turns the month rule into concrete target months and returns the candidates
  ''' left after the region filter. It first rewrites special inputs: labour prices, and two rules
  ''' whose meaning depends on the month. It then branches on the rule text; unknown rules go to a
  ''' correspondence table, and an empty result may be retried once with the second-choice category.
  ''' The ByVal rule and month arguments are reassigned locally, so later steps see the rewritten
  ''' values.
  ''' </summary>
  Private Function Rule_KisoTanka_適用年月_地区_To_LinQ(qlst単価名 As List(Of Row_TankaName),
                                      ByVal 発注者マスターの基準優先順 As Integer,
                                      ByVal 発注者マスターの基準テーブル名 As String,
                                      ByVal 発注者マスターの適用年月日ルール As String,
                                      ByRef 発注者マスターの現在優先順の採用 As String,
                                      ByVal 採用_元 As String,
                                      ByVal 発注者マスターの現在優先順の地区 As String,
                                      ByVal コンボで選択された単価適用年月 As Integer,
                                      ByVal コンボで選択された単価適用年月_文字 As String,
                                      ByVal コンボで選択されている地区ID As String,
                                      ByVal コンボで選択された歩掛年月 As Integer,
                                      ByVal dateコンボで選択された歩掛年月日 As Date) As List(Of Row_TankaName)
    Try
      Dim lst単価名 As New List(Of Row_TankaName)
      Dim jp As New CultureInfo("ja-JP", False)
      jp.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
      Dim str採用年 As String = ""
      Dim str採用月 As String = ""
      Dim int前範囲 As Integer = 0
      Dim int後範囲 As Integer = 0

      ' Labour-price case: the rule becomes same-month-or-nearest and the month moves to an April.
      ' January to March keep their year and later months move to the next year, so 202302 becomes
      ' 202304 and 202305 becomes 202404.
      If 発注者マスターの現在優先順の採用 = "労務" And コンボで選択された単価適用年月_文字.EndsWith("労務単価") = True Then
        発注者マスターの適用年月日ルール = "[単価適用日]と同年同月、ない場合は直近月"
        Dim datコンボで選択された適用日 As Date
        If Date.TryParse(Format(CInt(コンボで選択された単価適用年月 & "01"), "0000/00/00"), jp, System.Globalization.DateTimeStyles.AssumeLocal, datコンボで選択された適用日) Then
          If datコンボで選択された適用日.Month = 1 Or datコンボで選択された適用日.Month = 2 Or datコンボで選択された適用日.Month = 3 Then
            コンボで選択された単価適用年月 = datコンボで選択された適用日.Year & "04"
          Else
            コンボで選択された単価適用年月 = datコンボで選択された適用日.AddYears(1).Year & "04"
          End If
        End If
      End If

      ' Two rules resolve by date into ordinary rules. The quarterly rule applies only from 202207
      ' and earlier months use same-month-or-nearest. The next rule uses the 歩掛 fiscal-year rule
      ' up to 202304 and same-month-or-nearest after that.
      If 発注者マスターの適用年月日ルール = "[単価適用日]が4～6月の場合は1月、7～9月の場合は4月、10～12月の場合は7月、1～3月の場合は10月_R0406以前の場合は直近月" Then
        If コンボで選択された単価適用年月 <= 202206 Then
          発注者マスターの適用年月日ルール = "[単価適用日]と同年同月、ない場合は直近月"
        Else
          発注者マスターの適用年月日ルール = "[単価適用日]が4～6月の場合は1月、7～9月の場合は4月、10～12月の場合は7月、1～3月の場合は10月"
        End If
      End If
      If 発注者マスターの適用年月日ルール = "[単価適用日]が5月以降は最新単価、R0504以前は歩掛年度内で最新単価_神奈川県" Then
        If コンボで選択された単価適用年月 <= 202304 Then
          発注者マスターの適用年月日ルール = "歩掛年度内で最新単価"
        Else
          発注者マスターの適用年月日ルール = "[単価適用日]と同年同月、ない場合は直近月"
        End If
      End If
      ' Month after the labour adjustment but before any rule shifts it. The second-choice retry
      ' at the end recurses with this value, so a shift is not applied twice.
      Dim int単価適用年月_元 As Integer = コンボで選択された単価適用年月
      Select Case 発注者マスターの適用年月日ルール
        ' Empty rule: match the orderer's base table by name, or else take rows whose TableName is
        ' 設定しない.
        Case ""
          Dim qlst基準テーブル = From c In qlst単価名 Where c.TankaKijyunTable = 発注者マスターの基準テーブル名
          If qlst基準テーブル.Count > 0 Then
            lst単価名 = qlst基準テーブル.ToList
          Else
            qlst基準テーブル = From a In qlst単価名 Where a.TableName = "設定しない"
            lst単価名 = qlst基準テーブル.ToList
          End If
        ' Exact month only, one year earlier for the previous-year form, so 202305 looks for
        ' 202205. There is no nearest-month fallback.
        Case "[単価適用日]と同年同月", "[単価適用日]の前年度同月"
          If 発注者マスターの適用年月日ルール = "[単価適用日]の前年度同月" Then
            コンボで選択された単価適用年月 = コンボで選択された単価適用年月 - 100
          End If
          Dim qlst単価名2 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 = コンボで選択された単価適用年月
          地区の絞込(qlst単価名2, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
          lst単価名 = qlst単価名2.ToList
        Case "[単価適用日]と同年前月"
          ' Previous month, with January wrapping to December of the year before: 202301 − 100 +
          ' 11 = 202212.
          If コンボで選択された単価適用年月 Mod 100 = 1 Then
            コンボで選択された単価適用年月 = コンボで選択された単価適用年月 - 100 + 11
          Else
            コンボで選択された単価適用年月 = コンボで選択された単価適用年月 - 1
          End If
          Dim qlst単価名2 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 = コンボで選択された単価適用年月
          地区の絞込(qlst単価名2, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
          lst単価名 = qlst単価名2.ToList
        Case "[単価適用日]と同年同月、ない場合は直近月",
             "[単価適用日]の同年度の最新",
             "[単価適用日]の前年度の最新",
             "[単価適用日]の前年度同月、ない場合は直近月",
             "歩掛年度内で最新単価",
             "歩掛_単価適用日の古い日付の年度内で最新単価",
             "歩掛年度内で最新単価、歩掛年度内にない場合は直近月",
             "広島市水道_平成28年度損料1",
             "広島市水道_平成28年度損料2",
             "広島県_損料",
             "[単価適用日]と同年同月、同年10月があれば10月",
             "2018年4月の時は1月、ほかは[単価適用日]と同年同月、ない場合は直近月"
          ' This group picks a target month int採用年月, searches the fiscal year (April to March)
          ' containing it, and keeps the single row that sorts first.
          Dim int採用年月 As Integer = 0
          Select Case 発注者マスターの適用年月日ルール
            Case "[単価適用日]と同年同月、ない場合は直近月"
              int採用年月 = コンボで選択された単価適用年月
            ' 201804 is redirected to 201801, which serves as both the target and the upper bound.
            Case "2018年4月の時は1月、ほかは[単価適用日]と同年同月、ない場合は直近月"
              If コンボで選択された単価適用年月 = 201804 Then
                int採用年月 = 201801
              Else
                int採用年月 = コンボで選択された単価適用年月
              End If
            ' April to October move to October of the same year (202306 becomes 202310); other
            ' months keep their own month.
            Case "[単価適用日]と同年同月、同年10月があれば10月"
              If コンボで選択された単価適用年月.ToString.Length = 6 Then
                Dim 単価適用年月_Date As Date = Date.Parse(コンボで選択された単価適用年月.ToString.Substring(0, 4) & "/" & コンボで選択された単価適用年月.ToString.Substring(4, 2) & "/01", jp)
                Dim str年月 As String
                Select Case 単価適用年月_Date.Month
                  Case 4 To 10
                    str年月 = 単価適用年月_Date.Year & "10"
                  Case Else
                    str年月 = 単価適用年月_Date.Year & 単価適用年月_Date.Month.ToString("00")
                End Select
                Dim int年月 As Integer = 0
                If Integer.TryParse(str年月, int年月) = True Then
                  int採用年月 = int年月
                End If
              Else
                int採用年月 = コンボで選択された単価適用年月
              End If
            ' Both rules target a March. The previous-year form takes March of the fiscal year's
            ' start year: 202306 gives 202303 and 202302 gives 202203. The same-year form takes
            ' the March that ends the current fiscal year, so 202306 gives 202403. The range step
            ' then covers the whole fiscal year ending in that March.
            Case "[単価適用日]の前年度の最新", "[単価適用日]の同年度の最新"
              If コンボで選択された単価適用年月.ToString.Length = 6 Then
                Dim 単価適用年月_Date As Date = Date.Parse(コンボで選択された単価適用年月.ToString.Substring(0, 4) & "/" & コンボで選択された単価適用年月.ToString.Substring(4, 2) & "/01", jp)
                Select Case 発注者マスターの適用年月日ルール
                  Case "[単価適用日]の前年度の最新"
                    Select Case 単価適用年月_Date.Month
                      Case 1 To 3 '1月から3月を指定された場合
                        str採用年 = CStr(単価適用年月_Date.AddYears(-1).Year)
                      Case Else
                        str採用年 = CStr(単価適用年月_Date.Year)
                    End Select
                  Case "[単価適用日]の同年度の最新"
                    Select Case 単価適用年月_Date.Month
                      Case 1 To 3 '1月から3月を指定された場合
                        str採用年 = CStr(単価適用年月_Date.Year)
                      Case Else
                        str採用年 = CStr(単価適用年月_Date.AddYears(1).Year)
                    End Select
                End Select
                Dim int年月 As Integer = 0
                If Integer.TryParse(str採用年 & "03", int年月) = True Then
                  int採用年月 = int年月
                End If
              Else
                int採用年月 = コンボで選択された単価適用年月
              End If
            Case "[単価適用日]の前年度同月、ない場合は直近月"
              int採用年月 = コンボで選択された単価適用年月 - 100
            ' Uses the 歩掛 month instead of the unit-price month. In the variant with a fallback, a
            ' 歩掛 date from 25 to 31 March adds one to the month. For example 202303 becomes
            ' 202304, which moves the search into the next fiscal year.
            Case "歩掛年度内で最新単価", "歩掛年度内で最新単価、歩掛年度内にない場合は直近月"
              int採用年月 = コンボで選択された歩掛年月
              If 発注者マスターの適用年月日ルール = "歩掛年度内で最新単価、歩掛年度内にない場合は直近月" Then
                If Date.Parse(dateコンボで選択された歩掛年月日.Year & "/3/25", jp) <= dateコンボで選択された歩掛年月日 And
                   dateコンボで選択された歩掛年月日 <= Date.Parse(dateコンボで選択された歩掛年月日.Year & "/3/31", jp) Then
                  int採用年月 = int採用年月 + 1
                End If
              End If
            ' Takes the earlier of the unit-price month and the 歩掛 month.
            Case "歩掛_単価適用日の古い日付の年度内で最新単価"
              If コンボで選択された単価適用年月 < コンボで選択された歩掛年月 Then
                int採用年月 = コンボで選択された単価適用年月
              Else
                int採用年月 = コンボで選択された歩掛年月
              End If
            ' These three rules choose between the 歩掛 month and the fixed values shown, by the
            ' thresholds shown. The chosen value then goes through the same range step as the
            ' other rules.
            Case "広島県_損料"
              If コンボで選択された単価適用年月 <= 201705 Then
                int採用年月 = コンボで選択された歩掛年月
              Else
                int採用年月 = 201703
              End If
            Case "広島市水道_平成28年度損料1"
              If コンボで選択された歩掛年月 >= 201607 Then
                Dim dat歩掛年月 As Date = Date.Parse(Format(コンボで選択された歩掛年月, "0000/00/'01'"), jp)
                If 7 <= dat歩掛年月.Month And dat歩掛年月.Month <= 8 Then
                  int採用年月 = CInt(dat歩掛年月.Year & "03")
                Else
                  int採用年月 = コンボで選択された歩掛年月
                End If
              Else
                int採用年月 = コンボで選択された歩掛年月
              End If
            Case "広島市水道_平成28年度損料2"
              If コンボで選択された歩掛年月 >= 201607 Then
                Dim dat歩掛年月 As Date = Date.Parse(Format(コンボで選択された歩掛年月, "0000/00/'01'"), jp)
                If 7 <= dat歩掛年月.Month And dat歩掛年月.Month <= 8 Then
                  int採用年月 = コンボで選択された歩掛年月
                Else
                  int採用年月 = 299912
                End If
              Else
                int採用年月 = 299912
              End If
          End Select

          ' Values of 1900 or less skip the search and leave the result empty; this includes the
          ' −1 set for a missing 歩掛 date. The range defaults to the whole fiscal year of the
          ' target, and the listed rules cap its upper end. For example, same-month-or-nearest for
          ' 202305 searches 202304 to 202305.
          If int採用年月 > 1900 Then
            str採用年 = int採用年月.ToString.Substring(0, 4)
            str採用月 = int採用年月.ToString.Substring(4, 2)
            If IsDate(str採用年 & "/" & str採用月 & "/01") Then
              Dim dat採用年月 As Date = Date.Parse(str採用年 & "/" & str採用月 & "/01", jp)
              年度の範囲(dat採用年月, int前範囲, int後範囲)
              Select Case 発注者マスターの適用年月日ルール
                Case "[単価適用日]と同年同月、ない場合は直近月"
                  int後範囲 = コンボで選択された単価適用年月
                Case "2018年4月の時は1月、ほかは[単価適用日]と同年同月、ない場合は直近月"
                  If コンボで選択された単価適用年月 = 201804 Then
                    int後範囲 = 201801
                  Else
                    int後範囲 = コンボで選択された単価適用年月
                  End If
                Case "[単価適用日]と同年同月、同年10月があれば10月",
                     "歩掛_単価適用日の古い日付の年度内で最新単価",
                     "[単価適用日]の前年度同月、ない場合は直近月"
                  int後範囲 = int採用年月
              End Select
              ' Range filter, then region filter. After the optional widening below, the rows are
              ' sorted by TableName text, not by TableName_年月, and only the first is kept.
              Dim qlst単価名2 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 >= int前範囲 And a.TableName_年月 <= int後範囲
              地区の絞込(qlst単価名2, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
              ' The first group has no fallback. For the second group an empty range widens to
              ' every row up to the end of the previous fiscal year, so a target in 202304 to
              ' 202403 widens to rows up to 202303. The region filter is then applied again.
              Select Case 発注者マスターの適用年月日ルール
                Case "歩掛年度内で最新単価",
                     "歩掛_単価適用日の古い日付の年度内で最新単価",
                     "広島市水道_平成28年度損料1",
                     "広島市水道_平成28年度損料2",
                     "[単価適用日]の前年度同月、ない場合は直近月"
                Case "[単価適用日]と同年同月、ない場合は直近月",
                     "歩掛年度内で最新単価、歩掛年度内にない場合は直近月",
                     "2018年4月の時は1月、ほかは[単価適用日]と同年同月、ない場合は直近月"
                  If qlst単価名2.Count < 1 Then
                    年度の範囲(dat採用年月.AddYears(-1), int前範囲, int後範囲)
                    qlst単価名2 = From a In qlst単価名 Where a.TableName_年月 <= int後範囲
                    地区の絞込(qlst単価名2, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
                  End If
              End Select

              ' 抽出したデータの先頭を抜き出す.
              lst単価名 = (From a In qlst単価名2 Order By a.TableName Descending Take 1).ToList
            End If
          End If
        Case "[単価適用日]が4～6月の場合は4月、7～9月の場合は7月、10～3月の場合は10月",
             "[単価適用日]が4～6月・7～9月・10～12・1～3月でそれぞれ開始月を採用",
             "[単価適用日]が7～9月の場合は7月、10～6月の場合は10月",
             "[単価適用日]が4～6月の場合は1月、7～9月の場合は4月、10～12月の場合は7月、1～3月の場合は10月",
             "[単価適用日]が3～5月の場合は1月、7～8月の場合は4月、9～11月の場合は7月、12～2月の場合は10月",
             "[単価適用日]4～9月→同年度7月、10月～3月→同年度1月、ない場合は同年度4月,10月",
             "[単価適用日]の同年度の4月",
             "[単価適用日]の前年度の4月",
             "[単価適用日]が4～9月の場合は4月、10～3月の場合は10月",
             "[単価適用日]が4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月",
             "[単価適用日]が3～4月の場合は10月、5～10月の場合は4月、11～2月の場合は10月",
             "[単価適用日]が3～4月の場合は11月、5～10月の場合は4月、11～2月の場合は11月",
             "[単価適用日]が4～8月の場合は3月、9～10月の場合は8月、11～12月の場合は10月、1～3月の場合は12月",
             "[単価適用日]が5～6月の場合は4月、7～9月の場合は7月、10～12月の場合は10月、1～4月の場合は1月_R0505以前の場合は4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月_佐賀県",
             "[単価適用日]が5～7月の場合は4月、8～10月の場合は7月、11～1月の場合は10月、2～4月の場合は1月",
             "[単価適用日]が7～9月の場合は7月、10～12月の場合は10月、1～6月の場合は1月_R0605以前の場合は5～6月の場合は4月、7～9月の場合は7月、10～12月の場合は10月、1～4月の場合は1月_R0505以前の場合は4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月_佐賀県",
             "[単価適用日]が4～9月の場合は3月(無い場合は4月)、10～3月の場合は9月(無い場合は10月)",
             "[単価適用日]の前年度の3月、R0603以前の場合は[単価適用日]の同年度の4月",
             "[単価適用日]の前年度の1月、R0603以前の場合は[単価適用日]の同年度の4月",
             "[単価適用日]が1～2月の場合は3月"
          ' Fixed-month rules first settle the year the target is counted from, then the month for
          ' that rule, then match that exact year-month. By default January to March count from
          ' the previous year. The three listed rules keep the calendar year, and the July/October
          ' rule counts January to June from the previous year.
          If コンボで選択された単価適用年月 > 1900 Then
            Dim 単価適用年月_datetime As Date = Date.Parse(コンボで選択された単価適用年月.ToString.Substring(0, 4) & "/" & コンボで選択された単価適用年月.ToString.Substring(4, 2) & "/01", jp)
            Select Case 発注者マスターの適用年月日ルール
              Case "[単価適用日]が4～6月・7～9月・10～12・1～3月でそれぞれ開始月を採用",
                   "[単価適用日]4～9月→同年度7月、10月～3月→同年度1月、ない場合は同年度4月,10月",
                   "[単価適用日]が1～2月の場合は3月"
                str採用年 = CStr(単価適用年月_datetime.Year)
              Case "[単価適用日]が7～9月の場合は7月、10～6月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 7 To 9, 10 To 12
                    str採用年 = CStr(単価適用年月_datetime.Year)
                  Case Else
                    str採用年 = CStr(単価適用年月_datetime.AddYears(-1).Year)
                End Select
              Case Else
                Select Case 単価適用年月_datetime.Month
                  Case 1 To 3
                    str採用年 = CStr(単価適用年月_datetime.AddYears(-1).Year)
                  Case Else
                    str採用年 = CStr(単価適用年月_datetime.Year)
                End Select
            End Select

            ' Month tables per rule. For the 1/4/7/10 rule, 202305 gives year 2023 and month 01,
            ' so 202301, and 202302 gives 2022 and 10, so 202210. Where a branch sets str採用年
            ' again, it overrides the default year, as for months that take January of the same
            ' calendar year.
            Select Case 発注者マスターの適用年月日ルール
              Case "[単価適用日]が4～6月・7～9月・10～12・1～3月でそれぞれ開始月を採用"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 6
                    str採用月 = "04"
                  Case 7 To 9
                    str採用月 = "07"
                  Case 10 To 12
                    str採用月 = "10"
                  Case 1 To 3
                    str採用月 = "01"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]が7～9月の場合は7月、10～6月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 7 To 9
                    str採用月 = "07"
                  Case 10 To 12
                    str採用月 = "10"
                  Case 1 To 6
                    str採用月 = "10"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]が4～6月の場合は4月、7～9月の場合は7月、10～3月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 6
                    str採用月 = "04"
                  Case 7 To 9
                    str採用月 = "07"
                  Case 10 To 12, 1 To 3
                    str採用月 = "10"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]が4～6月の場合は1月、7～9月の場合は4月、10～12月の場合は7月、1～3月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 6
                    str採用月 = "01"
                  Case 7 To 9
                    str採用月 = "04"
                  Case 10 To 12
                    str採用月 = "07"
                  Case 1 To 3
                    str採用月 = "10"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]が4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 6
                    str採用月 = "01"
                  Case 7 To 9
                    str採用月 = "07"
                  Case 10 To 12
                    str採用月 = "10"
                  Case 1 To 3
                    str採用月 = "10"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              ' Year-dependent rule. Before 2023, and in 2023 before May, one quarterly table
              ' applies; from May 2023 another applies. In later years January to March keep the
              ' calendar year with month 01, so 202502 gives 202501.
              Case "[単価適用日]が5～6月の場合は4月、7～9月の場合は7月、10～12月の場合は10月、1～4月の場合は1月_R0505以前の場合は4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月_佐賀県"
                Select Case 単価適用年月_datetime.Year
                  Case Is < 2023
                    Select Case 単価適用年月_datetime.Month
                      Case 4 To 6
                        str採用月 = "01"
                      Case 7 To 9
                        str採用月 = "07"
                      Case 10 To 12
                        str採用月 = "10"
                      Case 1 To 3
                        str採用月 = "10"
                      Case Else
                        MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                    End Select
                  Case 2023
                    If 単価適用年月_datetime.Month < 5 Then
                      Select Case 単価適用年月_datetime.Month
                        Case 4 To 6
                          str採用月 = "01"
                        Case 7 To 9
                          str採用月 = "07"
                        Case 10 To 12
                          str採用月 = "10"
                        Case 1 To 3
                          str採用月 = "10"
                        Case Else
                          MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                      End Select
                    Else
                      Select Case 単価適用年月_datetime.Month
                        Case 5 To 6
                          str採用月 = "04"
                        Case 7 To 9
                          str採用月 = "07"
                        Case 10 To 12
                          str採用月 = "10"
                        Case 1 To 4
                          str採用月 = "01"
                        Case Else
                          MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                      End Select
                    End If
                  Case Else
                    Select Case 単価適用年月_datetime.Month
                      Case 5 To 6
                        str採用月 = "04"
                      Case 7 To 9
                        str採用月 = "07"
                      Case 10 To 12
                        str採用月 = "10"
                      Case 1 To 3
                        str採用月 = "01"
                        str採用年 = CStr(単価適用年月_datetime.Year)
                      Case 4
                        str採用月 = "01"
                      Case Else
                        MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                    End Select
                End Select
              Case "[単価適用日]が5～7月の場合は4月、8～10月の場合は7月、11～1月の場合は10月、2～4月の場合は1月"
                Select Case 単価適用年月_datetime.Month
                  Case 5 To 7
                    str採用月 = "04"
                  Case 8 To 10
                    str採用月 = "07"
                  Case 11 To 12, 1
                    str採用月 = "10"
                  Case 2 To 3
                    str採用月 = "01"
                    str採用年 = CStr(単価適用年月_datetime.Year)
                  Case 4
                    str採用月 = "01"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              ' Same pattern with a third period from 2024. In 2024 before May, months 1 to 4 give
              ' January of that year. From May 2024 onward, April to June also give 01 of the
              ' default year, so 202406 gives 202401.
              Case "[単価適用日]が7～9月の場合は7月、10～12月の場合は10月、1～6月の場合は1月_R0605以前の場合は5～6月の場合は4月、7～9月の場合は7月、10～12月の場合は10月、1～4月の場合は1月_R0505以前の場合は4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月_佐賀県"
                Select Case 単価適用年月_datetime.Year
                  Case Is < 2023
                    Select Case 単価適用年月_datetime.Month
                      Case 4 To 6
                        str採用月 = "01"
                      Case 7 To 9
                        str採用月 = "07"
                      Case 10 To 12
                        str採用月 = "10"
                      Case 1 To 3
                        str採用月 = "10"
                      Case Else
                        MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                    End Select
                  Case 2023
                    If 単価適用年月_datetime.Month < 5 Then
                      Select Case 単価適用年月_datetime.Month
                        Case 4 To 6
                          str採用月 = "01"
                        Case 7 To 9
                          str採用月 = "07"
                        Case 10 To 12
                          str採用月 = "10"
                        Case 1 To 3
                          str採用月 = "10"
                        Case Else
                          MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                      End Select
                    Else
                      Select Case 単価適用年月_datetime.Month
                        Case 5 To 6
                          str採用月 = "04"
                        Case 7 To 9
                          str採用月 = "07"
                        Case 10 To 12
                          str採用月 = "10"
                        Case 1 To 4
                          str採用月 = "01"
                        Case Else
                          MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                      End Select
                    End If
                  Case 2024
                    If 単価適用年月_datetime.Month < 5 Then
                      Select Case 単価適用年月_datetime.Month
                        Case 5 To 6
                          str採用月 = "04"
                        Case 7 To 9
                          str採用月 = "07"
                        Case 10 To 12
                          str採用月 = "10"
                        Case 1 To 3
                          str採用月 = "01"
                          str採用年 = CStr(単価適用年月_datetime.Year)
                        Case 4
                          str採用月 = "01"
                        Case Else
                          MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                      End Select
                    Else
                      Select Case 単価適用年月_datetime.Month
                        Case 7 To 9
                          str採用月 = "07"
                        Case 10 To 12
                          str採用月 = "10"
                        Case 1 To 3
                          str採用月 = "01"
                          str採用年 = CStr(単価適用年月_datetime.Year)
                        Case 4 To 6
                          str採用月 = "01"
                        Case Else
                          MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                      End Select
                    End If
                  Case Else
                    Select Case 単価適用年月_datetime.Month
                      Case 7 To 9
                        str採用月 = "07"
                      Case 10 To 12
                        str採用月 = "10"
                      Case 1 To 3
                        str採用月 = "01"
                        str採用年 = CStr(単価適用年月_datetime.Year)
                      Case 4 To 6
                        str採用月 = "01"
                      Case Else
                        MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                    End Select
                End Select
              ' March and April count from October of the previous calendar year, so 202303 gives
              ' 202210. May to October give April. November to February give October of the
              ' default year, so both 202312 and 202401 give 202310.
              Case "[単価適用日]が3～4月の場合は10月、5～10月の場合は4月、11～2月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 3 To 4
                    str採用月 = "10"
                    str採用年 = CStr(単価適用年月_datetime.AddYears(-1).Year)
                  Case 5 To 10
                    str採用月 = "04"
                  Case 11 To 12
                    str採用月 = "10"
                  Case 1 To 2
                    str採用月 = "10"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]が3～4月の場合は11月、5～10月の場合は4月、11～2月の場合は11月"
                Select Case 単価適用年月_datetime.Month
                  Case 3 To 4
                    str採用月 = "11"
                    str採用年 = CStr(単価適用年月_datetime.AddYears(-1).Year)
                  Case 5 To 10
                    str採用月 = "04"
                  Case 11 To 12
                    str採用月 = "11"
                  Case 1 To 2
                    str採用月 = "11"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]が4～8月の場合は3月、9～10月の場合は8月、11～12月の場合は10月、1～3月の場合は12月"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 8
                    str採用月 = "03"
                  Case 9 To 10
                    str採用月 = "08"
                  Case 11 To 12
                    str採用月 = "10"
                  Case 1 To 3
                    str採用月 = "12"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              ' Tries March or September first. When the region-filtered exact month is empty it
              ' switches to April or October, so 202302 tries 202209 and then 202210.
              Case "[単価適用日]が4～9月の場合は3月(無い場合は4月)、10～3月の場合は9月(無い場合は10月)"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 9
                    str採用月 = "03"
                  Case 10 To 12
                    str採用月 = "09"
                  Case 1 To 3
                    str採用月 = "09"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
                Dim qlst単価名3月9月 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 = CInt(str採用年 & str採用月)
                地区の絞込(qlst単価名3月9月, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
                If qlst単価名3月9月.Count < 1 Then
                  Select Case 単価適用年月_datetime.Month
                    Case 4 To 9
                      str採用月 = "04"
                    Case 10 To 12
                      str採用月 = "10"
                    Case 1 To 3
                      str採用月 = "10"
                    Case Else
                      MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                  End Select
                End If
              Case "[単価適用日]が4～9月の場合は4月、10～3月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 9
                    str採用月 = "04"
                  Case 10 To 12
                    str採用月 = "10"
                  Case 1 To 3
                    str採用月 = "10"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]が3～5月の場合は1月、7～8月の場合は4月、9～11月の場合は7月、12～2月の場合は10月"
                Select Case 単価適用年月_datetime.Month
                  Case 3
                    str採用年 = CStr(単価適用年月_datetime.Year)
                    str採用月 = "01"
                  Case 4 To 5
                    str採用月 = "01"
                  Case 6 To 8
                    str採用月 = "04"
                  Case 9 To 11
                    str採用月 = "07"
                  Case 12, 1 To 2
                    str採用月 = "10"
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              ' April to September try July of the same year and fall back to April. October to
              ' December try January of the next year, and January to March try January of the
              ' same year. Both fall back to October of the calendar year that began the fiscal
              ' year, so 202311 tries 202401 and then 202310.
              Case "[単価適用日]4～9月→同年度7月、10月～3月→同年度1月、ない場合は同年度4月,10月"
                Select Case 単価適用年月_datetime.Month
                  Case 4 To 9
                    Dim qlst単価名7月 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 = CInt(str採用年 & "07")
                    地区の絞込(qlst単価名7月, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
                    If qlst単価名7月.Count > 0 Then
                      str採用月 = "07"
                    Else
                      str採用月 = "04"
                    End If
                  Case 10 To 12, 1 To 3
                    If 10 <= 単価適用年月_datetime.Month And 単価適用年月_datetime.Month <= 12 Then
                      str採用年 = CStr(単価適用年月_datetime.AddYears(1).Year)
                    End If
                    Dim qlst単価名1月 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 = CInt(str採用年 & "01")
                    地区の絞込(qlst単価名1月, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
                    If qlst単価名1月.Count > 0 Then
                      str採用月 = "01"
                    Else
                      If 10 <= 単価適用年月_datetime.Month And 単価適用年月_datetime.Month <= 12 Then
                        str採用年 = CStr(単価適用年月_datetime.Year)
                      Else
                        str採用年 = CStr(単価適用年月_datetime.AddYears(-1).Year)
                      End If
                      str採用月 = "10"
                    End If
                  Case Else
                    MessageBox.Show("単価適用日:" & 単価適用年月_datetime.Month & " は、存在しない月です。")
                End Select
              Case "[単価適用日]の同年度の4月"
                Select Case 単価適用年月_datetime.Month
                  Case 1 To 3
                    str採用年 = CStr(単価適用年月_datetime.AddYears(-1).Year)
                  Case Else
                    str採用年 = CStr(単価適用年月_datetime.Year)
                End Select
                str採用月 = "04"
              Case "[単価適用日]の前年度の4月"
                Select Case 単価適用年月_datetime.Month
                  Case 1 To 3
                    str採用年 = CStr(単価適用年月_datetime.AddYears(-2).Year)
                  Case Else
                    str採用年 = CStr(単価適用年月_datetime.AddYears(-1).Year)
                End Select
                str採用月 = "04"
              ' From fiscal year 2024 these take January or March, earlier years April. For the
              ' January form, 202405 gives 202401 and 202305 gives 202304.
              Case "[単価適用日]の前年度の1月、R0603以前の場合は[単価適用日]の同年度の4月"
                If CDbl(str採用年) >= 2024 Then
                  str採用月 = "01"
                Else
                  str採用月 = "04"
                End If
              Case "[単価適用日]の前年度の3月、R0603以前の場合は[単価適用日]の同年度の4月"
                If CDbl(str採用年) >= 2024 Then
                  str採用月 = "03"
                Else
                  str採用月 = "04"
                End If
              ' January and February map to March of the same year (202302 gives 202303). Any
              ' other month takes rows whose TableName is 設定しない and leaves the month empty, so the
              ' exact-month filter below is skipped.
              Case "[単価適用日]が1～2月の場合は3月"
                Select Case 単価適用年月_datetime.Month
                  Case 1 To 2
                    str採用月 = "03"
                  Case Else
                    lst単価名 = (From a In qlst単価名 Where a.TableName = "設定しない").ToList
                End Select
            End Select
            ' An empty month keeps whatever lst単価名 already holds.
            If str採用月 <> "" Then
              Dim qlst単価名地区 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 = CInt(str採用年 & str採用月)
              地区の絞込(qlst単価名地区, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
              lst単価名 = qlst単価名地区.ToList
            End If
          End If
        ' Latest price: region filter only, then every remaining row sorted newest month first.
        Case "最新単価"
          Dim qlst最新単価 As IEnumerable(Of Row_TankaName) = qlst単価名
          地区の絞込(qlst最新単価, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
          lst単価名 = (From a In qlst最新単価 Order By a.TableName_年月 Descending).ToList
        ' Any other rule text is treated as the name of a correspondence table. The class property
        ' selected単価適用日, not the month argument, is matched numerically against the table keys. A
        ' hit takes the rows of the mapped month; a miss recurses with same-month-or-nearest and
        ' no original category. With no table, a message reports the rule as not built in and an
        ' empty list is returned.
        Case Else
          Dim Local_ViewModel_Haccyuusya As New ViewModel_Haccyuusya
          Dim lst単価適用日対応表 As List(Of Global_Const_発注者マスター.単価適用日対応表) = Local_ViewModel_Haccyuusya.Get_lst単価適用日対応表(発注者マスターの適用年月日ルール)
          If lst単価適用日対応表.Count > 0 Then
            Dim dr単価適用日対応表 = (From c In lst単価適用日対応表 Where CDbl(c.key) = selected単価適用日).FirstOrDefault
            If dr単価適用日対応表 Is Nothing Then
              lst単価名 = Rule_KisoTanka_適用年月_地区_To_LinQ(qlst単価名, 発注者マスターの基準優先順, 発注者マスターの基準テーブル名, "[単価適用日]と同年同月、ない場合は直近月", 発注者マスターの現在優先順の採用, "", 発注者マスターの現在優先順の地区, コンボで選択された単価適用年月, コンボで選択された単価適用年月_文字, コンボで選択されている地区ID, コンボで選択された歩掛年月, dateコンボで選択された歩掛年月日)
            Else
              Dim qlst単価名対応 As IEnumerable(Of Row_TankaName) = From a In qlst単価名 Where a.TableName_年月 = CDbl(dr単価適用日対応表.value)
              地区の絞込(qlst単価名対応, 発注者マスターの基準優先順, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, コンボで選択されている地区ID)
              lst単価名 = qlst単価名対応.ToList
            End If
          Else
            MessageBox.Show("ルール：" & 発注者マスターの適用年月日ルール & " は、システムに組み込まれていないルールです。" &
                            vbCrLf & "発注者マスターの設定を確認してください。")
            Return New List(Of Row_TankaName)
          End If
      End Select

      ' Empty result with one of the four "X, otherwise Y" categories: the second choice is
      ' written back through the ByRef category. The search then repeats once over catalogue rows
      ' of the same type in that category, using the rule as rewritten above and the saved month.
      ' Because 採用_元 is then the plain category, the nested call cannot fall back again. An empty
      ' qlst単価名 makes First throw, and the catch returns an empty list.
      If lst単価名.Count < 1 Then '発注者の指定した基準優先順の単価がない

        Dim bln処理実行 As Boolean = False
        Select Case 採用_元
          Case "[安値]_無ければ[建設物価]",
               "[平均]_無ければ[建設物価]"
            発注者マスターの現在優先順の採用 = "建設物価"
            bln処理実行 = True
          Case "[市場単価安値]_無ければ[土木コスト情報]",
               "[市場単価平均]_無ければ[土木コスト情報]"
            発注者マスターの現在優先順の採用 = "土木コスト情報"
            bln処理実行 = True
        End Select
        If bln処理実行 = True Then
          Dim str採用 As String = 発注者マスターの現在優先順の採用
          Dim intTankaSyuruiNo As Integer = qlst単価名.First.TankaSyuruiNo
          lst単価名 = Rule_KisoTanka_適用年月_地区_To_LinQ((From a In _lstTankaName Where a.TankaSyuruiNo = intTankaSyuruiNo And a.TableName_単価区分_文字 = str採用).ToList, 発注者マスターの基準優先順, 発注者マスターの基準テーブル名, 発注者マスターの適用年月日ルール, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の採用, 発注者マスターの現在優先順の地区, int単価適用年月_元, コンボで選択された単価適用年月_文字, コンボで選択されている地区ID, コンボで選択された歩掛年月, dateコンボで選択された歩掛年月日)
        End If
      End If
      Return lst単価名
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
      Return New List(Of Row_TankaName)
    End Try
  End Function

  ''' <summary>
  ''' Region filter applied in place: the ByRef sequence is replaced with rows fitting the orderer's
  ''' region setting and the selected region ID, and an empty input returns at once. Several
  ''' branches end by keeping only rows whose code is exactly 9999999999999999999. An exception
  ''' leaves the sequence as it was.
  ''' </summary>
  Private Sub 地区の絞込(ByRef qlstTankaName As IEnumerable(Of Row_TankaName),
             ByVal 発注者マスターの基準優先順 As Integer, ByVal 発注者マスターの現在優先順の採用 As String,
           ByVal 発注者マスターの現在優先順の地区 As String, ByVal コンボで選択されている地区ID As String)
    Try
      If qlstTankaName.Count < 1 Then
        Exit Sub
      Else
        Select Case Trim(発注者マスターの現在優先順の地区)
          ' Empty setting or 権限有で確定: needs a region ID longer than two characters, otherwise only
          ' the fixed code survives. The first row's type number selects a type name, and types
          ' not listed below get no region filter here.
          Case "", "権限有で確定"
            If コンボで選択されている地区ID IsNot Nothing AndAlso コンボで選択されている地区ID.Length > 2 Then
              Dim intTankaSyuruiNo = qlstTankaName.First.TankaSyuruiNo
              Dim dr_TankaSyurui As Row_TankaSyurui = (From c In _lstTankaSyurui Where c.TankaSyuruiNo = intTankaSyuruiNo).FirstOrDefault
              If dr_TankaSyurui Is Nothing Then Exit Sub 'without info of tankaSyuruiNo in d_TankaSyurui
              Select Case dr_TankaSyurui.TankaSyuruiName 'TankaメニューのMaster1の単価名(市場単価(建築コスト情報),機械設備単価)
                Case "新年度労務単価", "県農林部単価", "県土木部単価", "基本単価",
                     "基本単価(建築)", "市土木部単価", "県処分費単価", "県メーカー単価"
                  Dim str地区コード先頭 As String = ""
                  ' These types keep rows whose region code starts with the ID's first two
                  ' characters, except that an ID beginning 64 uses 34 instead.
                  If コンボで選択されている地区ID.StartsWith("64") Then
                    str地区コード先頭 = "34"
                  Else
                    str地区コード先頭 = コンボで選択されている地区ID.Substring(0, 2)
                  End If
                  qlstTankaName = From a In qlstTankaName Where a.TableName_地区コード.StartsWith(str地区コード先頭)
                Case "市場単価", "市場単価(建築コスト情報)",
                     "市場単価(建築)", "参考単価"
                  Dim str地区コード末尾 As String = ""
                  ' These types match on the end of the region code, using the ID's first two
                  ' characters, or 41 when the ID begins with 63.
                  If コンボで選択されている地区ID.StartsWith("63") Then
                    str地区コード末尾 = "41"
                  Else
                    str地区コード末尾 = コンボで選択されている地区ID.Substring(0, 2)
                  End If
                  qlstTankaName = From a In qlstTankaName Where a.TableName_地区コード.EndsWith(str地区コード末尾)
                ' These two types map the ID's first two characters through a named table in
                ' Kiso_Chiku.lst県地区_対応表, limited to entries whose 対応表区分 equals the adoption
                ' category. With no such entry or no matching key, only the fixed code survives.
                Case "下水道協会損料", "機械設備単価"
                  Dim str対応表名 As String = ""
                  Select Case dr_TankaSyurui.TankaSyuruiName
                    Case "下水道協会損料"
                      str対応表名 = "地区対応表_下水道推進損料_全国"
                    Case "機械設備単価"
                      str対応表名 = "地区対応表_機械設備_全国"
                  End Select
                  Dim local_Kiso_Chiku As New Global_Const_発注者マスター.Kiso_Chiku
                  Dim 地区_県_全国 As IEnumerable(Of Global_Const_発注者マスター.地区対応表) = From c In local_Kiso_Chiku.lst県地区_対応表 Where c.対応表名 = str対応表名 AndAlso c.対応表区分 = 発注者マスターの現在優先順の採用
                  If 地区_県_全国.Count > 0 Then
                    地区_県_全国 = From a In 地区_県_全国 Where a.key = コンボで選択されている地区ID.Substring(0, 2)
                    If 地区_県_全国.Count > 0 Then
                      qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = 地区_県_全国.First.value).ToList
                    Else
                      qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = "9999999999999999999").ToList
                    End If
                  Else
                    qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = "9999999999999999999").ToList
                  End If
              End Select

              ' Then keeps only the newest-month row whose 権限 is set, or the fixed code when there
              ' is none.
              If 発注者マスターの現在優先順の地区 = "権限有で確定" Then
                If (From c In qlstTankaName Where c.権限 Select c).Count > 0 Then
                  qlstTankaName = (From a In qlstTankaName Where a.権限 Order By a.TableName_年月 Descending).Take(1)
                Else
                  qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = "9999999999999999999").ToList
                End If
              End If
            Else
              qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = "9999999999999999999").ToList
            End If
            Exit Sub
          Case "画面指定"
            ' Exact match of region code against the selected ID.
            qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = コンボで選択されている地区ID).ToList
            Exit Sub
          Case "基準優先順_地区"
            ' Reads the base row whose Order equals the orderer's priority from the field
            ' _clt単価詳細設定_基礎, not from a collection passed to the rule method. It then matches that
            ' row's 単価区分_県_地区コード with its first two characters removed, so ab123 matches region
            ' 123. With no such row the sequence is left unfiltered.
            Dim dr基準地区の単価区分 As row_単価詳細設定 = (From c In _clt単価詳細設定_基礎 Where c.Order = 発注者マスターの基準優先順).FirstOrDefault
            If dr基準地区の単価区分 Is Nothing Then
              Exit Sub
            End If
            qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = dr基準地区の単価区分.単価区分_県_地区コード.Substring(2)).ToList
            Exit Sub
          Case Else
            ' Any other setting names a region table from ViewModel_Haccyuusya.Get_lst地区対応表. With
            ' a table, rows with the ID's mapped code and 権限 set are kept. If there are none, one
            ' 権限 row with any code in the table is kept, lowest code first, and failing that any
            ' one 権限 row. An ID absent from the table leaves only the fixed code. Without a table,
            ' rows are matched by ChikuName equal to the setting, and one named region falls back
            ' to another name.
            If コンボで選択されている地区ID IsNot Nothing AndAlso コンボで選択されている地区ID.Length > 2 Then
              Dim local_Kiso_Chiku = New Global_Const_発注者マスター.Kiso_Chiku
              Dim Local_ViewModel_Haccyuusya As New ViewModel_Haccyuusya
              Dim 地区対応表一覧 As List(Of Global_Const_発注者マスター.地区対応表) =
      Local_ViewModel_Haccyuusya.Get_lst地区対応表(発注者マスターの現在優先順の地区)
              If 地区対応表一覧.Count > 0 Then
                Dim dr地区対応表 = (From c In 地区対応表一覧 Where c.key = コンボで選択されている地区ID).FirstOrDefault
                If dr地区対応表 IsNot Nothing Then
                  Dim qlstTankaName_地区対応後 As IEnumerable(Of Row_TankaName) = From a In qlstTankaName Where a.TableName_地区コード = dr地区対応表.value And a.権限
                  If qlstTankaName_地区対応後.Count < 1 Then
                    Dim argStr単価地区IDs = (From c In 地区対応表一覧 Select c.value).ToArray
                    qlstTankaName_地区対応後 = From a In qlstTankaName Where
                            argStr単価地区IDs.Contains(a.TableName_地区コード) And
                            a.権限
                    If qlstTankaName_地区対応後.Count < 1 Then
                      qlstTankaName_地区対応後 = (From a In qlstTankaName Where a.権限).Take(1)
                    Else
                      qlstTankaName_地区対応後 = qlstTankaName_地区対応後.OrderBy(Function(a) a.TableName_地区コード).Take(1)
                    End If
                  End If
                  qlstTankaName = qlstTankaName_地区対応後
                Else
                  qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = "9999999999999999999").ToList
                End If
              Else
                'Get_lst地区対応表で地区対応表_xxxxxx_x.発注者マスターの現在優先順の地区が用意されていない
                Dim qlst地区対応 = (From a In qlstTankaName Where a.ChikuName = 発注者マスターの現在優先順の地区).ToList
                If qlst地区対応.Count < 1 AndAlso 発注者マスターの現在優先順の地区 = "東京都新宿" Then
                  qlst地区対応 = (From a In qlstTankaName Where a.ChikuName = "東京都東京").ToList
                End If
                qlstTankaName = qlst地区対応
              End If
            Else
              qlstTankaName = (From a In qlstTankaName Where a.TableName_地区コード = "9999999999999999999").ToList
            End If
        End Select
      End If
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
    End Try
  End Sub

  ''' <summary>
  ''' Fiscal-year bounds as yyyyMM integers, April to March, built by string concatenation and
  ''' converted on assignment. July 2023 gives 202304 and 202403, and February 2024 gives the same
  ''' pair.
  ''' </summary>
  Private Function 年度の範囲(ByVal 日付 As Date, ByRef 開始日 As Integer, ByRef 終了日 As Integer) As Boolean
    Select Case 日付.Month
      Case 4 To 12
        開始日 = 日付.Year & "04"
        終了日 = (日付.Year + 1) & "03"
      Case 1 To 3
        開始日 = (日付.Year - 1) & "04"
        終了日 = 日付.Year & "03"
    End Select
  End Function

  ''' <summary>
  ''' Returns every candidate as a new list, whatever strSaiyou holds.
  ''' </summary>
  Private Function Rule_SonryouTanka_Saiyou_To_LinQ(qlstTankaName As List(Of Row_TankaName), ByVal TankaSyuruiNo As Integer, ByVal strSaiyou As String) As List(Of Row_TankaName)
    Try
      Select Case strSaiyou
        Case ""

        Case Else
      End Select
      Return (From c In qlstTankaName).ToList
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
      Return New List(Of Row_TankaName)
    End Try
  End Function

  ''' <summary>
  ''' key holds a pattern column's text, used only when it has two parts separated by ':'. value
  ''' names the target list, 基礎 or 損料.
  ''' </summary>
  Private Structure Structure_Key_Value
    Public Sub New(ByVal n As String, ByVal a As String)
      key = n
      value = a
    End Sub
    Public Property key As String

    Public Property value As String
  End Structure

#Region "部門要"

  ''' <summary>
  ''' The two collections that get_clt単価詳細設定_From発注者マスター fills; the 基準優先順_地区 branch of 地区の絞込 reads
  ''' the base one.
  ''' </summary>
  Public WithEvents _clt単価詳細設定_基礎 As ItemPropertyChangedObservableCollection(Of row_単価詳細設定)
  Public WithEvents _clt単価詳細設定_損料 As ItemPropertyChangedObservableCollection(Of row_単価詳細設定)

#End Region
End Class
