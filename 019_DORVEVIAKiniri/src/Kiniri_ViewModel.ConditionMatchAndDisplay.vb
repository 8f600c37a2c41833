' Finds unit-price rows for the current item, saves and restores processed data as one serialized
' string, and opens the detail, past-design-document and PDF windows. The condition-matching
' function runs a market-price search up to three times, adjusting the name each time. For certain
' orderer settings it then replaces that result with a construction-package search. Save and Load
' are counterparts: Load must use the same key names, separator and prefixes that Save writes. The
' three Yobidashi display entry points each call Make_検索対象データ(_dic設定) first. They read their
' document keys from the list string held in _dic設定, and the past-document window writes the
' chosen L000–L002 back into that same dictionary.
Imports System.Data.SqlClient
Imports System.Windows
Imports DORVEVIA.Kiniri.Kiniri_ViewModel
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports FenleTra.Common

Partial Public Class Kiniri_ViewModel
    Implements IDisposable


    ''' <summary>
    ''' Assigned from Application.Current.Properties("dataset_sekkeisyo") in the PDF entry point;
    ''' TryCast leaves it Nothing when that property is absent or holds another type.
    ''' </summary>
    Public _dsSekkeisyo As DataSet_Sekkeisyo
    ''' <summary>
    ''' Shared, so every instance sees one value; it is copied from _gOpenPDFInfo just before
    ''' KiniriPDF_Disp receives it ByRef.
    ''' </summary>
    Public Shared gOpenPDFInfo As String

    ''' <summary>
    ''' Indexed by the design-document number L000; each value is read with skData.PrmGet for 歩掛年度
    ''' and 単価世代, so a missing number throws and the calling display method returns False.
    ''' </summary>
    Private _dic設計書情報 As Dictionary(Of String, Object)
    ''' <summary>
    ''' When this equals 1, condition matching shows a message box with the current hit count before
    ''' the first and third searches.
    ''' </summary>
    Private _intdebug As Integer

    ''' <summary>
    ''' 条件突合/緩和
    ''' </summary>
    ''' <param name="str施工パッケージバージョン"></param>
    ''' <returns></returns>
    Private Function Yobidashi_Shiborikomi_条件突合(str施工パッケージバージョン As String, ByRef lstTankahyoItiran_Hyoji As List(Of KensakuTaisyoMeisai_Model), dic自動計上設定 As Dictionary(Of String, Object), dic設定 As Dictionary(Of String, Object)) As Boolean
        ' Collects one marker per stage reached, so the Catch message shows how far the function
        ' got; a failure inside the second search, for example, reports "１－１③④⑤".
        Dim strWork As String = ""  '2025_0707_140234 変更 新規

        Try
            strWork &= "１－１"      '2025_0707_140234 追加

            '呼び出し_施工パッケージバージョン
            'Version 5.98以上は施工パッケージ表示
            'Version 5.97以下は単価一覧表示
            '①②「条件突合/緩和」がある場合

            strWork &= "③" '2025_0707_140234 追加

            '工種 A014 と 名称 A011 が一致するものを散布する(完全一致)	
            Dim lstTankahyoItiran_Head As New List(Of KensakuTaisyoMeisai_Model)

            ' dic設定 must contain "市場単価一覧"; without it indexing throws, the Catch logs it and the
            ' function returns False.
            Dim dic市場単価一覧 As Dictionary(Of String, String) = dic設定("市場単価一覧")

            'トレーサビリティにて文字列補正する_2021_0830_
            Dim str単位 As String = ViewModel_Kensaku1.str_Seiri(ViewModel_Kensaku1.名称_不要文字削除(_A011))

            strWork &= "④" '2025_0707_140234 追加

            If _intdebug = 1 Then
                System.Windows.MessageBox.Show("1  2-0  " & lstTankahyoItiran_Head.Count)
            End If
            ' First attempt uses the cleaned and normalized name with _A014; hits are read from
            ' lstTankahyoItiran_Head afterwards.
            ViewModel_Kensaku1.施工P_市場単価検索(dic市場単価一覧, str単位, _A014, lstTankahyoItiran_Head,
                                                        _M900, dic設定, dic自動計上設定, "施工P_市場単価検索")
            strWork &= "⑤" '2025_0707_140234 追加

            ' Second attempt runs only if the first found nothing, and it uses the raw _A011
            ' instead of the cleaned name.
            If lstTankahyoItiran_Head.Count = 0 Then
                ViewModel_Kensaku1.施工P_市場単価検索(dic市場単価一覧, _A011, _A014, lstTankahyoItiran_Head,
                                                        _M900, dic設定, dic自動計上設定, "施工P_市場単価検索")
            End If
            strWork &= "⑥" '2025_0707_140234 追加

            ' Third attempt, again only on zero hits. For an orderer containing 広島市, a leading
            ' "AS" (compared uppercased and full-width, so "as" and "AS" both count) is dropped
            ' when the name is longer than two characters. The name then goes through the
            ' replacement helper with 人力掘削(床掘) and 人力掘削. For other orderers the name is searched
            ' as it stands.
            If lstTankahyoItiran_Head.Count = 0 Then
                '2025_0616_154228 バックアップ　_A014 =" " And 名称 like %人力掘削(床掘) で、3条件目の補正処理を実施する
                If True = skDic.ValueGet(dic設定, "発注者", "").contains("広島市") Then
                    '2025_0616_154228 バックアップ　市場単価６条件突合/緩和(最後)
                    If str単位.Length > 2 AndAlso StrConv(UCase(str単位.Substring(0, 2)), Global.Microsoft.VisualBasic.VbStrConv.Wide, 0) = StrConv(UCase("AS"), Global.Microsoft.VisualBasic.VbStrConv.Wide, 0) Then
                        str単位 = str単位.Substring(2)
                    End If
                    str単位 = ViewModel_Kensaku1.Yobidashi_Shiborikomi_条件突合_文字列置換(str単位, "人力掘削(床掘)", "人力掘削")
                End If
                If _intdebug = 1 Then
                    System.Windows.MessageBox.Show("1  2-1  " & lstTankahyoItiran_Head.Count)
                End If

                strWork &= "⑦" '2025_0707_140234 追加

                ViewModel_Kensaku1.施工P_市場単価検索(dic市場単価一覧, str単位,
                                                        _A014, lstTankahyoItiran_Head,
                                                        _M900, dic設定, dic自動計上設定, "施工P_市場単価検索")
            End If

            ' Only one or two hits are adopted; zero or three-plus leave the caller's list as
            ' passed in, so a list the caller already filled can still end the function at the
            ' next check.
            If lstTankahyoItiran_Head.Count = 1 OrElse lstTankahyoItiran_Head.Count = 2 Then
                lstTankahyoItiran_Hyoji = lstTankahyoItiran_Head
            End If

            ' Any non-empty display list returns True here and skips the construction-package
            ' search; a caller passing Nothing makes Count throw, which ends in False.
            If lstTankahyoItiran_Hyoji.Count > 0 Then
                Yobidashi_Shiborikomi_条件突合 = True
                Exit Function
            End If
            '施工Pを使用する場合は施工P検索を実施する
            '呼び出し_施工パッケージバージョン

            If (Not String.IsNullOrWhiteSpace(str施工パッケージバージョン) AndAlso
                (skDic.ValueGet(dic設定, "pdf明細区分", "").Trim = "施工Ｐ" OrElse dic設定("発注者").trim <> "広島県" OrElse
                 skDic.valueGet2(dic設定, "dic発注者マスタ,dic基本情報,発注図書_発注者名", "") = "福山市上下水道局" OrElse
                 skDic.valueGet2(dic設定, "dic発注者マスタ,dic基本情報,発注図書_発注者名", "") = "福山市（下水）")) OrElse
                (dic設定("発注者").trim = "広島県" AndAlso skDic.ValueGet(dic設定, "A004", "").StartsWith("SP") = True) Then
                '2025_0707_140234 追加
                strWork &= "１－２"

                ' Reached when a version is given and either pdf明細区分 is 施工Ｐ, the orderer is not
                ' 広島県, or the orderer name is one of two listed names. It is also reached when the
                ' orderer is 広島県 and A004 starts with "SP". In that case the version is not
                ' checked. The lookup table is swapped to "施工P一覧".
                dic市場単価一覧 = dic設定("施工P一覧")

                '2025_0707_140234 追加
                strWork &= "１－３"

                '呼び出し_施工パッケージバージョン
                '条件1(工種検索用の単位名称) 令和6年度_建設資材　表紙と施工パッケージの項目を比較して一致するものを選ぶ（市場単価）
                str単位 = ViewModel_Kensaku1.名称_不要文字削除(_A011)

                '2025_0707_140234 追加
                strWork &= "１－４"

                ' The package search result replaces the display list outright, even when it is
                ' empty; the name passed here is cleaned but not run through str_Seiri.
                lstTankahyoItiran_Hyoji = ViewModel_Kensaku1.施工P検索(dic市場単価一覧,
                                                            str単位, _A014, _M900, dic設定, dic自動計上設定)
            End If

            ' True also when no search produced rows, so callers must tell found from empty by the
            ' list's count.
            Yobidashi_Shiborikomi_条件突合 = True

        Catch ex As Exception
            ' Errors go to the event log and the file log, then to a message box that carries the
            ' stage markers.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message & "実施＝" & strWork)

            Yobidashi_Shiborikomi_条件突合 = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Wraps both dictionaries in one dictionary, serializes it to a string and stores that string
    ''' with the record count through Prm_Kihon_Save. Any exception returns False with no log or
    ''' message.
    ''' </summary>
    Public Function kiniri_SyorisumiData_Save(ByRef dic設計書情報 As Dictionary(Of String, Object),
                                           ByRef dic検索 As Dictionary(Of String, Object),
                                           strDataFullPath As String,
                                           strDataPath As String,
                                           str発注者 As String,
                                           ByVal dsSekkeisyo As DataSet_Sekkeisyo,
                                           ByRef DataManager_Sekkeisyo1 As DataManager_Sekkeisyo,
                                           ByVal intレコード件数 As Integer) As Boolean

        Try

            'Kiniri_SyorisumiData変更時は ViewModel_Kiniri_Common　Kiniri_SyorisumiData_Load()変更もあり
            'ファイルサブフォルダ「★DATAの仕様_ファイル名_拡張子_.docx 」より
            Dim skFile As New FenleTra.Common.SkFile.SkFile

            Dim strMojiretu As String = ""

            Dim dic積算設条件処理 As New Dictionary(Of String, Object)
            ' These two key names are exactly what Kiniri_SyorisumiData_Load indexes when
            ' rebuilding.
            dic積算設条件処理.Add("dic設計書情報", dic設計書情報)        '計上設定書情報データ保存
            dic積算設条件処理.Add("dic検索", dic検索)
            ' Fills strMojiretu with the serialized form; the separator "_" and prefixes "区分_" and
            ' "Dic_" must match the reverse call in Load.
            skDic.dicserialize(0, dic積算設条件処理, strMojiretu, "_", "区分_", "Dic_")  'dic設計書情報の中にはlst_TankaItiranも入っている　LST_KaisouInputも入っている

            ' FileInfo.Length throws when the file at strDataFullPath does not exist, so a missing
            ' data file ends the save with False.
            Dim strDate更新年月日 As String = FileIO.FileSystem.GetFileInfo(strDataFullPath).LastWriteTime
            Dim strDataLength As String = FileIO.FileSystem.GetFileInfo(strDataFullPath).Length

            Prm_Kihon_Save(dsSekkeisyo, DataManager_Sekkeisyo1, strMojiretu, intレコード件数)

            Kiniri_SyorisumiData_Save = True

        Catch ex As Exception

            Kiniri_SyorisumiData_Save = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the two dictionaries from a string written by Save and replaces the caller's
    ''' references. If either key is absent, indexing throws and it returns False. dic設計書情報 may
    ''' already be replaced at that point.
    ''' </summary>
    Public Function Kiniri_SyorisumiData_Load(ByRef dic設計書情報 As Dictionary(Of String, Object),
                                              ByRef dic検索 As Dictionary(Of String, Object),
                         strMojiretu As String) As Boolean

        Try

            Dim dic逆 As New Dictionary(Of String, Object)

            dic逆.Clear()
            skDic.dicserializeReverce(0, dic逆, strMojiretu, "_", "区分_", "Dic_")  'dic設計書情報の中にはlst_TankaItiranも入っている　LST_KaisouInputも入っている
            dic設計書情報 = dic逆("dic設計書情報")       '計上設定書情報データ保存
            dic検索 = dic逆("dic検索")

            Kiniri_SyorisumiData_Load = True

        Catch ex As Exception

            Kiniri_SyorisumiData_Load = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Reads 工事名 and L000–L002 from the target list string (empty when the key is missing), plus
    ''' the two dates stored for that document, then opens the detail window. It returns True once
    ''' that call completes, whatever KiniriSyosai_Disp itself returned.
    ''' </summary>
    Public Function Yobidashi_Syosai_Disp() As Boolean
        Try
            Dim str_工事区分一覧 As String = skDic.ValueGet(_dic設定, "設計書自動読込対象一覧", "")
            Dim str工事名 As String = skData.PrmGet(str_工事区分一覧, "工事名")
            Make_検索対象データ(_dic設定)
            Dim L000_設計書No As Integer = skData.PrmGet(str_工事区分一覧, "L000")
            Dim L001 As Integer = skData.PrmGet(str_工事区分一覧, "L001")
            Dim L002 As Integer = skData.PrmGet(str_工事区分一覧, "L002")
            ' _dic設計書情報 must hold an entry for this document number and its 歩掛年度 must convert to
            ' Date, otherwise the Catch returns False silently.
            Dim dte歩掛年度 As Date = skData.PrmGet(_dic設計書情報(L000_設計書No), "歩掛年度")
            Dim dte単価世代 As Date = skData.PrmGet(_dic設計書情報(L000_設計書No), "単価世代")
            KiniriSyosai_Disp(str工事名, L000_設計書No, L001, L002, dte歩掛年度, dte単価世代)
            Yobidashi_Syosai_Disp = True
        Catch ex As Exception
            Yobidashi_Syosai_Disp = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Loads the detail and header tables for one design document and joins them into rows. It
    ''' takes the first row matching L001 and L002 as the header, and every row whose parent L004
    ''' equals L002 as its detail lines. Both lists are shown in one modal window.
    ''' </summary>
    Public Function KiniriSyosai_Disp(str工事名 As String, L000_設計書No As Integer, L001 As Integer, L002 As Integer, dte歩掛年度 As Date, dte単価世代 As Date) As Boolean

        Dim dsSekkeisyo As New DataSet_Sekkeisyo
        Dim Strcon As String = Global_Variable.CS_Sekkeisyo

        Dim DataManager_Sekkeisyo As New DataManager_Sekkeisyo(Strcon)
        Dim row_U000_U040 As Row_U000_U040

        Try

            ' Both tables are filled before the join below so GetList_T000_T040_L000 has rows for
            ' this document to combine.
            DataManager_Sekkeisyo.T040_FillBy_L000(dsSekkeisyo, L000_設計書No)     'Ｔ０４０＝明細
            DataManager_Sekkeisyo.T000_FillBy_L000(dsSekkeisyo, L000_設計書No)

            Dim lst_U000_U040 As New List(Of Row_U000_U040)
            DataManager_Sekkeisyo.GetList_T000_T040_L000(dsSekkeisyo, lst_U000_U040, L000_設計書No)

            Dim lstTankahyoItiran_Head As New List(Of KensakuTaisyoMeisai_Model)


            ' Exit For keeps at most one header; if no row matches, the window opens with an empty
            ' header list.
            For Each row_U000_U040 In lst_U000_U040
                If (L000_設計書No = row_U000_U040.U000_L000_設計書No) AndAlso
                    (L001 = row_U000_U040.U000_L001_設計書階層積算No) AndAlso
                    (L002 = row_U000_U040.U000_L002_設計書階層カウントNo) Then
                    ' String.Contains is true for "D", "E" and "DE"; an empty 区分 is not taken
                    ' for them. This returns True without opening the window. The Finally block
                    ' still runs.
                    If Not String.IsNullOrEmpty(row_U000_U040.U040_A006_区分) AndAlso ("DE".Contains(row_U000_U040.U040_A006_区分)) Then

                        System.Windows.MessageBox.Show("(特殊)基礎単価は表示できません")
                        KiniriSyosai_Disp = True
                        Exit Function
                    End If

                    Dim Row2_Model_KensakuTaisyoMeisai As New KensakuTaisyoMeisai_Model
                    With Row2_Model_KensakuTaisyoMeisai
                        .A001 = row_U000_U040.U040_A001_明細ID
                        .I020 = row_U000_U040.U040_I020_集計区分_材料費_労務費_経費_損料_市場単価
                        .工種 = ""
                        .区分 = row_U000_U040.U040_A006_区分
                        .ユーザーID = row_U000_U040.U040_A004_ユーザーID
                        ' When the name is blank, the A011 value stored in the M032 reserve text
                        ' is used after KeywordHenkanToKey conversion; 規格 below falls back the
                        ' same way with A012.
                        If String.IsNullOrWhiteSpace(row_U000_U040.U040_A011_名称) Then
                            .名称 = skData.KeywordHenkanToKey(skData.PrmGet(row_U000_U040.U040_M032_M_予備1, "A011"))
                        Else
                            .名称 = row_U000_U040.U040_A011_名称
                        End If
                        If String.IsNullOrWhiteSpace(row_U000_U040.U040_A012_規格) Then
                            .規格 = skData.KeywordHenkanToKey(skData.PrmGet(row_U000_U040.U040_M032_M_予備1, "A012"))
                        Else
                            .規格 = row_U000_U040.U040_A012_規格
                        End If
                        .単位 = row_U000_U040.U040_A014_単位
                        ' The header takes the C013 title quantity, while detail lines below take
                        ' C010.
                        .数量 = row_U000_U040.U040_C013_表題数量_経費明細_最低制限価格_調整率
                        .単価 = row_U000_U040.U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる

                        .歩掛年度 = dte歩掛年度
                        .単価世代 = dte単価世代
                    End With
                    lstTankahyoItiran_Head.Add(Row2_Model_KensakuTaisyoMeisai)
                    Exit For


                End If
            Next

            Dim lstTankahyoItiran_Meisai As New List(Of KensakuTaisyoMeisai_Model)

            ' Detail lines are the children of the header: their parent number L004 must equal the
            ' header's L002.
            For Each row_U000_U040 In lst_U000_U040
                If (L000_設計書No = row_U000_U040.U000_L000_設計書No) AndAlso
                    (L001 = row_U000_U040.U000_L001_設計書階層積算No) AndAlso
                    (L002 = row_U000_U040.U000_L004_設計書階層親No) Then

                    Dim Row2_Model_KensakuTaisyoMeisai As New KensakuTaisyoMeisai_Model
                    With Row2_Model_KensakuTaisyoMeisai
                        ' Only detail lines get L003; the header model keeps its default.
                        .L003 = row_U000_U040.U000_L003_設計書階層行
                        .A001 = row_U000_U040.U040_A001_明細ID
                        .I020 = row_U000_U040.U040_I020_集計区分_材料費_労務費_経費_損料_市場単価
                        .工種 = ""
                        .区分 = row_U000_U040.U040_A006_区分
                        .ユーザーID = row_U000_U040.U040_A004_ユーザーID

                        If String.IsNullOrWhiteSpace(row_U000_U040.U040_A011_名称) Then
                            .名称 = skData.KeywordHenkanToKey(skData.PrmGet(row_U000_U040.U040_M032_M_予備1, "A011"))
                        Else
                            .名称 = row_U000_U040.U040_A011_名称
                        End If

                        If String.IsNullOrWhiteSpace(row_U000_U040.U040_A012_規格) Then
                            .規格 = skData.KeywordHenkanToKey(skData.PrmGet(row_U000_U040.U040_M032_M_予備1, "A012"))
                        Else
                            .規格 = row_U000_U040.U040_A012_規格
                        End If
                        .単位 = row_U000_U040.U040_A014_単位
                        .数量 = row_U000_U040.U040_C010_数量
                        .単価 = row_U000_U040.U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる
                        .歩掛年度 = dte歩掛年度
                        .単価世代 = dte単価世代

                    End With
                    lstTankahyoItiran_Meisai.Add(Row2_Model_KensakuTaisyoMeisai)

                End If
            Next

            'Head_明細　２つのリストを同じウインドウで開く 
            Dim win As New Kiniri_View_Tankahyo
            ' Both lists are assigned before ShowDialog, which blocks until the window closes.
            win._lstTankahyoItiran_Head = lstTankahyoItiran_Head
            win._lstTankahyoItiran_Meisai = lstTankahyoItiran_Meisai
            win.ShowDialog()

            KiniriSyosai_Disp = True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)

            KiniriSyosai_Disp = False
            Exit Function

        Finally
            ' Runs on every exit, including the early return for 区分 D/E and the Catch path.
            dsSekkeisyo = Nothing

            DataManager_Sekkeisyo = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Refreshes Global_Variable and _dsSekkeisyo from application properties and gathers the page,
    ''' file name and dates for the current document. The PDF is then opened through a new
    ''' Kiniri_ViewModel instance.
    ''' </summary>
    Public Function Yobidashi_SekeisyoPdf_Disp() As Boolean

        Try
            Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)
            _dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
            Make_検索対象データ(_dic設定)

            Dim skStr As New ObraNex.ObraNex()
            Dim str_工事区分一覧 As String = skDic.ValueGet(_dic設定, "設計書自動読込対象一覧", "")
            Dim s As New Kiniri_ViewModel
            Dim dic_No181_設定API = New Dictionary(Of String, Boolean)
            Dim L000 As Integer = skData.PrmGet(str_工事区分一覧, "L000")
            Dim str工事名 As String = skData.PrmGet(str_工事区分一覧, "工事名")
            Dim 発注者 As String = skData.PrmGet(str_工事区分一覧, "発注者")
            Dim str歩掛年度 As String = skData.PrmGet(_dic設計書情報(L000), "歩掛年度")
            Dim str単価世代 As String = skData.PrmGet(_dic設計書情報(L000), "単価世代")
            Dim str_ページ番号 As String = skData.PrmGet(str_工事区分一覧, "ページ番号")
            Dim str_PDFファイル名 As String = skData.PrmGet(str_工事区分一覧, "PDFファイル名")

            If IsDate(str歩掛年度) Then
                ' Date text becomes a Japanese-era string in the "ggyy年MM月" pattern; text that is
                ' not a date is passed on unchanged.
                str歩掛年度 = skStr.Date_Time("ggyy年MM月", str歩掛年度)
            End If
            If IsDate(str単価世代) Then
                str単価世代 = skStr.Date_Time("ggyy年MM月", str単価世代)
            End If

            Dim bln_非表示 As Boolean = False

            ' The dictionary was created just above, so Count is 0 here and bln_非表示 is always
            ' True.
            If dic_No181_設定API.Count = 0 Then
                bln_非表示 = True
            End If
            ' The key has the form "[適用年度]A|[適用単価]B|[工事名]C[非表示]ページ番号=P;PDFファイル名=F", with the era
            ' dates, name, page and file substituted.
            dic_No181_設定API.Add("[適用年度]" & str歩掛年度 & "|[適用単価]" & str単価世代 & "|[工事名]" & str工事名 & "[非表示]ページ番号=" & str_ページ番号 &
                                               ";PDFファイル名=" & str_PDFファイル名,
                                               bln_非表示)


            gOpenPDFInfo = _gOpenPDFInfo

            Dim intWork As Integer = 0
            ' Blank, non-numeric or values below 1 become page 1; "" gives 1, "0" gives 1, "5"
            ' gives 5. OrElse keeps CInt from seeing non-numeric text.
            If Not IsNumeric(str_ページ番号) OrElse CInt(str_ページ番号) < 1 Then
                intWork = 1
            Else
                intWork = str_ページ番号
            End If

            ' The result is not checked; KiniriPDF_Disp reports its own errors, so this still
            ' returns True.
            s.KiniriPDF_Disp(str_PDFファイル名, intWork, gOpenPDFInfo)    '条件に一致する金入りPDFがあれば開く

            Yobidashi_SekeisyoPdf_Disp = True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)

            Yobidashi_SekeisyoPdf_Disp = False
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Opens the past-design-document window with the current item's fields. Confirming writes the
    ''' chosen L000–L002 into _dic設定, and any other close writes -1 to all three. An exception
    ''' returns False, possibly after only some keys were written.
    ''' </summary>
    Public Function Yobidashi_KakoSekkeisyo() As Boolean
        Try
            Make_検索対象データ(_dic設定)

            Dim win As New Kiniri_View
            win.str発注者 = _str発注者
            win.M900 = _M900
            win.A011 = _A011
            win.A012 = _A012
            win.A014 = _A014
            win.dic設定 = _dic設定
            win.lstTankahyoItiran = _lstTankahyoItiran
            win.dic設計書情報 = _dic設計書情報
            win.dic自動計上設定 = _dic自動計上設定

            ' ShowDialog returns a nullable Boolean; Nothing counts as False in the If, so closing
            ' without a result takes the -1 branch.
            Dim a = win.ShowDialog()
            If a Then
                ' Adds the key when absent and overwrites it otherwise, so repeated calls never
                ' throw on a duplicate key.
                If Not _dic設定.ContainsKey("L000") Then _dic設定.Add("L000", win.L000) Else _dic設定("L000") = win.L000
                If Not _dic設定.ContainsKey("L001") Then _dic設定.Add("L001", win.L001) Else _dic設定("L001") = win.L001
                If Not _dic設定.ContainsKey("L002") Then _dic設定.Add("L002", win.L002) Else _dic設定("L002") = win.L002

                Yobidashi_KakoSekkeisyo = True
            Else
                If Not _dic設定.ContainsKey("L000") Then _dic設定.Add("L000", -1) Else _dic設定("L000") = -1
                If Not _dic設定.ContainsKey("L001") Then _dic設定.Add("L001", -1) Else _dic設定("L001") = -1
                If Not _dic設定.ContainsKey("L002") Then _dic設定.Add("L002", -1) Else _dic設定("L002") = -1
                Yobidashi_KakoSekkeisyo = False
            End If
        Catch ex As Exception
            Yobidashi_KakoSekkeisyo = False
        End Try
    End Function

    ''' <summary>
    ''' A blank or whitespace-only file name only shows a message and still returns True. Otherwise
    ''' the name, the PDF folder, the page and True go to DownLoad_SecurityPDF.run. Data_Path must
    ''' end with a separator because "PDF\" is appended directly.
    ''' </summary>
    Public Function KiniriPDF_Disp(strPDFファイル名 As String, intページ番号 As Integer, ByRef gOpenPDFInfo As String) As Boolean

        Try
            Dim ElraVan As New FenleTra.Common.ElraVan
            Dim strPDF As String = Global_Variable.Data_Path & "PDF\"

            '２－２金入りPDFを呼び出す　(1)金入りPDFデータフォルダから金入りPDFを取得　TRIM([PDFファイル名]) ＝""　の場合
            '完成後２カラムのディレクトリ名記入不要とする 2023_0302_124442 Global_Variable
            If Trim(strPDFファイル名) = "" Then
                MessageBox.Show("金入りPDFファイル名が指定されていません。")

            Else
                Dim DownLoad_SecurityPDF As New LANDERA.Common.DownLoad_SecurityPDF
                DownLoad_SecurityPDF.run(strPDFファイル名, Global_Variable.Data_Path & "PDF\", intページ番号, True)   '金入りPDF用

            End If

            KiniriPDF_Disp = True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)

            KiniriPDF_Disp = False
            Exit Function

        End Try

    End Function

End Class
