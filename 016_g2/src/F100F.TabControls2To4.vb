' Event handlers on the F100F form for tab controls 2 to 4 and for shapes in FpSpread4. The
' handlers share form state: blnSC2SD and blnSC4SD make each saved splitter distance apply only
' once, intChange decides whether the tree is rebuilt, and intInd picks a button label.
' TabControl3 moves the single FpSpread1 control between SplitContainer2.Panel2 and its second tab
' page, then refills it. In FpSpread4, shape back colors act as selection state: LightYellow marks
' the active shape, and RoyalBlue is the normal color restored on the next activation.
Imports FarPoint.Win

Partial Class F100F
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------
    '説明：コントロール2タブページのマウスホイール
    '-------------------------------------------------------------------
    Private Sub TabControl2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl2.MouseWheel

        '-- 表示スクロールバー移動
        With sender.TabPages(sender.SelectedIndex)
            ' The AutoScrollPosition getter returns negative offsets but the setter expects
            ' positive ones, so both values are negated first. For example, if the page is
            ' scrolled 200 down, the getter gives -200, and a wheel-up Delta of 120 sets Y to 200
            ' - 120 = 80.
            .AutoScrollPosition = New System.Drawing.Point(-.AutoScrollPosition.X, -.AutoScrollPosition.Y - e.Delta)
        End With

    End Sub
    '-------------------------------------------------------------------
    '説明：コントロール2タブページのインデックス変更
    '-------------------------------------------------------------------
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        Dim intCou As Integer
        '------------
        '旧フレームワークを閉じる
        '------------
        For intCou = 0 To TabPageArray_Count() - 2
            ' Page i must hold a Panel named "Panel" & i that contains an AxFramer named
            ' "AxFramer" & i. If either control is missing, DirectCast yields Nothing and the
            ' Close call throws.
            With DirectCast(sender.TabPages(intCou).Controls("Panel" & intCou), Panel)
                With DirectCast(.Controls("AxFramer" & intCou), AxDSOFramer.AxFramerControl)
                    .Close()
                End With
            End With
        Next
        '------------
        'フレームワークを表示
        '------------
        With sender.TabPages(sender.SelectedIndex)
            ' The AutoScroll setting of the newly selected page decides whether E900TmpCha or
            ' E900Tmp reloads the framer content.
            If .AutoScroll = True Then
                E900TmpCha(Me)
            Else
                E900Tmp(Me)
            End If
        End With
    End Sub
    '-------------------------------------------------------------------
    '説明：コントロール3タブページのインデックス変更
    '-------------------------------------------------------------------
    Private Sub TabControl3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged
        Select Case sender.SelectedIndex
            Case 0
                ' The one-shot flag applies the saved splitter distance only the first time this
                ' page is shown, so later user drags are not overwritten.
                If blnSC2SD = False Then
                    blnSC2SD = True
                    SplitContainer2.SplitterDistance = My.Settings.F100F_SplitContainer2_SplitterDistance
                End If
                FpSpread1.Parent = SplitContainer2.Panel2
                ' When intChange is -1, the tree is cleared and rebuilt from the "T0", "T1" and
                ' "T2" groups in that order, and then a node is reselected.
                If intChange = -1 Then
                    '------------
                    'ソート
                    '------------
                    TreeView(0).Nodes.Clear()
                    F100Tre(Me, 0, "T0")
                    F100Tre(Me, 0, "T1")
                    F100Tre(Me, 0, "T2")
                    F100TreSel(Me)
                End If
                With TreeView(0).SelectedNode
                    ' This needs a selected node. If none is selected, reading .Name throws.
                    F100Mei(Me, 0, .Name)
                End With
            Case 1
                FpSpread1.Parent = TabControl3.TabPages(1)
                F100All(Me, 0)
        End Select
    End Sub
    '-------------------------------------------------------------------
    '説明：コントロール4タブページのインデックス変更
    '-------------------------------------------------------------------
    Private Sub TabControl4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl4.SelectedIndexChanged
        '------------
        'ボタン表示
        '------------
        Dim All_loopForm As Object
        ' The form is matched by its Name through late binding. If no E900F form is open, no label
        ' changes. Button 24 reads "数量更新" only on tab 1 with intInd = 3, and "挿入" in every other
        ' case.
        For Each All_loopForm In My.Application.OpenForms
            If All_loopForm.Name = "E900F" Then
                Select Case sender.SelectedIndex
                    Case 1
                        Select Case intInd
                            Case 3
                                All_loopForm.Command_Renamed(24).Text = "数量更新"
                            Case Else
                                All_loopForm.Command_Renamed(24).Text = "挿入"
                        End Select
                    Case Else
                        All_loopForm.Command_Renamed(24).Text = "挿入"
                End Select
            End If
        Next
        Select Case sender.SelectedIndex
            Case 0
                F100Ver(Me, 2)
            Case 1
                If blnSC4SD = False Then
                    blnSC4SD = True
                    SplitContainer4.SplitterDistance = My.Settings.F100F_SplitContainer4_SplitterDistance
                End If
                ' The row passed to F100ProGet is the active row of FpSpread1's first sheet.
                F100ProGet(Me, FpSpread1.Sheets(0).ActiveRowIndex)
        End Select
    End Sub
    '-------------------------------------------------------------------
    '説明：図形、アクティブになった時
    '-------------------------------------------------------------------
    Private Sub FpSpread4_ShapeActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles FpSpread4.ShapeActivated
        Dim a As Object
        Dim b As Integer
        '------------
        '色を戻す、図形調査
        '------------
        For Each a In sender.Sheets(0).DrawingContainer.ContainedObjects
            With DirectCast(sender.ActiveSheet.GetShape(DirectCast(a, FarPoint.Win.Spread.DrawingSpace.PSShape).Name), FarPoint.Win.Spread.DrawingSpace.PSShape)
                ' A LightPink shape is reset to RoyalBlue, and the Tag of the active object is
                ' passed to F100Lin as a position. The data is then refreshed in mode 2 through
                ' whichever view TabControl3 shows. Exit For stops the loop after the first
                ' LightPink or LightYellow shape, so at most one shape is reset per activation.
                If .BackColor = Color.LightPink Then
                    .BackColor = Color.RoyalBlue
                    '------------
                    '位置
                    '------------
                    b = sender.ActiveWindowlessObject.Tag
                    F100Lin(Me, b)
                    '------------
                    '選択
                    '------------
                    Select Case TabControl3.SelectedIndex
                        Case 0
                            With TreeView(0).SelectedNode
                                F100Mei(Me, 2, .Name)
                            End With
                        Case 1
                            F100All(Me, 2)
                    End Select
                    Exit For
                ElseIf .BackColor = Color.LightYellow Then
                    '------------
                    'もとから選択
                    '------------
                    .BackColor = Color.RoyalBlue
                    Exit For
                End If
            End With
        Next
        '------------
        '黒のオブジェクトだけ選択
        '------------
        If CType(sender.ActiveWindowlessObject.BackColor, System.Drawing.Color) <> System.Drawing.Color.Black Then
            sender.ActiveWindowlessObject.BackColor = Color.LightYellow
        End If
    End Sub
End Class
