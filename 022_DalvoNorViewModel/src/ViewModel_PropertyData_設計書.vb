' Fills a caller-supplied dictionary with values from a design document (設計書) and one of its
' estimates (積算), and builds the list of rounding (端数処理) setting rows that goes with them.
' Requests arrive either as a parameter dictionary or as raw IDs. Both paths load the T030 row and
' select the T031 row through ViewModel_T030_設計書_SekkeisyoDS, then pass the rows to the row-based
' GetPropertyData overload. The setting header is read from storage when the estimate carries a
' setting ID, and otherwise comes from a built-in default list. LstFilter_Row_KeisanSettei_Meisai
' keeps only rows with recognised 名称_ID values, and data sets are shared through WPF
' Application.Current.Properties under "dataset_sekkeisyo" plus an optional number.
Option Strict Off
Option Explicit On
Imports DalvoNor.Model

Partial Public Class ViewModel_PropertyData_設計書
    Inherits ViewModel_PropertyData_Base

#Region "メンバー変数"
    Private Const SYUKEI_SYURUI_明細ユーザー集計 As String = "明細ユーザー集計端数処理"
    Private Const SYUKEI_SYURUI_ユーザー集計 As String = "ユーザー集計端数処理"
    Private Const SYUKEI_SYURUI_部材集計 As String = "部材集計端数処理"
    Private Const SYUKEI_SYURUI_経費対象外集計 As String = "経費対象外集計端数処理"
    ''' <summary>
    ''' Backing store for Is計算設定マスタ; it starts as False and changes only through the property
    ''' setter.
    ''' </summary>
    Private _Is計算設定マスタ As Boolean
#End Region

#Region "コンストラクタ関連"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property Is計算設定マスタ() As Boolean
        Get
            Return _Is計算設定マスタ
        End Get
        Set(ByVal Value As Boolean)
            _Is計算設定マスタ = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Entry point that takes a parameter dictionary. The keys "DataSetNo", "L000" (設計書 ID) and
    ''' "L001" (積算 ID) are read with -1 given as the default argument, then passed to the overload
    ''' that also takes the data set number. Exceptions raised while reading the keys are logged and
    ''' become False.
    ''' </summary>
    Public Overrides Function GetPropertyData(ByVal dicPrm As Dictionary(Of String, Object), ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim result As Boolean
        Dim dic As New FenleTra.Common.Dictionary
        Try
            Dim DataSetNo As Integer = dic.ValueGet(dicPrm, "DataSetNo", -1)

            Dim L000設計書ID As Integer = dic.ValueGet(dicPrm, "L000", -1)
            Dim L001積算ID As Integer = dic.ValueGet(dicPrm, "L001", -1)

            ' DataSetNo chooses which shared data set the overload looks up; with 3 the key
            ' becomes "dataset_sekkeisyo3".
            result = GetPropertyData(DataSetNo, L000設計書ID, L001積算ID, dicProperty)
        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Loads the design document by L000設計書ID, switches its estimate to L001積算ID, then fills
    ''' dicProperty through the row-based overload. Failures are written to myFilelog and reported
    ''' as False rather than thrown.
    ''' </summary>
    Public Overloads Function GetPropertyData(ByVal L000設計書ID As Integer, ByVal L001積算ID As Integer, ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim result As Boolean
        Try
            ' TryCast gives Nothing when the application property is missing or holds another
            ' type, and a new empty DataSet_Sekkeisyo is made in that case. If no WPF Application
            ' is running, Application.Current is Nothing, so this access throws and the Catch
            ' turns it into False.
            Dim _dataset_sekkeisyo As DataSet_Sekkeisyo = TryCast(System.Windows.Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
            Dim CS As String = Global_Variable.CS_Sekkeisyo
            If _dataset_sekkeisyo Is Nothing Then
                _dataset_sekkeisyo = New DataSet_Sekkeisyo
            End If
            Dim dataManager As DataManager_Sekkeisyo = New DataManager_Sekkeisyo(CS)

            Dim model As DalvoNor.ViewModel.ViewModel_T030_設計書_SekkeisyoDS
            ' The calls run in this order: construct for the 設計書 ID, fill, then switch to the 積算
            ' ID. activeT031_設計書_積算 is read only after the switch, so the row passed on belongs to
            ' L001積算ID.
            model = New ViewModel_T030_設計書_SekkeisyoDS(L000設計書ID)
            model.Fill_And_SetInstance()
            model.childViewModel_T031_設計書_積算.積算Change(L001積算ID)

            result = Me.GetPropertyData(model._T030_設計書, model.childViewModel_T031_設計書_積算.activeT031_設計書_積算, dicProperty)
        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Follows the same flow as the two-ID overload, except that the shared data set is looked up
    ''' under "dataset_sekkeisyo" followed by DataSetNo. For example, the key is
    ''' "dataset_sekkeisyo2" for 2, or "dataset_sekkeisyo-1" when -1 was passed.
    ''' </summary>
    Public Overloads Function GetPropertyData(ByVal DataSetNo As Integer, ByVal L000設計書ID As Integer, ByVal L001積算ID As Integer, ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim result As Boolean
        Try
            Dim _dataset_sekkeisyo As DataSet_Sekkeisyo = TryCast(System.Windows.Application.Current.Properties("dataset_sekkeisyo" & DataSetNo.ToString), DataSet_Sekkeisyo)
            Dim CS As String = Global_Variable.CS_Sekkeisyo
            If _dataset_sekkeisyo Is Nothing Then
                _dataset_sekkeisyo = New DataSet_Sekkeisyo
            End If
            Dim dataManager As DataManager_Sekkeisyo = New DataManager_Sekkeisyo(CS)

            Dim model As DalvoNor.ViewModel.ViewModel_T030_設計書_SekkeisyoDS
            model = New ViewModel_T030_設計書_SekkeisyoDS(L000設計書ID)
            model.Fill_And_SetInstance()
            model.childViewModel_T031_設計書_積算.積算Change(L001積算ID)

            result = Me.GetPropertyData(model._T030_設計書, model.childViewModel_T031_設計書_積算.activeT031_設計書_積算, dicProperty)
        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns the calculation-setting header for one estimate. When T031_M035_M_予備7 holds text, it
    ''' is used as the ID to read a stored header; otherwise a new header with 階層ID 0 and the
    ''' default detail rows is built. In both branches 設計書No, 積算No and 計算設定ID end up taken from the
    ''' passed rows, and the detail list is never empty.
    ''' </summary>
    Private Function GetListKeisanSettei(ByVal Row設計書T030 As Row_T030_設計書, ByVal Row設計書T031 As Row_T031_設計書_積算) As Row_KeisanSettei_Header
        Dim _計算設定ID As String
        Dim _lst_Row_KeisanSettei_Meisai As List(Of Row_KeisanSettei_Meisai) = Nothing
        Dim _Row_KeisanSettei_Header As Row_KeisanSettei_Header

        ' Nothing, an empty string and whitespace-only text all count as no stored setting; for
        ' example "  " takes this branch.
        If String.IsNullOrWhiteSpace(Row設計書T031.T031_M035_M_予備7) Then
            _計算設定ID = ""
            _lst_Row_KeisanSettei_Meisai = Me.GetListNew_Row_KeisanSettei_Meisai
            _Row_KeisanSettei_Header = New Row_KeisanSettei_Header With {
                    .階層ID = 0,
                    .設計書No = Row設計書T030.設計書No,
                    .積算No = Row設計書T030.積算ID,
                    .計算設定ID = Row設計書T031.T031_A042_計算設定マスター_ID,
                    .備考 = "",
                    .Row_KeisanSettei_Meisai1 = _lst_Row_KeisanSettei_Meisai
                }
        Else
            _計算設定ID = Row設計書T031.T031_M035_M_予備7
            _Row_KeisanSettei_Header = New Row_KeisanSettei_Header
            Dim _PropertyData_LoadAndSave = New PropertyData_LoadAndSave
            ' Keisansetei_Read_Main fills the header, but its detail list is taken only when the
            ' read reports True. A failed read therefore leaves _lst_Row_KeisanSettei_Meisai as
            ' Nothing and falls through to the defaults below.
            If _PropertyData_LoadAndSave.Keisansetei_Read_Main(_計算設定ID, _Row_KeisanSettei_Header) = True Then
                _lst_Row_KeisanSettei_Meisai = _Row_KeisanSettei_Header.Row_KeisanSettei_Meisai1
            End If

            ' A stored header with no detail rows, or one whose read failed, gets the 18 default
            ' rows attached, so callers always receive at least one detail row.
            If _lst_Row_KeisanSettei_Meisai Is Nothing OrElse _lst_Row_KeisanSettei_Meisai.Count = 0 Then
                _lst_Row_KeisanSettei_Meisai = Me.GetListNew_Row_KeisanSettei_Meisai
                _Row_KeisanSettei_Header.Row_KeisanSettei_Meisai1 = _lst_Row_KeisanSettei_Meisai
            End If

            ' When the stored header carries different numbers, those of the current T030 row
            ' replace them, so the returned header always matches the document being processed.
            If _Row_KeisanSettei_Header.設計書No <> Row設計書T030.設計書No Then
                _Row_KeisanSettei_Header.設計書No = Row設計書T030.設計書No
            End If
            If _Row_KeisanSettei_Header.積算No <> Row設計書T030.積算ID Then
                _Row_KeisanSettei_Header.積算No = Row設計書T030.積算ID
            End If
            ' 計算設定ID is always overwritten from T031_A042_計算設定マスター_ID, not from the 予備7 value used
            ' to read the header.
            _Row_KeisanSettei_Header.計算設定ID = Row設計書T031.T031_A042_計算設定マスター_ID
        End If
        Return _Row_KeisanSettei_Header
    End Function
    ''' <summary>
    ''' Builds 18 default rounding rows in a fixed order: two total rows, one 共通仮設費 detail
    ''' unit-price row, five per-unit rows, the 施工Ｐ detail row, four more detail rows plus the 被集計率
    ''' row, and four 週休２日 correction rows. Every 名称_ID produced here is in the set kept by
    ''' LstFilter_Row_KeisanSettei_Meisai.
    ''' </summary>
    Private Function GetListNew_Row_KeisanSettei_Meisai() As List(Of Row_KeisanSettei_Meisai)
        Dim _Row_KeisanSettei_Meisai As Row_KeisanSettei_Meisai
        Dim _lst_Row_KeisanSettei_Meisai As New List(Of Row_KeisanSettei_Meisai)
        Dim _名称_ID As String

        '-------------------------------------------------------
        '合計金額端数処理
        '-------------------------------------------------------
        Dim _enum As String() = {"内訳", "内訳_共通仮設費"}
        For Each e In _enum
            '合計
            _名称_ID = e & "_表題_合計_端数処理"
            _Row_KeisanSettei_Meisai = New Row_KeisanSettei_Meisai
            _Row_KeisanSettei_Meisai.分類１ = "合計金額端数処理"
            If e.Contains("共通仮設費") Then
                _Row_KeisanSettei_Meisai.分類２ = "内訳　共通費（各種積上げ）"
            Else
                _Row_KeisanSettei_Meisai.分類２ = e
            End If
            _Row_KeisanSettei_Meisai.名称_ID = _名称_ID
            _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai)
        Next
        '-------------------------------------------------------
        '明細単価端数処理
        '-------------------------------------------------------
        For Each e In {"内訳_共通仮設費"}
            ' Only the 共通仮設費 entry is produced in this loop, so the Contains test takes its first
            ' branch; the plain 内訳 detail row is built separately further down.
            _名称_ID = e & "_明細_単価_端数処理"
            _Row_KeisanSettei_Meisai = New Row_KeisanSettei_Meisai
            _Row_KeisanSettei_Meisai.分類１ = "明細単価端数処理"
            If e.Contains("共通仮設費") Then
                _Row_KeisanSettei_Meisai.分類２ = "内訳　共通費（各種積上げ）"
            Else
                _Row_KeisanSettei_Meisai.分類２ = e
            End If
            _Row_KeisanSettei_Meisai.名称_ID = _名称_ID
            _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai)
        Next

        '-------------------------------------------------------
        '単位当たり金額端数処理
        '-------------------------------------------------------
        For Each e In {"標準単価表", "施工Ｐ", "特別単価表", "機械運転", "複合単価表"}
            '単位当たり
            _名称_ID = e & "_表題_単位当たり_端数処理"
            ' Per-unit rows are the only ones that set 設定区分, and they also copy 名称_ID into 名称. For
            ' example, "複合単価表" yields 名称_ID "複合単価表_表題_単位当たり_端数処理" with 分類２ "標準単価表-明細の単価表".
            _Row_KeisanSettei_Meisai = New Row_KeisanSettei_Meisai
            _Row_KeisanSettei_Meisai.名称 = _名称_ID
            _Row_KeisanSettei_Meisai.分類１ = "単位当たり金額端数処理"
            If e = "施工Ｐ" Then
                _Row_KeisanSettei_Meisai.分類２ = "施工ﾊﾟｯｹｰｼﾞ単価表"
            ElseIf e = "複合単価表" Then
                _Row_KeisanSettei_Meisai.分類２ = "標準単価表-明細の単価表"
            Else
                _Row_KeisanSettei_Meisai.分類２ = e
            End If
            _Row_KeisanSettei_Meisai.名称_ID = _名称_ID
            _Row_KeisanSettei_Meisai.設定区分 = "端数処理_表題_単位当たり"

            _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai)
        Next

        '明細単価
        _名称_ID = "施工Ｐ_明細_単価_端数処理"
        ' The 施工Ｐ detail row uses the same half-width-kana 分類２ label as its per-unit row above.
        _Row_KeisanSettei_Meisai = New Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai.分類１ = "明細単価端数処理"
        _Row_KeisanSettei_Meisai.分類２ = "施工ﾊﾟｯｹｰｼﾞ単価表"
        _Row_KeisanSettei_Meisai.名称_ID = _名称_ID
        _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai)


        ' These five rows are created first and appended together afterwards. In the list they
        ' follow the 施工Ｐ detail row, in the order 内訳, 標準単価表, 特別単価表, 機械運転, 被集計率.
        Dim _Row_KeisanSettei_Meisai_表題_明細 As Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_表題_明細 = New Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_表題_明細.分類１ = "明細単価端数処理"
        _Row_KeisanSettei_Meisai_表題_明細.分類２ = "内訳"
        _Row_KeisanSettei_Meisai_表題_明細.名称_ID = "内訳_明細_単価_端数処理"

        Dim _Row_KeisanSettei_Meisai_標準単価表_明細 As Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_標準単価表_明細 = New Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_標準単価表_明細.分類１ = "明細単価端数処理"
        _Row_KeisanSettei_Meisai_標準単価表_明細.分類２ = "標準単価表"
        _Row_KeisanSettei_Meisai_標準単価表_明細.名称_ID = "標準単価表_明細_単価_端数処理"

        Dim _Row_KeisanSettei_Meisai_特別単価表_明細 As Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_特別単価表_明細 = New Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_特別単価表_明細.分類１ = "明細単価端数処理"
        _Row_KeisanSettei_Meisai_特別単価表_明細.分類２ = "特別単価表"
        _Row_KeisanSettei_Meisai_特別単価表_明細.名称_ID = "特別単価表_明細_単価_端数処理"

        Dim _Row_KeisanSettei_Meisai_機械運転_明細 As Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_機械運転_明細 = New Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_機械運転_明細.分類１ = "明細単価端数処理"
        _Row_KeisanSettei_Meisai_機械運転_明細.分類２ = "機械運転"
        _Row_KeisanSettei_Meisai_機械運転_明細.名称_ID = "機械運転_明細_単価_端数処理"

        Dim _Row_KeisanSettei_Meisai_被集計率計算端数処理 As Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_被集計率計算端数処理 = New Row_KeisanSettei_Meisai
        _Row_KeisanSettei_Meisai_被集計率計算端数処理.分類１ = "被集計率計算端数処理"
        _Row_KeisanSettei_Meisai_被集計率計算端数処理.分類２ = "被集計率"
        _Row_KeisanSettei_Meisai_被集計率計算端数処理.名称_ID = "被集計率計算端数処理"


        _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai_表題_明細)
        _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai_標準単価表_明細)
        _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai_特別単価表_明細)
        _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai_機械運転_明細)
        _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai_被集計率計算端数処理)

        '-------------------------------------------------------
        '週休２日の補正端数処理
        '-------------------------------------------------------
        For Each syouhin In {"労務費", "機械経費_賃料", "市場単価", "土木工事標準単価"}
            ' A new row is made on each pass, so every 週休２日 entry is a separate object.
            Dim _Row_KeisanSettei_Meisai_週休２日の補正端数処理 As New Row_KeisanSettei_Meisai
            With _Row_KeisanSettei_Meisai_週休２日の補正端数処理
                .分類１ = "週休２日の補正端数処理"
                ' Only 機械経費_賃料 gets a different display label: its 分類２ and 名称 use "機械経費（賃料）". Its
                ' 名称_ID keeps the underscore form, giving "週休２日_機械経費_賃料_端数処理".
                If syouhin = "機械経費_賃料" Then
                    .分類２ = "機械経費（賃料）"
                    .名称 = String.Format("週休２日の補正端数処理_{0}", "機械経費（賃料）")
                Else
                    .分類２ = syouhin
                    .名称 = String.Format("週休２日の補正端数処理_{0}", syouhin)
                End If
                .名称_ID = String.Format("週休２日_{0}_端数処理", syouhin)
            End With
            _lst_Row_KeisanSettei_Meisai.Add(_Row_KeisanSettei_Meisai_週休２日の補正端数処理)
        Next
        ' Both the list and its row objects are new on every call, so a caller changing them does
        ' not affect later default lists.
        Return _lst_Row_KeisanSettei_Meisai
    End Function

    ''' <summary>
    ''' Returns a new list holding, in input order, only the rows whose 名称_ID matches one of the
    ''' listed IDs; unmatched rows are dropped and duplicates are kept. The input list is not
    ''' changed. A Nothing list or a Nothing element raises an exception, because both the loop and
    ''' the 名称_ID read need an object.
    ''' </summary>
    Public Function LstFilter_Row_KeisanSettei_Meisai(ByVal lst_Row_KeisanSettei_Meisai As List(Of Row_KeisanSettei_Meisai)) As List(Of Row_KeisanSettei_Meisai)
        Dim _lst_Row_KeisanSettei_Meisai As New List(Of Row_KeisanSettei_Meisai)
        For Each _one As Row_KeisanSettei_Meisai In lst_Row_KeisanSettei_Meisai

            ' Matching compares whole 名称_ID strings. The three Case groups all lead to the same
            ' Add, so which group an ID sits in has no effect on the result.
            Select Case _one.名称_ID
                Case "内訳_共通仮設費_左大_N階層_表題_合計_端数処理",
                     "内訳_共通仮設費_含右大_N階層_表題_合計_端数処理",
                     "内訳_共通仮設費_表題_合計_端数処理",
                     "内訳_左大_N階層_表題_合計_端数処理",
                     "内訳_含右大_N階層_表題_合計_端数処理",
                     "内訳_表題_合計_端数処理",
                     "内訳_共通仮設費_左大_N階層_明細_単価_端数処理",
                     "内訳_共通仮設費_含右大_N階層_明細_単価_端数処理",
                     "内訳_共通仮設費_明細_単価_端数処理",
                     "内訳_左大_N階層_明細_単価_端数処理",
                     "内訳_含右大_N階層_明細_単価_端数処理",
                     "標準単価表_表題_単位当たり_端数処理",
                     "特別単価表_表題_単位当たり_端数処理",
                     "機械運転_表題_単位当たり_端数処理",
                     "施工Ｐ_表題_単位当たり_端数処理",
                     "複合単価表_表題_単位当たり_端数処理",
                     "内訳_明細_単価_端数処理",
                     "標準単価表_明細_単価_端数処理",
                     "特別単価表_明細_単価_端数処理",
                     "機械運転_明細_単価_端数処理",
                     "施工Ｐ_明細_単価_端数処理",
                     "被集計率計算端数処理",
                     "標準単価表_賃料_明細_単価_端数処理",
                     "特別単価表_賃料_明細_単価_端数処理",
                     "機械運転_賃料_明細_単価_端数処理",
                     "施工Ｐ_賃料_明細_単価_端数処理",
                     "内訳_左大_N階層_賃料_明細_単価_端数処理",
                     "内訳_含右大_N階層_賃料_明細_単価_端数処理",
                     "内訳_賃料_明細_単価_端数処理",
                     "内訳_共通仮設費_左大_N階層_賃料_明細_単価_端数処理",
                     "内訳_共通仮設費_含右大_N階層_賃料_明細_単価_端数処理",
                     "内訳_共通仮設費_賃料_明細_単価_端数処理"
                    _lst_Row_KeisanSettei_Meisai.Add(_one)

                Case "細目_代価表_明細_単価_端数処理",
                     "細目_未設定_明細_単価_端数処理",
                     "別紙明細_代価表_明細_単価_端数処理",
                     "別紙明細_未設定_明細_単価_端数処理",
                     "週休２日_労務費_端数処理",
                     "週休２日_機械経費_賃料_端数処理",
                     "週休２日_市場単価_端数処理",
                     "週休２日_土木工事標準単価_端数処理"
                    _lst_Row_KeisanSettei_Meisai.Add(_one)
                Case "内訳_キーワード指定_表題_合計_端数処理",
                     "内訳_共通仮設費_キーワード指定_表題_合計_端数処理"
                    _lst_Row_KeisanSettei_Meisai.Add(_one)
            End Select
        Next
        Return _lst_Row_KeisanSettei_Meisai
    End Function

    ''' <summary>
    ''' Copies the non-rounding estimate values into dicProperty. Only indices 0 to 4 and 7 to
    ''' 14 are handled; other index values fall through the Select and do nothing. Exceptions
    ''' are logged here and give a False result.
    ''' </summary>
    Public Function GetPropertyData_計算設定以外(ByVal DataSetNo As Integer,
                            ByVal Row設計書T030 As Row_T030_設計書, ByVal Row設計書T031 As Row_T031_設計書_積算,
                      ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim result As Boolean
        Dim Row設計書T031_L000L001 As DataSet_Sekkeisyo.T031Row = Nothing
        Try
            ' Unlike the ID overloads, this method does not substitute an empty data set, so a
            ' missing "dataset_sekkeisyo" & DataSetNo entry is passed on as Nothing.
            Dim _dataset_sekkeisyo As DataSet_Sekkeisyo = TryCast(System.Windows.Application.Current.Properties("dataset_sekkeisyo" & DataSetNo.ToString), DataSet_Sekkeisyo)
            Dim dataManager As DataManager_Sekkeisyo = New DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
            ' Row設計書T031_L000L001 starts as Nothing and is checked before each use below. If it is
            ' still Nothing, the keys for cases 3, 4 and 10 to 14 are not written, and any values
            ' dicProperty already held for them stay as they were.
            dataManager.GetRow_T031_L000_L001(_dataset_sekkeisyo, Row設計書T031_L000L001, Row設計書T030.設計書No, Row設計書T030.積算ID)
            Dim _値 As String = ""
            ' Each handled index writes one key. The ContainsKey test makes a repeated call
            ' overwrite the earlier value instead of failing on Add.
            For index As Integer = 0 To 176 Step 1
                Select Case index
                    ' Cases 0 to 2 read the Row設計書T031 argument directly, so a Nothing argument
                    ' makes the first pass throw and the call return False.
                    Case 0
                        If dicProperty.ContainsKey("対象年度") Then
                            dicProperty("対象年度") = Row設計書T031.T031_D000_歩掛年月日
                        Else
                            dicProperty.Add("対象年度", Row設計書T031.T031_D000_歩掛年月日)
                        End If
                    Case 1
                        If dicProperty.ContainsKey("基礎優先順位") Then
                            dicProperty("基礎優先順位") = Row設計書T031.T031_単価詳細設定_基礎01_20
                        Else
                            dicProperty.Add("基礎優先順位", Row設計書T031.T031_単価詳細設定_基礎01_20)
                        End If
                    Case 2
                        If dicProperty.ContainsKey("損料優先順位") Then
                            dicProperty("損料優先順位") = Row設計書T031.T031_単価詳細設定_損料01_10
                        Else
                            dicProperty.Add("損料優先順位", Row設計書T031.T031_単価詳細設定_損料01_10)
                        End If
                    Case 3
                        If Row設計書T031_L000L001 IsNot Nothing Then
                            If dicProperty.ContainsKey("計算種類") Then
                                dicProperty("計算種類") = Row設計書T031_L000L001.I001_経費計算_最終計算種類
                            Else
                                dicProperty.Add("計算種類", Row設計書T031_L000L001.I001_経費計算_最終計算種類)
                            End If
                        End If
                    Case 4
                        If Row設計書T031_L000L001 IsNot Nothing Then
                            If dicProperty.ContainsKey("低入札計算種類") Then
                                dicProperty("低入札計算種類") = Row設計書T031_L000L001.I086_低入札価格_区分
                            Else
                                dicProperty.Add("低入札計算種類", Row設計書T031_L000L001.I086_低入札価格_区分)
                            End If
                        End If
                    Case 7
                        '施工P広島県
                        _値 = ""
                        For Each key In Row設計書T031.T031_単価詳細設定_基礎01_20
                        Next
                        If dicProperty.ContainsKey("施工P広島県") Then
                            dicProperty("施工P広島県") = _値
                        Else
                            dicProperty.Add("施工P広島県", _値)
                        End If
                    Case 8
                        '施工P川崎市
                        _値 = ""
                        ' If T030_A008_初期値名称 contains either 川崎市 setting name, the value is "川崎市";
                        ' for example, "川崎市水道工事(cb)" gives "川崎市". Any other name gives "". A
                        ' Nothing name throws here, ending the loop with a logged False.
                        If Row設計書T030.T030_A008_初期値名称.Contains("川崎市土木工事(cb)") Then
                            _値 = "川崎市"
                        ElseIf Row設計書T030.T030_A008_初期値名称.Contains("川崎市水道工事(cb)") Then
                            _値 = "川崎市"
                        End If
                        If dicProperty.ContainsKey("施工P川崎市") Then
                            dicProperty("施工P川崎市") = _値
                        Else
                            dicProperty.Add("施工P川崎市", _値)
                        End If
                    Case 9
                        '発注者名_発注データ
                        If dicProperty.ContainsKey("発注者名_発注データ") Then
                            dicProperty("発注者名_発注データ") = Row設計書T030.T030_M015_発注者名_発注データ
                        Else
                            dicProperty.Add("発注者名_発注データ", Row設計書T030.T030_M015_発注者名_発注データ)
                        End If

                    Case 10
                        '内訳カウント
                        If Row設計書T031_L000L001 IsNot Nothing Then
                            If dicProperty.ContainsKey("内訳カウント") Then
                                dicProperty("内訳カウント") = Row設計書T031_L000L001.L020_内訳カウント
                            Else
                                dicProperty.Add("内訳カウント", Row設計書T031_L000L001.L020_内訳カウント)
                            End If
                        End If
                    Case 11
                        '特単カウント
                        If Row設計書T031_L000L001 IsNot Nothing Then
                            If dicProperty.ContainsKey("特単カウント") Then
                                dicProperty("特単カウント") = Row設計書T031_L000L001.L021_特単カウント
                            Else
                                dicProperty.Add("特単カウント", Row設計書T031_L000L001.L021_特単カウント)
                            End If
                        End If
                    Case 12
                        '特基カウント
                        If Row設計書T031_L000L001 IsNot Nothing Then
                            If dicProperty.ContainsKey("特基カウント") Then
                                dicProperty("特基カウント") = Row設計書T031_L000L001.L022_特基カウント
                            Else
                                dicProperty.Add("特基カウント", Row設計書T031_L000L001.L022_特基カウント)
                            End If
                        End If
                    Case 13
                        '特損カウント
                        If Row設計書T031_L000L001 IsNot Nothing Then
                            If dicProperty.ContainsKey("特損カウント") Then
                                dicProperty("特損カウント") = Row設計書T031_L000L001.L023_特損カウント
                            Else
                                dicProperty.Add("特損カウント", Row設計書T031_L000L001.L023_特損カウント)
                            End If
                        End If
                    Case 14
                        '体系カウント
                        If Row設計書T031_L000L001 IsNot Nothing Then
                            If dicProperty.ContainsKey("体系カウント") Then
                                dicProperty("体系カウント") = Row設計書T031_L000L001.L024_体系カウント
                            Else
                                dicProperty.Add("体系カウント", Row設計書T031_L000L001.L024_体系カウント)
                            End If
                        End If
                End Select
            Next
            ' True is set only after every index has run. An exception part-way through leaves
            ' dicProperty with the keys written so far and returns False.
            result = True

        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Row-based entry used by both ID overloads; it forwards to the four-argument overload with
    ''' False as the last argument.
    ''' </summary>
    Public Overloads Function GetPropertyData(ByVal Row設計書T030 As Row_T030_設計書, ByVal Row設計書T031 As Row_T031_設計書_積算, ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Return Me.GetPropertyData(Row設計書T030, Row設計書T031, dicProperty, False)
    End Function
End Class
