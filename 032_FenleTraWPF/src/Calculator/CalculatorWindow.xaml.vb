Imports FenleTra.Common.ObraNex

Namespace Calculator
''' <summary>
''' 数値入力用の電卓。New(初期値, "フォームタイトル=...;") で開き、OK で閉じた時の値を LastValue に返す
''' </summary>
Public Class CalculatorWindow
    Implements IDisposable

    ''' <summary>OK で確定した値</summary>
    Public Property LastValue As Decimal

    ''' <summary>
    ''' _値 is the running total and _演算子 the pending operator, with "" for none. _新規入力 means the
    ''' next digit key starts a new number instead of extending the display.
    ''' </summary>
    Private _値 As Decimal
    Private _演算子 As String = ""
    Private _新規入力 As Boolean = True

    Public Sub New(dec初期値 As Decimal, strPrm As String)

        ' この呼び出しは、デザイナーで必要です。
        InitializeComponent()

        ' A missing or empty title parameter leaves the designer's window title in place.
        Dim strTitle As String = (New DalviLin).PrmGet(strPrm, "フォームタイトル")
        If Not String.IsNullOrEmpty(strTitle) Then Me.Title = strTitle
        ' Only OK overwrites LastValue, so closing the window any other way leaves the initial
        ' value.
        LastValue = dec初期値
        TextBox_表示.Text = dec初期値.ToString
    End Sub

    Private Sub Button_Key_Click(sender As Object, e As RoutedEventArgs)
        ' The key is the clicked Button's string Content; if the source is not such a button, the
        ' key is Nothing and the click is ignored.
        Dim strKey As String = TryCast(TryCast(e.OriginalSource, Button)?.Content, String)
        Select Case strKey
            Case Nothing
            Case "C"
                _値 = 0
                _演算子 = ""
                _新規入力 = True
                TextBox_表示.Text = "0"
            ' An operator key first totals with the pending one, so 2 + 3 × shows 5 before × is
            ' kept. "=" leaves no operator pending.
            Case "+", "-", "×", "÷", "="
                計算()
                _演算子 = If(strKey = "=", "", strKey)
            Case Else
                ' 数字と小数点は表示に続ける。演算子の後は新しい数値になる
                If _新規入力 Then TextBox_表示.Text = ""
                _新規入力 = False
                ' A second decimal point is dropped.
                If strKey = "." AndAlso TextBox_表示.Text.Contains(".") Then Return
                ' A lone "0" is replaced by a digit, so 0 then 7 shows 7, but 0 then "." shows
                ' "0.".
                TextBox_表示.Text = If(TextBox_表示.Text = "0" AndAlso strKey <> ".", "", TextBox_表示.Text) & strKey
        End Select
    End Sub

    ''' <summary>
    ''' 保留中の演算子で表示の値を計算し、結果を表示する。0 での割り算と桁あふれは 0 に戻す
    ''' </summary>
    Private Sub 計算()
        Dim dec入力 As Decimal
        ' TryParse's result is ignored, so text that does not parse counts as 0.
        Decimal.TryParse(TextBox_表示.Text, dec入力)
        Try
            Select Case _演算子
                Case "+" : _値 += dec入力
                Case "-" : _値 -= dec入力
                Case "×" : _値 *= dec入力
                ' Dividing by zero raises DivideByZeroException, an ArithmeticException, so the
                ' catch below resets the total to 0; a Decimal overflow does the same.
                Case "÷" : _値 /= dec入力
                Case Else : _値 = dec入力
            End Select
        Catch ex As ArithmeticException
            _値 = 0
        End Try
        _演算子 = ""
        _新規入力 = True
        TextBox_表示.Text = _値.ToString
    End Sub

    ''' <summary>
    ''' OK first applies any pending operator, so 4 + 5 followed by OK returns 9.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As RoutedEventArgs)
        計算()
        LastValue = _値
        Me.DialogResult = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' 閉じた後に呼ばれる。持っている資源は無い
    End Sub
End Class
End Namespace
