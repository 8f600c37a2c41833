' Opens one design-document data set in a ribbon window with a detail grid and a hierarchy tree,
' and lets the user add, delete, recalculate and inspect rows through ribbon buttons. The
' constructor stores the data-set number and builds a Cyokkou_ViewModel. WPF then raises
' Initialized, Loaded and ContentRendered in that order: Loaded reads the indexes, binds the flat
' list to GcSpreadGrid_明細 and the tree nodes to ExTreeView_階層, and ContentRendered fills the data
' set and sets the basic properties. Rows live in the view model and in data sets stored in
' Application.Current.Properties, so each button handler reads them from there. If Initialized or
' Loaded fails, IsEnabled is set to False; ContentRendered then closes the window at once, and
' Closing skips the view model's close check.
Imports System.ComponentModel
Imports System.Windows
Imports GrapeCity.Windows.SpreadGrid
Imports H2.Innsatu
Imports DORVEVIA.Select
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.Windows.Controls.Ribbon
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.Service_Layer
Imports FenleTra.ViewModel
Imports FenleTra.WPF.Windows.Controls

''' <summary>
''' Holds no row data of its own; the grid, the tree and the button handlers all work on objects
''' owned by _Cyokkou_ViewModel or stored in Application.Current.Properties.
''' </summary>
Public Class Cyokkou_View

    'Global_Variable
    Private _myEventlog As SKEventLog = TryCast(Application.Current.Properties("eventlog"), SKEventLog)
    ''' <summary>
    ''' These field initializers run before either constructor body. TryCast yields Nothing instead
    ''' of throwing when an entry is missing or has another type. Every catch block in the class
    ''' writes through these three loggers.
    ''' </summary>
    Private _myFilelog As SKFileLog = TryCast(Application.Current.Properties("filelog"), SKFileLog)
    Private _myMessagelog As SKMessageLog = TryCast(Application.Current.Properties("messagelog"), SKMessageLog)
    ''' <summary>
    ''' Supplies Program_Mode, checked in Initialized, and CS_Sekkeisyo, the connection string read
    ''' by the data-loading button.
    ''' </summary>
    Private _Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

    '設計書明細データセット 全体を識別する 番号 I で読み込み 0 =G0バージョン初期設計書 通常0で読み込み
    Private _intDataSet_Sekkeisyo_No As Integer

    '単位 クラス
    Private _Cyokkou_View_Tani As Cyokkou_View_単位

    ''' <summary>
    ''' Only the numbered constructor assigns this. After the parameterless constructor it stays
    ''' Nothing, so the handlers that use it end up in their catch blocks, and Loaded then disables
    ''' the window.
    ''' </summary>
    Private _Cyokkou_ViewModel As Cyokkou_ViewModel

    ''' <summary>
    ''' Runs only InitializeComponent. _intDataSet_Sekkeisyo_No stays 0 and no view model is
    ''' created.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        Try

            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Catch ex As Exception

            ' Each catch in this class reports the same message three times, to the event log, the
            ' file log and the message log, as a Warning with the general-exception id. The window
            ' stays enabled unless the handler also clears IsEnabled.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try

    End Sub

    ''' <summary>
    ''' The number picks the data set. The view model receives it, and several button handlers
    ''' append it to the "dataset_sekkeisyo" key; for example, number 3 reads the entry
    ''' "dataset_sekkeisyo3".
    ''' </summary>
    Public Sub New(intDataSet_Sekkeisyo_No As Integer)

        ' この呼び出しはデザイナーで必要です。
        Try

            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。

            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

            ' If this throws, the error is logged and construction still finishes, leaving
            ' _Cyokkou_ViewModel as Nothing.
            _Cyokkou_ViewModel = New Cyokkou_ViewModel(intDataSet_Sekkeisyo_No)

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try

    End Sub

    ''' <summary>
    ''' Lets the view model veto a close, but only for an enabled window whose DialogResult has not
    ''' been set.
    ''' </summary>
    Private Sub Cyokkou_View_Closing(sender As Object, e As CancelEventArgs)

        ' Starts False, so the close goes ahead unless Cyokkou_Close reports success and sets this
        ' to True.
        Dim blnClose As Boolean

        Try

            ' A window disabled by a failed Initialized or Loaded skips the view model here, so
            ' the Close call made from ContentRendered cannot be blocked.
            If IsEnabled Then

                ' A DialogResult that has been set counts as a close already decided, so the view
                ' model is not asked.
                If DialogResult Is Nothing Then

                    ' The return value only says whether the check ran. The cancel decision comes
                    ' back through blnClose.
                    If _Cyokkou_ViewModel.Cyokkou_Close(blnClose) Then

                        e.Cancel = blnClose

                    End If

                End If

            End If

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try
    End Sub

    ''' <summary>
    ''' Runs after Loaded. A window disabled during loading is closed here, before any data set is
    ''' filled.
    ''' </summary>
    Private Sub Cyokkou_View_ContentRendered(sender As Object, e As EventArgs)

        Try

            If Not IsEnabled Then

                ' Goes through Closing, which sees IsEnabled False and does not ask the view
                ' model. Return stops the rest of the handler.
                Close()
                Return

            End If

            ' Timer gives the seconds since midnight as a Double, so a difference is the elapsed
            ' time. For example, a start of 3600.25 and an end of 3601.5 log as "1.2500秒".
            Dim sngTimer As Double = Timer

            '設計書明細データをデータセットに読み込み
            If Not _Cyokkou_ViewModel.Fill_Sekkeisyo_Sub Then

                ' Turns a False result into an exception so that the catch below logs it. Unlike
                ' Loaded, this catch does not disable the window.
                Throw New ApplicationException("設計書明細データを読み込みできませんでした。")

            End If

            _myFilelog.Append((Timer - sngTimer).ToString("0.0000") & "秒 設計書明細データをデータセットに読み込み時間", EventLogEntryType.Information, SkEventId.Link_Insatu_Layout_Insert)
            Trace.WriteLine((Timer - sngTimer).ToString("0.0000") & "秒 設計書明細データをデータセットに読み込み時間")

            ' Logs the current Timer value as a time stamp, not as a duration.
            _myFilelog.Append(Timer.ToString("#0.0000") & " Cyokkou_View_ContentRendered", EventLogEntryType.Information, SkEventId.Link_Insatu_Layout_Insert)

            ' Reached only after the data set has been filled without error.
            _Cyokkou_ViewModel.Kihon_Property_Set()

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try

    End Sub

    ''' <summary>
    ''' Adds a mode suffix to the title when Program_Mode is 1. Any failure disables the window, and
    ''' ContentRendered then closes it.
    ''' </summary>
    Private Sub Cyokkou_View_Initialized(sender As Object, e As EventArgs)

        Try

            If _Global_Variable.Program_Mode = 1 Then

                Title &= "（社内モード）"

            Else

                Dim assemblyCompanyAttribute As Reflection.AssemblyCompanyAttribute = Attribute.GetCustomAttribute(Reflection.Assembly.GetExecutingAssembly, GetType(Reflection.AssemblyCompanyAttribute))

            End If

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

            IsEnabled = False

        End Try

    End Sub

    ''' <summary>
    ''' Runs three loads in a fixed order: index dictionaries, then the detail list bound to the
    ''' grid, then the tree bound to the tree view. Each step logs its own time. A False result from
    ''' any step becomes an exception that disables the window, and the steps after it are skipped.
    ''' </summary>
    Private Sub Cyokkou_View_Loaded(sender As Object, e As RoutedEventArgs)
        Try

            Dim sngTimer As Double = Timer

            'dicT000_T040
            If Not _Cyokkou_ViewModel.GetDic_T000_T040 Then

                Throw New ApplicationException("設計書インデックスを読み込みできませんでした。")

            End If

            _myFilelog.Append((Timer - sngTimer).ToString("0.0000") & "秒 dicT000 dicT040　読み込み時間", EventLogEntryType.Information, SkEventId.Link_Insatu_Layout_Insert)
            Trace.WriteLine((Timer - sngTimer).ToString("0.0000") & "秒 dicT000 dicT040　読み込み時間")

            ' Resetting the start time makes each logged span cover only its own step.
            sngTimer = Timer

            'lstT000-040
            If _Cyokkou_ViewModel.GetList_T000_T040 Then

                ' The grid is bound to the view model's list instance. The button handlers later
                ' rebind this same instance to refresh the grid.
                GcSpreadGrid_明細.ItemsSource = _Cyokkou_ViewModel._lstT000_T040

            Else

                Throw New ApplicationException("設計書明細を読み込みできませんでした。")

            End If

            _myFilelog.Append((Timer - sngTimer).ToString("0.0000") & "秒 lstT000_040　読み込み時間", EventLogEntryType.Information, SkEventId.Link_Insatu_Layout_Load)
            Trace.WriteLine((Timer - sngTimer).ToString("0.0000") & "秒 lstT000_040　読み込み時間")

            sngTimer = Timer

            If _Cyokkou_ViewModel.GetTree_T000_T040_2 Then

                ' Binds the children of the top node, so the top node itself is not shown as an
                ' item.
                ExTreeView_階層.ItemsSource = _Cyokkou_ViewModel.TreeViewModel_Top.Children

            Else

                Throw New ApplicationException("設計書階層を読み込みできませんでした。")

            End If

            _myFilelog.Append((Timer - sngTimer).ToString("0.0000") & "秒 tvmT000_040　読み込み時間", EventLogEntryType.Information, SkEventId.Link_Insatu_Layout_Goto)
            Trace.WriteLine((Timer - sngTimer).ToString("0.0000") & "秒 tvmT000_040　読み込み時間")

            '単位
            Dim cmbT040_A014_単位 As New GrapeCity.Windows.SpreadGrid.ComboBoxCellType

            ' Supplies the list of units shown in the unit column's combo cells.
            Dim _単位Model As New ViewModel_その他

            cmbT040_A014_単位.ItemsSource = _単位Model.getlst単位
            ' The drop-down button is hidden and the cell is editable, so users type a unit or
            ' pick one. The value is written back to the source when the cell loses focus.
            cmbT040_A014_単位.DropDownButtonVisibility = GrapeCity.Windows.SpreadGrid.CellButtonVisibility.Never
            cmbT040_A014_単位.IsEditable = True
            cmbT040_A014_単位.UpdateSourceTrigger = GrapeCity.Windows.SpreadGrid.SpreadUpdateSourceTrigger.LostFocus

            ' Looks up the column by its key, which must match the key in the grid's column
            ' definition.
            GcSpreadGrid_明細.Columns("T040_A014_単位").CellType = cmbT040_A014_単位


        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

            IsEnabled = False

        End Try
    End Sub

    Private Sub Cyokkou_View_Unloaded(sender As Object, e As RoutedEventArgs)

        Try

            ' Tells subscribers that the window has been unloaded. This is the only place 閉じる is
            ' raised.
            RaiseEvent 閉じる(Me, New EventArgs)

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try
    End Sub

    Private Sub ExTreeView_階層_SelectedItemChanged(sender As Object, e As RoutedPropertyChangedEventArgs(Of Object))
    End Sub

    Private Sub RibbonButton1_Click(sender As Object, e As RoutedEventArgs)

    End Sub

    '2020/02/04
    Private Sub RibbonButton_基本入力_Click(sender As Object, e As RoutedEventArgs)

        ' Both lists are cached application-wide. The view model is asked to fetch a list only
        ' when its cached copy holds no rows.
        Dim _lst_tankasyurui As List(Of Row_TankaSyurui) = TryCast(Application.Current.Properties("lst_tankasyurui"), List(Of Row_TankaSyurui))
        Dim _lst_tankaname As List(Of Row_TankaName) = TryCast(Application.Current.Properties("lst_tankaname"), List(Of Row_TankaName))

        Dim tanka_model As New ViewModel_Tanka

        ' This handler has no Try block, so these ApplicationExceptions are not passed to the
        ' three loggers.
        If _lst_tankasyurui.Count < 1 Then

            If tanka_model.GetList_TankaSyurui = False Then

                Throw New ApplicationException("単価の種類一覧を正しく取得できませんでした。 処理を中断します。")

            End If

        End If

        If _lst_tankaname.Count < 1 Then

            If tanka_model.GetList_TankaName = False Then

                Throw New ApplicationException("単価名の一覧を正しく取得できませんでした。 処理を中断します。")

            End If

        End If



    End Sub

    '2020/01/29
    Private Sub RibbonButton_印刷_Click(sender As Object, e As RoutedEventArgs)

        ' Creates a new H2_Insatu on every click and passes it nothing from this window.
        Dim innsatu = New H2_Insatu
        innsatu.kaishi()

    End Sub

    Private Sub RibbonButton_保存_Click(sender As Object, e As RoutedEventArgs)

    End Sub

    '2020/02/09
    Private Sub RibbonButton_内訳表計上_Click(sender As Object, e As RoutedEventArgs)

        '内訳 削除
        Dim lngL000_設計書No = _Cyokkou_ViewModel._L000_設計No
        Dim lngL001_積算No = 0
        Dim lngL003_内訳No = 10482



        ' Builds the composite key by padding both numbers to ten digits and joining them with a
        ' carriage return. For example, 0 and 10482 give "0000000000" & vbCr & "0000010482".
        Dim sbk = lngL001_積算No.ToString(New String("0", 10)) & vbCr & lngL003_内訳No.ToString(New String("0", 10))
        ' Each dictionary maps that key to a row position in its own table. An absent key makes
        ' the indexer throw, and this handler has no catch.
        Dim index = _Cyokkou_ViewModel._dicIndex_T000_L001_L002(sbk)
        ' DataRow.Delete marks the row as deleted, or removes it outright if it was added and
        ' never accepted. The position dictionaries are not rebuilt here.
        _Cyokkou_ViewModel._dsSekkeisyo.T000(index).Delete()
        index = _Cyokkou_ViewModel._dicIndex_T040_L001_L002(sbk)
        _Cyokkou_ViewModel._dsSekkeisyo.T040(index).Delete()

        'データセットは更新済み
        'ウィンドウを更新する
        'フィルター
        'ソート
        GcSpreadGrid_明細.ItemsSource = Nothing
        ' Setting ItemsSource to Nothing first makes this a real change, so the grid rebuilds its
        ' rows from the list.
        GcSpreadGrid_明細.ItemsSource = _Cyokkou_ViewModel._lstT000_T040

        MessageBox.Show("Delete=" & lngL003_内訳No.ToString)

    End Sub

    '2020/02/03
    Private Sub RibbonButton_基礎単価計上_Click(sender As Object, e As RoutedEventArgs)

        'Select_View
        Dim select_view = New Select_View_xaml_基礎単価() With {.ViewModel = New Select_ViewModel_Data_基礎単価(Me._intDataSet_Sekkeisyo_No)}

        'add ViewModel
        Dim kisotanka_model As New ViewModel_KisoTanka(Me._intDataSet_Sekkeisyo_No)

        '追加項目 初期化
        '共通
        Dim L000_設計書No As Integer = _Cyokkou_ViewModel._L000_設計No
        Dim L001_積算No As Integer = 0
        Dim L002_内訳No As Integer = 0
        Dim L003_詳細No As Integer = 0
        ' New rows go under the parent of the last row in list order. This needs _lstT000_T040 to
        ' hold at least one row; on an empty list, Count - 1 is -1 and indexing throws.
        Dim L004_設計書階層親No As Integer = _Cyokkou_ViewModel._lstT000_T040(_Cyokkou_ViewModel._lstT000_T040.Count - 1).T000_L004_設計書階層親No
        Dim L005_実行予算書階層No As Integer = 0
        Dim _単価種類A001_コード As String

        Dim L002_int As Integer = 0
        Dim L003_int As Integer = 0

        ' Uses the same ten-digit, carriage-return key format as the delete button, built from the
        ' estimate number and the parent number.
        Dim sbk = L001_積算No.ToString(New String("0", 10)) & vbCr & L004_設計書階層親No.ToString(New String("0", 10))
        If _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003.ContainsKey(sbk) Then

            Dim table As SortedDictionary(Of String, Integer) = _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003(sbk)

            ' SortedDictionary returns the keys in string order, so L003_int ends as the last key
            ' parsed. That is the highest number only when all keys have the same width; a key
            ' TryParse cannot read resets it to 0. For example, keys "0000000002" and "0000000005"
            ' give 5, and the new detail number becomes 6. With no entry for the parent, it stays
            ' 0 and becomes 1.
            For Each row In table.Keys

                Integer.TryParse(row, L003_int)

            Next

        Else

            '内訳データ無し

        End If

        'コード指定
        L003_int += 1

        'string A001_コード指定

        _単価種類A001_コード = InputBox("A001指定", "A001指定", "D081010200000000000000")

        ' These fixed values are passed unchanged for every row this button adds. Only the detail
        ' number and the code entered by the user vary.
        Dim 単価種類A003_コード As String = "D"
        Dim 補正処理 As String = "0"
        Dim 行区分 As String = "K"
        ' Date.Parse reads the literal using the current culture's date format.
        Dim 価格決定 As Date = Date.Parse("2014/04/01")
        Dim 種類 As Integer = 0
        Dim 内訳 As Integer = 0
        Dim 単価 As Decimal = 0

        ' Returns True when the row was added. Only then is the grid rebound and the new code
        ' confirmed.
        If kisotanka_model.AddNew_KisoTanka(L000_設計書No, L001_積算No, L002_内訳No, L003_int, L004_設計書階層親No, L005_実行予算書階層No, _単価種類A001_コード, 単価種類A003_コード, 補正処理, 行区分, 価格決定, 種類, 内訳, 単価) Then

            '画面表示の更新
            'フィルター
            'ソート
            GcSpreadGrid_明細.ItemsSource = Nothing
            GcSpreadGrid_明細.ItemsSource = _Cyokkou_ViewModel._lstT000_T040

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加しました。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        Else

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加できません。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)

        End If

    End Sub

    '2020/02/03
    Private Sub RibbonButton_損料単価計上_Click(sender As Object, e As RoutedEventArgs)

        'add ViewModel
        Dim SonryouTankaMosel As New ViewModel_SonryouTanka(Me._intDataSet_Sekkeisyo_No)

        '追加項目 初期化
        '共通
        Dim L000_設計書No As Integer = _Cyokkou_ViewModel._L000_設計No
        Dim L001_積算No As Integer = 0
        Dim L002_内訳No As Integer = 0
        Dim L003_詳細No As Integer = 0
        Dim L004_設計書階層親No As Integer = _Cyokkou_ViewModel._lstT000_T040(_Cyokkou_ViewModel._lstT000_T040.Count - 1).T000_L004_設計書階層親No
        Dim L005_実行予算書階層No As Integer = 0
        Dim _単価種類A001_コード As String

        Dim L002_int As Integer = 0
        Dim L003_int As Integer = 0

        Dim sbk = L001_積算No.ToString(New String("0", 10)) & vbCr & L004_設計書階層親No.ToString(New String("0", 10))
        If _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003.ContainsKey(sbk) Then

            Dim table As SortedDictionary(Of String, Integer) = _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003(sbk)

            For Each row In table.Keys

                Integer.TryParse(row, L003_int)

            Next

        Else

            '内訳データ無し

        End If

        'コード指定
        L003_int += 1

        'string A001_コード指定

        _単価種類A001_コード = InputBox("A001指定", "A001指定", "H0010100120030001")

        Dim 単価種類A003_コード As String = "H"
        Dim 補正処理 As String = "0"
        Dim 行区分 As String = "K"
        Dim 価格決定 As Date = Date.Parse("2014/04/01")
        Dim 種類 As Integer = 0
        Dim 内訳 As Integer = 0
        Dim 単価 As Decimal = 0

        ' On success the grid is rebound from the same list; on failure a message is shown and the
        ' grid is left as it was.
        If SonryouTankaMosel.AddNew_SonryouTanka(L000_設計書No, L001_積算No, L002_内訳No, L003_int, L004_設計書階層親No, L005_実行予算書階層No, _単価種類A001_コード, 単価種類A003_コード, 補正処理, 行区分, 価格決定, 種類, 内訳, 単価) Then

            '画面表示の更新
            'フィルター
            'ソート
            GcSpreadGrid_明細.ItemsSource = Nothing
            GcSpreadGrid_明細.ItemsSource = _Cyokkou_ViewModel._lstT000_T040

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加しました。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        Else

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加できません。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)

        End If

    End Sub

    '2020/02/10
    Private Sub RibbonButton_Get_Uchiwake_Click(sender As Object, e As RoutedEventArgs)

        Try

            ' Looks up the name data for a fixed design number and code, and shows the fields
            ' found.
            Dim tei_Get_UchiwakeMd As New ViewModel_Uchiwake()

            Dim L000_設計書No As Integer = 0
            Dim A001_コード As String = "A001"
            Dim _価格決定 As Date
            Dim _価格決定_String As String = "2014/04/01"
            _価格決定 = Date.Parse(_価格決定_String)

            ' The row comes from a new, free-standing T040 table. It serves only to carry the
            ' result and is never added to any data set.
            Dim dataRow As DataSet_Sekkeisyo.T040Row = New DataSet_Sekkeisyo.T040DataTable().NewT040Row
            Dim blnSuccess As Boolean

            ' Two levels of result: the return value says whether the lookup ran, and blnSuccess
            ' says whether data was found. Both negative paths show the same message.
            If tei_Get_UchiwakeMd.Get_Uchiwake_Meisyou(L000_設計書No, A001_コード, _価格決定, dataRow, blnSuccess) = True Then

                If blnSuccess = True Then

                    Dim strData As String

                    ' Typed data-set getters throw StrongTypingException when a column holds
                    ' DBNull, so each column is checked with its IsNull method first. A null
                    ' column is shown as a "無し" placeholder line.
                    If dataRow.IsA004_ユーザーIDNull = False Then
                        strData = dataRow.A004_ユーザーID
                    Else
                        strData = "A004_ユーザーID 無し"
                    End If

                    If dataRow.IsA011_名称Null = False Then
                        strData &= vbCr & dataRow.A011_名称
                    Else
                        strData &= vbCr & "A011_名称 無し"
                    End If

                    If dataRow.IsA012_規格Null = False Then
                        strData &= vbCr & dataRow.A012_規格
                    Else
                        strData &= vbCr & "A012_規格 無し"
                    End If

                    If dataRow.IsA013_備考Null = False Then
                        strData &= vbCr & dataRow.A013_備考
                    Else
                        strData &= vbCr & "A013_備考 無し"
                    End If

                    If dataRow.IsA014_単位Null = False Then
                        strData &= vbCr & dataRow.A014_単位
                    Else
                        strData &= vbCr & "A014_単位 無し"
                    End If


                    MessageBox.Show(strData, "確認", MessageBoxButton.OK, MessageBoxImage.Information)

                Else

                    MessageBox.Show("コード " & A001_コード & " の名称データがありません。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)
                End If

            Else

                MessageBox.Show("コード " & A001_コード & " の名称データがありません。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            End If


        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try

    End Sub

    '2020/02/26
    Private Sub RibbonButton_Get_KisoTanka_Click(sender As Object, e As RoutedEventArgs)

        Try

            '基礎単価
            Dim _価格決定 As Date
            Dim _価格決定_String As String = "2014/04/01"
            _価格決定 = Date.Parse(_価格決定_String)

            ' Get_KisoTanka receives only the data-set number passed to this constructor.
            Dim Cyokkou_ViewModel_KisoTanka As Cyokkou_ViewModel_KisoTanka = New Cyokkou_ViewModel_KisoTanka(_intDataSet_Sekkeisyo_No)

            Cyokkou_ViewModel_KisoTanka.Get_KisoTanka()

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try

    End Sub

    '2020/02/10
    Private Sub RibbonButton_Get_SonryouTanka_Click(sender As Object, e As RoutedEventArgs)

        Try

            '損料単価
            Dim tei_Get_SonryouTanka As New ViewModel_SonryouTanka

            Dim _価格決定 As Date
            Dim _価格決定_String As String = "2014/04/01"
            _価格決定 = Date.Parse(_価格決定_String)

            Dim dataRow As DataSet_Sekkeisyo.T040Row = New DataSet_Sekkeisyo.T040DataTable().NewT040Row

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try


    End Sub

    '2020/02/24
    Private Sub RibbonButton_上位_率掛け更新_Click(sender As Object, e As RoutedEventArgs)

        ' Changes the rate of one hierarchy row, re-accumulates the totals, and shows the amount
        ' of hierarchy row 10 before and after with the time taken.
        Try

            Dim 設計書No As Integer = _Cyokkou_ViewModel._L000_設計No

            Dim L002_階層ID As Integer

            ' CType throws InvalidCastException when the input is not numeric, which includes a
            ' cancelled box. The exception ends in the catch below.
            L002_階層ID = CType(InputBox("直工　L002指定", "L002指定", "10200"), Integer)

            Dim L002_計上率 As Decimal

            L002_計上率 = CType(InputBox("直工　大内訳　率", "率指定", "100"), Decimal)

            Dim dic_tani() As String
            Dim dblTimer As Double
            Dim meisyou_str As String
            Dim meisyou_str_length As Double
            Dim hidden_str As String

            Dim dsSekkeisyo As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), DataSet_Sekkeisyo)

            Dim beforData As Decimal
            ' The design and estimate numbers are taken from the first T040 row. FindBy returns
            ' Nothing when no row has that key, and reading C012_金額 from it then throws.
            beforData = dsSekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(dsSekkeisyo.T040(0).L000_設計書No, dsSekkeisyo.T040(0).L001_積算No, 10).C012_金額
            dblTimer = Timer
            ' Cleared before the rate changes and before Calc_Tumiage runs.
            _Cyokkou_ViewModel.Clear_DicIndex_T000_L001_Label()
            dsSekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(dsSekkeisyo.T040(0).L000_設計書No, dsSekkeisyo.T040(0).L001_積算No, L002_階層ID).S030_率掛処理_材料 = L002_計上率
            ' Recomputes the totals for the estimate number of the first row, so afterData
            ' reflects the new rate.
            _Cyokkou_ViewModel.Calc_Tumiage(dsSekkeisyo.T040(0).L001_積算No)
            meisyou_str = (Timer - dblTimer).ToString("0.0000") & "秒"
            meisyou_str_length = meisyou_str.Length

            Dim afterData As Decimal
            afterData = dsSekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(dsSekkeisyo.T040(0).L000_設計書No, dsSekkeisyo.T040(0).L001_積算No, 10).C012_金額

            ' Space(meisyou_str.Length) pads the first line so the two amounts line up. For
            ' example, "0.0123秒" is 8 characters, so the before line gets 8 leading spaces. "#,#0"
            ' adds group separators, so 1234567 shows as "1,234,567".
            MessageBox.Show("上位　率掛け更新" & vbCr & Space(meisyou_str.Length) & " 直工:" & beforData.ToString("#,#0") & vbCr & meisyou_str & " 直工:" & afterData.ToString("#,#0"), "確認", MessageBoxButton.OK, MessageBoxImage.Information)

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try

    End Sub

    '2020/02/24
    Private Sub RibbonButton_下位_数量更新_Click(sender As Object, e As RoutedEventArgs)

        ' Changes the quantity of one hierarchy row and shows the amount of hierarchy row 10
        ' before and after.
        Try

            Dim 設計書No As Integer = _Cyokkou_ViewModel._L000_設計No

            Dim L002_階層ID As Integer

            L002_階層ID = CType(InputBox("直工　L002指定", "L002指定", "10200"), Integer)

            Dim L002_数量 As Decimal

            L002_数量 = CType(InputBox("直工　数量指定", "指定指定", "1"), Decimal)

            Dim dic_tani() As String
            Dim dblTimer As Double
            Dim meisyou_str As String
            Dim meisyou_str_length As Double
            Dim hidden_str As String

            Dim dsSekkeisyo As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), DataSet_Sekkeisyo)

            Dim beforData As Decimal
            beforData = dsSekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(dsSekkeisyo.T040(0).L000_設計書No, dsSekkeisyo.T040(0).L001_積算No, 10).C012_金額
            dblTimer = Timer
            ' No Calc_Tumiage call follows. afterData differs from beforData only if something
            ' that reacts to the column change recomputes the amount.
            dsSekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(dsSekkeisyo.T040(0).L000_設計書No, dsSekkeisyo.T040(0).L001_積算No, L002_階層ID).C010_数量 = L002_数量
            meisyou_str = (Timer - dblTimer).ToString("0.0000") & "秒"
            meisyou_str_length = meisyou_str.Length

            Dim afterData As Decimal
            afterData = dsSekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(dsSekkeisyo.T040(0).L000_設計書No, dsSekkeisyo.T040(0).L001_積算No, 10).C012_金額

            MessageBox.Show("下位　数量更新" & vbCr & Space(meisyou_str.Length) & " 直工:" & beforData.ToString("#,#0") & vbCr & meisyou_str & " 直工:" & afterData.ToString("#,#0"), "確認", MessageBoxButton.OK, MessageBoxImage.Information)

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)

        End Try

    End Sub

    Private Sub RibbonButton_データ読み込み_Click(sender As Object, e As RoutedEventArgs)

        Dim db_query_type = "設計書読み込み"
        Dim connectionString = _Global_Variable.CS_Sekkeisyo
        Dim db_arg1 = 1
        Dim db_arg2 = 0
        Dim db_arg3 = 10

        Dim parameters As New Dictionary(Of String, Object)
        parameters.Add("種類", db_query_type)
        parameters.Add("connectionString", connectionString)
        parameters.Add("引数1", db_arg1)
        parameters.Add("引数2", db_arg2)
        parameters.Add("引数3", db_arg3)

        Dim dsSekkeisyo As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)

        Dim df As New DataManager()

        Dim row_T040 As New Row_T040

    End Sub

    '2020/02/14　数量　W002_1
    Private Sub RibbonButton_計算_Click(sender As Object, e As RoutedEventArgs)

        ' The formula text goes to ViewModel_Calc as typed, and no result is read back here.
        Dim Calc_model As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
        Calc_model.test(TextBox_計算式.Text)

    End Sub

    '2020/02/03
    Private Sub RibbonButton_DataTable_T040_更新_Click(sender As Object, e As RoutedEventArgs)

        Try

            Dim dataset_sekkeisyo As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), DataSet_Sekkeisyo)

            ' Writes fixed values into hierarchy row 10200 of the first row's estimate. The data
            ' set changes, but the grid is not rebound.
            Dim row_T040_1 = dataset_sekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(dataset_sekkeisyo.T040(0).L000_設計書No, dataset_sekkeisyo.T040(0).L001_積算No, 10200)

            ' The Single constant is widened when assigned to the column property.
            Const test = 50.0F

            row_T040_1.S030_率掛処理_材料 = test

            row_T040_1.A014_単位 = "かきく"


        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
        End Try

    End Sub

    '2020/02/03
    Private Sub RibbonButton_cltT000_T040_更新_Click(sender As Object, e As RoutedEventArgs)

        Try

            Dim dataset_sekkeisyo As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), DataSet_Sekkeisyo)

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
        End Try

    End Sub

    ''' <summary>
    ''' 確認
    '''  データセットの単位マスターから or スプレッドグリッドの単位一覧から（スプレッドグリッドに単位一覧を作成する）
    '''  単位を設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 読み込み時
    ''' SpreadGrid　を初期化
    '''  Columns	Count = 19	GrapeCity.Windows.SpreadGrid.SpreadColumnCollection
    '''     T040_A014_単位	GrapeCity.Windows.SpreadGrid.SpreadColumn
    '''       CellType	{GrapeCity.Windows.SpreadGrid.ComboBoxCellType}	GrapeCity.Windows.SpreadGrid.CellTypeBase
    '''         ItemsSource	    Foreachで単位一覧
    '''         DropDownButtonVisibility	GrapeCity.Windows.SpreadGrid.CellButtonVisibility.Never
    '''         IsEditable	True
    '''         UpdateSourceTrigger	GrapeCity.Windows.SpreadGrid.SpreadUpdateSourceTrigger.LostFocus
    ''' </remarks>
    Private Sub RibbonButton_確認_Click(sender As Object, e As RoutedEventArgs)

        Try

            '未登録の場合 
            If _Cyokkou_View_Tani Is Nothing Then
                ' Created on the first click and kept in the field, so later clicks reuse the same
                ' instance.
                _Cyokkou_View_Tani = New Cyokkou_View_単位()

            End If

            ' ShowDialog returns a nullable Boolean. A Nothing result goes to the Else branch,
            ' like False.
            Dim _b As Boolean? = _Cyokkou_View_Tani.ShowDialog()

            If _b Then

            Else

            End If

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, SkEventId.一般例外)
        End Try
    End Sub

    Private Sub GcSpreadGrid_明細_CellBeginEdit(sender As Object, e As SpreadCellBeginEditEventArgs) Handles GcSpreadGrid_明細.CellBeginEdit
        ' True only between the start and the end of a cell edit, so these two handlers must stay
        ' paired for the view model to read a correct value.
        _Cyokkou_ViewModel._blnSpreadGrid_Edit = True

    End Sub

    Private Sub GcSpreadGrid_明細_CellEditEnded(sender As Object, e As SpreadCellEditEndedEventArgs) Handles GcSpreadGrid_明細.CellEditEnded
        _Cyokkou_ViewModel._blnSpreadGrid_Edit = False

    End Sub

    Private Sub RibbonButton_開く_Click(sender As Object, e As RoutedEventArgs)

        ' The window raises the event and leaves the opening to subscribers.
        RaiseEvent 開く(Me, New EventArgs)

    End Sub

    Private Sub RibbonButton_閉じる_Click(sender As Object, e As RoutedEventArgs)
        ' Closes through the Closing handler, so the view model can still cancel.
        Close()

    End Sub

    Private Sub RibbonButton_終了_Click(sender As Object, e As RoutedEventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Nothing in this class handles these events. 開く is raised by the open button and 閉じる by
    ''' Unloaded.
    ''' </summary>
    Public Event 開く(sender As Object, e As EventArgs)
    Public Event 閉じる(sender As Object, e As EventArgs)

    Private Sub RibbonButton_単価表計上_Click(sender As Object, e As RoutedEventArgs)

        'add ViewModel
        Dim Tankahyou_Model As New ViewModel_Tankahyou(Me._intDataSet_Sekkeisyo_No)

        '追加項目 初期化
        '共通
        Dim L000_設計書No As Integer = _Cyokkou_ViewModel._L000_設計No
        Dim L001_積算No As Integer = 0
        Dim L002_内訳No As Integer = 0
        Dim L003_詳細No As Integer = 0
        Dim L004_設計書階層親No As Integer = _Cyokkou_ViewModel._lstT000_T040(_Cyokkou_ViewModel._lstT000_T040.Count - 1).T000_L004_設計書階層親No
        Dim L005_実行予算書階層No As Integer = 0
        Dim _単価種類A001_コード As String

        Dim L002_int As Integer = 0
        Dim L003_int As Integer = 0

        Dim sbk = L001_積算No.ToString(New String("0", 10)) & vbCr & L004_設計書階層親No.ToString(New String("0", 10))
        If _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003.ContainsKey(sbk) Then

            Dim table As SortedDictionary(Of String, Integer) = _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003(sbk)

            For Each row In table.Keys

                Integer.TryParse(row, L003_int)

            Next

        Else

            '内訳データ無し

        End If

        'コード指定
        L003_int += 1

        'string A001_コード指定

        _単価種類A001_コード = InputBox("A001指定", "A001指定", "B0K00005-250010-02")

        Dim 単価種類A003_コード As String = "B"
        Dim 補正処理 As String = "0"
        Dim 行区分 As String = "K"
        Dim 価格決定 As Date = Date.Parse("2014/04/01")
        Dim 単価 As Decimal = 0

        ' On success the grid is rebound and the code is confirmed; otherwise only a message is
        ' shown.
        If Tankahyou_Model.AddNew_Tankahyou(L000_設計書No, L001_積算No, L002_内訳No, L003_int, L004_設計書階層親No, L005_実行予算書階層No, _単価種類A001_コード, 単価種類A003_コード, 補正処理, 行区分, 価格決定, 単価) Then

            '画面表示の更新
            'フィルター
            'ソート
            GcSpreadGrid_明細.ItemsSource = Nothing
            GcSpreadGrid_明細.ItemsSource = _Cyokkou_ViewModel._lstT000_T040

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加しました。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        Else

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加できません。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)

        End If

    End Sub

    Private Sub RibbonButton_機械運転計上_Click(sender As Object, e As RoutedEventArgs)
        'add ViewModel
        Dim KikaiUnten_Model As New ViewModel_KikaiUnten(Me._intDataSet_Sekkeisyo_No)

        '追加項目 初期化
        '共通
        Dim L000_設計書No As Integer = _Cyokkou_ViewModel._L000_設計No
        Dim L001_積算No As Integer = 0
        Dim L002_内訳No As Integer = 0
        Dim L003_詳細No As Integer = 0
        Dim L004_設計書階層親No As Integer = _Cyokkou_ViewModel._lstT000_T040(_Cyokkou_ViewModel._lstT000_T040.Count - 1).T000_L004_設計書階層親No
        Dim L005_実行予算書階層No As Integer = 0
        Dim _単価種類A001_コード As String

        Dim L002_int As Integer = 0
        Dim L003_int As Integer = 0

        Dim sbk = L001_積算No.ToString(New String("0", 10)) & vbCr & L004_設計書階層親No.ToString(New String("0", 10))
        If _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003.ContainsKey(sbk) Then

            Dim table As SortedDictionary(Of String, Integer) = _Cyokkou_ViewModel._dicL002_T000_L001_L004_L003(sbk)

            For Each row In table.Keys

                Integer.TryParse(row, L003_int)

            Next

        Else

            '内訳データ無し

        End If

        'コード指定
        L003_int += 1

        'string A001_コード指定

        _単価種類A001_コード = InputBox("A001指定", "A001指定", "J0K010100120030001001U")

        Dim 単価種類A003_コード As String = "J"
        Dim 補正処理 As String = "0"
        Dim 行区分 As String = "K"
        Dim 価格決定 As Date = Date.Parse("2014/04/01")
        Dim 単価 As Decimal = 0

        ' A True result rebinds the grid from _lstT000_T040 so the added row appears.
        If KikaiUnten_Model.AddNew_KikaiUnten(L000_設計書No, L001_積算No, L002_内訳No, L003_int, L004_設計書階層親No, L005_実行予算書階層No, _単価種類A001_コード, 単価種類A003_コード, 補正処理, 行区分, 価格決定, 単価) Then

            '画面表示の更新
            'フィルター
            'ソート
            GcSpreadGrid_明細.ItemsSource = Nothing
            GcSpreadGrid_明細.ItemsSource = _Cyokkou_ViewModel._lstT000_T040

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加しました。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        Else

            MessageBox.Show("コード " & _単価種類A001_コード & " の明細を追加できません。", "確認", MessageBoxButton.OK, MessageBoxImage.Exclamation)

        End If

    End Sub

    Private Sub GcSpreadGrid_明細_SelectionChanged(sender As Object, e As EventArgs) Handles GcSpreadGrid_明細.SelectionChanged

        Dim row_T000_040 As Row_T000_T040

        ' TryCast gives Nothing when no row is selected or the item is another type. That Nothing
        ' is passed on unchanged.
        row_T000_040 = TryCast(GcSpreadGrid_明細.SelectedItem, Row_T000_T040)

        Try

            ' Selection can change while Loaded is binding the grid, before the tree exists, and
            ' after the parameterless constructor no view model exists at all, so both are checked
            ' first.
            If _Cyokkou_ViewModel IsNot Nothing Then

                If _Cyokkou_ViewModel.TreeViewModel_Top IsNot Nothing Then

                    ' Expands the tree to the node matching the selected grid row, keeping the two
                    ' views in step.
                    _Cyokkou_ViewModel.TreeViewModel_Top.ExpendByRowT000T040(row_T000_040)

                End If

            End If

        Catch ex As Exception

            ' Unlike the other handlers, this one shows errors directly and does not write them to
            ' the logs.
            MessageBox.Show(ex.Message)

        End Try

    End Sub

End Class
