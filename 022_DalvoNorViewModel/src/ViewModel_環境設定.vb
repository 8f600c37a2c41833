' Loads environment settings from key/value rows of table T330 into the bound Row_環境設定 object and
' writes later edits back into the same rows. Fill_And_SetInstance reads rows whose form is "INI"
' from the shared dataset, trying regions 2, 1 and 0 in that order. It reads "U500" checkbox rows
' from a separately filled dataset and copies the region-2 ones into the shared table. The
' PropertyChanged handler then keeps region-2 rows of the shared table in step with each changed
' setting, and save_Database sends them to the database. The auto-read settings live as one
' serialized string, and the helpers at the end parse and rebuild it on every access.
Imports System.Windows
Imports DalvoNor.Model

Public Class ViewModel_環境設定
    ''' <summary>
    ''' Both log objects come from application-wide properties; TryCast leaves the field Nothing if
    ''' the key is missing or holds another type.
    ''' </summary>
    Protected myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
    Protected myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)

    ''' <summary>
    ''' Field initializers run in declaration order, so this must stay above _dm_Gakusyu; if
    ''' "variable" is missing, the New at the next field throws NullReferenceException while the
    ''' view model is being constructed.
    ''' </summary>
    Protected Global_Variable As DalvoNor.Model.Global_Variable = TryCast(Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

#Region "ローカルプロパティ"
    ''' <summary>
    ''' Data manager built from Global_Variable.CS_Gakusyu; every T330 lookup, fill and update in
    ''' this class goes through it.
    ''' </summary>
    Private _dm_Gakusyu As New DataManager_Gakusyu(Global_Variable.CS_Gakusyu)
    ''' <summary>
    ''' The same dataset instance stored under "dataset_gakusyu" is read, edited and saved here, so
    ''' edits land in that shared object rather than in a private copy.
    ''' </summary>
    Private _dsGakusyu As DataSet_Gakusyu = TryCast(Application.Current.Properties("dataset_gakusyu"), DataSet_Gakusyu)
    ''' <summary>
    ''' Declared WithEvents so that the PropertyChanged sub below handles this object's change
    ''' events and mirrors each change into a T330 row.
    ''' </summary>
    Public WithEvents _環境設定 As New Row_環境設定

    ''' <summary>
    ''' Read-only to callers; only Fill_And_SetInstance sets it, and the handler has no case for it,
    ''' so it is never written back.
    ''' </summary>
    Public ReadOnly Property パラメータセンタ設定() As String
        Get
            Return _パラメータセンタ設定
        End Get
    End Property
    Private _パラメータセンタ設定 As String

    ''' <summary>
    ''' Kept outside Row_環境設定, so its persistence is driven by its own setter rather than by the
    ''' WithEvents handler.
    ''' </summary>
    Private _IH_PDFYomikomiValueVisble As Boolean = False
    Public Property IH_PDFYomikomiValueVisble As Boolean
        Get
            Return _IH_PDFYomikomiValueVisble
        End Get
        Set(ByVal value As Boolean)
            _IH_PDFYomikomiValueVisble = value
            ' This calls the private handler sub named PropertyChanged directly, not an event, so
            ' the value is stored in the "IH自動読込値表示" row at once.
            PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("IH_PDFYomikomiValueVisble"))
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Copies stored settings into _環境設定 and related fields. It reads INI rows first and then U500
    ''' checkbox rows, and it returns True on every path, including when a fill fails.
    ''' </summary>
    Public Function Fill_And_SetInstance() As Boolean
        ' Region values tried in order, and the first region whose row has a non-null value wins.
        ' For example, if region 2 has a row with a null value and region 1 holds "A", the result
        ' is "A". If no region has a value, the property keeps its earlier value.
        Dim l000Order As Integer() = {2, 1, 0}

        ' The INI settings below are loaded only when this fill reports success; otherwise they
        ' keep their earlier values, and _パラメータセンタ設定 is not reset.
        If _dm_Gakusyu.T330_FillBy_A000(_dsGakusyu, "INI") Then
            ' Each of these loops uses the same arguments as the new rows created in the handler:
            ' region i, form "INI", index -1 and the key name.
            For Each i As Integer In l000Order
                Dim wrow_談合 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_談合, i, "INI",
                                                                 -1,
                                                                 "出力会社名") Then
                    ' A row that exists but holds null does not end the search; the loop moves on
                    ' to the next, lower region.
                    If wrow_談合.IsM010_値Null = False Then
                        _環境設定.出力会社名 = wrow_談合.M010_値
                        Exit For
                    End If
                End If
            Next
            For Each i As Integer In l000Order
                Dim wrow_住所 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_住所,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "出力住所") Then
                    If wrow_住所.IsM010_値Null = False Then
                        _環境設定.出力住所 = wrow_住所.M010_値
                        Exit For
                    End If
                End If
            Next

            For Each i As Integer In l000Order
                Dim wrow_sikumei As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_sikumei,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "出力氏名") Then
                    If wrow_sikumei.IsM010_値Null = False Then
                        _環境設定.出力氏名 = wrow_sikumei.M010_値
                        Exit For
                    End If
                End If
            Next

            For Each i As Integer In l000Order
                Dim wrow_tel As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_tel,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "出力TEL") Then
                    If wrow_tel.IsM010_値Null = False Then
                        _環境設定.出力TEL = wrow_tel.M010_値
                        Exit For
                    End If
                End If
            Next

            For Each i As Integer In l000Order
                Dim wrow_fax As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_fax,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "出力FAX") Then
                    If wrow_fax.IsM010_値Null = False Then
                        _環境設定.出力FAX = wrow_fax.M010_値
                        Exit For
                    End If
                End If
            Next

            For Each i As Integer In l000Order
                Dim wrow_回答者 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_回答者,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "出力回答者氏名") Then
                    If wrow_回答者.IsM010_値Null = False Then
                        _環境設定.出力回答者氏名 = wrow_回答者.M010_値
                        Exit For
                    End If
                End If
            Next

            For Each i As Integer In l000Order
                Dim wrow_基本情報自動読込 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_基本情報自動読込,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "基本情報自動読込") Then
                    If wrow_基本情報自動読込.IsM010_値Null = False Then
                        ' Only the exact text "表示しない" gives True; "表示する" or any other non-null
                        ' text gives False. The handler writes back exactly these two strings.
                        _環境設定.設計書基本情報読込を表示しない = If(wrow_基本情報自動読込.M010_値 = "表示しない", True, False)
                        Exit For
                    End If
                End If
            Next

            ' This string is the serialized auto-read configuration that Get設計書自動読込設定 and
            ' Set設計書自動読込設定 parse and rebuild.
            For Each i As Integer In l000Order
                Dim wrow_自動読込設定 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_自動読込設定,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "設計書自動読込設定") Then
                    If wrow_自動読込設定.IsM010_値Null = False Then
                        _環境設定.設計書自動読込設定 = wrow_自動読込設定.M010_値
                        Exit For
                    End If
                End If
            Next

            ' Read from region 2 only, with no fallback; a missing row or a null value both reset
            ' the folder to "".
            Dim wrow_自動読込初期フォルダ As DataSet_Gakusyu.T330Row = Nothing
            If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                             wrow_自動読込初期フォルダ,
                                                             2,
                                                             "INI",
                                                             -1,
                                                             "設計書自動読込初期フォルダ") Then
                If wrow_自動読込初期フォルダ.IsM010_値Null = False Then
                    _環境設定.設計書自動読込初期フォルダ = wrow_自動読込初期フォルダ.M010_値
                Else
                    _環境設定.設計書自動読込初期フォルダ = ""
                End If
            Else
                _環境設定.設計書自動読込初期フォルダ = ""
            End If

            ' Reset before the search so that, when no region holds a value, the result is ""
            ' rather than a value left from an earlier call.
            _パラメータセンタ設定 = ""
            For Each i As Integer In l000Order
                Dim wrow_パラメータセンタ設定 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                 wrow_パラメータセンタ設定,
                                                                 i,
                                                                 "INI",
                                                                 -1,
                                                                 "パラメータセンタ設定") Then
                    If wrow_パラメータセンタ設定.IsM010_値Null = False Then
                        _パラメータセンタ設定 = wrow_パラメータセンタ設定.M010_値
                        Exit For
                    End If
                End If
            Next

            ' Region 2 only. "1" or any casing of "true" gives True, and everything else,
            ' including a missing row, gives False. The handler stores Boolean.ToString, so "True"
            ' reads back as True. The backing field is assigned directly, so the handler is not
            ' called during loading.
            Dim wrow_IH_PDFYomikomiValueVisble As DataSet_Gakusyu.T330Row = Nothing
            If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                  wrow_IH_PDFYomikomiValueVisble,
                                                                  2,
                                                                  "INI",
                                                                  -1,
                                                                  "IH自動読込値表示") Then
                If wrow_IH_PDFYomikomiValueVisble.IsM010_値Null = False Then
                    _IH_PDFYomikomiValueVisble = If(wrow_IH_PDFYomikomiValueVisble.M010_値 = "1", True,
                                                    If(wrow_IH_PDFYomikomiValueVisble.M010_値.ToLower = "true", True, False))
                Else
                    _IH_PDFYomikomiValueVisble = False
                End If
            Else
                _IH_PDFYomikomiValueVisble = False
            End If

        End If


        '単価表連携チェックボックスは単価表のテーブルにあります
        '見積書一位表連携機能は単価表連携のフォームです

        Dim ds As New DataSet_Gakusyu
        ' U500 rows go into a fresh local dataset and not the shared one; only the rows this
        ' method needs are copied across with ImportRow. This block runs whether or not the INI
        ' fill succeeded.
        If _dm_Gakusyu.T330_FillBy_A000(ds, "U500") Then
            Dim wrow As DataSet_Gakusyu.T330Row = Nothing
            ' Check.0.Value is looked up in region 2 of the local dataset only. The row found is
            ' imported into the shared T330 table, so a later handler edit at the same key updates
            ' that copy and save_Database sends it.
            If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow, 2, "U500", -1, "Check.0.Value") Then
                _dsGakusyu.T330.ImportRow(wrow)
                If wrow.IsM010_値Null = False Then
                    ' The stored text must convert to a number, or CType throws. For example, "1"
                    ' gives True, "0" gives False, and a null value or missing row gives False.
                    _環境設定.設計書自動読込標準置換しない = If(CType(wrow.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.設計書自動読込標準置換しない = False
                End If
            Else
                _環境設定.設計書自動読込標準置換しない = False
            End If

            Dim wrow_連携機能有効 As DataSet_Gakusyu.T330Row = Nothing
            ' Three-step lookup. It first tries the shared table's region 2, which may already
            ' hold the row from an earlier import or a handler edit. Next it tries region 2 of the
            ' local dataset and imports that row. Last it tries region 1 of the local dataset and
            ' only reads it, without importing, so the handler later finds no shared row and adds
            ' a region-2 row only when the flag is turned on.
            If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.1.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 2, "U500", -1, "Check.1.Value") Then
                _dsGakusyu.T330.ImportRow(wrow_連携機能有効)
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 1, "U500", -1, "Check.1.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.リンク機能有効 = False
                End If
            Else
                _環境設定.リンク機能有効 = False
            End If

            ' Same three-step lookup for Check.3.Value. Reusing wrow_連携機能有効 is harmless because
            ' every branch reads it only after a successful lookup.
            If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.3.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.特別単価表リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.特別単価表リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 2, "U500", -1, "Check.3.Value") Then
                _dsGakusyu.T330.ImportRow(wrow_連携機能有効)
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.特別単価表リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.特別単価表リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 1, "U500", -1, "Check.3.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.特別単価表リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.特別単価表リンク機能有効 = False
                End If
            Else
                _環境設定.特別単価表リンク機能有効 = False
            End If

            ' Same three-step lookup and import rule, applied to Check.4.Value.
            If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.4.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.特殊基礎単価リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.特殊基礎単価リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 2, "U500", -1, "Check.4.Value") Then
                _dsGakusyu.T330.ImportRow(wrow_連携機能有効)
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.特殊基礎単価リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.特殊基礎単価リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 1, "U500", -1, "Check.4.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.特殊基礎単価リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.特殊基礎単価リンク機能有効 = False
                End If
            Else
                _環境設定.特殊基礎単価リンク機能有効 = False
            End If


            ' Same three-step lookup and import rule, applied to Check.5.Value.
            If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.5.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.標準単価表リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.標準単価表リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 2, "U500", -1, "Check.5.Value") Then
                _dsGakusyu.T330.ImportRow(wrow_連携機能有効)
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.標準単価表リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.標準単価表リンク機能有効 = False
                End If
            ElseIf _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(ds, wrow_連携機能有効, 1, "U500", -1, "Check.5.Value") Then
                If wrow_連携機能有効.IsM010_値Null() = False Then
                    _環境設定.標準単価表リンク機能有効 = If(CType(wrow_連携機能有効.M010_値, Double) = 1, True, False)
                Else
                    _環境設定.標準単価表リンク機能有効 = False
                End If
            Else
                _環境設定.標準単価表リンク機能有効 = False
            End If

        End If

        ' Callers cannot tell from this result whether either fill or any lookup failed.
        Return True
    End Function

    ''' <summary>
    ''' Persists each changed setting into the shared dataset. It finds the region-2 row with the
    ''' matching form, index -1 and key, then overwrites its value or adds a new row with B000_制御 =
    ''' 0. Writes always target region 2, so a value that was loaded from region 1 or 0 is saved as
    ''' a new region-2 row, and the lower-region rows are left unchanged. Nothing reaches the
    ''' database until save_Database is called.
    ''' </summary>
    Private Sub PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles _環境設定.PropertyChanged
        Select Case e.PropertyName
            Case "出力会社名"
                Dim wrow_談合 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                     wrow_談合,
                                                                     2,
                                                                     "INI",
                                                                     -1,
                                                                     "出力会社名") Then
                    wrow_談合.M010_値 = _環境設定.出力会社名
                Else
                    ' The new row's key fields match the lookup arguments exactly, so the next
                    ' lookup for this key finds this row instead of adding another. AddT330Row
                    ' leaves it in the Added state.
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "出力会社名"
                    wrow.M010_値 = _環境設定.出力会社名
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If
            Case "出力住所"
                Dim wrow_住所 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                   wrow_住所,
                                                                   2,
                                                                   "INI",
                                                                   -1,
                                                                   "出力住所") Then
                    wrow_住所.M010_値 = _環境設定.出力住所
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "出力住所"
                    wrow.M010_値 = _環境設定.出力住所
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If
            Case "出力氏名"
                Dim wrow_sikumei As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                   wrow_sikumei,
                                                                   2,
                                                                   "INI",
                                                                   -1,
                                                                   "出力氏名") Then
                    wrow_sikumei.M010_値 = _環境設定.出力氏名
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "出力氏名"
                    wrow.M010_値 = _環境設定.出力氏名
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If

            Case "出力TEL"
                Dim wrow_tel As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                   wrow_tel,
                                                                   2,
                                                                   "INI",
                                                                   -1,
                                                                   "出力TEL") Then
                    wrow_tel.M010_値 = _環境設定.出力TEL
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "出力TEL"
                    wrow.M010_値 = _環境設定.出力TEL
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If

            Case "出力FAX"
                Dim wrow_fax As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                   wrow_fax,
                                                                   2,
                                                                   "INI",
                                                                   -1,
                                                                   "出力FAX") Then
                    wrow_fax.M010_値 = _環境設定.出力FAX
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "出力FAX"
                    wrow.M010_値 = _環境設定.出力FAX
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If

            Case "出力回答者氏名"
                Dim wrow_回答者 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                wrow_回答者,
                                                                2,
                                                                "INI",
                                                                -1,
                                                                "出力回答者氏名") Then
                    wrow_回答者.M010_値 = _環境設定.出力回答者氏名
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "出力回答者氏名"
                    wrow.M010_値 = _環境設定.出力回答者氏名
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If

            Case "設計書基本情報読込を表示しない"
                Dim str As String
                ' Converts the flag to the two strings that Fill_And_SetInstance checks at the
                ' "基本情報自動読込" key.
                If _環境設定.設計書基本情報読込を表示しない = True Then
                    str = "表示しない"
                Else
                    str = "表示する"
                End If
                Dim wrow_基本情報自動読込 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_基本情報自動読込, 2, "INI", -1, "基本情報自動読込") Then
                    wrow_基本情報自動読込.M010_値 = str
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "基本情報自動読込"
                    wrow.M010_値 = str
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If

            Case "設計書自動読込標準置換しない"
                ' v is a String, so the Integer 1 or 0 is stored as "1" or "0".
                ' Fill_And_SetInstance converts these back through CType to Double.
                Dim v As String
                If _環境設定.設計書自動読込標準置換しない = True Then
                    v = 1
                Else
                    v = 0
                End If
                Dim wrow_設計書自動読込 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_設計書自動読込, 2, "U500", -1, "Check.0.Value") Then
                    ' The value is written only when the row is null or differs from v, so a row
                    ' already holding "1" is not touched when the flag is set to True again.
                    If wrow_設計書自動読込.IsM010_値Null OrElse wrow_設計書自動読込.M010_値 <> v Then
                        wrow_設計書自動読込.M010_値 = v
                    End If
                Else
                    ' Unlike the other checkbox keys, Check.0.Value gets a new row when it is
                    ' missing, whether v is "1" or "0".
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "U500"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "Check.0.Value"
                    wrow.M010_値 = v
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If

            Case "設計書自動読込初期フォルダ"
                Dim wrow_自動読込初期フォルダ As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_自動読込初期フォルダ, 2, "INI", -1, "設計書自動読込初期フォルダ") Then
                    wrow_自動読込初期フォルダ.M010_値 = _環境設定.設計書自動読込初期フォルダ
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "設計書自動読込初期フォルダ"
                    wrow.M010_値 = _環境設定.設計書自動読込初期フォルダ
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If

            Case "設計書自動読込設定"
                Dim wrow_自動読込設定 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_自動読込設定, 2, "INI", -1, "設計書自動読込設定") Then
                    ' A non-null stored value is replaced only when it differs from the new
                    ' string.
                    If wrow_自動読込設定.IsM010_値Null = False AndAlso wrow_自動読込設定.M010_値 <> _環境設定.設計書自動読込設定 Then
                        wrow_自動読込設定.M010_値 = _環境設定.設計書自動読込設定
                    Else
                        ' A null stored value is replaced only by a non-empty string. For example,
                        ' with a null row and a new value of "", the row stays null.
                        If wrow_自動読込設定.IsM010_値Null = True AndAlso String.IsNullOrEmpty(_環境設定.設計書自動読込設定) = False Then
                            wrow_自動読込設定.M010_値 = _環境設定.設計書自動読込設定
                        End If
                    End If
                Else
                    ' A missing row is always added, even when the setting string is empty or
                    ' Nothing.
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "設計書自動読込設定"
                    wrow.M010_値 = _環境設定.設計書自動読込設定
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If


            Case "リンク機能有効"
                Dim v As String
                If _環境設定.リンク機能有効 = True Then
                    v = 1
                Else
                    v = 0
                End If
                Dim wrow_連携機能有効 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.1.Value") Then
                    If wrow_連携機能有効.IsM010_値Null OrElse wrow_連携機能有効.M010_値 <> v Then
                        wrow_連携機能有効.M010_値 = v
                    End If
                Else
                    ' When no row exists, one is added only when turning the link on.
                    ' Fill_And_SetInstance already reads a missing row as False, so turning it off
                    ' needs no row.
                    If v = 1 Then
                        Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                        wrow.B000_制御 = 0
                        wrow.L000_領域区分 = 2
                        wrow.A000_Form = "U500"
                        wrow.I000_Index = -1
                        wrow.A001_KeyName = "Check.1.Value"
                        wrow.M010_値 = v
                        _dsGakusyu.T330.AddT330Row(wrow)
                    End If
                End If

            Case "特別単価表リンク機能有効"
                Dim v As String
                If _環境設定.特別単価表リンク機能有効 = True Then
                    v = "1"
                Else
                    v = "0"
                End If
                Dim wrow_連携機能有効 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.3.Value") Then
                    If wrow_連携機能有効.IsM010_値Null OrElse wrow_連携機能有効.M010_値 <> v Then
                        wrow_連携機能有効.M010_値 = v
                    End If
                Else
                    ' Same rule as Check.1.Value: with no existing row, only "1" creates one.
                    If v = "1" Then
                        Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                        wrow.B000_制御 = 0
                        wrow.L000_領域区分 = 2
                        wrow.A000_Form = "U500"
                        wrow.I000_Index = -1
                        wrow.A001_KeyName = "Check.3.Value"
                        wrow.M010_値 = v
                        _dsGakusyu.T330.AddT330Row(wrow)
                    End If
                End If


            Case "特殊基礎単価リンク機能有効"
                Dim v As String
                If _環境設定.特殊基礎単価リンク機能有効 = True Then
                    v = "1"
                Else
                    v = "0"
                End If
                Dim wrow_連携機能有効 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.4.Value") Then
                    If wrow_連携機能有効.IsM010_値Null OrElse wrow_連携機能有効.M010_値 <> v Then
                        wrow_連携機能有効.M010_値 = v
                    End If
                Else
                    ' With no existing row, a Check.4.Value row is created only for "1".
                    If v = "1" Then
                        Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                        wrow.B000_制御 = 0
                        wrow.L000_領域区分 = 2
                        wrow.A000_Form = "U500"
                        wrow.I000_Index = -1
                        wrow.A001_KeyName = "Check.4.Value"
                        wrow.M010_値 = v
                        _dsGakusyu.T330.AddT330Row(wrow)
                    End If
                End If

            Case "標準単価表リンク機能有効"
                Dim v As String
                If _環境設定.標準単価表リンク機能有効 = True Then
                    v = "1"
                Else
                    v = "0"
                End If
                Dim wrow_連携機能有効 As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu, wrow_連携機能有効, 2, "U500", -1, "Check.5.Value") Then
                    If wrow_連携機能有効.IsM010_値Null OrElse wrow_連携機能有効.M010_値 <> v Then
                        wrow_連携機能有効.M010_値 = v
                    End If
                Else
                    ' With no existing row, a Check.5.Value row is created only for "1".
                    If v = "1" Then
                        Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                        wrow.B000_制御 = 0
                        wrow.L000_領域区分 = 2
                        wrow.A000_Form = "U500"
                        wrow.I000_Index = -1
                        wrow.A001_KeyName = "Check.5.Value"
                        wrow.M010_値 = v
                        _dsGakusyu.T330.AddT330Row(wrow)
                    End If
                End If

            Case "IH_PDFYomikomiValueVisble"
                Dim wrow_IH_PDFYomikomiValueVisble As DataSet_Gakusyu.T330Row = Nothing
                If _dm_Gakusyu.GetRow_T330_L000_A000_I000_A001(_dsGakusyu,
                                                                   wrow_IH_PDFYomikomiValueVisble,
                                                                   2,
                                                                   "INI",
                                                                   -1,
                                                                   "IH自動読込値表示") Then
                    ' Boolean.ToString stores "True" or "False". Fill_And_SetInstance accepts
                    ' "True" after lowering its case.
                    wrow_IH_PDFYomikomiValueVisble.M010_値 = _IH_PDFYomikomiValueVisble.ToString
                Else
                    Dim wrow As DataSet_Gakusyu.T330Row = _dsGakusyu.T330.NewT330Row
                    wrow.B000_制御 = 0
                    wrow.L000_領域区分 = 2
                    wrow.A000_Form = "INI"
                    wrow.I000_Index = -1
                    wrow.A001_KeyName = "IH自動読込値表示"
                    wrow.M010_値 = _IH_PDFYomikomiValueVisble.ToString
                    _dsGakusyu.T330.AddT330Row(wrow)
                End If


            Case Else
                ' Any other property of _環境設定 is not persisted. A new persisted setting needs both
                ' a Case here and a matching read in Fill_And_SetInstance.
                MessageBox.Show(e.PropertyName & " は保存できません。")
        End Select

    End Sub

    ''' <summary>
    ''' Returns False when the setting is absent, and True only for a stored value equal to "true"
    ''' in any casing. Writing 0 or 1 goes through Set設計書自動読込設定, which rebuilds 設計書自動読込設定 on _環境設定.
    ''' </summary>
    Public Property 設計書自動読込起動() As Boolean
        Get
            Dim wrow As Model.Row_Settei_Base = Me.Get設計書自動読込設定("新規作成時機能使用フラグ")
            If wrow Is Nothing Then
                Return False
            Else
                Return If(wrow.設定値.ToLower = "true", True, False)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value = False Then
                Me.Set設計書自動読込設定("新規作成時機能使用フラグ", 0)
            Else
                Me.Set設計書自動読込設定("新規作成時機能使用フラグ", 1)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns True when the setting is absent. Otherwise only "true" in any casing counts.
    ''' </summary>
    Public ReadOnly Property 基本入力設計書読込表示() As Boolean
        Get
            Dim wrow As Model.Row_Settei_Base = Me.Get設計書自動読込設定("設計書自動読込表示フラグ")
            If wrow Is Nothing Then
                Return True
            Else
                Return If(wrow.設定値.ToLower = "true", True, False)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns True when the setting is absent. Otherwise it accepts "true" in any casing or "1",
    ''' unlike the two properties above.
    ''' </summary>
    Public ReadOnly Property 基本情報自動読込結果表示() As Boolean
        Get
            Dim wrow As Model.Row_Settei_Base = Me.Get設計書自動読込設定("基本情報自動読込結果表示フラグ")
            If wrow Is Nothing Then
                Return True
            Else
                Return If(wrow.設定値.ToLower = "true" OrElse wrow.設定値.ToLower = "1", True, False)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns True when absent, and otherwise True for "true" in any casing or "1".
    ''' </summary>
    Public ReadOnly Property 自動読込後自動経費遷移() As Boolean
        Get
            Dim wrow As Model.Row_Settei_Base = Me.Get設計書自動読込設定("自動読込後経費遷移フラグ")
            If wrow Is Nothing Then
                Return True
            Else
                Return If(wrow.設定値.ToLower = "true" OrElse wrow.設定値.ToLower = "1", True, False)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Stores the inverse of the argument. For example, 自動読込後自動経費遷移解除(True) stores False under
    ''' "自動読込後経費遷移フラグ".
    ''' </summary>
    Public Sub 自動読込後自動経費遷移解除(blnValue As Boolean)
        Me.Set設計書自動読込設定("自動読込後経費遷移フラグ", Not blnValue)

    End Sub

    ''' <summary>
    ''' A new ViewModel_KihonYomikomiSettei is built on every call: it creates the template
    ''' collection, then loads the current serialized string, passing "" when there is none. The
    ''' result therefore always reflects the latest string, and it is Nothing-checked by each
    ''' caller.
    ''' </summary>
    Private Function Get設計書自動読込設定(ByVal str設定ID As String) As Model.Row_Settei_Base
        Dim vm_設計書自動読込_設定 As New ViewModel_KihonYomikomiSettei
        vm_設計書自動読込_設定.Creat施工パッケージ設定テンプレートCollection()
        If _環境設定 Is Nothing OrElse _環境設定.設計書自動読込設定 Is Nothing Then
            vm_設計書自動読込_設定.Load施工パッケージ設定("")
        Else
            vm_設計書自動読込_設定.Load施工パッケージ設定(_環境設定.設計書自動読込設定)
        End If
        Return vm_設計書自動読込_設定.Get設定(str設定ID)
    End Function

    ''' <summary>
    ''' Loads the settings the same way as the getter and sets the value on the row for the given
    ''' ID. It then serializes the whole collection back into _環境設定.設計書自動読込設定. The ID must exist in
    ''' the template collection, because the row is used without a Nothing check.
    ''' </summary>
    Private Function Set設計書自動読込設定(ByVal str設定ID As String, ByVal value As Object) As Model.Row_Settei_Base
        Dim vm_設計書自動読込_設定 As New ViewModel_KihonYomikomiSettei
        vm_設計書自動読込_設定.Creat施工パッケージ設定テンプレートCollection()
        If _環境設定 Is Nothing OrElse _環境設定.設計書自動読込設定 Is Nothing Then
            vm_設計書自動読込_設定.Load施工パッケージ設定("")
        Else
            vm_設計書自動読込_設定.Load施工パッケージ設定(_環境設定.設計書自動読込設定)
        End If
        Dim wrow_設定 As Model.Row_Settei_Base = vm_設計書自動読込_設定.Get設定(str設定ID)
        wrow_設定.Set設定値(value)

        ' Assigning the rebuilt string to _環境設定 is what lets the "設計書自動読込設定" case of the handler
        ' copy it into its T330 row.
        _環境設定.設計書自動読込設定 = vm_設計書自動読込_設定.Get施工パッケージ設定値SaveValue
    End Function

    ''' <summary>
    ''' Sends every pending T330 change in the shared dataset through the data manager and returns
    ''' its result. This includes U500 rows imported during loading and rows the handler modified or
    ''' added.
    ''' </summary>
    Public Function save_Database() As Boolean
        Return _dm_Gakusyu.T330_Update(_dsGakusyu)
    End Function

End Class
