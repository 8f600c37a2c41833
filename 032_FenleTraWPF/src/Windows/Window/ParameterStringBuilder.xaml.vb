' Lets a user edit a parameter string in a spreadsheet grid and returns the edited string through
' ParameterString. The string is a set of segments joined by "|", and each cell in a segment is
' written as "[header]value". The constructor stores the incoming string and a snapshot of it.
' Window_Loaded then builds one of two layouts. The generic layout uses 画面_定義_文字列用 to make one
' text column per header and 画面_データ登録_文字列用 to fill 設定項目_汎用 rows. The rate-group layout, for
' 単価補正率グループ and 数量補正率グループ, binds 設定項目 rows. Window_Closing first rebuilds the string from the grid
' with Update_ParameterString, compares it with the snapshot to decide which prompt to show, and
' then saves window settings. In the selection mode of dicPrm, OK, Enter or a double click write
' the chosen row into dicPrm.
Imports System.ComponentModel

Imports System.Windows
Imports System.Windows.Data
Imports System.Windows.Input
Imports System.Windows.Media
Imports GrapeCity.Windows.SpreadGrid

Imports FenleTra.Common
Imports FenleTra.Common.ObraNex
Imports fenleTra.WPF.Gakusyu

Imports FenleTra.WPF.Windows.Window
Imports FenleTra.WPF.Windows.SpreadGrid
Imports System.IO

Namespace Windows.Window
''' <summary>
''' _ParameterString is both the input and the output of the dialog: the constructor seeds it,
''' Update_ParameterString overwrites it from the grid on close, and a discarded edit puts the
''' snapshot back into it.
''' </summary>
Public Class ParameterStringBuilder

    ''' <summary>
    ''' パラメータ文字列
    ''' </summary>
    Public Property ParameterString As String
    ''' <summary>
    ''' Holds the caller's mode under the key モード and receives 選択行番号 and 選択値 in selection mode.
    ''' Entries are written into this same dictionary object, so whoever passed it in sees them
    ''' after the dialog closes.
    ''' </summary>
    Public Property dicPrm As New Dictionary(Of String, Object)

#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Snapshot taken at construction that Window_Closing compares against to decide whether to
    ''' prompt, and restores when the user discards. In the generic path it holds the
    ''' KeywordHenkanToKey result rather than the raw input.
    ''' </summary>
    Private Property ParameterString_起動時 As String
#Enable Warning IDE1006 ' 命名スタイル

    Public Sub New()

        ' この呼び出しは、デザイナーで必要です。
        InitializeComponent()


    End Sub
    ''' <summary>
    ''' The setting name chosen here decides the layout used by Window_Loaded, the OK button and
    ''' Update_ParameterString, so it must be set before the window loads.
    ''' </summary>
    Public Sub New(arg設定項目名 As String, argParameterString As String)

        ' この呼び出しは、デザイナーで必要です。
        InitializeComponent()
        _str設定項目名 = arg設定項目名

        Dim data As New DalviLin
        ' This is a substring test against one space-separated text, so any name found inside that
        ' text goes on to the title setup. Every other name only stores the string and its
        ' snapshot, and leaves the title as it is.
        If "数量補正率グループ 単価補正率グループ 査定率グループ設定".Contains(_str設定項目名) = False Then
            Me._ParameterString = argParameterString
            Me._ParameterString_起動時 = data.KeywordHenkanToKey(Me._ParameterString)
            Exit Sub
        End If
        ' Example: 単価補正率グループ gets the title 査定率グループ設定, 数量補正率グループ gets 乗率グループ設定, and any other name
        ' reaching Case Else gets its own name followed by 設定.
        Select Case arg設定項目名
            Case "数量補正率グループ"
                Me.Title = "乗率グループ設定"
            Case "単価補正率グループ"
                Me.Title = "査定率グループ設定"
            Case Else
                Me.Title = arg設定項目名 + "設定"
        End Select

        ' An empty input for either group kind starts as "[率]", so Window_Loaded still finds a 率
        ' attribute and shows the rate column. The parser drops that segment as a row because it
        ' has no group name.
        If String.IsNullOrEmpty(argParameterString) Then
            Select Case arg設定項目名
                Case "単価補正率グループ", "数量補正率グループ"
                    Me._ParameterString = "[率]"
                Case Else
            End Select
        Else
            Me._ParameterString = argParameterString
        End If
        ' The snapshot stays "" when the input was empty, not "[率]". A grid that yields no values
        ' rebuilds to "" on close, so it compares equal and closes without a prompt.
        Me._ParameterString_起動時 = If(String.IsNullOrEmpty(argParameterString), "", Me._ParameterString)


    End Sub
    ''' <summary>
    ''' Only non-blank text replaces the description. Window_Loaded assigns TextBox_説明 again, from
    ''' 設定説明 in the generic layout or from a fixed text in the group layout, so a value set here
    ''' before loading is replaced.
    ''' </summary>
    Public Sub Set説明文(str説明文 As String)

        If Not String.IsNullOrWhiteSpace(str説明文) Then
            Me.TextBox_説明.Text = str説明文
        End If

    End Sub

    ''' <summary>
    ''' 画面の説明文を受取る
    ''' </summary>
    Public Property 設定説明 As String
    ''' <summary>
    ''' 画面のTitleに 設定します
    ''' </summary>
    Public Property タイトル As String
    ''' <summary>
    ''' 画面の初期値を設定します
    ''' </summary>
    Public Property 初期値 As String

    Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs)

        Try

            ' The user-launch mode hides the area grid, the initial-value panel, the splitter and
            ' the export/import buttons. It collapses their row to height 0 so that the grid takes
            ' the freed space.
            If dicPrm("モード") = "パラメータセンタ設定値変更_ユーザー画面起動" Then
                Me.Grid_エリア.Visibility = Visibility.Collapsed
                Me.Grid_初期値.Visibility = Visibility.Collapsed
                Me.RowDefinition_Grid_エリア.Height = New GridLength(0)
                Me.GridSplitter_エリア.Visibility = Visibility.Collapsed

                Me.Grid_初期値.Height = 0
                Me.Button_ExPort.Visibility = Visibility.Hidden
                Me.Button_InPort.Visibility = Visibility.Hidden
            End If
            ' Wrapping the trimmed name in brackets makes this a whole-name match, unlike the
            ' constructor's test. Only the two correction-group names reach the rate-group layout
            ' below.
            If "[単価補正率グループ] [数量補正率グループ]".Contains("[" + _str設定項目名.Trim() + "]") = False Then

                Me.Width = 600
                If String.IsNullOrWhiteSpace(_ParameterString) Then
                Else
                End If
                Me.TextBox_説明.Text = 設定説明
                Me.TextBox_初期値.Text = 初期値
                ' The first segment defines the columns, and every segment, including that first
                ' one, becomes a grid row. Example: "[名称]A[備考]B|[名称]C[備考]D" gives columns 名称 and
                ' 備考 with rows A/B and C/D.
                Dim strArray() As String = Split(_ParameterString, StrConv("|", vbNarrow))

                Me.画面_定義_文字列用(strArray(0))
                Me.画面_データ登録_文字列用(strArray, False)
                ' Selection mode locks the grid so cells cannot be edited. It also hides the
                ' editing extras, because the user only picks a row here.
                If (Me._dicPrm IsNot Nothing) AndAlso (Me._dicPrm.ContainsKey("モード")) AndAlso (Me._dicPrm("モード") = "パラメータセンタ設定値変更_選択") Then
                    Me.GcSpreadGrid1.Locked = True
                    Me.RowDefinition_Grid_エリア.Height = New GridLength(0)
                    Me.GridSplitter_エリア.Visibility = Visibility.Collapsed
                    Me.Grid_初期値.Height = 0
                    Me.Button_ExPort.Visibility = Visibility.Hidden
                    Me.Button_InPort.Visibility = Visibility.Hidden

                    Me.Title = "値の選択"
                    ' Deferred to SystemIdle so that it runs after layout, when AutoFitColumns and
                    ' row heights have real values. Example: three columns of 120 after column 0
                    ' is zeroed give a width of 240. Five rows of height 20 give 5×21+300 = 405.
                    ' It needs at least one row, because it reads Rows.Item(0).
                    Me.Dispatcher.BeginInvoke(New Action(Sub()
                                                             Me.GcSpreadGrid1.AutoFitColumns(Nothing)
                                                             ' Width 0 hides the first column in selection mode
                                                             ' while keeping the column indexes that 選択モード_行選択
                                                             ' relies on.
                                                             Me.GcSpreadGrid1.Columns.Item(0).Width = 0
                                                             Me.GcSpreadGrid1.CanUserAddRows = False
                                                             Me.Label_タイトル.Content = Me._タイトル
                                                             Me.GcSpreadGrid1.SelectionUnit = SelectionUnit.Row
                                                             Me.GcSpreadGrid1.Focus()
                                                             Dim int幅 As Integer = 0

                                                             For Each column1 In Me.GcSpreadGrid1.Columns

                                                                 int幅 += column1.Width
                                                             Next
                                                             Me.Width = int幅

                                                             Me.Height = (Me.GcSpreadGrid1.RowCount * (Me.GcSpreadGrid1.Rows.Item(0).Height + 1)) + 300
                                                         End Sub), System.Windows.Threading.DispatcherPriority.SystemIdle)

                End If

                Exit Sub
            Else
            End If

            ' Only the rate-group layout loads the stored window and control settings. The generic
            ' layout returns above before reaching this call.
            Me.ControlConfigLoad()

            Dim list設定項目 As New List(Of 設定項目)
            Me.TextBox_説明.Text = "グループ名と率を編集します。" & vbCrLf & "明細に設定済みのグループ名の率を変更した場合、" & vbCrLf & "変更した率を単価・金額へ反映するには、再計算を実行する必要があります。"
            ' Example segment "A[率]0.9[幅]10" splits on "[" into "A", "率]0.9" and "幅]10". The text
            ' before the first "[" is the group name, and each later piece is split at its "]"
            ' into an attribute name and a value.
            Dim strParams() As String = Split(Me._ParameterString, "|")
            Dim int行番号 As Integer = 0
            For Each str行データ As String In strParams
                Dim str属性 As String() = Split(str行データ, "[")
                Dim 項目1 As New 設定項目
                Dim i As Integer = 0
                For Each 属性項目 As String In str属性
                    ' Every piece after the first must contain "]". Otherwise IndexOf returns -1,
                    ' Substring throws, and the Catch below turns the error into an
                    ' ApplicationException.
                    If i = 0 Then
                        項目1.グループ名 = 属性項目
                    Else
                        Dim pos属性名終了位置 As Integer
                        pos属性名終了位置 = 属性項目.IndexOf("]")
                        Dim str属性名 As String = 属性項目.Substring(0, pos属性名終了位置)
                        Dim str属性値 As String = 属性項目.Substring(pos属性名終了位置 + 1)
                        ' An empty value leaves the property at its default, so "A[率]" gives 率 =
                        ' 1.
                        If String.IsNullOrEmpty(str属性値) Then
                        Else

                            Select Case str属性名
                                Case "率"
                                    Dim val率 As Decimal
                                    ' Text that does not parse leaves 率 at its default of 1, with
                                    ' no message.
                                    If Decimal.TryParse(str属性値, val率) Then
                                        項目1.率 = val率
                                    Else
                                    End If
                                Case "幅"
                                    Dim val幅 As Integer
                                    If Decimal.TryParse(str属性値, val幅) Then
                                        項目1.幅 = val幅
                                    Else
                                    End If
                                Case Else
                                    ' An unknown attribute shows a message for each occurrence but
                                    ' does not stop the parse; the rest of the segment is still
                                    ' read.
                                    MessageBox.Show("属性名「" + str属性名 + "」は対応していません。")
                            End Select
                        End If

                    End If
                    i = i + 1
                Next
                ' Segments without a group name, such as the default "[率]" or a blank segment
                ' between "||", are not added as rows.
                If String.IsNullOrEmpty(項目1.グループ名) Then
                Else
                    list設定項目.Add(項目1)
                End If
                int行番号 = int行番号 + 1
            Next
            ' The columns come from the 設定項目 properties. Columns 1 and 2 start hidden, and the
            ' pass below shows them only when some segment names 率 or 幅.
            Me.GcSpreadGrid1.ItemsSource = list設定項目

            Me.GcSpreadGrid1.Columns(1).IsVisible = False
            Me.GcSpreadGrid1.Columns(2).IsVisible = False
            Me._Validator_必須_数値チェック = New Validator_必須_数値チェック(Me.GcSpreadGrid1, "")
            int行番号 = 0
            ' This second pass reuses the same segments to configure columns. The column chosen is
            ' the attribute's position in the segment (1 or 2), not its name. For example,
            ' "A[率]0.9" makes column 1 visible with a numeric cell and the numeric validator.
            For Each str行データ As String In strParams
                Dim str属性 As String() = Split(str行データ, "[")
                Dim 項目1 As New 設定項目
                Dim i As Integer = 0
                ' i is still 0 here, so this sets the group-name column to width 200 once per
                ' segment.
                Me.GcSpreadGrid1.Columns(i).Width = 200
                For Each 属性項目 As String In str属性
                    If (i <> 0) AndAlso (i <= 2) Then
                        Dim pos属性名終了位置 As Integer
                        pos属性名終了位置 = 属性項目.IndexOf("]")
                        Dim str属性名 As String = 属性項目.Substring(0, pos属性名終了位置)
                        If (str属性名 = "率") OrElse (str属性名 = "幅") Then
                            Me.GcSpreadGrid1.Columns(i).IsVisible = True
                            Me.GcSpreadGrid1.Columns(i).Width = 50

                            Dim numkotei As New NumberCellType
                            numkotei.SpinButtonVisibility = CellButtonVisibility.NotShown
                            Me.GcSpreadGrid1.Columns(i).CellType = numkotei
                            Me.GcSpreadGrid1.Columns(i).CellValidator = Me._Validator_必須_数値チェック
                            Me.ss_colmn2_Tooltip = "　0～1の間で率を入力します。"
                            ' Registers the rate tooltip for this row index.
                            ' GcSpreadGrid1_InitializingNewItem reuses ss_colmn2_Tooltip for rows
                            ' the user adds later.
                            Me.GcSpreadGrid1.ToolTip_Update対応表(int行番号, str属性名, Me.ss_colmn2_Tooltip)
                        End If
                    End If
                    i = i + 1
                Next
                int行番号 = int行番号 + 1
            Next
            Dim txt通常 As New GeneralCellType
            txt通常.ImeState = InputMethodState.On
            Me.GcSpreadGrid1.Columns.Item(0).CellType = txt通常
            ' The group-name column rejects blanks, brackets, colons and duplicate names, because
            ' "[" and "]" delimit attribute names in the rebuilt string.
            Me._Validator_必須_重複チェック = New Validator_必須_重複チェック(Me.GcSpreadGrid1, "項目名は重複できません")
            Me.GcSpreadGrid1.Columns.Item(0).CellValidator = Me._Validator_必須_重複チェック
            For Each column As Column In Me.GcSpreadGrid1.Columns
                column.FontSize = 14
            Next
        Catch ex As Exception

            ' Any failure during loading is rethrown as an ApplicationException that keeps only
            ' the original message.
            Throw New ApplicationException(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Defaults to "", which the bracket test treats as neither group name, so the parameterless
    ''' constructor always gets the generic layout.
    ''' </summary>
    Private _str設定項目名 As String = ""
    ''' <summary>
    ''' Shared between Window_Loaded, which sets it, and GcSpreadGrid1_InitializingNewItem, which
    ''' applies it to new rows.
    ''' </summary>
    Private ss_colmn2_Tooltip As String = ""


    ''' <summary>
    ''' One row of the rate-group grid. 率 defaults to 1 and 幅 to 0 whenever a segment omits them or
    ''' gives an empty or unparsable value.
    ''' </summary>
    Private Class 設定項目
        Public Property グループ名 As String
        Public Property 率 As Decimal = 1
        Public Property 幅 As Integer = 0
    End Class
    ''' <summary>
    ''' One row of the generic grid. The text properties are the ones 画面_定義_文字列用 binds by name, 文字０１
    ''' to 文字２０ with full-width digits, so a grid holds at most 20 text columns.
    ''' </summary>
    Private Class 設定項目_汎用
        Public Property 文字０１ As String
        Public Property 文字０２ As String
        Public Property 文字０３ As String
        Public Property 文字０４ As String
        Public Property 文字０５ As String
        Public Property 文字０６ As String
        Public Property 文字０７ As String
        Public Property 文字０８ As String
        Public Property 文字０９ As String
        Public Property 文字１０ As String
        Public Property 文字１１ As String
        Public Property 文字１２ As String
        Public Property 文字１３ As String
        Public Property 文字１４ As String
        Public Property 文字１５ As String
        Public Property 文字１６ As String
        Public Property 文字１７ As String
        Public Property 文字１８ As String
        Public Property 文字１９ As String
        Public Property 文字２０ As String
        Public Property 数値０１ As Decimal
        Public Property 数値０２ As Decimal
        Public Property 数値０３ As Decimal
        Public Property 数値０４ As Decimal
        Public Property 数値０５ As Decimal
        Public Property 数値０６ As Decimal
        Public Property 数値０７ As Decimal
        Public Property 数値０８ As Decimal
        Public Property 数値０９ As Decimal
        Public Property 数値１０ As Decimal
        Public Property 日時０１ As DateTime
        Public Property 日時０２ As DateTime

        Public Sub New(文字０１ As String, 文字０２ As String, 文字０３ As String, 文字０４ As String, 文字０５ As String, 文字０６ As String, 文字０７ As String, 文字０８ As String, 文字０９ As String, 文字１０ As String, 文字１１ As String, 文字１２ As String, 文字１３ As String, 文字１４ As String, 文字１５ As String, 文字１６ As String, 文字１７ As String, 文字１８ As String, 文字１９ As String, 文字２０ As String, 数字０１ As Decimal, 数字０２ As Decimal, 数字０３ As Decimal, 数字０４ As Decimal, 数字０５ As Decimal, 数字０６ As Decimal, 数字０７ As Decimal, 数字０８ As Decimal, 数字０９ As Decimal, 数字１０ As Decimal, 日時０１ As Date, 日時０２ As Date)
            Me._文字０１ = 文字０１
            Me._文字０２ = 文字０２
            Me._文字０３ = 文字０３
            Me._文字０４ = 文字０４
            Me._文字０５ = 文字０５
            Me._文字０６ = 文字０６
            Me._文字０７ = 文字０７
            Me._文字０８ = 文字０８
            Me._文字０９ = 文字０９
            Me._文字１０ = 文字１０
            Me._文字１１ = 文字１１
            Me._文字１２ = 文字１２
            Me._文字１３ = 文字１３
            Me._文字１４ = 文字１４
            Me._文字１５ = 文字１５
            Me._文字１６ = 文字１６
            Me._文字１７ = 文字１７
            Me._文字１８ = 文字１８
            Me._文字１９ = 文字１９
            Me._文字２０ = 文字２０
            Me._数値０１ = 数字０１
            Me._数値０２ = 数字０２
            Me._数値０３ = 数字０３
            Me._数値０４ = 数字０４
            Me._数値０５ = 数字０５
            Me._数値０６ = 数字０６
            Me._数値０７ = 数字０７
            Me._数値０８ = 数字０８
            Me._数値０９ = 数字０９
            Me._数値１０ = 数字１０
            Me._日時０１ = 日時０１
            Me._日時０２ = 日時０２
        End Sub

        Public Sub New()
        End Sub
    End Class
    ''' <summary>
    ''' Rejects null or whitespace cells with a fixed message. The message passed to the constructor
    ''' is stored but not used in IsValid_Sub.
    ''' </summary>
    Private Class Validator_必須チェック
        Inherits CellValidator
        Private _message As String
        Private _spread As GcSpreadGrid
        Private _columnIndex As Integer
        Public Sub New(ByVal spread As GcSpreadGrid, ByVal message As String)
            Me._spread = spread
            Me._message = message
            ' IgnoreBlank is turned off so that empty cells are validated rather than skipped; the
            ' blank check is the first thing IsValid_Sub does.
            Me.IgnoreBlank = False
        End Sub
        Public Overrides Function IsValid(ByVal evaluator As ICalcEvaluator, ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal actualValue As IActualValue) As Boolean
            Dim _Value = actualValue.GetValue()
            Return IsValid_Sub(rowIndex, columnIndex, CStr(_Value))
        End Function
        ''' <summary>
        ''' その他 編集 テスト
        ''' </summary>
        ''' <param name="Value"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Function IsValid_Sub(ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal Value As String) As Boolean
            If Value Is Nothing OrElse String.IsNullOrWhiteSpace(Value) Then
                Me.ErrorMessage = "必須項目です。"
                Return False
            End If

            ' 問題ない場合。
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Checks are made in order: blank, bracket, colon, duplicate. Only the duplicate case uses the
    ''' constructor message, and the other cases build their own text from the column header.
    ''' </summary>
    Private Class Validator_必須_重複チェック
        Inherits CellValidator
        Private _message As String
        Private _spread As GcSpreadGrid
        Private _columnIndex As Integer
        Public Sub New(ByVal spread As GcSpreadGrid, ByVal message As String)
            Me._spread = spread
            Me._message = message
            Me.IgnoreBlank = False
        End Sub
        Public Overrides Function IsValid(ByVal evaluator As ICalcEvaluator, ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal actualValue As IActualValue) As Boolean
            Dim _Value = actualValue.GetValue()
            Return IsValid_Sub(rowIndex, columnIndex, CStr(_Value))
        End Function
        ''' <summary>
        ''' その他 編集 テスト
        ''' </summary>
        ''' <param name="Value"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Function IsValid_Sub(ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal Value As String) As Boolean
            ' IsValid passes the cell through CStr, so a Nothing value arrives here as Nothing and
            ' fails the blank check.
            If Value Is Nothing OrElse String.IsNullOrWhiteSpace(Value) Then
                Me.ErrorMessage = "必須項目です。"
                Return False
            End If

            ' []文字チェック
            If Value.Contains("[") Or Value.Contains("]") Then
                ' The column header is inserted into the message. Example: a header of グループ名 gives
                ' "グループ名に [  ] を含める事はできません。".
                Me.ErrorMessage = Me._spread.Columns(columnIndex).Header & "に [  ] を含める事はできません。"
                Return False
            End If

            ' ：文字チェック
            If Value.Contains(":") Then
                Me.ErrorMessage = Me._spread.Columns(columnIndex).Header & "に : を含める事はできません。"
                Return False
            End If

            ' 値の重複チェック
            For i As Integer = 0 To Me._spread.RowCount - 1
                ' The row being edited is skipped, so re-entering its own value is not counted as
                ' a duplicate. Example: with rows "A" and "B", changing row 1 to "A" fails, while
                ' leaving row 0 as "A" passes.
                If i = rowIndex Then Continue For
                If Object.Equals(Me._spread.GetCellValue(i, columnIndex), Value) Then
                    Me.ErrorMessage = Me._message
                    Return False
                End If
            Next
            ' 問題ない場合。
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Rejects blanks, then anything that Decimal.TryParse rejects in the current culture. Any
    ''' Decimal value passes this check.
    ''' </summary>
    Private Class Validator_必須_数値チェック
        Inherits CellValidator
        Private _message As String
        Private _spread As GcSpreadGrid
        Private _columnIndex As Integer
        Public Sub New(ByVal spread As GcSpreadGrid, ByVal message As String)
            Me._spread = spread
            Me._message = message
            Me.IgnoreBlank = False
        End Sub
        Public Overrides Function IsValid(ByVal evaluator As ICalcEvaluator, ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal actualValue As IActualValue) As Boolean
            Dim _Value = actualValue.GetValue()
            Return IsValid_Sub(rowIndex, columnIndex, CStr(_Value))
        End Function
        ''' <summary>
        ''' その他 編集 テスト
        ''' </summary>
        ''' <param name="Value"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function IsValid_Sub(ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal Value As String) As Boolean
            If Value Is Nothing OrElse String.IsNullOrWhiteSpace(Value) Then
                Me.ErrorMessage = "必須項目です。"
                Return False
            End If
            If Decimal.TryParse(Value, New Decimal) = False Then
                Me.ErrorMessage = "数値で入力してください。"
                Return False
            End If
            ' 問題ない場合。
            Return True
        End Function
    End Class
#Disable Warning IDE1006 ' 命名スタイル
    Private _Validator_必須_重複チェック As Validator_必須_重複チェック
#Enable Warning IDE1006 ' 命名スタイル
#Disable Warning IDE1006 ' 命名スタイル
    Private _Validator_必須_数値チェック As Validator_必須_数値チェック
#Enable Warning IDE1006 ' 命名スタイル
#Disable Warning IDE1006 ' 命名スタイル
    Private _Validator_必須チェック As Validator_必須チェック
#Enable Warning IDE1006 ' 命名スタイル
    Dim opendiag As Microsoft.Win32.OpenFileDialog
    Dim savediag As Microsoft.Win32.SaveFileDialog
    ''' <summary>
    ''' Fills the generic grid. The attribute names come from the first segment, and
    ''' ParameterCenter値取出 returns one "name&lt;Tab&gt;value" entry per attribute for each segment.
    ''' Position i goes to 文字(i+1). Returns False on any exception and leaves ItemsSource unchanged.
    ''' </summary>
    Private Function 画面_データ登録_文字列用(ByVal strParameterArray() As String, bln100行追加F As Boolean) As Boolean
        Try

            Dim data As New DalviLin
            Dim strProperty As String() = data.ParameterCenter属性名配列(strParameterArray(0))

            Dim list設定項目 As New List(Of 設定項目_汎用)
            For Each str行 As String In strParameterArray
                Dim strCD As String() = data.ParameterCenter値取出(str行, strProperty)
                Dim 項目1 As New 設定項目_汎用
                ' The warning appears once for each segment with more than 20 entries; the 21st
                ' entry onward falls through Case Else and is dropped.
                If strCD.Count > 20 Then
                    MessageBox.Show("利用可能な列数は20です。20項目目以降は保存されません。" + "->" + CStr(strCD.Count))
                End If
                For i As Integer = 0 To strCD.Count - 1

                    ' Each entry must contain a tab, otherwise index 1 throws and the whole fill
                    ' returns False. Only the value after the tab is kept; the name is not used.
                    Dim str属性名 As String = Split(strCD(i), vbTab)(0)
                    Dim str属性値 As String = Split(strCD(i), vbTab)(1)
                    Select Case i + 1
                        Case 1
                            項目1.文字０１ = str属性値
                        Case 2
                            項目1.文字０２ = str属性値
                        Case 3
                            項目1.文字０３ = str属性値
                        Case 4
                            項目1.文字０４ = str属性値
                        Case 5
                            項目1.文字０５ = str属性値
                        Case 6
                            項目1.文字０６ = str属性値
                        Case 7
                            項目1.文字０７ = str属性値
                        Case 8
                            項目1.文字０８ = str属性値
                        Case 9
                            項目1.文字０９ = str属性値
                        Case 10
                            項目1.文字１０ = str属性値
                        Case 11
                            項目1.文字１１ = str属性値
                        Case 12
                            項目1.文字１２ = str属性値
                        Case 13
                            項目1.文字１３ = str属性値
                        Case 14
                            項目1.文字１４ = str属性値
                        Case 15
                            項目1.文字１５ = str属性値
                        Case 16
                            項目1.文字１６ = str属性値
                        Case 17
                            項目1.文字１７ = str属性値
                        Case 18
                            項目1.文字１８ = str属性値
                        Case 19
                            項目1.文字１９ = str属性値
                        Case 20
                            項目1.文字２０ = str属性値
                        Case Else

                    End Select

                Next
                list設定項目.Add(項目1)
            Next
            ' Padding adds blank rows up to a total of 100 rows. Example: 3 parsed segments get
            ' rows 3 to 99 added, which is 97 blank records. Nothing is added when 100 or more
            ' rows already exist.
            If bln100行追加F = True Then
                For intI As Integer = list設定項目.Count To 99
                    Dim rec As New 設定項目_汎用
                    list設定項目.Add(rec)
                Next
            End If
            Me.GcSpreadGrid1.ItemsSource = list設定項目
            Me.GcSpreadGrid1.AutoFitAllRows(4)

            Return True
        Catch ex As Exception

            Return False
        End Try

    End Function
    ''' <summary>
    ''' Resets the grid and builds one text column per non-blank header of the given segment. Each
    ''' column is bound to a 設定項目_汎用 property by name, and i counts only non-blank headers, so blank
    ''' headers leave no gaps in the bound fields.
    ''' </summary>
    Private Function 画面_定義_文字列用(ByVal recParameter As String) As Boolean
        Try
            Dim strArray As String() = Split(recParameter, "[")
            Dim data As New DalviLin
            Dim mathstring As New FenleTra.Common.ObraNex.ObraNex
            Dim strProperty As String() = data.ParameterCenter属性名配列(recParameter)
            Dim i As Integer = 0
            Me.GcSpreadGrid1.Reset()
            Me.GcSpreadGrid1.AutoGenerateColumns = False
            Me.GcSpreadGrid1.CanUserDragFill = True
            Me.GcSpreadGrid1.RowDragMode = DragMode.Move
            Me.GcSpreadGrid1.CanUserAddRows = True
            For Each c01 As String In strProperty
                If Not String.IsNullOrWhiteSpace(c01) Then

                    Me.GcSpreadGrid1.ColumnCount = i + 1

                    ' Binding works only when this text equals a 設定項目_汎用 property name such as
                    ' 文字０１. The same text becomes the column Name, which 終了_文字列作成 compares with
                    ' the Header.
                    Dim dataFarld As String = "文字" & StrConv(mathstring.StrSuti("D2", i + 1), vbWide)
                    Dim bindingDataField1 As New BindingDataField
                    Dim bind1 As New Binding()
                    bind1.Path = New PropertyPath(dataFarld)
                    bindingDataField1.Binding = bind1
                    Me.GcSpreadGrid1.Columns(i).DataField = bindingDataField1
                    Me.GcSpreadGrid1.Columns(i).Name = dataFarld
                    Me.GcSpreadGrid1.Columns(i).Header = c01
                    ' A header equal to its own data field name gets "_要変更" added. 終了_文字列作成 skips
                    ' columns whose Header equals Name, so without this change the column's values
                    ' would vanish from the rebuilt string.
                    If dataFarld = c01 Then
                        MessageBox.Show("この項目名は使用できません→" + c01)
                        c01 = c01 + "_要変更"
                        Me.GcSpreadGrid1.Columns(i).Header = c01
                    End If


                    Dim q内容 As New GeneralCellType
                    Dim img As New ImageCellType
                    Dim txt As New TextCellType
                    txt.Multiline = True
                    Dim diconfig As New Common.Dictionary
                    ' Wrapping is turned off in selection mode so that rows stay one line high,
                    ' which the height calculation in Window_Loaded assumes.
                    If diconfig.ValueGet(Me._dicPrm, "モード", "") <> "パラメータセンタ設定値変更_選択" Then txt.TextWrapping = TextWrapping.WrapWithOverflow

                    txt.UpdateSourceTrigger = SpreadUpdateSourceTrigger.CellValueChanging
                    Me.GcSpreadGrid1.Columns(i).Focusable = False
                    Me.GcSpreadGrid1.Columns(i).Background = New SolidColorBrush(Colors.LightYellow)
                    Me.GcSpreadGrid1.Columns(i).CanUserSort = False
                    Me.GcSpreadGrid1.Columns(i).ShowSortIndicator = False
                    Me.GcSpreadGrid1.Columns(i).CanUserAutoFit = True
                    Me.GcSpreadGrid1.Columns(i).CanUserFilter = False
                    Me.GcSpreadGrid1.Columns(i).CanUserResize = True
                    Me.GcSpreadGrid1.Columns(i).CanUserAutoFit = True
                    Me.GcSpreadGrid1.Columns(i).IsVisible = True
                    Me.GcSpreadGrid1.Columns(i).CellType = txt
                    '内容
                    Me.GcSpreadGrid1.Columns(i).Focusable = True
                    Me.GcSpreadGrid1.Columns(i).Background = New SolidColorBrush(Colors.White)
                    ' In selection mode the fixed width is not set, because Window_Loaded autofits
                    ' the columns and then sizes the window to their total width.
                    If diconfig.ValueGet(Me._dicPrm, "モード", "") <> "パラメータセンタ設定値変更_選択" Then
                        Me.GcSpreadGrid1.Columns(i).Width = 200
                    End If

                    i = i + 1
                End If
            Next
            Me.GcSpreadGrid1.DefaultRowHeight = 20

            Return True
        Catch ex As Exception
            ' Shows the exception text and returns False; the grid may then hold only the columns
            ' built before the failure.
            MessageBox.Show(ex.Message, "画面_積上単価表の条件突合せ自動計上する単価表と指定条件の一覧 に失敗しました。")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Rebuilds the string from the grid into strMojiretu. Returns True on success. On an exception
    ''' it returns False, and strMojiretu holds whatever was built up to that point.
    ''' </summary>
    Private Function 終了_文字列作成(ByRef strMojiretu As String) As Boolean
        Try
            ' Commits any pending cell edit first so that the value being typed is included in the
            ' string.
            Me.GcSpreadGrid1.CommitRowEdit(True)
            strMojiretu = ""
            Dim str退避グループ名 As String = ""
            For rowindex As Integer = 0 To Me.GcSpreadGrid1.RowCount - 1
                ' bln空行 becomes True when any cell in the row has text. Rows without text are
                ' skipped, except row 0, which is always emitted as the first segment.
                Dim bln空行 As Boolean = False
                For cl As Integer = 0 To Me.GcSpreadGrid1.ColumnCount - 1
                    If Me.GcSpreadGrid1.Item(rowindex, cl).Value <> Nothing Then
                        If String.IsNullOrWhiteSpace(Me.GcSpreadGrid1.Item(rowindex, cl).Value) = False Then
                            bln空行 = True
                        End If

                    End If
                Next
                If (rowindex > 0) AndAlso (bln空行 = False) Then Continue For

                ' A blank first cell takes the last non-blank first-cell value above it, and that
                ' value is also written back into the grid. Example: rows ("A","x") and ("","y")
                ' give "[名称]A[備考]x|[名称]A[備考]y".
                If Me.GcSpreadGrid1.Item(rowindex, 0).Value <> Nothing AndAlso String.IsNullOrWhiteSpace(Me.GcSpreadGrid1.Item(rowindex, 0).Value) = False Then
                    str退避グループ名 = Me.GcSpreadGrid1.Item(rowindex, 0).Value
                Else
                    If String.IsNullOrWhiteSpace(str退避グループ名) = False Then
                        Me.GcSpreadGrid1.Item(rowindex, 0).Value = str退避グループ名
                    End If
                End If

                ' The separator goes between segments only, so the result has no leading or
                ' trailing "|".
                If String.IsNullOrWhiteSpace(strMojiretu) = False Then
                    strMojiretu = strMojiretu + "|"
                End If

                For clindex As Integer = 0 To Me.GcSpreadGrid1.ColumnCount - 1
                    ' In the group layouts every column is written. In the generic layout, columns
                    ' whose Header still equals their Name are skipped.
                    If ("単価補正率グループ　数量補正率グループ").Contains(Me._str設定項目名.Trim) Then
                    Else
                        If Me.GcSpreadGrid1.Columns(clindex).Header <> Me.GcSpreadGrid1.Columns(clindex).Name Then
                        Else
                            Continue For
                        End If

                    End If

                    ' Every written cell, even an empty one, produces its "[header]" tag, so an
                    ' empty value gives an empty tag like "[備考]".
                    strMojiretu = strMojiretu & "[" & Me.GcSpreadGrid1.Columns(clindex).Header.Trim & "]"
                    strMojiretu = strMojiretu & Me.GcSpreadGrid1.Item(rowindex, clindex).Value

                Next

            Next
            ' Removes the "[-項目名-]" tag wherever it appears, leaving its value joined to the text
            ' before it.
            strMojiretu = Replace(strMojiretu, "[-項目名-]", "")
            Return True
        Catch ex As Exception

        End Try

    End Function

#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Default settings: either the stored ones or, when none exist yet, a set captured from this
    ''' window.
    ''' </summary>
    Private _defultConfigSource As List(Of ControlPropertyConfig)
#Enable Warning IDE1006 ' 設定 確定情報
#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' The loaded settings list. ControlConfigSave hands it back to ControlConfigManager so that
    ''' the update applies to the same entries.
    ''' </summary>
    Private _ConfigSource As List(Of ControlPropertyConfig)
#Enable Warning IDE1006 ' 設定 表示用情報
    ''' <summary>
    ''' Settings are loaded only when this path is non-empty, and saved whenever it is not Nothing.
    ''' </summary>
    Public Property prpGakusyuPath As String
    ''' <summary>
    ''' Set to "OK" by the OK, Enter and double-click paths and to "Cancel" by the cancel button; it
    ''' stays "" for any other close. Window_Closing chooses its prompt from this value.
    ''' </summary>
    Dim _strOK As String = ""
    ''' <summary>
    ''' The settings key is the window Name, or the type name when Name is empty, with an empty grid
    ''' name. The first time no defaults exist, it registers this window's current properties as the
    ''' defaults, then loads and applies the stored ones to the window.
    ''' </summary>
    Private Sub ControlConfigLoad()
        Try
            If Not String.IsNullOrEmpty(_prpGakusyuPath) Then
                Dim manager As New ControlConfigManager
                Dim xColumnName As String
                Dim xGridName As String
                xGridName = ""
                If String.IsNullOrEmpty(Me.Name) Then
                    xColumnName = Me.GetType.Name
                Else
                    xColumnName = Me.Name
                End If
                Dim list確定情報 As IEnumerable(Of ControlPropertyConfig)
                list確定情報 = manager.GetDefaultConfig(xColumnName, xGridName, _prpGakusyuPath, "")
                If list確定情報.Count = 0 Then
                    manager.ConfigAdd(xColumnName, xGridName, Me)
                    list確定情報 = manager.configsorce
                End If
                Me._defultConfigSource = list確定情報.ToList

                manager.Load(xColumnName, xGridName, _prpGakusyuPath, "")
                Me._ConfigSource = manager.configsorce
                manager.WindowPropertySet(xColumnName, xGridName, Me)
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Runs on every close, with the same key as ControlConfigLoad. It records the window's current
    ''' properties into _ConfigSource and writes them only when a path is set.
    ''' </summary>
    Private Sub ControlConfigSave()
        Try

            Dim xColumnName As String
            If String.IsNullOrEmpty(Me.Name) Then
                xColumnName = Me.GetType.Name
            Else
                xColumnName = Me.Name
            End If
            Dim xGridName As String
            xGridName = ""
            Dim manager As New ControlConfigManager
            manager.configsorce = Me._ConfigSource

            manager.ConfigUpdate(xColumnName, xGridName, Me)
            If (Me._prpGakusyuPath IsNot Nothing) Then
                manager.SaveAfterLoad(xColumnName, xGridName, Me._prpGakusyuPath)
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Sub
    Private Function GcSpreadGrid1_ColumnExists(ByVal 列名 As String) As Boolean
        Try

            For Each c As Column In Me.GcSpreadGrid1.Columns
                If c.Name = 列名 Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' A missing column name returns 0, which cannot be told apart from the first column.
    ''' </summary>
    Private Function GcSpreadGrid1_ColumnIndex(ByVal 列名 As String) As Integer
        Try

            For Each c As Column In Me.GcSpreadGrid1.Columns
                If c.Name = 列名 Then
                    Return c.Index
                End If
            Next
            Return 0
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' In the generic selection mode the dialog closes only after a row has been picked. The other
    ''' generic modes close at once, and Window_Closing builds the result.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As RoutedEventArgs) Handles Button_OK.Click

        Try

            If "[単価補正率グループ] [数量補正率グループ]".Contains("[" + _str設定項目名.Trim() + "]") = False Then
                If Me._dicPrm("モード") = "パラメータセンタ設定値変更_選択" Then
                    If Me.選択モード_行選択(Me._dicPrm) = False Then
                    Else
                        Me._strOK = "OK"

                        Me.Close()
                    End If
                Else
                    Me._strOK = "OK"

                    Me.Close()
                End If


            Else
                ' A grid with exactly one row is taken as having no group names entered, and the
                ' dialog stays open.
                If Me.GcSpreadGrid1.RowCount = 1 Then
                    MessageBox.Show("項目名が入力されていません。")
                    Exit Sub
                End If
                Me._strOK = "OK"

                Me.Close()

            End If


        Catch ex As Exception

            Throw New ApplicationException(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The generic layouts delegate to 終了_文字列作成. The group layouts write column 0 as plain text,
    ''' then "[Header]value" for each visible column with a value, and end each row with "|".
    ''' </summary>
    Private Function Update_ParameterString() As Boolean


        If "[単価補正率グループ] [数量補正率グループ]".Contains("[" + _str設定項目名.Trim() + "]") = False Then
            Me.終了_文字列作成(Me._ParameterString)
            Return True
        End If
        Me._ParameterString = ""
        ' Example: rows ("A", 0.9) and ("B", 1) with the 率 column visible give "A[率]0.9|B[率]1|"
        ' before the trim.
        For Each rw行 As Row In Me.GcSpreadGrid1.Rows
            Dim int列開始 As Integer = 0
            For Each cl列 As Column In Me.GcSpreadGrid1.Columns
                If int列開始 = 0 Then
                    If String.IsNullOrEmpty(Me.GcSpreadGrid1.Cells(rw行.Index, int列開始).Value) Then
                    Else
                        Me._ParameterString = Me._ParameterString + Me.GcSpreadGrid1.Cells(rw行.Index, int列開始).Value
                    End If
                Else
                    If Me.GcSpreadGrid1.Columns(int列開始).IsVisible Then
                        If String.IsNullOrEmpty(Me.GcSpreadGrid1.Cells(rw行.Index, int列開始).Value) Then
                        Else
                            Me._ParameterString = Me._ParameterString + "[" + Me.GcSpreadGrid1.Columns(int列開始).Header + "]"
                            Me._ParameterString = Me._ParameterString + Me.GcSpreadGrid1.Cells(rw行.Index, int列開始).Value
                        End If

                    End If
                End If
                int列開始 = int列開始 + 1
            Next
            Me._ParameterString = Me._ParameterString + "|"



        Next
        ' VB Like treats "[*]" as a one-character list, so this branch matches only the string
        ' "*".
        If Me._ParameterString Like "[*]" Then
            Me._ParameterString = ""
        Else
            ' Trim removes pipes only at the ends, so a blank row between two filled rows leaves
            ' "||" in the middle. The loader later drops that segment because it has no group
            ' name.
            Me._ParameterString = Me._ParameterString.Trim("|")
        End If

        Return True

    End Function

    ''' <summary>
    ''' Clears any earlier selection in dicPrm, so a cancelled pick leaves both keys empty rather
    ''' than stale.
    ''' </summary>
    Private Sub Button_キャンセル_Click(sender As Object, e As RoutedEventArgs) Handles Button_キャンセル.Click
        Me._strOK = "Cancel"
        Dim dic1 As New Common.Dictionary
        dic1.ValueSet(Me.dicPrm, "選択行番号", "")
        dic1.ValueSet(Me.dicPrm, "選択値", "")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The string is always rebuilt first, so the snapshot comparison and any restore below act on
    ''' current grid contents.
    ''' </summary>
    Private Sub Window_Closing(sender As Object, e As CancelEventArgs)

        Try
            Me.Update_ParameterString()
            Dim data As New DalviLin
            ' OK accepts the rebuilt string without any prompt, even when it equals the snapshot.
            If Me._strOK = "OK" Then
                Me.DialogResult = True
            ElseIf Me._ParameterString <> Me._ParameterString_起動時 Then
                ' After a change, Cancel asks only whether to discard: Yes restores the snapshot
                ' with DialogResult False, and No cancels the close.
                If Me._strOK = "Cancel" Then
                    Select Case MessageBox.Show("変更した内容を破棄して終了します。よろしいですか？" + vbCrLf + vbCrLf +
                                        "はい　　　：破棄して終了します。" + vbCrLf +
                                        "いいえ　　：編集画面に戻ります。", "確認",
                                                MessageBoxButton.YesNo,
                                                MessageBoxImage.Exclamation)
                        Case MessageBoxResult.Yes
                            Me._ParameterString = Me._ParameterString_起動時
                            Me.DialogResult = False
                        Case MessageBoxResult.No
                            e.Cancel = True
                            Exit Sub
                        Case Else
                    End Select

                Else

                    ' A close by other means after a change asks whether to save, and Cancel is
                    ' the default button. When nothing changed and OK was not used, no
                    ' DialogResult is set.
                    Select Case MessageBox.Show("設定した内容を保存しますか？" + vbCrLf + vbCrLf +
                                        "はい　　　：保存して閉じる" + vbCrLf +
                                        "いいえ　　：保存しないで閉じる" + vbCrLf +
                                        "キャンセル：編集画面に戻る", "確認",
                                                MessageBoxButton.YesNoCancel,
                                                MessageBoxImage.Exclamation, MessageBoxResult.Cancel)
                        Case MessageBoxResult.Yes
                            Me.DialogResult = True
                        Case MessageBoxResult.No
                            Me._ParameterString = Me._ParameterString_起動時
                            Me.DialogResult = False
                        Case MessageBoxResult.Cancel
                            e.Cancel = True
                            Exit Sub
                        Case Else
                    End Select
                End If
            End If

            ' Only a bare header is cleared: "[率]" becomes empty, while "[名称]A[備考]", whose
            ' last value is empty, is kept.
            If Me._ParameterString.StartsWith("[") And Me._ParameterString.IndexOf("]") = Me._ParameterString.Length - 1 Then
                Me._ParameterString = ""
            End If

            ' Runs after any cancelled close has already returned, so settings are saved only when
            ' the window actually closes.
            Me.ControlConfigSave()

        Catch ex As Exception

            Throw New ApplicationException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the grid's row copy and paste menu items each time the context menu is about to open.
    ''' </summary>
    Private Sub GcSpreadGrid1_PreviewMouseRightButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)

        Me.GcSpreadGrid1.pasteRowMenuItem.Visibility = Visibility.Collapsed
        Me.GcSpreadGrid1.copyRowMenuItem.Visibility = Visibility.Collapsed
    End Sub


    ''' <summary>
    ''' Validates the whole row when its edit ends, so the cell validators also run on cells the
    ''' user never entered.
    ''' </summary>
    Private Sub GcSpreadGrid1_RowEditEnding(sender As Object, e As SpreadRowEditEndingEventArgs)

        GcSpreadGrid1.ValidateRow(e.RowIndex)

    End Sub

    ''' <summary>
    ''' 初期表示時に編集行のcolumn0への入力規制メッセージを表示する
    ''' </summary>
    Private Sub GcSpreadGrid1_InitializingNewItem(sender As Object, e As InitializingNewItemEventArgs)
        ' Gives each newly added row the rate tooltip under the 率 key, using the text that
        ' Window_Loaded prepared; it is empty in the generic layout.
        GcSpreadGrid1.ToolTip_Update対応表(GcSpreadGrid1.ActiveRowIndex, "率", ss_colmn2_Tooltip)
    End Sub

    ''' <summary>
    ''' Shows the string built from the grid in the text box. This does not change _ParameterString.
    ''' </summary>
    Private Sub Button_ExPort_Click(sender As Object, e As RoutedEventArgs)

        Dim strM As String = ""
        Me.終了_文字列作成(strM)
        Me.TextBox_Text.Text = strM


    End Sub

    ''' <summary>
    ''' A full-width "｜" is accepted as a separator. The first segment rebuilds the columns, and
    ''' rows are padded to 100. _ParameterString changes only when the window closes.
    ''' </summary>
    Private Sub Button_InPort_Click()
        If MessageBox.Show("画面下のテキストボックスの文字列をデータとして読み込みます。", "定義の読込", MessageBoxButton.YesNo) = MessageBoxResult.Yes Then
            Dim strArray = Split(Replace(Me.TextBox_Text.Text, "｜", "|"), StrConv("|", vbNarrow))
            Me.画面_定義_文字列用(strArray(0))
            Me.画面_データ登録_文字列用(strArray, True)

        End If
    End Sub

    ''' <summary>
    ''' Acts only in selection mode; a double click there works like OK.
    ''' </summary>
    Private Sub GcSpreadGrid1_MouseDoubleClick1(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles GcSpreadGrid1.MouseDoubleClick
        Dim dic1 As New Common.Dictionary
        If dic1.ValueGet(Me._dicPrm, "モード", "") = "パラメータセンタ設定値変更_選択" Then
        Else
            Exit Sub
        End If

        If Me.選択モード_行選択(Me._dicPrm) = False Then
        Else
            Me._strOK = "OK"

            Me.Close()
        End If


    End Sub


    ''' <summary>
    ''' The grid's active row index picks the segment with the same index from _ParameterString, so
    ''' row 0 maps to the first segment. It returns True even when that index is past the last
    ''' segment; 選択行番号 is still written, but 選択値 is not.
    ''' </summary>
    Private Function 選択モード_行選択(ByRef dicprm As Dictionary(Of String, Object)) As Boolean
        If Me.GcSpreadGrid1.ActiveRow Is Nothing Then
            MessageBox.Show("行が選択されていません。行を選択してください。", "", MessageBoxButton.OK)
            Return False
        End If

        Dim dic1 As New Common.Dictionary
        dic1.ValueSet(dicprm, "選択行番号", Me.GcSpreadGrid1.ActiveRowIndex.ToString)

        Dim values As String() = Split(Me._ParameterString, "|")

        If values.Count <= Me.GcSpreadGrid1.ActiveRowIndex Then
            MessageBox.Show("行を選択できませんでした。")
            Return True
        End If
        dic1.ValueSet(dicprm, "選択値", values(Me.GcSpreadGrid1.ActiveRowIndex))


        Return True

    End Function

    ''' <summary>
    ''' In selection mode Enter confirms the active row. Other keys, and all keys in other modes,
    ''' are left to the grid.
    ''' </summary>
    Private Sub GcSpreadGrid1_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles GcSpreadGrid1.PreviewKeyDown


        Dim dic1 As New Common.Dictionary
        If dic1.ValueGet(Me._dicPrm, "モード", "") = "パラメータセンタ設定値変更_選択" Then
        Else
            Exit Sub
        End If

        Select Case e.Key
            Case Key.Enter
                If Me.選択モード_行選択(Me._dicPrm) = False Then
                Else
                    Me._strOK = "OK"

                    Me.Close()
                End If
            Case Else
        End Select


    End Sub

    ''' <summary>
    ''' Appends 100 rows that are not bound to the ItemsSource list.
    ''' </summary>
    Private Sub Button_GyoTuika_Click(sender As Object, e As RoutedEventArgs)
        Me.GcSpreadGrid1.Rows.AddUnboundRow(100)

    End Sub
End Class
End Namespace
