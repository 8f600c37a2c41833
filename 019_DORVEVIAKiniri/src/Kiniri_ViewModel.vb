' Loads design documents from a design-document DataSet and turns their joined line-item rows into
' a search dictionary of parameter strings. Load_Kihon builds a child-to-parent map from T090 and
' keeps each T030 document whose parent chain never reaches parent number 9 and whose orderer name
' passes the filter. For each kept document it loads the T040 and T000 rows, records a summary
' string in dic設計書情報 and passes the joined rows to Kiniri_Load_Meisai. Kiniri_Load_Meisai encodes
' each qualifying row and adds it to dic検索, which the caller owns and which gathers entries across
' all documents. Both public and private loaders catch exceptions, log them, show a message box
' and return False.
Option Explicit On
Option Strict On

Imports System.Windows

Partial Public Class Kiniri_ViewModel
    Implements IDisposable

    ''' <summary>
    ''' TryCast yields Nothing if the application property is absent or holds another type; the
    ''' catch blocks in this class use both loggers.
    ''' </summary>
    Dim myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
    Dim myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)

    ''' <summary>
    ''' Only Data_Path is read from it, to build a PDF folder path.
    ''' </summary>
    Private Global_Variable As DalvoNor.Model.Global_Variable
    ''' <summary>
    ''' Supplies the parameter-string helpers PrmGet, PrmSet, KeywordHenkanToWord and skReplace that
    ''' Kiniri_Load_Meisai uses to build and read entries.
    ''' </summary>
    Dim skData As FenleTra.Common.ObraNex.DalviLin

    ''' <summary>
    ''' Returns a boxed True on success or False after an exception; results are left in the ByRef
    ''' dictionaries, mainly dic検索, dic設計書情報 and str発注者_表示用, which the caller must create before the
    ''' call.
    ''' </summary>
    Public Function Load_Kihon(
        ByRef dicTankahyoItiran_Taio As Dictionary(Of String, Integer),
        ByRef dicMeisai As Dictionary(Of String, Object),
        ByRef dicKaisoAll As Dictionary(Of String, Object),
        ByRef dicHyoAll As Dictionary(Of String, Object),
        ByRef dic検索 As Dictionary(Of String, Object),
        ByRef dic設計書情報 As Dictionary(Of String, Object),
        ByRef dic工種 As Dictionary(Of String, Boolean),
        ByVal str発注者 As String,
        ByRef str発注者_表示用 As String,
        ByVal str工種 As String,
        ByVal dsSekkeisyo As DalvoNor.Model.DataSet_Sekkeisyo,
        ByRef DataManager_Sekkeisyo1 As DalvoNor.Model.DataManager_Sekkeisyo,
        ByRef lstTankahyoItiran As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
    ) As Object
        ' Any exception, including a duplicate key in dicT090 or dic設計書情報, ends the whole load, so
        ' entries added for earlier documents stay in the dictionaries.
        Try

            Dim str路線名 As String = ""

            ' Maps each hierarchy count number to its parent number, e.g. rows (5→3) and (3→9)
            ' give {5:3, 3:9}; a repeated count number makes Add throw.
            DataManager_Sekkeisyo1.T090_Fill(dsSekkeisyo)
            Dim dicT090 = New Dictionary(Of Integer, Integer)
            For Each row090 In dsSekkeisyo.T090
                dicT090.Add(row090.L001_カウントNo, row090.L002_親No)
            Next

            ' Negative document numbers are skipped by the check below.
            DataManager_Sekkeisyo1.T030_FillBy(dsSekkeisyo)
            For Each r030 As DalvoNor.Model.DataSet_Sekkeisyo.T030Row In dsSekkeisyo.T030
                If r030.L000_設計書No >= 0 Then
                    Dim flg有効 As Boolean = True
                    ' Only the first T090 row for this document is checked; if none matches, the
                    ' document stays valid.
                    For Each row090 In dsSekkeisyo.T090
                        If row090.L010_設計書No = r030.L000_設計書No Then
                            flg有効 = Load_Kihon_削除判定(row090.L001_カウントNo, dicT090)
                            Exit For
                        End If
                    Next

                    ' An empty or blank filter accepts every orderer; otherwise the trimmed row
                    ' name must occur as a substring of the filter. Or evaluates both sides, so
                    ' Contains always runs.
                    If flg有効 AndAlso (str発注者.Contains(Trim(r030.A025_発注者名)) Or Trim(str発注者) = "") Then

                        ' The display string is space-separated; a name already contained as a
                        ' substring of it is not appended again.
                        If Not str発注者_表示用.Contains(r030.A025_発注者名) Then
                            If str発注者_表示用 = "" Then
                                str発注者_表示用 = r030.A025_発注者名
                            Else
                                str発注者_表示用 = str発注者_表示用 & " " & r030.A025_発注者名
                            End If
                        End If

                        ' Rows for this document are loaded into the shared DataSet before the
                        ' join below reads them.
                        DataManager_Sekkeisyo1.T040_FillBy_L000(dsSekkeisyo, r030.L000_設計書No)
                        DataManager_Sekkeisyo1.T000_FillBy_L000(dsSekkeisyo, r030.L000_設計書No)

                        Dim lstU000_U040 As New List(Of DalvoNor.Model.Row_U000_U040)
                        ' lstU000_U040 is fresh for each document, so Kiniri_Load_Meisai only sees
                        ' this document's rows.
                        DataManager_Sekkeisyo1.GetList_T000_T040_L000(dsSekkeisyo, lstU000_U040, r030.L000_設計書No)

                        ' A null or non-date fiscal year shows a message and falls back to a fixed
                        ' date, so loading continues.
                        Dim dt事業年度 As DateTime
                        If Not r030.IsD010_事業年度Null Then
                            If Not IsDate(r030.D010_事業年度) Then
                                MessageBox.Show("金入CB[事業年度]項目に事業年度が正しく登録されていません　入力例　平成25年度⇒" & CStr(r030.D010_事業年度) & "　　工事名:" & r030.A021_工事名1)
                                dt事業年度 = CDate("平成30年4月1日")
                            Else
                                dt事業年度 = r030.D010_事業年度
                            End If
                        Else
                            MessageBox.Show("金入CB[事業年度]項目に事業年度が正しく登録されていません　入力例　平成25年度⇒工事名:" & r030.A021_工事名1)
                            dt事業年度 = CDate("平成30年4月1日")
                        End If

                        ' Same fallback rule as the fiscal year above, applied to the
                        ' start-of-work year.
                        Dim d起工年度 As DateTime
                        If Not r030.IsD011_起工年度Null Then
                            If Not IsDate(r030.D011_起工年度) Then
                                MessageBox.Show("金入CB[起工年度]項目に事業年度が正しく登録されていません　入力例　平成25年10月1日⇒" & CStr(r030.D011_起工年度) & "　　工事名:" & r030.A021_工事名1)
                                d起工年度 = CDate("平成30年4月1日")
                            Else
                                d起工年度 = r030.D011_起工年度
                            End If
                        Else
                            MessageBox.Show("金入CB[起工年度]項目に事業年度が正しく登録されていません　入力例　平成25年10月1日⇒工事名:" & r030.A021_工事名1)
                            d起工年度 = CDate("平成30年4月1日")
                        End If

                        ' The route name doubles as the PDF file name stored in the document
                        ' summary.
                        If Not r030.IsA032_路線名Null Then
                            str路線名 = r030.A032_路線名
                        Else
                            str路線名 = ""
                        End If
                        Dim pdfパス As String = Global_Variable.Data_Path & "PDF\"

                        Dim strPdf As String = str路線名

                        ' A blank PDF name only warns; the document is still loaded with an empty
                        ' pdfファイル名.
                        If Trim(strPdf) = "" Then
                            MessageBox.Show("金入りPDFファイル名が指定されていません。設計書名：" & r030.A021_工事名1)
                        End If

                        '階層を構築する
                        Dim dicMeisai_publicMeisai = New Dictionary(Of Integer, String)
                        Dim dicKaisoAll_publicMeisai = New Dictionary(Of Integer, String)
                        Dim dicHyoAll_publicMeisai = New Dictionary(Of Integer, String)

                        ' Keyed by document number as text; a document number seen twice throws
                        ' and aborts the load. The orderer recorded is the filter argument, not
                        ' the row's name.
                        dic設計書情報.Add(CStr(r030.L000_設計書No), "発注者=" & str発注者 &
                            ";工事名=" & r030.A021_工事名1 &
                            ";工事場所=" & r030.A023_工事場所1 &
                            ";歩掛年度=" & dt事業年度.ToString &
                            ";単価世代=" & d起工年度 &
                            ";pdfファイル名=" & strPdf)

                        ' A failure here only warns; the loop moves on to the next document.
                        If Not Kiniri_Load_Meisai(lstU000_U040, dic検索) Then
                            MessageBox.Show("階層の作成に失敗しました")
                        End If
                    End If
                End If
            Next


            ' Reached only after every T030 row is processed without an exception.
            Return True
        Catch ex As Exception
            ' Each failure is written to the event log, the file log and a message box before
            ' returning False.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("Load_Kihon:" & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts at a count number and follows the parent map; returns False once a parent of 9 is
    ''' met, and True when the chain leaves the map. With {5:3, 3:9}, checking 5 goes to 3, then 9,
    ''' giving False; with {5:3} only, it gives True.
    ''' </summary>
    Private Function Load_Kihon_削除判定(ByVal intL001 As Integer, ByVal dicID As Dictionary(Of Integer, Integer)) As Boolean
        Dim intL002 As Integer = -1
        If dicID.ContainsKey(intL001) = True Then
            intL002 = dicID(intL001)
            If intL002 = 9 Then
                Return False
            Else
                Return Load_Kihon_削除判定_sub(intL002, dicID)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Recursive step of the check above with the same rule; each call moves one level up the
    ''' parent chain.
    ''' </summary>
    Private Function Load_Kihon_削除判定_sub(ByVal intL001 As Integer, ByVal dicID As Dictionary(Of Integer, Integer)) As Boolean
        Dim intL002 As Integer = -1
        If dicID.ContainsKey(intL001) = True Then
            intL002 = dicID(intL001)
            If intL002 = 9 Then
                Return False
            Else
                Return Load_Kihon_削除判定_sub(intL002, dicID)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds entries to dic検索 for rows of 区分 D, E, H, B, C or J. Keys are tab-joined print name,
    ''' spec, condition and detail list, plus unit price for D, E and H. Values are parameter
    ''' strings built with skData.PrmSet.
    ''' </summary>
    Private Function Kiniri_Load_Meisai(ByVal lstU000_U040 As List(Of DalvoNor.Model.Row_U000_U040), ByRef dic検索 As Dictionary(Of String, Object)) As Boolean
        Try

            Dim pdf区分 As String = ""
            Dim pdf名称 As String = ""
            Dim pdf規格 As String = ""
            Dim pdf条件 As String = ""
            Dim pdf明細一覧 As String = ""
            Dim pdf単位 As String = ""

            Dim row110 As DalvoNor.Model.Row_U000_U040
            Dim 単価 As String = ""
            Dim 名称 As String = ""
            Dim 規格 As String = ""
            Dim 数量 As String = ""
            Dim 単位 As String = ""
            Dim 名称_元 As String = ""
            Dim 規格_元 As String = ""
            Dim 単位_元 As String = ""
            Dim 明細 As String

            For L001 As Integer = 0 To lstU000_U040.Count - 1
                ' A null 積算No is compared as its default value; rows equal to 直接工事費 are skipped.
                If lstU000_U040(L001).U040_L001_積算No.GetValueOrDefault <> DalvoNor.Model.EnuKihonMeisaiKbn.直接工事費 Then
                    row110 = lstU000_U040(L001)

                    ' Blank 区分 is skipped, and "A".Contains then excludes only a 区分 of exactly A.
                    If Not String.IsNullOrWhiteSpace(Trim(row110.U040_A006_区分)) Then
                        If Not "A".Contains(Trim(row110.U040_A006_区分)) Then

                            pdf区分 = row110.U040_A006_区分

                            ' Print-layout overrides come from the second spare field; blank ones
                            ' are filled from the display values further down.
                            pdf名称 = skData.PrmGet(row110.U040_M900_M_予備2, "pdf名称")
                            pdf規格 = skData.PrmGet(row110.U040_M900_M_予備2, "pdf規格")
                            pdf単位 = skData.PrmGet(row110.U040_M900_M_予備2, "pdf単位")
                            pdf条件 = skData.PrmGet(row110.U040_M900_M_予備2, "pdf条件")

                            名称 = skData.PrmGet(row110.U040_M032_M_予備1, "A011")
                            ' Display name comes from the master's A011 entry, else the row name;
                            ' 名称_元 keeps it before any user edit below replaces it.
                            If String.IsNullOrWhiteSpace(名称) Then 名称 = row110.U040_A011_名称
                            名称_元 = 名称

                            ' A non-blank user edit in the header row's spare field overrides the
                            ' display value; the same rule applies to spec and unit.
                            If Trim(skData.PrmGet(row110.U000_M900_M_予備1, "名称_編集")) <> "" Then 名称 = skData.PrmGet(row110.U000_M900_M_予備1, "名称_編集")

                            規格 = skData.PrmGet(row110.U040_M032_M_予備1, "A012")
                            If String.IsNullOrWhiteSpace(規格) Then 規格 = row110.U040_A012_規格
                            規格_元 = 規格

                            If Trim(skData.PrmGet(row110.U000_M900_M_予備1, "規格_編集")) <> "" Then 規格 = skData.PrmGet(row110.U000_M900_M_予備1, "規格_編集")

                            単位 = row110.U040_A014_単位
                            単位_元 = row110.U040_A014_単位
                            ' Units go through KeywordHenkanToWord, then ㎞ is replaced with km
                            ' before the second conversion.
                            If Trim(skData.PrmGet(row110.U000_M900_M_予備1, "単位_編集")) <> "" Then 単位 = skData.PrmGet(row110.U000_M900_M_予備1, "単位_編集")

                            ' The entry string is rebuilt from empty for each row, so no values
                            ' carry over from the previous row.
                            pdf明細一覧 = skData.PrmGet(row110.U040_M900_M_予備2, "pdf明細一覧")

                            単価 = row110.U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる.ToString
                            数量 = row110.U040_C010_数量.ToString

                            明細 = ""
                            明細 = skData.PrmSet(明細, "A001=" & row110.U040_A001_明細ID)
                            明細 = skData.PrmSet(明細, "ユーザーID=" & row110.U040_A004_ユーザーID)
                            明細 = skData.PrmSet(明細, "ページ番号=" & row110.U040_A016_明細備考)
                            明細 = skData.PrmSet(明細, "L000=" & row110.U000_L000_設計書No)

                            明細 = skData.PrmSet(明細, "L001=" & row110.U000_L001_設計書階層積算No)
                            明細 = skData.PrmSet(明細, "L002=" & row110.U000_L002_設計書階層カウントNo)

                            明細 = skData.PrmSet(明細, "I020=" & row110.U040_I020_集計区分_材料費_労務費_経費_損料_市場単価)

                            明細 = skData.PrmSet(明細, "区分=" & skData.KeywordHenkanToWord(pdf区分))
                            明細 = skData.PrmSet(明細, "名称=" & skData.KeywordHenkanToWord(名称))
                            明細 = skData.PrmSet(明細, "規格=" & skData.KeywordHenkanToWord(規格))
                            明細 = skData.PrmSet(明細, "数量=" & 数量)
                            単位 = skData.KeywordHenkanToWord(単位)
                            単位 = Replace(単位, "㎞", "km")
                            明細 = skData.PrmSet(明細, "単位=" & skData.KeywordHenkanToWord(単位))
                            明細 = skData.PrmSet(明細, "単価=" & 単価)

                            明細 = skData.PrmSet(明細, "名称_org=" & skData.KeywordHenkanToWord(名称_元))
                            明細 = skData.PrmSet(明細, "規格_org=" & skData.KeywordHenkanToWord(規格_元))
                            明細 = skData.PrmSet(明細, "単位_org=" & skData.KeywordHenkanToWord(単位_元))

                            明細 = skData.PrmSet(明細, "pdf名称=" & skData.KeywordHenkanToWord(pdf名称))
                            明細 = skData.PrmSet(明細, "pdf規格=" & skData.KeywordHenkanToWord(pdf規格))
                            明細 = skData.PrmSet(明細, "pdf単位=" & skData.KeywordHenkanToWord(pdf単位))
                            明細 = skData.PrmSet(明細, "pdf条件=" & skData.KeywordHenkanToWord(pdf条件))
                            明細 = skData.PrmSet(明細, "pdf明細一覧=" & skData.KeywordHenkanToWord(pdf明細一覧))

                            ' The 強制登録 marker is removed first, so a remark such as a date
                            ' followed by the marker is still stored as 明細備考.
                            Dim strDate As String = lstU000_U040(L001).U040_A016_明細備考
                            strDate = skData.skReplace(strDate, "強制登録", "")
                            If IsDate(strDate) Then
                                明細 = skData.PrmSet(明細, "明細備考=" & strDate)
                            End If

                            ' These fallbacks run after the entry string is built, so the entry
                            ' keeps the blank pdf values while the dedupe key uses the display
                            ' values.
                            If pdf名称.Trim = "" Then
                                pdf名称 = 名称
                            End If
                            If pdf規格.Trim = "" Then
                                pdf規格 = 規格
                            End If
                            If pdf単位.Trim = "" Then
                                pdf単位 = 単位
                            End If

                            '橋梁補修時に【新技術工法による】場合は行削除
                            Dim intflg As Integer = 0
                            ' Only the first row whose count number equals this row's parent is
                            ' checked; an untrimmed parent 区分 of B, J or BJ marks the row to be
                            ' dropped.
                            For Each row As DalvoNor.Model.Row_U000_U040 In lstU000_U040
                                If row.U000_L002_設計書階層カウントNo = row110.U000_L004_設計書階層親No Then
                                    If Not String.IsNullOrEmpty(row.U040_A006_区分) AndAlso "BJ".Contains(row.U040_A006_区分) Then
                                        intflg = 1
                                    End If
                                    Exit For
                                End If
                            Next

                            ' Dropped rows add nothing to dic検索.
                            If intflg <> 1 Then

                                ' String Contains matches D, E and H, and also substrings such as
                                ' DE; no value matches both this test and the BCJ test.
                                If "DEH".Contains(Trim(row110.U040_A006_区分)) Then
                                    Dim key As String = pdf名称 & vbTab & pdf規格 & vbTab & pdf条件 & vbTab & pdf明細一覧 & vbTab & 単価

                                    ' When all four print fields are blank, the key is rebuilt
                                    ' from the master A011 and A012 entries or the row's own name
                                    ' and spec, with empty condition, detail list and price.
                                    If String.IsNullOrWhiteSpace(pdf名称 & pdf規格 & pdf条件 & pdf明細一覧) = True Then

                                        Dim strU040_M032_M_予備1_名称 = skData.PrmGet(row110.U040_M032_M_予備1, "A011")
                                        Dim strU040_M032_M_予備1_規格 = skData.PrmGet(row110.U040_M032_M_予備1, "A012")

                                        If String.IsNullOrWhiteSpace(strU040_M032_M_予備1_名称) = True Then strU040_M032_M_予備1_名称 = row110.U040_A011_名称
                                        If String.IsNullOrWhiteSpace(strU040_M032_M_予備1_規格) = True Then strU040_M032_M_予備1_規格 = row110.U040_A012_規格

                                        key = strU040_M032_M_予備1_名称 & vbTab & strU040_M032_M_予備1_規格 & vbTab & vbTab & "" & ""
                                    End If

                                    ' A remark containing 強制登録 registers the row before the D08J
                                    ' and zero-price skips, so forced rows enter even with a zero
                                    ' price; the later ContainsKey check then skips the second
                                    ' Add.
                                    If lstU000_U040(L001).U040_A016_明細備考.Contains("強制登録") = True Then
                                        If dic検索.ContainsKey(key) Then
                                            Continue For
                                        End If
                                        dic検索.Add(key, 明細)
                                    End If

                                    ' IDs of four characters or fewer are never tested for the
                                    ' D08J prefix.
                                    If row110.U040_A001_明細ID.Length > 4 Then
                                        If row110.U040_C020_係数 <> 0 AndAlso row110.U040_A001_明細ID.Substring(0, 4) = "D08J" Then
                                            Continue For
                                        End If
                                    End If

                                    ' Zero-priced rows are skipped; a null price compares as not
                                    ' zero and is kept.
                                    If row110.U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる = 0 Then
                                        Continue For
                                    End If

                                    ' The first row for a key wins; later rows with the same key
                                    ' are dropped.
                                    If dic検索.ContainsKey(key) Then
                                        Continue For
                                    End If
                                    dic検索.Add(key, 明細)
                                End If

                                ' The key has no unit price, so B, C and J rows with the same
                                ' print fields share one entry.
                                If "BCJ".Contains(Trim(row110.U040_A006_区分)) Then
                                    Dim key As String = pdf名称 & vbTab & pdf規格 & vbTab & pdf条件 & vbTab & pdf明細一覧

                                    If String.IsNullOrWhiteSpace(pdf名称 & pdf規格 & pdf条件 & pdf明細一覧) = True Then

                                        Dim strU040_M032_M_予備1_名称 = skData.PrmGet(row110.U040_M032_M_予備1, "A011")
                                        Dim strU040_M032_M_予備1_規格 = skData.PrmGet(row110.U040_M032_M_予備1, "A012")

                                        If String.IsNullOrWhiteSpace(strU040_M032_M_予備1_名称) = True Then strU040_M032_M_予備1_名称 = row110.U040_A011_名称
                                        If String.IsNullOrWhiteSpace(strU040_M032_M_予備1_規格) = True Then strU040_M032_M_予備1_規格 = row110.U040_A012_規格

                                        key = strU040_M032_M_予備1_名称 & vbTab & strU040_M032_M_予備1_規格 & vbTab & vbTab & ""
                                    End If

                                    ' An existing key is only merged for 区分 B; C and J duplicates
                                    ' are dropped.
                                    If dic検索.ContainsKey(key) Then
                                        Dim blnFlg As Boolean = False
                                        If Trim(row110.U040_A006_区分) = "B" Then
                                            Dim strA001_Val As String = skData.PrmGet(CStr(dic検索(key)), "A001")
                                            Dim strA001_Key As String = skData.PrmGet(明細, "A001")
                                            Dim strユーザーID_Val As String = skData.PrmGet(CStr(dic検索(key)), "ユーザーID")
                                            Dim strユーザーID_Key As String = skData.PrmGet(明細, "ユーザーID")
                                            Dim strL000_Val As String = skData.PrmGet(CStr(dic検索(key)), "L000")
                                            Dim strL000_Key As String = skData.PrmGet(明細, "L000")
                                            Dim strL001_Val As String = skData.PrmGet(CStr(dic検索(key)), "L001")
                                            Dim strL001_Key As String = skData.PrmGet(明細, "L001")
                                            Dim strL002_Val As String = skData.PrmGet(CStr(dic検索(key)), "L002")
                                            Dim strL002_Key As String = skData.PrmGet(明細, "L002")

                                            ' A001 values are stored colon-separated, so the
                                            ' current ID is looked for among the split parts.
                                            For Each val As String In Split(strA001_Val, ":")
                                                If val.Trim = strA001_Key.Trim Then
                                                    blnFlg = True
                                                End If
                                            Next
                                            ' Merges by carrying the earlier IDs into the current
                                            ' entry, e.g. stored A001 X1 and current X2 give
                                            ' X1:X2; user IDs are joined the same way.
                                            If blnFlg = False Then
                                                明細 = skData.PrmSet(明細, "A001=" & strA001_Val & ":" & strA001_Key)
                                                明細 = skData.PrmSet(明細, "ユーザーID=" & strユーザーID_Val & ":" & strユーザーID_Key)

                                                ' The stored entry is replaced, so apart from the
                                                ' merged IDs it now holds the latest row's fields.
                                                dic検索(key) = 明細
                                            End If
                                        End If

                                    Else
                                        ' A C row priced at zero is not added; with a null price
                                        ' the nullable result defaults to False and the row is
                                        ' added.
                                        If Not (row110.U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる = 0 AndAlso row110.U040_A006_区分 = "C").GetValueOrDefault Then
                                            dic検索.Add(key, 明細)
                                        End If

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next

            ' True means the loop finished; rows skipped by the filters above are not failures.
            Return True

        Catch ex As Exception
            ' Errors are logged and shown; entries added before the exception stay in dic検索.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("Kiniri_Load_Meisai:" & ex.Message)
            Return False
        End Try
    End Function
End Class
