' Runs find-next and find-previous over a PDF page view control set through PDFViewrCtl, after
' prefilling the search box from the control's selection on load. Both arrow buttons call Search,
' which starts a fresh search with the checkbox options, or steps through existing hits when the
' word is unchanged. Changing any option clears the remembered word, and the buttons are enabled
' only while the box holds non-blank text.
Imports System.Windows.Forms

Public Class SearchDialog
    ''' <summary>
    ''' Must be set before the dialog loads, because the Load handler reads it to prefill the word;
    ''' while it is Nothing, Search does nothing.
    ''' </summary>
    Private _pdfviewctl As AvsDotNetGuiCtl.PDFPageViewCtrl
    ''' <summary>
    ''' Word given to the last fresh search; emptying it forces the next press to start a new
    ''' search.
    ''' </summary>
    Private _strPreWord As String = ""
    ''' <summary>
    ''' PDFビューアーコントロール
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PDFViewrCtl() As AvsDotNetGuiCtl.PDFPageViewCtrl
        Get
            Return _pdfviewctl
        End Get
        Set(ByVal value As AvsDotNetGuiCtl.PDFPageViewCtrl)
            _pdfviewctl = value
        End Set
    End Property

    ''' <summary>
    ''' 下方向へ検索する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        Try
            'Searchを呼ぶ
            Search(False)

        Catch exc As Exception
            Call System.Windows.Forms.MessageBox.Show(Me, exc.Message, "確認")
        End Try
    End Sub
    ''' <summary>
    ''' blnReverse is True for the previous button, and errors are rethrown for the click handler to
    ''' show. Example: type abc and press Next, so a fresh search runs and abc is remembered; press
    ''' Next again while the control reports IsSearched, and SearchNext is called instead.
    ''' </summary>
    Private Sub Search(blnReverse As Boolean)
        Try
            Dim word As String = Me.TextBox_KensakuWord.Text

            If String.IsNullOrWhiteSpace(word) Then
                Call MessageBox.Show(Me, "検索文字を入力してください。", "確認")
                Exit Sub
            End If

            If _pdfviewctl Is Nothing Then
                Exit Sub
            End If

            Dim blnlarge As Boolean = Me.CheckBox_LargeSmall.Checked
            Dim blnkyocyo As Boolean = Me.CheckBox_KyocyoHyoji.Checked
            Dim blnHukusu As Boolean = Me.CheckBox_HukusuWord.Checked

            '検索文字が前回のものと同じ場合ctlのSearchNextを呼ぶ
            If _strPreWord = word Then
                If _pdfviewctl.IsSearched Then
                    If blnReverse Then
                        _pdfviewctl.SearchPrevious()
                    Else
                        _pdfviewctl.SearchNext()
                    End If
                Else
                    ' The word is unchanged but the control reports no active search, so a fresh
                    ' search runs with the current options.
                    _pdfviewctl.Search(word, blnlarge, blnkyocyo, blnReverse, blnHukusu)
                End If
            Else
                _strPreWord = word
                _pdfviewctl.Search(word, blnlarge, blnkyocyo, blnReverse, blnHukusu)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 上方向へ検索する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_Previous_Click(sender As Object, e As EventArgs) Handles Button_Previous.Click
        Try
            'Searchを呼ぶ
            Search(True)

        Catch exc As Exception
            Call System.Windows.Forms.MessageBox.Show(Me, exc.Message, "確認")
        End Try
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub SearchDialog_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Alt+N puts focus back in the search box with its text selected, so a new word replaces
        ' the old one.
        If e.KeyCode = System.Windows.Forms.Keys.N AndAlso (e.Modifiers And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then
            Me.TextBox_KensakuWord.Focus()
            Me.TextBox_KensakuWord.SelectAll()

        End If
    End Sub

    Private Sub SearchDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '選択されている文字列を取得して、検索語句とする
            If Not _pdfviewctl Is Nothing AndAlso _pdfviewctl.CanCopy Then
                ' Copy puts the selection on the clipboard, replacing any text there, and the text
                ' is then read back from it.
                _pdfviewctl.Copy()
                Dim str As String = System.Windows.Forms.Clipboard.GetText(System.Windows.Forms.TextDataFormat.Text)
                Me.TextBox_KensakuWord.Text = str
            End If
        Catch ex As Exception
            Call System.Windows.Forms.MessageBox.Show(Me, ex.Message, "確認")
        Finally
            ' Runs even when copying fails, so after load the buttons match the box contents, by
            ' the same rule as TextChanged.
            If String.IsNullOrWhiteSpace(Me.TextBox_KensakuWord.Text) Then
                Me.Button_Next.Enabled = False
                Me.Button_Previous.Enabled = False
                Me.Button_Next.BackColor = SystemColors.Control
                Me.Button_Previous.BackColor = SystemColors.Control
                Me.TextBox_KensakuWord.Focus()
            Else
                Me.Button_Next.Enabled = True
                Me.Button_Previous.Enabled = True
                Me.Button_Next.BackColor = Color.White
                Me.Button_Previous.BackColor = Color.White
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all three option checkboxes, so that the next press searches with the new options
    ''' instead of stepping through old hits.
    ''' </summary>
    Private Sub CheckBox_HukusuWord_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LargeSmall.CheckedChanged, CheckBox_KyocyoHyoji.CheckedChanged, CheckBox_HukusuWord.CheckedChanged
        _strPreWord = ""
    End Sub

    Private Sub CheckBox_KyocyoHyoji_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBox_KyocyoHyoji.CheckStateChanged
        ' HukusuWord can be changed only while KyocyoHyoji is checked.
        CheckBox_HukusuWord.Enabled = CheckBox_KyocyoHyoji.Checked
    End Sub

    Private Sub TextBox_KensakuWord_TextChanged(sender As Object, e As EventArgs) Handles TextBox_KensakuWord.TextChanged
        ' Blank or whitespace-only text disables both buttons, matching the check in Search.
        If String.IsNullOrWhiteSpace(Me.TextBox_KensakuWord.Text) Then
            Me.Button_Next.Enabled = False
            Me.Button_Previous.Enabled = False
            Me.Button_Next.BackColor = SystemColors.Control
            Me.Button_Previous.BackColor = SystemColors.Control
        Else
            Me.Button_Next.Enabled = True
            Me.Button_Previous.Enabled = True
            Me.Button_Next.BackColor = Color.White
            Me.Button_Previous.BackColor = Color.White
        End If
    End Sub

End Class
