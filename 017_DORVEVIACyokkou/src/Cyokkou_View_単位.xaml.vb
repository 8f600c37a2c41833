' Shows unit rows in two spreadsheet grids that are both bound to one list held by a view model.
' The constructor takes three loggers and a shared settings object from the application's property
' bag, then creates the view model. Initialized adjusts the title by program mode, and Loaded
' binds the grids when the view model's fetch succeeds. A failure in either of these is logged to
' the event log, the file log and an on-screen message, and the window is disabled;
' ContentRendered then closes a disabled window, and Closing returns early for it. The buttons
' write into row index 10 through either the dataset table or the bound list, refresh one grid's
' cell values, or hide the window.
Imports GrapeCity.Windows.SpreadGrid
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Windows

Public Class Cyokkou_View_単位

    ' 変数宣言
    Private _myEventlog As FenleTra.Common.SkLog.SKEventLog       '  イベントログ用
    Private _myFilelog As FenleTra.Common.SkLog.SKFileLog         '  ファイルログ用
    Private _myMessagelog As FenleTra.Common.SkLog.SKMessageLog   '  メッセージログ用
    ''' <summary>
    ''' Shared settings object; Initialized reads its Program_Mode to choose the title.
    ''' </summary>
    Private _Global_Variable As DalvoNor.Model.Global_Variable
    ''' <summary>
    ''' View model whose list feeds both grids and whose row at index 10 the button handlers change.
    ''' </summary>
    Private _Cyokkou_ViewModel_Tani As Cyokkou_ViewModel_Tani

    '**********************************************************************
    ' 処　理　概　要：コンストラクタ
    ' 戻　　り　　値：なし
    ' 引　　数　　　：なし
    ' 処理概要説明　：コンポーネントの初期化、各サービスの初期設定
    '**********************************************************************
    Public Sub New()

        ' TryCast gives Nothing when a key is absent or holds another type, and every catch block
        ' in this class calls these three loggers.
        _myEventlog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
        _myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
        _myMessagelog = TryCast(Application.Current.Properties("messagelog"), FenleTra.Common.SkLog.SKMessageLog)

        ' Set before InitializeComponent, because the Initialized handler reads it and may be
        ' raised while the markup loads.
        _Global_Variable = TryCast(Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

        ' Created before InitializeComponent so it exists before any load handler uses it.
        _Cyokkou_ViewModel_Tani = New Cyokkou_ViewModel_Tani

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

    '**********************************************************************
    ' 処　理　概　要：画面クローズ前処理
    ' 戻　　り　　値：なし
    ' 引　　数　　　：
    ' 　　第１引数：(IN)　object　　：イベントトリガーオブジェクト
    ' 　　第２引数：(IN)　eventArgs ：イベントオブジェクト
    ' 処理概要説明　：画面を終了する。
    '**********************************************************************
    Private Sub Cyokkou_View_単位_Closing(sender As Object, e As CancelEventArgs)

        Try

            ' A window disabled by a failed Initialized or Loaded leaves here without further
            ' checks.
            If Not Me.IsEnabled Then Exit Sub

            If Me.DialogResult Is Nothing Then

            End If

        Catch ex As Exception
            ' Every handler reports a failure the same three ways, each at Warning level with id
            ' 1.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    '**********************************************************************
    ' 処　理　概　要：画面再表示処理
    ' 戻　　り　　値：なし
    ' 引　　数　　　：
    ' 　　第１引数：(IN)　object　　：イベントトリガーオブジェクト
    ' 　　第２引数：(IN)　eventArgs ：イベントオブジェクト
    ' 処理概要説明　：無効な画面を閉じる
    '**********************************************************************
    Private Sub Cyokkou_View_単位_ContentRendered(sender As Object, e As EventArgs)

        Try

            ' ContentRendered follows Loaded, so a window disabled during setup closes as soon as
            ' it first renders.
            If Not Me.IsEnabled Then Me.Close()

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    '**********************************************************************
    ' 処　理　概　要：初期処理
    ' 戻　　り　　値：なし
    ' 処理概要説明　：初期処理
    '**********************************************************************
    Private Sub Cyokkou_View_単位_Initialized(sender As Object, e As EventArgs)

        Try

            ' Program_Mode 1 appends a suffix to the current title; any other value leaves the
            ' title unchanged.
            Select Case _Global_Variable.Program_Mode

                Case 1  ' 社内モード

                    Me.Title += "（社内モード）"

                Case Else

                    Dim attrs2 = CType(System.Attribute.GetCustomAttribute(System.Reflection.Assembly.GetExecutingAssembly(),
                                        GetType(System.Reflection.AssemblyCompanyAttribute)),
                                        System.Reflection.AssemblyCompanyAttribute)

            End Select

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            ' Disabling the window tells ContentRendered to close it and Closing to skip its
            ' checks.
            Me.IsEnabled = False

        End Try

    End Sub

    '**********************************************************************
    ' 処　理　概　要：初期処理
    ' 戻　　り　　値：なし
    ' 処理概要説明　：初期処理
    '**********************************************************************
    Private Sub Cyokkou_View_単位_Loaded(sender As Object, e As RoutedEventArgs)

        Try

            ' The grids are bound only when GetList_T410 returns True; on False this handler
            ' leaves them as they are.
            If _Cyokkou_ViewModel_Tani.GetList_T410 Then

                ' Both grids receive the same list reference, so they show the same row objects.
                GcSpreadGrid1.ItemsSource = _Cyokkou_ViewModel_Tani._lstT410
                GcSpreadGrid2.ItemsSource = _Cyokkou_ViewModel_Tani._lstT410

            End If


        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Me.IsEnabled = False

        End Try

    End Sub

    '**********************************************************************
    ' 処　理　概　要：アンロード処理
    ' 戻　　り　　値：なし
    ' 引　　数　　　：
    ' 　　第１引数：(IN)　object　　：イベントトリガーオブジェクト
    ' 　　第２引数：(IN)　eventArgs ：イベントオブジェクト
    '**********************************************************************
    Private Sub Cyokkou_View_単位_Unloaded(sender As Object, e As RoutedEventArgs)

    End Sub

    '****************************************************************
    ' 機能：ボタン押下処理
    '****************************************************************
    Private Sub Button1_Click(sender As Object, e As RoutedEventArgs)

        Try

            ' The flag is set only around the dataset write and cleared afterwards, in the catch
            ' as well, so this handler never leaves it True.
            _Cyokkou_ViewModel_Tani._blnT410_Action = True

            ' Index 10 is the eleventh row; a table with fewer rows throws, and the message goes
            ' to the three logs.
            _Cyokkou_ViewModel_Tani._dsSonota.T410(10).A010_単位 = "かきく"

            _Cyokkou_ViewModel_Tani._blnT410_Action = False


        Catch ex As Exception
            _Cyokkou_ViewModel_Tani._blnT410_Action = False
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    '****************************************************************
    ' 機能：ボタン押下処理
    '****************************************************************
    Private Sub Button2_Click(sender As Object, e As RoutedEventArgs)

        Try


            ' Writes the same row position through the bound list rather than the dataset table,
            ' and leaves the flag unchanged.
            _Cyokkou_ViewModel_Tani._lstT410(10).A010_単位 = "あいう"

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    '****************************************************************
    ' 機能：ボタン押下処理
    '****************************************************************
    Private Sub Button3_Click(sender As Object, e As RoutedEventArgs)

        Try

            ' Only the first grid has its cell values refreshed; the second grid is not refreshed
            ' here.
            Me.GcSpreadGrid1.RefreshCellValue()

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    '****************************************************************
    ' 機能：ボタン押下処理
    '****************************************************************
    Private Sub Button4_Click(sender As Object, e As RoutedEventArgs)

        Try

            ' Hiding keeps the window and its view model alive and, unlike Close, does not raise
            ' Closing.
            Me.Hide()

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

End Class
