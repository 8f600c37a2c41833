' Tracks which labels on the form's TabControl2 pages are selected when the mouse goes down,
' keeping the selection as index strings in frm.selectItem and recolouring each label as it joins
' or leaves. When intShif is 1 or 2 a click toggles one label in or out of the selection; any
' other value replaces the selection, unless the label is already selected, in which case the
' selection is kept. Per-label data in frm.TmpItemArray gives each label's tab page and receives
' its position, size and an X/Y anchor. Selected labels turn PaleVioletRed; deselected ones go
' back to DarkGray or PaleGreen.
Partial Module ModuB
    Friend Sub O000MouseDown(ByRef frm As Object, _
             ByVal intIndx As Short, ByVal sngx As Single, ByVal sngy As Single, ByVal intShif As Short)
        Dim i As Short

        If intShif = 1 Or intShif = 2 Then
            ' An index of zero or less means no label was hit, so with intShif 1 or 2 such a click
            ' changes nothing.
            If intIndx > 0 Then
                ''クリックされた場合
                ''クリックされたラベルがすでに選択されているかどうか検索
                i = 0
                ' Mode 0 removes the clicked label and returns True if it was already selected, so
                ' it is appended below only when it was not.
                If O000MouseDownLoop(frm, i, intIndx, sngx, sngy) Then
                    Exit Sub
                End If

                ''選択されたラベルを追加
                frm.selectItem.Add(intIndx.ToString)
                O000MouseDownGotFocus(frm, intIndx, sngx, sngy)
            End If

        Else
            If intIndx > 0 Then
                i = 1
                ' Mode 1 returns True when the label is already selected; the selection is then
                ' kept whole and every selected label's anchor is refreshed.
                If O000MouseDownLoop(frm, i, intIndx, sngx, sngy) Then
                    ''なにもしない
                Else
                    i = 2
                    ' Mode 2 recolours each selected label as unselected before the collection is
                    ' cleared.
                    O000MouseDownLoop(frm, i, intIndx, sngx, sngy)
                    ''コレクションをクリア
                    frm.selectItem.Clear()
                    ''選択されたラベルを追加
                    frm.selectItem.Add(intIndx.ToString)
                    O000MouseDownGotFocus(frm, intIndx, sngx, sngy)
                End If

            Else
                ''コレクションをクリア
                i = 2
                ' A click on no label deselects everything.
                O000MouseDownLoop(frm, i, intIndx, sngx, sngy)
                frm.selectItem.Clear()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False at once when nothing is selected. The clicked label's Left and Top are looked
    ''' up first, so every selected label gets its anchor measured from that one position.
    ''' </summary>
    Friend Function O000MouseDownLoop(ByRef frm As Object, ByRef intMode As Short, ByRef intInd As Short, ByVal sngx As Single, ByVal sngy As Single) As Boolean
        Dim TmpItem As TmpItem_Parameter
        Dim item As Object = Nothing
        Dim strRemove As String = ""
        Dim i As Short
        Dim lngLeft As Integer
        Dim lngTop As Integer

        If frm.selectItem.Count > 0 Then
            ' Only the first entry matching intInd is used; if none matches, lngLeft and lngTop
            ' stay 0.
            For Each TmpItem In frm.TmpItemArray
                If TmpItem.intInd = intInd Then
                    i = TmpItem.intTab
                    With CType(frm.TabControl2.TabPages(i).Controls("newLabel" & (intInd).ToString), System.Windows.Forms.Label)
                        lngLeft = .Left
                        lngTop = .Top
                    End With
                    Exit For
                End If
            Next
            For Each item In frm.selectItem

                Select Case intMode
                    Case 0
                        ''クリック時の検索
                        If item.ToString = intInd.ToString Then
                            O000MouseDownLostFocus(frm, intInd)
                            ' Removal is deferred until after the loop, since removing from a
                            ' collection while enumerating it with For Each throws.
                            strRemove = item
                            O000MouseDownLoop = True
                        Else
                            O000MouseDownGotFocus(frm, item.ToString, sngx, sngy, lngLeft, lngTop)
                        End If
                    Case 1
                            ''すでに選択されているか検索
                            If item.ToString = intInd.ToString Then
                                O000MouseDownLoop = True
                            End If
                            O000MouseDownGotFocus(frm, item.ToString, sngx, sngy, lngLeft, lngTop)
                    Case 2
                            O000MouseDownLostFocus(frm, item.ToString)
                End Select

            Next
        End If

        If strRemove.Length > 0 Then
            frm.selectItem.Remove(strRemove)
        End If
    End Function

    ''' <summary>
    ''' With no reference position, a label at Left 40, Top 10 clicked at sngx 5, sngy 3 gets X 45,
    ''' Y 13. With a reference of 100, 20 it gets X 105, Y 23.
    ''' </summary>
    Friend Function O000MouseDownGotFocus(ByRef frm As Object, ByRef intInd As Short, ByVal sngx As Single, ByVal sngy As Single, Optional ByRef lngLeft As Integer = Integer.MinValue, Optional ByRef lngTop As Integer = Integer.MinValue) As Boolean
        Dim i, intTab As Short
        Dim TmpItem As TmpItem_Parameter = Nothing
        For i = 0 To frm.TmpItemArray_Count - 1
            frm.TmpItemArray_Get(i, TmpItem)
            If TmpItem.intInd = intInd Then
                intTab = TmpItem.intTab

                With CType(frm.TabControl2.TabPages(intTab).Controls("newLabel" & (intInd).ToString), System.Windows.Forms.Label)
                    .BackColor = System.Drawing.Color.PaleVioletRed

                    ''マウスの位置取得
                    TmpItem.lngLeft = .Left
                    TmpItem.lngTop = .Top
                    TmpItem.lngWidth = .Width
                    TmpItem.lngHeight = .Height
                    ' Integer.MinValue for both means no reference position was passed, so the anchor is taken
                    ' from this label's own position.
                    If lngLeft = Integer.MinValue And lngTop = Integer.MinValue Then
                        TmpItem.X = .Left + sngx
                        TmpItem.Y = .Top + sngy
                    Else
                        TmpItem.X = lngLeft + sngx
                        TmpItem.Y = lngTop + sngy
                    End If

                End With
                ' The changed copy only takes effect once it is written back at index i.
                frm.TmpItemArray_Set(i, TmpItem)
                Exit For
            End If
        Next i

    End Function
    Friend Function O000MouseDownLostFocus(ByRef frm As Object, ByRef intInd As Short) As Boolean
        Dim intTab As Short
        Dim TmpItem As TmpItem_Parameter = Nothing
        For Each TmpItem In frm.TmpItemArray
            If TmpItem.intInd = intInd Then
                intTab = TmpItem.intTab

                With CType(frm.TabControl2.TabPages(intTab).Controls("newLabel" & (intInd).ToString), System.Windows.Forms.Label)
                    ' An sinDsp of 1 shows DarkGray; any other value shows PaleGreen.
                    If TmpItem.sinDsp = 1 Then
                        .BackColor = System.Drawing.Color.DarkGray
                    Else
                        .BackColor = System.Drawing.Color.PaleGreen
                    End If

                End With
                Exit For
            End If
        Next

    End Function

End Module
