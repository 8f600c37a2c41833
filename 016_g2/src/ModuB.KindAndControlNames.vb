Partial Module ModuB
    ''' <summary>
    ''' Resets a control's look when it loses focus: buttons and date pickers are left unchanged, a
    ''' Spread grid gets its first column-header row and first row-header column set back to the
    ''' control face colour, and any other control gets the window background colour.
    ''' </summary>
    Public Sub Lost_Focus(ByRef Con As Object)
        If TypeOf Con Is System.Windows.Forms.Button Then
        ElseIf TypeOf Con Is System.Windows.Forms.DateTimePicker Then
        ElseIf TypeOf Con Is FarPoint.Win.Spread.FpSpread Then
            ' Only the active sheet's headers are reset; other sheets in the grid keep their
            ' colours.
            Con.ActiveSheet.ColumnHeader.Rows(0).BackColor = SystemColors.Control
            Con.ActiveSheet.RowHeader.Columns(0).BackColor = SystemColors.Control
        Else
            Con.BackColor = SystemColors.Window
        End If
    End Sub
    ''' <summary>
    ''' Reads one value from a colon-delimited "key=value" string; for example, strPro ":a=1:b=2:"
    ''' with strTxt "b" returns "2".
    ''' </summary>
    Public Function PropertyGet(ByRef strPro As String, ByRef strTxt As String) As String
        If InStr(strPro, ":" & strTxt & "=") > 0 Then
            ' The start is the match position plus Len(strTxt)+2, which skips the leading colon,
            ' the key and the "=" and lands on the first character of the value.
            Dim strWork As String = Mid(strPro, InStr(strPro, ":" & strTxt & "=") + Len(strTxt) + 2)
            If InStr(strWork, ":") > 0 Then
                Return Left(strWork, InStr(strWork, ":") - 1)
            Else
                ' A value with no closing colon, such as the last pair in ":a=1", gives "" rather
                ' than the rest of the text.
                Return ""
            End If
        Else
            ' An absent key also gives "", so callers cannot tell a missing key from an empty
            ' value.
            Return ""
        End If
    End Function
    Public Function Kind_Get(ByVal intKind As Short) As String
        Select Case intKind
            Case -100 : Return "その他"
            Case -2 : Return "カード（エクセル）"
            Case -1 : Return "書類一覧"
            Case 0 : Return "カード"
            Case 1 : Return "表"
            Case 2 : Return "階層表"
            Case 3 : Return "文章（エクセル）"
            ' Codes 10 to 19 become numbered contents entries with full-width digits, so 12 gives
            ' "目次３" and 19 gives "目次１０".
            Case 10 To 19 : Return "目次" & StrConv(CStr(intKind - 9), VbStrConv.Wide)
            Case 100 : Return "工程表"
            Case 101 : Return "工程表 年月日"
            Case 102 : Return "工程表 バーチャート"
            Case 103 : Return "工程表 月別数量"
            Case 104 : Return "工程表 ネットワーク"
            Case 105 : Return "工程表 合計グラフ"
            Case 200 : Return "出来形管理"
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Turns a kind name back into the code that Kind_Get produces.
    ''' </summary>
    Public Function Kind_Put(ByVal strKind As String) As Short
        Select Case strKind
            Case "その他" : Return -100
            Case "カード（エクセル）" : Return -2
            Case "書類一覧" : Return -1
            Case "カード" : Return 0
            Case "階層表" : Return 2
            Case "文章（エクセル）" : Return 3
            ' Mid from character 3 drops the two-character prefix, and the full-width digits are
            ' narrowed before conversion, so "目次１０" becomes 9 + 10 = 19.
            Case "目次１", "目次２", "目次３", "目次４", "目次５", "目次６", "目次７", "目次８", "目次９", "目次１０" : Return CShort(9 + CShort(StrConv((Mid(strKind, 3)), VbStrConv.Narrow)))
            Case "工程表" : Return 100
            Case "工程表 年月日" : Return 101
            Case "工程表 バーチャート" : Return 102
            Case "工程表 月別数量" : Return 103
            Case "工程表 ネットワーク" : Return 104
            Case "工程表 合計グラフ" : Return 105
            Case "出来形管理" : Return 200
            ' "表" has no case of its own and reaches this default, which also returns 1 for any
            ' unrecognised name.
            Case Else : Return 1
        End Select
    End Function
    ''' <summary>
    ''' Turns an internal control type key into its display name, giving "" for any unknown key.
    ''' </summary>
    Public Function Control_Get(ByVal strTxt As String) As String
        Select Case strTxt
            Case "label" : Return "ラベル"
            Case "checkbox" : Return "チェック"
            Case "combo" : Return "コンボ"
            Case "combo_edit" : Return "文字コンボ"
            Case "datacombo" : Return "データコンボ"
            Case "imdate" : Return "日付"
            Case "imdate_imtime" : Return "日付時間"
            Case "imnumber" : Return "数値"
            Case "immask" : Return "マスク"
            Case "imtext" : Return "文字"
            Case "imtext_command" : Return "文字マスター"
            Case "imtext_multi" : Return "メモ"
            Case "imtext_multi_command" : Return "メモマスター"
            Case "imtime" : Return "時間"
            Case "optionbox" : Return "選択"
            Case "ole_command" : Return "作成"
            Case "special" : Return "特殊"
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Reverses Control_Get, so each display name maps back to the same key and unknown names give
    ''' "".
    ''' </summary>
    Public Function Control_Put(ByVal strTxt As String) As String
        Select Case strTxt
            Case "ラベル" : Return "label"
            Case "チェック" : Return "checkbox"
            Case "コンボ" : Return "combo"
            Case "文字コンボ" : Return "combo_edit"
            Case "データコンボ" : Return "datacombo"
            Case "日付" : Return "imdate"
            Case "日付時間" : Return "imdate_imtime"
            Case "数値" : Return "imnumber"
            Case "マスク" : Return "immask"
            Case "文字" : Return "imtext"
            Case "文字マスター" : Return "imtext_command"
            Case "メモ" : Return "imtext_multi"
            Case "メモマスター" : Return "imtext_multi_command"
            Case "時間" : Return "imtime"
            Case "選択" : Return "optionbox"
            Case "作成" : Return "ole_command"
            Case "特殊" : Return "special"
            Case Else : Return ""
        End Select
    End Function
End Module
