' Builds the in-memory lists of unit-price items that the search screen works on, and defines
' three WPF value converters for showing dates and decimals. Make_検索対象データ reads a settings
' dictionary, opens the per-orderer design-document database and fills the shared dictionaries
' with one of two paths: it either reloads saved processed data or rebuilds and saves it. It then
' turns each entry of _dic検索 into a record and keeps a sorted list in _lstTankahyoItiran. The
' orderer, the program mode and the rebuild flag act as a cache key, so repeat calls can return
' early. Make_検索対象データ_Master fills a caller's list from the standard T114 table in the same way.
Option Explicit On
Imports System.Windows
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports FenleTra.Common.ObraNex
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex.ObraNex
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex.DalviLin
Imports FenleTra.Common.SkFile
Imports System.Windows.Controls
Imports System.Windows.Data

Partial Public Class Kiniri_ViewModel
    Implements IDisposable

    ''' <summary>
    ''' 金入DB
    ''' </summary>
    Private _lstTankahyoItiran_金入DB As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

    ''' <summary>
    ''' 単価標標準
    ''' </summary>
    Private _lstTankahyoItiran_Master As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

    ''' <summary>
    ''' Display form of the orderer; reset to an empty string on each rebuild and handed to
    ''' Load_Kihon to fill.
    ''' </summary>
    Dim _str発注者_表示用 As String
    ''' <summary>
    ''' Work-type dictionary, cleared before each load and filled by Load_Kihon.
    ''' </summary>
    Dim _dic工種 As Dictionary(Of String, Boolean)

#Region "変数定義"

    Dim _DicKaisoAll As Dictionary(Of String, Object)
    Dim _DicHyoAll As Dictionary(Of String, Object)

    ''' <summary>
    ''' Search entries whose values are parameter strings read with skData.PrmGet; each entry
    ''' becomes at most one record in _lstTankahyoItiran.
    ''' </summary>
    Dim _dic検索 As Dictionary(Of String, Object)
    Dim _dicTankahyoItiran_Taio As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Program mode seen at the last full load; together with _str発注者 and the rebuild flag it
    ''' decides whether Make_検索対象データ can return the cached list.
    ''' </summary>
    Dim _intProgram_Mode As Integer
    Dim _intSekeisyoNo As Integer
#End Region


    ''' <summary>
    ''' Work type taken from the settings dictionary, or an empty string when the key is absent.
    ''' </summary>
    Dim _str工種 As String
    Dim _dicMeisai As Dictionary(Of String, Object)


    ''' <summary>
    ''' Clears and refills lstTankahyoItiran from T114 rows of the standard database, unless the
    ''' orderer and program mode match and no rebuild is asked for. Dicprm must hold "インデックスの再作成",
    ''' because VB's And evaluates every operand and a missing key raises an exception, which ends
    ''' in False. Errors are logged and reported as False, with no message box.
    ''' </summary>
    Public Function Make_検索対象データ_Master(Dicprm As Dictionary(Of String, Object), ByRef lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), str発注者 As String) As Boolean
        Try
            Dim skFile As New SkFile()

            ' Adds an empty orderer so the comparison below can read the key.
            If Not Dicprm.ContainsKey("発注者") Then Dicprm.Add("発注者", "")

            If str発注者 = Dicprm.Item("発注者") And Me._intProgram_Mode = Me.Global_Variable.Program_Mode And Dicprm.Item("インデックスの再作成") = 0 Then
                Return True
            End If
            Dim cs As String = Global_Variable.CS_Hyoujyun
            Dim iniData As New Kiniri_ViewModel_Kensaku
            Dim o_Data = New DataManager_Hyoujyun(cs)
            Dim lstData As List(Of DataSet_Hyoujyun.T114Row) = New List(Of DataSet_Hyoujyun.T114Row)
            ' A missing or non-date 歩掛年月 shows a message and falls back to 2014/04/01 instead of
            ' stopping.
            Dim dte As String = skDic.ValueGet(Dicprm, "歩掛年月", "")
            If IsDate(dte) = False Then
                MessageBox.Show("歩掛年月が正しく指定されていません。⇒" & dte)
                dte = "2014/04/01"
            End If

            ' Fills _dsHyoujyun.T114 using the unit-price date as the lower bound, 2099/12/31 as
            ' the upper bound and 1 as the last argument.
            o_Data.T114_FillBy_D000_OVER_D001_UNDER_I020(_dsHyoujyun, dte, "2099/12/31", 1)
            lstTankahyoItiran.Clear()

            For Each dr As DataSet_Hyoujyun.T114Row In _dsHyoujyun.T114
                Dim record As New KensakuTaisyoMeisai_Model
                ' Rows with no A004 ID are skipped; for the others each null text column becomes
                ' an empty string, so the search never meets Nothing in 名称, 規格 or 単位.
                If Not dr.IsA004_基礎単価標準IDNull Then
                    record.システムコード = dr.A004_基礎単価標準ID
                    If dr.IsA011_名称Null Then
                        record.名称 = ""
                    Else
                        record.名称 = dr.A011_名称
                    End If

                    If dr.IsA012_規格Null Then
                        record.規格 = ""
                    Else
                        record.規格 = dr.A012_規格
                    End If

                    If dr.IsA014_単位Null Then
                        record.単位 = ""
                    Else
                        record.単位 = dr.A014_単位
                    End If
                    lstTankahyoItiran.Add(record)
                End If
            Next

            ' Normalizes 名称 and 規格 of every entry in _lstTankahyoItiran_Master in place with
            ' MojiSeiri_Itigenka.
            For Each tmp As KensakuTaisyoMeisai_Model In _lstTankahyoItiran_Master
                tmp.名称 = ViewModel_Kensaku1.MojiSeiri_Itigenka(tmp.名称)
                tmp.規格 = ViewModel_Kensaku1.MojiSeiri_Itigenka(tmp.規格)
            Next

            str発注者 = Dicprm.Item("発注者")

            Return True
        Catch exx As Exception

            ' Any exception is logged to the event log and the file log, and reported as False.
            Me.myEventlog.WriteEntry(exx.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me.myFilelog.Append(exx.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Builds the searchable list of priced line items for the orderer in dic設定. dic設定 must hold
    ''' "インデックスの再作成", where 0 means reload saved data and 1 means rebuild from the database, save it
    ''' and write a CSV. Any failure shows the message, is logged and returns False.
    ''' </summary>
    Public Function Make_検索対象データ(dic設定 As Dictionary(Of String, Object)) As Boolean
        Try
            Dim skFile As New SkFile()

            If Not dic設定.ContainsKey("発注者") Then dic設定.Add("発注者", "")

            ' Cache hit: same orderer, same program mode and no rebuild, so the result is a fresh
            ' copy of _lstTankahyoItiran_金入DB.
            If _str発注者 = dic設定.Item("発注者") And Me._intProgram_Mode = Me.Global_Variable.Program_Mode And dic設定.Item("インデックスの再作成") = 0 Then
                _lstTankahyoItiran = _lstTankahyoItiran_金入DB.ToList
                Return True
            End If

            ' The global settings and the design dataset are read again from application
            ' properties, because a rebuild disposes _dsSekkeisyo and sets it to Nothing.
            Me.Global_Variable = TryCast(Application.Current.Properties(key:="variable"), DalvoNor.Model.Global_Variable)
            Me._dsSekkeisyo = TryCast(Application.Current.Properties(key:="dataset_sekkeisyo"), DataSet_Sekkeisyo)

            If dic設定.ContainsKey("モード") Then
                Dim mode As String = dic設定.Item("モード")
            End If
            _intProgram_Mode = Me.Global_Variable.Program_Mode

            _str発注者 = dic設定.Item("発注者")

            ' Defaults the work type to an empty string so the read below cannot fail.
            If Not dic設定.ContainsKey("工種") Then dic設定.Add("工種", "")


            _str工種 = dic設定.Item("工種")

            Dim CsData As String


            Dim segumentIndex As Integer = _intSekeisyoNo

            CsData = ""
            ' On the first call the connection string is derived from the standard one: the first
            ' case-insensitive "Ct標準.MDB" becomes "ct金入設計書_" plus the orderer plus ".mdb", so
            ' orderer "A" gives ct金入設計書_A.mdb. If that file does not exist the method returns
            ' False. The resolved path is stored back under "data", so later calls take the Else
            ' branch.
            If Not dic設定.ContainsKey("data") Then
                CsData = Replace(Me.Global_Variable.CS_Hyoujyun, "Ct標準.MDB", "ct金入設計書_" + _str発注者 + ".mdb", 1, 1, CompareMethod.Text)
                If Not File.Exists(New DalviLin().PrmGet(CsData, "Data Source")) Then
                    Return False
                End If

                CsData = Me.skData.skReplace(CsData, "SKDATB", "SKDATA")

                dic設定.Add("data", skData.PrmGet(CsData, "Data Source"))
            Else
                ' When a path is already known, only the Data Source of the design-document
                ' connection string is replaced.
                CsData = skData.PrmSet(Global_Variable.CS_Sekkeisyo, "Data Source=" & dic設定.Item("data"))
            End If

            Dim o_Data_Sekkeisyo = New DataManager_Sekkeisyo(CsData)


            Dim lstTankahyoItiran_Tmp As New List(Of KensakuTaisyoMeisai_Model)
            _str発注者_表示用 = ""

            ' Every shared dictionary and the result list are emptied before loading, so entries
            ' from an earlier orderer cannot mix into this one.
            _dicTankahyoItiran_Taio.Clear()
            _dicMeisai.Clear()
            _DicKaisoAll.Clear()
            _DicHyoAll.Clear()
            _dic工種.Clear()
            _lstTankahyoItiran.Clear()
            _dic設計書情報.Clear()
            _dic検索.Clear()

            Trace.WriteLine("開始　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))


            Dim strBasePath = Me.Global_Variable.Data_Path
            Dim strJyohoName = ""


            Dim strTar As String = skDic.ValueGet(dic設定, "data", "")
            Dim strCommand = ""


            ' Quotes are stripped from the stored path before the existence check, and a missing
            ' file returns False.
            strTar = Replace(strTar, """", "")
            If Not FileIO.FileSystem.FileExists(strTar) Then Return False

            Dim filesize As String = FileIO.FileSystem.GetFileInfo(strTar).Length

            ' The same count of 39 is passed to both the load and the save routine.
            Dim kainsu As Integer = 39
            ' Rebuild flag 0 reloads previously saved processed data into _dic設計書情報 and _dic検索.
            ' Any other value reads all tables with Load_Kihon, saves the result, then clears
            ' T030, T090 and T040 and disposes the dataset to free memory.
            If dic設定.Item("インデックスの再作成") = 0 Then
                Trace.WriteLine("開始読込　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))
                Prm_Kihon_Load(_dsSekkeisyo, o_Data_Sekkeisyo, strJyohoName, strCommand, strTar, kainsu)
                Trace.WriteLine("終了読込　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

                Trace.WriteLine("開始dicへの展開　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

                Kiniri_SyorisumiData_Load(_dic設計書情報, _dic検索, strJyohoName)

                Trace.WriteLine("終了dicへの展開　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

            Else
                Trace.WriteLine("開始loadTable　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))
                Load_Kihon(_dicTankahyoItiran_Taio, _dicMeisai, _DicKaisoAll, _DicHyoAll, _dic検索, _dic設計書情報, _dic工種, _str発注者, _str発注者_表示用, _str工種, _dsSekkeisyo, o_Data_Sekkeisyo, lstTankahyoItiran_Tmp)
                Trace.WriteLine("終了loadTable　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

                Trace.WriteLine("開始Tablesave　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))
                kiniri_SyorisumiData_Save(_dic設計書情報, _dic検索, strTar, strBasePath, _str発注者, _dsSekkeisyo, o_Data_Sekkeisyo, kainsu)
                _dsSekkeisyo.T030.Clear()
                _dsSekkeisyo.T090.Clear()
                _dsSekkeisyo.T040.Clear()

                _dsSekkeisyo.Dispose()
                _dsSekkeisyo = Nothing
                o_Data_Sekkeisyo = Nothing
                Trace.WriteLine("終了Tablesave　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))
            End If


            ' Each record takes its design-document fields from _dic設計書情報 under its L000. A search
            ' entry whose L000 has no design entry raises an exception, and the whole call then
            ' fails.
            For Each recDic As KeyValuePair(Of String, Object) In _dic検索
                Dim rec As New KensakuTaisyoMeisai_Model
                rec.A001 = skData.PrmGet((recDic.Value), "A001")
                rec.ユーザーID = skData.PrmGet((recDic.Value), "ユーザーID")
                ' A non-numeric page number becomes 0, and a non-numeric quantity below becomes
                ' zero, but a non-numeric unit price drops the entry.
                If Not IsNumeric(skData.PrmGet(recDic.Value, "ページ番号")) Then
                    rec.ページ番号 = 0
                Else
                    rec.ページ番号 = skData.PrmGet(recDic.Value, "ページ番号")
                End If
                rec.L000 = skData.PrmGet(recDic.Value, "L000")
                rec.L001 = skData.PrmGet(recDic.Value, "L001")
                rec.L002 = skData.PrmGet(recDic.Value, "L002")
                rec.I020 = skData.PrmGet(recDic.Value, "I020")

                rec.区分 = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "区分"))
                rec.名称 = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "名称"))
                rec.規格 = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "規格"))
                If IsNumeric(skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "数量"))) Then
                    rec.数量 = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "数量"))
                Else
                    rec.数量 = Decimal.Zero
                End If
                rec.単位 = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "単位"))

                If IsNumeric(skData.PrmGet(recDic.Value, "単価")) = False Then
                    ' The warning for a dropped entry is shown only in program mode 1; in other
                    ' modes the entry is skipped silently.
                    If Me.Global_Variable.Program_Mode = 1 Then
                        MessageBox.Show("異常データが含まれています。この明細はスキップします。⇒工事名：" + skData.PrmGet(Me._dic設計書情報(rec.L000), "工事名") + vbCrLf + "recDic.Key:" + recDic.Key + vbCrLf + "recDic.Value:" & recDic.Value)
                    End If
                    Continue For
                End If

                rec.単価 = skData.PrmGet(recDic.Value, "単価")

                rec.名称_org = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "名称_org"))
                rec.規格_org = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "規格_org"))
                rec.単位_org = skData.KeywordHenkanToKey(skData.PrmGet(recDic.Value, "単位_org"))

                rec.pdf名称 = skData.PrmGet(recDic.Value, "pdf名称")
                rec.pdf規格 = skData.PrmGet(recDic.Value, "pdf規格")
                rec.pdf単位 = skData.PrmGet(recDic.Value, "pdf単位")
                rec.pdf条件 = skData.PrmGet(recDic.Value, "pdf条件")
                rec.pdf明細一覧 = skData.PrmGet(recDic.Value, "pdf明細一覧")


                rec.PDFファイル名 = skData.PrmGet(Me._dic設計書情報.Item(rec.L000), "pdfファイル名")
                rec.工事名 = skData.PrmGet(Me._dic設計書情報.Item(rec.L000), "工事名")
                rec.施工場所 = skData.PrmGet(Me._dic設計書情報.Item(rec.L000), "施工場所")
                rec.工種 = skData.PrmGet(Me._dic設計書情報.Item(rec.L000), "工種")
                rec.発注者 = skData.PrmGet(Me._dic設計書情報.Item(rec.L000), "発注者")
                ' The price generation comes from the line remark when that remark parses as a
                ' date, and otherwise from the design document.
                If IsDate(skData.PrmGet(recDic.Value, "明細備考")) Then
                    rec.単価世代 = (skData.PrmGet(recDic.Value, "明細備考"))
                Else
                    rec.単価世代 = (skData.PrmGet(Me._dic設計書情報.Item(rec.L000), "単価世代"))
                End If

                rec.歩掛年度 = (skData.PrmGet(Me._dic設計書情報.Item(rec.L000), "歩掛年度"))

                ' For example, file x.pdf, work name W and page 3 give
                ' ";pdfファイル名=x.pdf;工事名=W;ページ番号=3".
                rec.DicItiran = ";pdfファイル名=" + rec.PDFファイル名 & ";工事名=" & rec.工事名 & ";ページ番号=" & rec.ページ番号
                lstTankahyoItiran_Tmp.Add(rec)
            Next

            Dim ItiranDic As New Dictionary(Of Integer, String)
            For i As Integer = 0 To lstTankahyoItiran_Tmp.Count - 1
                ' Items whose 区分 is W, A or WA, or any other substring of "WA", are left out of
                ' the list.
                If "WA".Contains(lstTankahyoItiran_Tmp(i).区分) = False Then
                    Me._lstTankahyoItiran.Add(lstTankahyoItiran_Tmp(i))
                End If

            Next

            ' Sort order is name, then specification, then unit-price year, then price generation,
            ' so the same item from different jobs sits together.
            Me._lstTankahyoItiran = _lstTankahyoItiran.OrderBy(Function(m) m.名称).ThenBy(Function(m) m.規格).ThenBy(Function(m) m.歩掛年度).ThenBy(Function(m) m.単価世代).ToList

            Dim obraNex1 As New ObraNex
            ' The CSV is written only on a rebuild. Text fields are quoted while quantity and unit
            ' price are not, and the original, unconverted name, specification and unit are
            ' exported.
            If dic設定.Item("インデックスの再作成") = 1 Then
                Dim csv出力 = "発注者,工種,工事名,区分,コード,名称,規格,数量,単位,単価,歩掛年度,単価世代,ページ番号" & vbCrLf

                For Each tmp In _lstTankahyoItiran

                    csv出力 &= """" & tmp.発注者 & ""","
                    csv出力 &= """" & tmp.工種 & ""","
                    csv出力 &= """" & tmp.工事名 & ""","
                    csv出力 &= """" & tmp.区分 & ""","
                    csv出力 &= """" & tmp.A001 & ""","
                    csv出力 &= """" & tmp.名称_org & ""","
                    csv出力 &= """" & tmp.規格_org & ""","
                    csv出力 &= tmp.数量 & ","
                    csv出力 &= """" & tmp.単位_org & ""","
                    csv出力 &= tmp.単価 & ","
                    csv出力 &= """" & obraNex1.Date_Time("四月始和暦年度", tmp.歩掛年度) & ""","
                    csv出力 &= """" & obraNex1.Date_Time("ggyy年MM月", tmp.単価世代) & ""","
                    csv出力 &= """" & tmp.ページ番号 & "" & """" & vbCrLf

                Next

                ' Data_Path is joined directly to the file name, so it must end with a path
                ' separator.
                skFile.Textfile_Output(strBasePath & "kiniri.csv", csv出力)
            End If

            Trace.WriteLine("終了　" + DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

            Return True

        Catch exx As Exception
            Me.myEventlog.WriteEntry(exx.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me.myFilelog.Append(exx.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(exx.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills T030 and then, for each design document, its T040 and T000 rows and the combined
    ''' T000/T040 list built by GetList_T000_T040_L000.
    ''' </summary>
    Private Sub Yomikomi_Test(dsSekkeisyo As DataSet_Sekkeisyo, ByRef DataManager_Sekkeisyo1 As DataManager_Sekkeisyo)
        DataManager_Sekkeisyo1.T030_FillBy(dsSekkeisyo)
        For Each t030 As DataSet_Sekkeisyo.T030Row In dsSekkeisyo.T030
            DataManager_Sekkeisyo1.T040_FillBy_L000(dsSekkeisyo, t030.L000_設計書No)

            DataManager_Sekkeisyo1.T000_FillBy_L000(dsSekkeisyo, t030.L000_設計書No)

            Dim lstt_shousaidate As New List(Of Row_U000_U040)

            DataManager_Sekkeisyo1.GetList_T000_T040_L000(dsSekkeisyo, lstt_shousaidate, t030.L000_設計書No)

        Next
    End Sub

#Region "Dispose"

    ''' <summary>
    ''' Only sets disposedValue; no resources are released here.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    Private disposedValue As Boolean

End Class

''' <summary>
''' Shows a date as a Japanese-era fiscal year that starts in April. Only one-way conversion is
''' supported, and ConvertBack yields Nothing.
''' </summary>
Public Class Cnv和暦年度
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements IValueConverter.Convert
        Dim ci = New System.Globalization.CultureInfo("ja-JP", True)
        ci.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        ' value must be convertible to Date. A value from January to March moves to April 1 of the
        ' previous year, so 2021-03-10 becomes 2020-04-01 and shows as the fiscal year starting in
        ' April 2020, while 2021-04-10 is kept as it is.
        Dim dte As Date = value
        If dte.Month < 4 Then
            dte = DateSerial(dte.Year - 1, 4, 1)
        End If
        Dim result = dte.ToString("ggyy年度", ci)
        Console.WriteLine(result)
        Return result
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return Nothing
    End Function
End Class

''' <summary>
''' Shows a date as Japanese era, year and month; value must convert to Date, and ConvertBack yields
''' Nothing.
''' </summary>
Public Class Cnv和暦年月
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements IValueConverter.Convert
        Dim ci = New System.Globalization.CultureInfo("ja-JP", True)
        ci.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        Dim result = CType(value, Date).ToString("ggyy年MM月", ci)
        Console.WriteLine(result)
        Return result
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return Nothing
    End Function
End Class

''' <summary>
''' Formats a numeric value for display with ObraNex.SyosyKetaHyoji using the fixed arguments 17, 11
''' and 3, and left-trims the result. value must not be Nothing, since ToString is called on it.
''' </summary>
Public Class Cnv小数桁表示
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements IValueConverter.Convert
        Dim val = value.ToString
        Dim segumentIndex = 17
        Dim dotPosition = 11
        Dim buder1 = 3

        Dim result = New ObraNex().SyosyKetaHyoji(val, segumentIndex, dotPosition, buder1)

        Return LTrim(result)
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return Nothing
    End Function
End Class
