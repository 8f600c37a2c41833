' Loads the search and replacement pairs stored in H2.IMDic.txt beside the running assembly, shows
' them as editable H2_誤認識辞書 rows in a spread grid, and writes them back to the same file when the
' user confirms. On Loaded the file is parsed, ss定義 builds the columns by reflection, 色指定 sets the
' colours and the log file, and a deferred dispatcher call merges the caller's str置換元/str置換先 pair
' and binds the list. The grid event handlers convert search strings to full-width upper case,
' reject duplicates, and put the placeholder 文字未入力 into empty replacements, which 編集データ保存 refuses
' when saving. The OK button, the Cancel button and the Closing handler share _blnCloseF, so a
' window closed by a button is not asked again whether to save.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Reflection
Imports System.ComponentModel
Imports FenleTra
Imports System.Windows.Markup
Imports System.Windows
Imports System.Windows.Input
Imports DalvoNor.Model
Imports System.Windows.Threading
Imports GrapeCity.Windows.SpreadGrid
Imports System.Xaml
Imports Microsoft.Web.WebView2.Core
Imports System.Windows.Media
Imports DalvoNor.Model.画像PDFConv
Imports FenleTra.WPF
Imports FenleTra.WPF.Windows.SpreadGrid

Partial Public Class View_誤認識辞書保守
    Implements IDisposable

    ''' <summary>
    ''' Read in Loaded and passed to set誤認識辞書_システム, so it must be set before the window loads.
    ''' </summary>
    Property str発注者 As String = ""
    ''' <summary>
    ''' Optional search string from the caller. Loaded converts it to full-width upper case, so
    ''' "ab1" becomes "ＡＢ１", and merges it into the list together with str置換先 only when both are
    ''' non-blank.
    ''' </summary>
    Property str置換元 As String = ""
    ''' <summary>
    ''' Replacement for str置換元. It overwrites an existing entry only if the user accepts the
    ''' overwrite prompt; with no matching key it becomes a new appended row.
    ''' </summary>
    Property str置換先 As String = ""

    ''' <summary>
    ''' Its target file and encoding are set in 色指定, and exceptions caught in 編集データ保存 are appended
    ''' here.
    ''' </summary>
    Dim _myfilelog As New FenleTra.Common.SkLog.SKFileLog
    Dim _skData As New FenleTra.Common.ObraNex.DalviLin
    Dim _skMath As New FenleTra.Common.ObraNex.ObraNex
    Dim _skFile As New FenleTra.Common.SkFile.SkFile
    Dim Global_Variable1 As New DalvoNor.Model.Global_Variable
    Dim _strBackgroundColor_Label As String = ""
    Dim _strForegroundColor_Label = ""
    Dim _strBackgroundColor_WindowBase As String = ""
    Dim _strBackgroundColor_WindowButtonPannel As String = ""
    Dim _strBackgroundColor_基本入力Base As String = ""
    Dim _strForegroundColor_WindowBase = ""
    Dim _strBackgroundColor_説明 As String = ""
    Dim _strBackgroundColor_データ_編集可 As String = ""
    Dim _strBackgroundColor_データ_編集不可 = ""
    Dim _strBackgroundColor_NormalTabItem As String = ""
    Dim _strBackgroundColor_SelectedTabItem As String = ""
    Dim _strForegroundColor_SelectedTabItem = ""
    Dim _strBackgroundColor_DatagridHeader As String = ""
    Dim _dic誤認識辞書 As Dictionary(Of String, Object)
    ''' <summary>
    ''' True once a button or the Closing dialog has decided how the window closes, so the Closing
    ''' handler returns without asking again.
    ''' </summary>
    Dim _blnCloseF = False
    Private disposedValue As Boolean

    Private Sub View_誤認識辞書保守_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' The same instance also reads the dictionary file below.
        Dim objCef = New set帳票定義
        Dim dic誤認識辞書 As New Dictionary(Of String, String)
        dic誤認識辞書 = objCef.set誤認識辞書_システム(str発注者)

        Label_説明.Content = "検索する文字列：置換対象の文字列を登録します。重複して登録できません。" & vbCrLf &
                                  "                置換対象文字列は登録時に全て「全角」「大文字」に自動変換されます。" & vbCrLf &
                                  "置換後の文字列：置き換える文字列を登録します。空白にするときはスペースを入力します。" & vbCrLf &
                                  "注意：置換は上から順に実行されます。１行目で　A->B　２行目で　B->C　としたとき、結果" & vbCrLf &
                                  "      はA->Cとなります。" & vbCrLf &
                                  "注意：SJ00L1　を　SJ0011にしたいとき、L->1と登録すると、設計書中のLは全て1に置換され" & vbCrLf &
                                  "      ます。このようなケースでは　SJ00L1->SJ0011　と登録します。"

        '------ファイルから誤認識辞書を読込む------
        Dim nested_dic誤認識辞書ファイル As String = IO.Path.Combine(Path.GetDirectoryName([Assembly].GetExecutingAssembly().Location), "H2.IMDic.txt")
        Dim strCurrentLicense As String = ""
        Dim dic誤認識辞書_ファイル As New Dictionary(Of String, String)
        ' The result is a Dictionary keyed by search string, so each key appears in it at most
        ' once.
        dic誤認識辞書_ファイル = objCef.set誤認識辞書読込_FromFile(nested_dic誤認識辞書ファイル, dic誤認識辞書_ファイル, strCurrentLicense)
        ' Converted the same way CellEditEnded converts typed keys, so the duplicate check in the
        ' deferred block compares like with like. Whitespace-only input becomes "", which skips
        ' the merge.
        If Not String.IsNullOrWhiteSpace(str置換元) Then
            str置換元 = StrConv(StrConv(str置換元, VbStrConv.Wide), VbStrConv.Uppercase)
        Else
            str置換元 = ""
        End If
        Dim list誤認識辞書 As New List(Of 画像PDFConv.H2_誤認識辞書)
        For Each itmix In dic誤認識辞書_ファイル
            ' Blank keys are dropped so they never become grid rows.
            If String.IsNullOrWhiteSpace(itmix.Key) Then
                Continue For
            End If
            Dim objH2誤認識 As New 画像PDFConv.H2_誤認識辞書
            objH2誤認識.誤認識文字列 = itmix.Key
            ' Stored values have the form replacement[:]condition. Split with a string delimiter
            ' splits on the whole "[:]" text, so "Ｃ[:]abc" gives 置換文字列 "Ｃ" and 置換条件 "abc". A value
            ' without the marker fills only 置換文字列.
            objH2誤認識.置換文字列 = Split(itmix.Value, "[:]")(0)
            If Split(itmix.Value, "[:]").Count > 1 Then
                objH2誤認識.置換条件 = Split(itmix.Value, "[:]")(1)
            End If
            list誤認識辞書.Add(objH2誤認識)
        Next
        GcSpreadGrid_置換辞書保守.ColumnCount = 3
        ' ss定義 resets the grid and sets the column count from the getters of H2_誤認識辞書. The count
        ' of 3 set just above remains only when ss定義 returns early.
        ss定義()

        色指定()
        ' This runs after Loaded returns, once the dispatcher is idle. The focus steps at the end
        ' of this block therefore run after ItemsSource is set.
        Me.Dispatcher.BeginInvoke(New Action(
        Sub()
            ' A merge needs both values non-blank. Existing keys are trimmed before the
            ' comparison, while str置換元 is compared in the form produced above.
            If Not String.IsNullOrWhiteSpace(str置換元) AndAlso Not String.IsNullOrWhiteSpace(str置換先) Then
                '既に同じ登録がないか調べる
                Dim blnF = False
                For Each objH2 In list誤認識辞書

                    If objH2.誤認識文字列.Trim = str置換元 Then
                        If objH2.置換文字列.Trim <> str置換先.Trim Then
                            ' Declining keeps the stored replacement. Either way the key counts as
                            ' found, so no second row is added for it.
                            If MessageBox.Show($"置換元キーワード[{str置換元}]は既に登録されています。上書きしますか？" & vbCrLf &
                                               $"現在［{objH2.置換文字列.Trim}］変更後[{str置換先.Trim}]", "登録確認", MessageBoxButton.YesNo) = MessageBoxResult.Yes Then
                                objH2.置換文字列 = str置換先
                            End If
                        End If
                        blnF = True
                    End If
                Next
                If blnF = False Then
                    Dim objH2 As New 画像PDFConv.H2_誤認識辞書
                    objH2.誤認識文字列 = str置換元
                    objH2.置換文字列 = str置換先
                    list誤認識辞書.Add(objH2)
                End If

            End If

            '誤認識辞書をDatagridにセット
            GcSpreadGrid_置換辞書保守.ItemsSource = list誤認識辞書
            ' Refreshing after the rebind makes the cells show the list's current values,
            ' including a merged or overwritten row.
            GcSpreadGrid_置換辞書保守.RefreshCellValue()

            ' RowCount is read after binding, so intIndex - 1 is the last row. Focus, ShowRow,
            ' ActiveCellPosition and Select all use that row, which puts the caret in its search
            ' column in edit mode.
            Dim intIndex = GcSpreadGrid_置換辞書保守.RowCount

            'フォーカスを表示中の最後の行へ
            GcSpreadGrid_置換辞書保守.Focus()
            GcSpreadGrid_置換辞書保守.ShowRow(intIndex - 1, VerticalPosition.Nearest)  '設定
            GcSpreadGrid_置換辞書保守.ActiveCellPosition = New GrapeCity.Windows.SpreadGrid.CellPosition(intIndex - 1, 0)
            GcSpreadGrid_置換辞書保守.BeginEdit()  'F2編集モード
            GcSpreadGrid_置換辞書保守.Select(New GrapeCity.Windows.SpreadGrid.CellRange(intIndex - 1, 0, 1, 1), GrapeCity.Windows.SpreadGrid.SelectionType.Add)
        End Sub), DispatcherPriority.SystemIdle)
    End Sub

    Private Sub ss定義()
        '--スプレッドシート設定--
        If GcSpreadGrid_置換辞書保守.Columns(0).Header <> "" Then
            Return
        End If
        Dim tpe As Type
        Dim tp As System.Reflection.MemberInfo
        Dim fld As System.Reflection.MemberInfo()
        tpe = GetType(画像PDFConv.H2_誤認識辞書)
        ' GetMembers returns methods as well as properties. Only the property getters named get_X
        ' are used below, and each one gives a column bound to X.
        fld = tpe.GetMembers(System.Reflection.BindingFlags.Public Or
                         System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Static Or
                         System.Reflection.BindingFlags.DeclaredOnly)
        Dim intCount As Integer = 0
        ' Reset clears earlier grid settings before the columns are added one at a time.
        GcSpreadGrid_置換辞書保守.Reset()
        GcSpreadGrid_置換辞書保守.AutoGenerateColumns = False
        'スプレッドシートを手動編集不可
        GcSpreadGrid_置換辞書保守.CanUserDragFill = False  'ドラッグフィル は使用不能へ = 手動編集不可
        GcSpreadGrid_置換辞書保守.RowDragMode = GrapeCity.Windows.SpreadGrid.DragMode.None '行の移動は使用不能へ
        ' Users may add new rows; RowCollectionChanged puts the placeholder into their replacement
        ' cell.
        GcSpreadGrid_置換辞書保守.CanUserAddRows = True

        Dim sty As Style

        ' The save and edit handlers read cells by index 0, 1 and 2 as search string, replacement
        ' and condition, so the getters have to come in that order.
        For Each tp In fld
            If Not tp.Name.Contains("get_") Then
                Continue For
            End If
            ' ColumnCount grows by one for each getter, so four getters end with ColumnCount 4.
            GcSpreadGrid_置換辞書保守.ColumnCount = intCount + 1

            Dim bdtp As New BindingDataField
            Dim bind1 As New System.Windows.Data.Binding

            bind1.Path = New PropertyPath(Replace(tp.Name, "get_", ""))
            ' TwoWay writes cell edits back into the H2_誤認識辞書 objects of the bound list.
            bind1.Mode = System.Windows.Data.BindingMode.TwoWay
            bdtp.Binding = bind1
            GcSpreadGrid_置換辞書保守.Columns(intCount).DataField = bdtp
            GcSpreadGrid_置換辞書保守.Columns(intCount).Name = Replace(tp.Name, "get_", "")
            GcSpreadGrid_置換辞書保守.Columns(intCount).Header = Replace(tp.Name, "get_", "")

            Dim ctp As New GrapeCity.Windows.SpreadGrid.GeneralCellType
            Dim ctpImg As New GrapeCity.Windows.SpreadGrid.ImageCellType
            Dim ctpTxt As New GrapeCity.Windows.SpreadGrid.TextCellType
            ctpTxt.Multiline = True
            ' By default a column is non-focusable and light yellow. The cases below make the
            ' known columns focusable and white.
            GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = False
            GcSpreadGrid_置換辞書保守.Columns(intCount).Background = New SolidColorBrush(Colors.LightYellow)
            GcSpreadGrid_置換辞書保守.Columns(intCount).CanUserSort = False '列ソート使用不可
            GcSpreadGrid_置換辞書保守.Columns(intCount).ShowSortIndicator = True '列ソートのインジケータ表示
            GcSpreadGrid_置換辞書保守.Columns(intCount).CanUserAutoFit = True
            GcSpreadGrid_置換辞書保守.Columns(intCount).CanUserResize = True
            GcSpreadGrid_置換辞書保守.Columns(intCount).CanUserFilter = False
            ' Set on every pass with the same value, so the cells always show as text boxes.
            GcSpreadGrid_置換辞書保守.EditModePermanent = True  '常にテキストボックス状態

            Select Case Replace(tp.Name, "get_", "")

                Case "誤認識文字列"
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Header = "検索する文字列"
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Width = 200
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).CellType = ctpTxt
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Background = New SolidColorBrush(Colors.White)
                Case "置換文字列"
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Header = "置換後の文字列"
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Width = 200
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).CellType = ctpTxt
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Background = New SolidColorBrush(Colors.White)
                Case "置換条件"
                    ' Width 0 hides the condition column, but its value stays bound and is still
                    ' saved through Cells(2).
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Width = 0
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).CellType = ctpTxt
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Background = New SolidColorBrush(Colors.White)
                Case "備考"
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Width = 0
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).CellType = ctpTxt
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Focusable = True
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Background = New SolidColorBrush(Colors.White)
                Case Else
                    ' Properties not named in the cases above also get width 0, so they stay
                    ' hidden.
                    GcSpreadGrid_置換辞書保守.Columns(intCount).Width = 0
            End Select
            intCount = intCount + 1
        Next

        'Width=0をシート上で不可視にする
        For idx = 0 To GcSpreadGrid_置換辞書保守.ColumnCount - 1
            ' Locking resize stops the user from dragging a hidden column open.
            If GcSpreadGrid_置換辞書保守.Columns(idx).Width = 0 Then
                GcSpreadGrid_置換辞書保守.Columns(idx).CanUserResize = False
            End If
        Next

        sty = New Style
        sty.Setters.Add(New Setter(FrameworkElement.HeightProperty, "Auto"))
    End Sub

    Private Sub 色指定()

        ' Weekday with Sunday first gives 1 to 7, so the log cycles through seven files. A
        ' Wednesday writes to CT4.log under the base directory, and the same file is reused the
        ' following week.
        _myfilelog.strLogFile = System.AppDomain.CurrentDomain.BaseDirectory & "\CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log"
        _myfilelog.textEncoding = System.Text.Encoding.GetEncoding("shift_jis")

        '色関連
        _strBackgroundColor_Label = Global_Variable1.BackgroundColor_Label
        _strBackgroundColor_NormalTabItem = Global_Variable1.BackgroundColor_NormalTabItem
        _strBackgroundColor_SelectedTabItem = Global_Variable1.BackgroundColor_SelectedTabItem
        _strBackgroundColor_WindowBase = Global_Variable1.BackgroundColor_WindowBase
        _strBackgroundColor_WindowButtonPannel = Global_Variable1.BackgroundColor_WindowButtonPannel
        _strBackgroundColor_基本入力Base = Global_Variable1.BackgroundColor_基本入力Base

        _strForegroundColor_Label = Global_Variable1.ForegroundColor_Label
        _strForegroundColor_SelectedTabItem = Global_Variable1.ForegroundColor_SelectedTabItem
        _strForegroundColor_WindowBase = Global_Variable1.ForegroundColor_WindowBase

        ' Colour strings are read as "#AARRGGBB": characters 1–2, 3–4, 5–6 and 7–8 become alpha,
        ' red, green and blue. A shorter string makes Substring throw.
        Me.Background = New SolidColorBrush(
            Color.FromArgb(CByte("&H" & _strBackgroundColor_WindowBase.Substring(1, 2)),
                           CByte("&H" & _strBackgroundColor_WindowBase.Substring(3, 2)),
                           CByte("&H" & _strBackgroundColor_WindowBase.Substring(5, 2)),
                           CByte("&H" & _strBackgroundColor_WindowBase.Substring(7, 2)))
            )

        ' Hex(192) is "C0", so the string is "#FFC0FFFF": opaque, red C0, green FF and blue FF.
        _strBackgroundColor_説明 = "#FF" & Hex(192) & Hex(255) & Hex(255)
        Label_説明.Background = New SolidColorBrush(
            Color.FromArgb(CByte("&H" & _strBackgroundColor_説明.Substring(1, 2)),
                           CByte("&H" & _strBackgroundColor_説明.Substring(3, 2)),
                           CByte("&H" & _strBackgroundColor_説明.Substring(5, 2)),
                           CByte("&H" & _strBackgroundColor_説明.Substring(7, 2)))
            )
        ' These are "#FFFFFFFF" (opaque white) and "#FFFFFFC0" (opaque, with blue C0).
        _strBackgroundColor_データ_編集可 = "#FF" & Hex(255) & Hex(255) & Hex(255)
        _strBackgroundColor_データ_編集不可 = "#FF" & Hex(255) & Hex(255) & Hex(192)

    End Sub

    Private Sub Button_Ok_Click(sender As Object, e As RoutedEventArgs)
        '編集データを保存
        Dim blnBlank As Boolean = False
        ' False means an exception during the save. True with blnBlank set means a row had no
        ' replacement and nothing was written, so the window stays open for correction.
        If 編集データ保存(blnBlank) = False Then
            MessageBox.Show("編集データの保存に失敗しました")
        Else
            If blnBlank = True Then
                Return

            End If
            ' Set before Close so that Closing does not show its save prompt.
            _blnCloseF = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole dictionary from the grid rows and writes it to the file. bln空白文字列F
    ''' becomes True when a row has no replacement; the function then returns True without writing
    ''' anything.
    ''' </summary>
    Private Function 編集データ保存(ByRef bln空白文字列F As Boolean) As Boolean

        Try

            'テキスト
            Dim objef = New 画像PDFConv.set帳票定義
            Dim nested_dic誤認識辞書ファイル As String = IO.Path.Combine(Path.GetDirectoryName([Assembly].GetExecutingAssembly().Location), "H2.IMDic.txt")
            Dim dic誤認識辞書 As New Dictionary(Of String, String)

            '全行をチェック
            Dim intCount As Integer = 0
            For Each itmx As GrapeCity.Windows.SpreadGrid.Row In GcSpreadGrid_置換辞書保守.Rows
                ' 1-based row number used in messages; skipped rows are counted too.
                intCount = intCount + 1
                If IsNothing(itmx.Cells(0).Value) Then
                    Continue For
                End If
                ' Rows with an empty search string are ignored rather than rejected.
                If String.IsNullOrWhiteSpace(CStr(itmx.Cells(0).Value)) Then
                    Continue For
                End If
                ' Only trimmed here; the full-width upper-case conversion happens when the cell
                ' edit ends.
                Dim strKey As String = itmx.Cells(0).Value.trim
                Dim strValue = ""
                '２列目が空白でないかをチェック
                If String.IsNullOrWhiteSpace(itmx.Cells(2).Value) Then
                    If Not IsNothing(itmx.Cells(1).Value) AndAlso itmx.Cells(1).Value.ToString.Length > 0 AndAlso itmx.Cells(1).Value.ToString.Trim <> "文字未入力" Then
                        strValue = itmx.Cells(1).Value
                    Else
                        MessageBox.Show($"{intCount}行目 置換対象の文字列[{itmx.Cells(0).Value}]に対応した置換後の文字列が空白です。" & vbCrLf &
                                        "変換後の文字列は必ず入力してください。" & vbCrLf &
                                        "空白にしたいときは、スペースを入力してください。")
                        bln空白文字列F = True
                        ' Stops at the first such row, and the rows collected so far are
                        ' discarded.
                        Return True
                    End If
                Else
                    ' With a condition, the value is stored as replacement[:]condition. For
                    ' example, "１" and "x" give "１[:]x", the form that Loaded splits apart.
                    strValue = CStr(itmx.Cells(1).Value) & "[:]" & itmx.Cells(2).Value.trim
                End If
                If dic誤認識辞書.ContainsKey(strKey) = True Then
                    MessageBox.Show($"検索する文字列が重複しています。⇨{strKey}")
                    ' The first row with a given key wins; later duplicates are reported and left
                    ' out of the file.
                    Continue For
                End If
                dic誤認識辞書.Add(strKey, strValue)
            Next

            ' Reached only after every row has passed, so the file is written in a single call
            ' with all collected entries.
            objef.set誤認識辞書保存_ToFile(nested_dic誤認識辞書ファイル, dic誤認識辞書)
            Return True
        Catch ex As Exception
            ' Any exception, including one raised by the write, is logged and reported to the
            ' caller as False.
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Closes without saving; the flag keeps Closing from prompting.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As RoutedEventArgs)
        _blnCloseF = True
        Me.Close()
    End Sub

    Private Sub View_誤認識辞書保守_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If _blnCloseF = True Then
            Return
        End If
        ' Yes saves and then closes, No closes without saving, and Cancel keeps the window open.
        Dim intResult = MessageBox.Show("編集内容を保存して終了しますか？", "終了選択", MessageBoxButton.YesNoCancel)
        If intResult = MessageBoxResult.Yes Then

            Dim blnBlank As Boolean = False
            If 編集データ保存(blnBlank) = True Then
                If blnBlank = False Then
                    _blnCloseF = True
                Else
                    ' A missing replacement cancels the close so the user can fix the row named in
                    ' the message.
                    e.Cancel = True
                End If
            Else
                MessageBox.Show("編集データの保存に失敗しました")
                e.Cancel = True
            End If
        ElseIf intResult = MessageBoxResult.No Then
            _blnCloseF = True
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub GcSpreadGrid_置換辞書保守_RowEditEnded(sender As Object, e As SpreadRowEditEndedEventArgs)
        Dim sp As GrapeCity.Windows.SpreadGrid.GcSpreadGrid = TryCast(sender, GrapeCity.Windows.SpreadGrid.GcSpreadGrid)
        If IsNothing(sp) Then
            Return
        End If
        ' Trims the search string and clears it if another row already holds the same text in
        ' column 0. Unlike CellEditEnded, it does not convert width or case.
        If sp.ActiveColumn.Name = "誤認識文字列" And Not String.IsNullOrWhiteSpace(sp.ActiveCell.Value) Then
            '既に同じ誤字がないか調べる
            sp.ActiveCell.Value = sp.ActiveCell.Value.trim
            For Each item In sp.Rows
                If item.Index <> sp.ActiveRow.Index Then   '同じ行は処理をスキップ
                    If sp.ActiveCell.Value = item.Cells(0).Value Then
                        MessageBox.Show($"この検索する文字列は、この保守画面で登録済のため使用できません。。⇒{sp.ActiveCell.Value}")
                        sp.ActiveCell.Value = ""
                        Return
                    End If
                End If
            Next
        ElseIf sp.ActiveColumn.Name = "置換文字列" Then
            If String.IsNullOrWhiteSpace(sp.ActiveCell.Value) Then
                If Not String.IsNullOrWhiteSpace(sp.Item(sp.ActiveRow.Index, "誤認識文字列").Value) Then
                    MessageBox.Show("置換後の文字列は空白にできません。")
                    ' A blank replacement on a row that has a search string becomes "□", so the
                    ' row can still be saved.
                    sp.ActiveCell.Value = "□"
                End If

            End If
        End If

    End Sub

    Private Sub GcSpreadGrid_置換辞書保守_CellBeginEdit(sender As Object, e As SpreadCellBeginEditEventArgs) Handles GcSpreadGrid_置換辞書保守.CellBeginEdit
        'マウスクリック→ダブルクリックを1回のクリックで行えるようにする
        If e.BeginEditAction = GrapeCity.Windows.SpreadGrid.SpreadBeginEditAction.Click Then
            ' Applies only to edits started by a click; edits started from the keyboard keep the
            ' grid's default caret and key handling.
            e.EditCaretPosition = GrapeCity.Windows.SpreadGrid.EditCaretPosition.All
            e.ProcessNavigationKeys = GrapeCity.Windows.SpreadGrid.ProcessNavigationKeys.Enabled
        End If
    End Sub

    Private Sub GcSpreadGrid_置換辞書保守_CellEditEnded(sender As Object, e As SpreadCellEditEndedEventArgs)
        Dim sp As GrapeCity.Windows.SpreadGrid.GcSpreadGrid = TryCast(sender, GrapeCity.Windows.SpreadGrid.GcSpreadGrid)
        If sp.ActiveColumn.Name = "誤認識文字列" And Not String.IsNullOrWhiteSpace(sp.ActiveCell.Value) Then
            '既に同じ誤字がないか調べる
            sp.ActiveCell.Value = StrConv(StrConv(sp.ActiveCell.Value.trim, VbStrConv.Wide), VbStrConv.Uppercase)
            For Each item In sp.Rows
                If item.Index <> sp.ActiveRow.Index Then   '同じ行は処理をスキップ

                    If sp.ActiveCell.Value = item.Cells(0).Value Then
                        MessageBox.Show($"この検索する文字列は、この保守画面で登録済のため使用できません。。⇒{sp.ActiveCell.Value}")
                        sp.ActiveCell.Value = ""
                        Return
                    End If

                End If
            Next
        Else
            ' When the edit of any other column ends, an empty replacement cell in the active row
            ' gets the placeholder 文字未入力, which 編集データ保存 treats as missing.
            If IsNothing(sp.Item(sp.ActiveRowIndex, 1).Value) Then
                sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"
            Else
                If sp.Item(sp.ActiveRowIndex, 1).Value.ToString.Length = 0 Then
                    sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same placeholder fill as CellEditEnded while a row edit is being committed.
    ''' </summary>
    Private Sub GcSpreadGrid_置換辞書保守_RowEditEnding(sender As Object, e As SpreadRowEditEndingEventArgs)
        Dim sp As GrapeCity.Windows.SpreadGrid.GcSpreadGrid = TryCast(sender, GrapeCity.Windows.SpreadGrid.GcSpreadGrid)

        If IsNothing(sp.Item(sp.ActiveRowIndex, 1).Value) Then
            sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"

        Else
            If sp.Item(sp.ActiveRowIndex, 1).Value.ToString.Length = 0 Then
                sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"
            End If
        End If

    End Sub
    Private Sub GcSpreadGrid_置換辞書保守_SelectionChanging(sender As Object, e As SelectionChangingEventArgs)
        Dim sp As GrapeCity.Windows.SpreadGrid.GcSpreadGrid = TryCast(sender, GrapeCity.Windows.SpreadGrid.GcSpreadGrid)
        ' Skipped while the replacement column is active, so the placeholder is not written into
        ' the cell being typed in.
        If sp.ActiveColumn.Header = "置換後の文字列" Then
            Return
        End If
        If IsNothing(sp.Item(sp.ActiveRowIndex, 1).Value) Then
            sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"
        Else
            If sp.Item(sp.ActiveRowIndex, 1).Value.ToString.Length = 0 Then
                sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"
            End If
        End If
    End Sub

    Private Sub GcSpreadGrid_置換辞書保守_RowCollectionChanged(sender As Object, e As SpreadCollectionChangedEventArgs)
        Dim sp As GrapeCity.Windows.SpreadGrid.GcSpreadGrid = TryCast(sender, GrapeCity.Windows.SpreadGrid.GcSpreadGrid)
        ' A new row starts with the placeholder in its replacement column, so the missing
        ' replacement is visible.
        If e.Action = CollectionChangedAction.Add Then
            '新規行追加時に必ず置換後の文字列に入力が必要
            If IsNothing(sp.Item(sp.ActiveRowIndex, 1).Value) Then
                sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"
            Else
                If sp.Item(sp.ActiveRowIndex, 1).Value.ToString.Length = 0 Then
                    sp.Item(sp.ActiveRowIndex, 1).Text = "文字未入力"
                End If
            End If

        End If
    End Sub

    Private Sub GcSpreadGrid_置換辞書保守_KeyDown(sender As Object, e As KeyEventArgs)
        If e.Key = Key.Enter Then
            MoveNextCell()
        End If

    End Sub

    Private Sub GcSpreadGrid_置換辞書保守_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles GcSpreadGrid_置換辞書保守.PreviewKeyDown
        '--------ｴﾝﾀｰ押下時に次のセルへ----------
        If e.Key = Key.Enter Then
            ' Marking Enter as handled stops the grid's own Enter navigation, so MoveNextCell
            ' alone picks the next cell.
            e.Handled = True
            MoveNextCell()
        End If
    End Sub

    '置換後の文字列が入力されたらEnterで移動する
    Private Sub MoveNextCell()
        If GcSpreadGrid_置換辞書保守.ActiveColumn.Name = "置換文字列" Then
            ' On the last row the row edit is committed first and the caret goes to column 0 of
            ' the active row. On any other row it goes to column 0 of the next row.
            If (GcSpreadGrid_置換辞書保守.ActiveRowIndex = GcSpreadGrid_置換辞書保守.RowCount - 1) Then  '新行
                GcSpreadGrid_置換辞書保守.CommitRowEdit(True)
                GcSpreadGrid_置換辞書保守.ActiveCellPosition = New GrapeCity.Windows.SpreadGrid.CellPosition(GcSpreadGrid_置換辞書保守.ActiveRowIndex, 0)
            Else
                GcSpreadGrid_置換辞書保守.ActiveCellPosition = New GrapeCity.Windows.SpreadGrid.CellPosition(GcSpreadGrid_置換辞書保守.ActiveRowIndex + 1, 0)
            End If

            ' A whitespace-only target cell is reset to "" before the user types.
            If String.IsNullOrWhiteSpace(CStr(GcSpreadGrid_置換辞書保守.ActiveCell.Value)) Then
                GcSpreadGrid_置換辞書保守.ActiveCell.Value = ""
            End If
        Else
            ' From any other column, Enter moves one column to the right, for example from the
            ' search column to the replacement column.
            GcSpreadGrid_置換辞書保守.ActiveCellPosition = New GrapeCity.Windows.SpreadGrid.CellPosition(GcSpreadGrid_置換辞書保守.ActiveRowIndex, GcSpreadGrid_置換辞書保守.ActiveColumnIndex + 1)
        End If
    End Sub

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue turns a second call into a no-op, so GC.Collect runs only on the first
        ' call.
        If Not disposedValue Then
            If disposing Then
            End If

            GC.Collect()  'メモリー開放
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを Dispose(disposing As Boolean) に記述します。
        Dispose(disposing:=True)
        ' Cleanup has already run, so finalisation is suppressed.
        GC.SuppressFinalize(Me)
    End Sub
End Class
