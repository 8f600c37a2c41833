' A dialog for reviewing column display settings and choosing how many leading columns stay
' frozen. The constructor keeps the entries to show, sorts them, binds them to the grid and pushes
' the starting frozen count into the SonotaSettei resource. The checkbox handlers set IsFrozen on
' entries and keep that count in step. The OK, Cancel and Reset buttons set ResultMode and close
' the window, and the outcome is read back through ResultMode, DataGridHyojiHabaSettei and
' SetteiFrozenColumnCount.
Imports System.Windows
Imports System.Windows.Controls

Public Class DataGridHyojiHabaView

    ''' <summary>
    ''' Holds "OK", "Cancel" or "Reset"; it starts as "Cancel", so closing the window other than by
    ''' a button reports Cancel.
    ''' </summary>
    Public Property ResultMode As String

    Public ReadOnly Property DataGridHyojiHabaSettei As IEnumerable(Of DataGridHyojiWidth)
        Get
            Return _dgridwidthsource
        End Get
    End Property

    Public ReadOnly Property SetteiFrozenColumnCount As Integer
        Get
            Return _intColumnFrozenCount
        End Get
    End Property

    Private _FormName As String
    Private _Mode As String
    Private _dgridwidthsource As IEnumerable(Of DataGridHyojiWidth)
    Private _intColumnFrozenCount As Integer

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ResultMode = "Cancel"

    End Sub

    Public Sub New(TaisyoFormName As String, TaisyoMode As String, HyojiWidthSettei As IEnumerable(Of DataGridHyojiWidth), intFrozenColumnCount As Integer)

        InitializeComponent()

        _FormName = TaisyoFormName
        _Mode = TaisyoMode

        ' Entries with hyojiNo of 0 or less are dropped and the rest are ordered by Hyojijun;
        ' ToArray fixes the set, so later IsFrozen edits reach the same objects the grid shows.
        _dgridwidthsource = (From a In HyojiWidthSettei Where a.hyojiNo > 0 Order By a.Hyojijun).ToArray

        Me.DataContext = _dgridwidthsource
        Me.dgrdHyojihaba.ItemsSource = _dgridwidthsource

        _intColumnFrozenCount = intFrozenColumnCount
        CType(Me.Resources("SonotaSettei"), DataGridSonotaSettei).FrozenColumnCount = _intColumnFrozenCount
        ' Setting IsChecked here raises the Checked handler, which acts only when a grid row is
        ' selected.
        If intFrozenColumnCount > 0 Then
            Me.chkColumnFrozen.IsChecked = True
        Else
            Me.chkColumnFrozen.IsChecked = False
        End If

        Me.ResultMode = "Cancel"

    End Sub

    Private Sub btnOK_Click(sender As Object, e As RoutedEventArgs) Handles btnOK.Click

        Me.ResultMode = "OK"
        Me.DialogResult = True
        Me.Close()

        _dgridwidthsource = Me.dgrdHyojihaba.ItemsSource

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As RoutedEventArgs) Handles btnCancel.Click

        Me.ResultMode = "Cancel"
        Me.DialogResult = False
        Me.Close()

    End Sub

    Private Sub btnReset_Click(sender As Object, e As RoutedEventArgs) Handles btnReset.Click

        ' Choosing Cancel in the confirmation leaves ResultMode unchanged and keeps the dialog
        ' open.
        If MessageBox.Show("初期化してもよろしいですか？", "確認", MessageBoxButton.OKCancel) = MessageBoxResult.OK Then
            Me.ResultMode = "Reset"
            Me.DialogResult = True
            Me.Close()
        End If

    End Sub

    Private Sub chkColumnFrozen_Checked(sender As Object, e As RoutedEventArgs) Handles chkColumnFrozen.Checked

        Dim dtoTaisyoColumn As DataGridHyojiWidth

        ' The selected row's Hyojijun becomes the frozen count; selecting Hyojijun 3 marks every
        ' entry with Hyojijun 3 or less as frozen.
        If Me.dgrdHyojihaba.SelectedIndex >= 0 Then
            dtoTaisyoColumn = Me.dgrdHyojihaba.SelectedItem
            _intColumnFrozenCount = dtoTaisyoColumn.Hyojijun
            CType(Me.Resources("SonotaSettei"), DataGridSonotaSettei).FrozenColumnCount = _intColumnFrozenCount

            ' The query is deferred, so it is evaluated in the loop with the count just assigned.
            Dim colTaisyoColumn As IEnumerable(Of DataGridHyojiWidth) = From a In _dgridwidthsource Where a.Hyojijun <= _intColumnFrozenCount

            For Each dto As DataGridHyojiWidth In colTaisyoColumn
                dto.IsFrozen = True

            Next

        End If


    End Sub

    Private Sub chkColumnFrozen_Unchecked(sender As Object, e As RoutedEventArgs) Handles chkColumnFrozen.Unchecked
        ' Flags are cleared using the count still held from checking, which is why the count is
        ' zeroed only afterwards.
        Dim colTaisyoColumn As IEnumerable(Of DataGridHyojiWidth) = From a In _dgridwidthsource Where a.Hyojijun <= _intColumnFrozenCount

        For Each dto As DataGridHyojiWidth In colTaisyoColumn
            dto.IsFrozen = False
        Next

        _intColumnFrozenCount = 0
        CType(Me.Resources("SonotaSettei"), DataGridSonotaSettei).FrozenColumnCount = 0

    End Sub

    Private Sub dgrdHyojihaba_LoadingRow(sender As Object, e As DataGridRowEventArgs)
        Dim rowIndex As Integer = e.Row.GetIndex() + 1 ' 行インデックスを1基準に

        Dim dtoDataGridHyoji As DataGridHyojiWidth = e.Row.DataContext
        ' The header shows Hyojijun plus one, so Hyojijun 0 displays as 1.
        e.Row.Header = dtoDataGridHyoji.Hyojijun + 1
    End Sub
End Class
