' Handles pointer movement over the labels placed on a tab control's pages. It works in one of two
' ways: with no button held, it picks a resize or move mode; with the left button held, it applies
' that mode to every selected label. With no button, the pointer's offset inside the label picks
' one of nine zones, stored in frm.intCrsl, and that zone sets the cursor and a size or position
' tooltip. While dragging, each selected label's geometry is recomputed from its stored
' TmpItemArray values plus the pointer's travel since the stored X/Y, then optionally snapped to
' sheet column and row boundaries and clamped to a 16-unit minimum and to the page's panel. The
' drag branch therefore depends on intCrsl having been set by earlier no-button moves and on the
' stored geometry and X/Y already holding the drag's starting values.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports Microsoft.Office.Interop

Partial Module O000B



    'マウスムーブ

    Public Sub O000MouseMove(ByRef frm As Object, ByVal intIndx As Short, ByVal sngx As Single, ByVal sngy As Single, ByVal intShif As Short, ByVal Button As MouseButtons)

        ' Set only in the drag branch, when intIndx appears in frm.selectItem; a drag over an
        ' unselected label changes nothing.
        Dim bolSelect As Boolean

        Dim strToolTipText As String
        strToolTipText = ""

        ' Reused: first as a page loop counter when cursors are reset, then as the tab index of
        ' the item being handled.
        Dim intMinTb As Short
        ' Scroll offset of the label's tab page, read from AutoScrollPosition. It is added to
        ' every sheet boundary before comparing with label coordinates, and to the position shown
        ' in the move tooltip.
        Dim sngMouse_x As Integer
        Dim sngMouse_y As Integer


        Dim pagWidth As Single

        ' Pointer position in tab-page coordinates at this event: the label's Left/Top plus the
        ' pointer's offset inside it. Subtracting the stored X/Y from it gives the drag distance.
        Dim sngItemLeft As Single
        Dim sngItemTop As Single

        ' Copies of the stored geometry of the selected item being adjusted. They are read from
        ' TmpItemArray and never written back here, so each event recomputes from the same base
        ' instead of adding onto the previous event's result.
        Dim lngTop As Single
        Dim lngLeft As Single
        Dim lngHeight As Single
        Dim lngWidth As Single
        Dim sngLx As Single
        Dim sngLy As Single

        ' Working results: lngLeftlef is a new left edge (or the right edge during right-edge
        ' snapping), lngWid a new width, lngHei a new top edge and lngTptp a new height.
        Dim lngLeftlef As Single
        Dim lngHei As Single
        Dim lngWid As Single
        Dim lngTptp As Single

        ' Smallest width or height a label may be resized to; it is applied in all four edge
        ' cases.
        pagWidth = 16

        Dim tmItm As ModuB.TmpItem_Parameter

        ' Only hover (no button) and left-button drag do anything; the right button falls through
        ' with no action.
        Select Case Button

            Case System.Windows.Forms.MouseButtons.None
                '停止
                If intIndx = -1 Then
                    frm.intCrsl = 0

                    'TabPageのカーソルを戻す
                    For intMinTb = 0 To frm.TabPageArray_Count - 2
                        frm.TabControl2.TabPages(intMinTb).Cursor = System.Windows.Forms.Cursors.Arrow
                    Next intMinTb
                Else
                    ' Cleared first so the mode stays 0 when no TmpItemArray entry has this index.
                    frm.intCrsl = 0

                    ' Finds the entry for this label to learn which tab page holds it; only the
                    ' first match is used.
                    For Each tmItm In frm.TmpItemArray
                        If tmItm.intInd = intIndx Then
                            intMinTb = tmItm.intTab

                            sngMouse_x = frm.TabControl2.TabPages(intMinTb).AutoScrollPosition.X
                            sngMouse_y = frm.TabControl2.TabPages(intMinTb).AutoScrollPosition.Y

                            'スプレッド移動量を考慮
                            With CType(frm.TabControl2.TabPages(intMinTb).Controls("newLabel" & CStr(intIndx)), Label)
                                ' Nine zones come from a 4-unit border band: rows top (<4), middle
                                ' and bottom (>Height-4), crossed with left, middle and right
                                ' columns, numbered 1-9 row by row. Example on a 100x40 label:
                                ' (2,2)→1, (50,2)→2, (98,20)→6, (50,20)→5, (50,38)→8.
                                Select Case sngy
                                    Case Is < 4
                                        Select Case sngx
                                            Case Is < 4
                                                frm.intCrsl = 1
                                            Case 4 To .Width - 4
                                                frm.intCrsl = 2
                                            Case Is > .Width - 4
                                                frm.intCrsl = 3
                                        End Select
                                    Case 4 To .Height - 4
                                        Select Case sngx
                                            Case Is < 4
                                                frm.intCrsl = 4
                                            Case 4 To .Width - 4
                                                frm.intCrsl = 5
                                            Case Is > .Width - 4
                                                frm.intCrsl = 6
                                        End Select
                                    Case Is > .Height - 4
                                        Select Case sngx
                                            Case Is < 4
                                                frm.intCrsl = 7
                                            Case 4 To .Width - 4
                                                frm.intCrsl = 8
                                            Case Is > .Width - 4
                                                frm.intCrsl = 9
                                        End Select
                                End Select

                                ' Opposite corners and opposite edges share a cursor shape.
                                ' Corners show width and height, top/bottom edges height, side
                                ' edges width, and the centre (move) shows left and top offset by
                                ' the page scroll position.
                                Select Case frm.intCrsl

                                    Case 0
                                        .Cursor = System.Windows.Forms.Cursors.Arrow

                                        strToolTipText = ""
                                    Case 1, 9
                                        .Cursor = System.Windows.Forms.Cursors.SizeNWSE

                                        strToolTipText = "幅=" & CStr(.Width) & " 高さ=" & CStr(.Height)
                                    Case 2, 8
                                        .Cursor = System.Windows.Forms.Cursors.SizeNS
                                        strToolTipText = "高さ=" & CStr(.Height)
                                    Case 3, 7
                                        .Cursor = System.Windows.Forms.Cursors.SizeNESW

                                        strToolTipText = "幅=" & CStr(.Width) & " 高さ=" & CStr(.Height)
                                    Case 4, 6
                                        .Cursor = System.Windows.Forms.Cursors.SizeWE
                                        strToolTipText = "幅=" & CStr(.Width)
                                    Case 5
                                        .Cursor = System.Windows.Forms.Cursors.SizeAll
                                        strToolTipText = "左位置=" & CStr(.Left + sngMouse_x) & " 上位置=" & CStr(.Top + sngMouse_y)

                                End Select
                                ' frm.intMove remembers the last zone, and the tooltip is
                                ' reassigned only when the zone changes. The text shown is
                                ' therefore the size or position at the moment that zone was
                                ' entered.
                                If frm.intMove <> frm.intCrsl Then
                                    frm.intMove = frm.intCrsl
                                    frm.ToolTip.SetToolTip(CType(frm.TabControl2.TabPages(intMinTb).Controls("newLabel" & CStr(intIndx)), Label), strToolTipText)
                                End If
                            End With

                            Exit For
                        End If

                    Next

                End If



            ' Left-button drag: intCrsl from the last hover decides whether edges are resized or
            ' labels moved, and the same pointer travel is applied to every selected label.
            Case System.Windows.Forms.MouseButtons.Left
                'ドラッグ中

                For Each o_selectitemn As Object In frm.selectItem
                    'selectItem.Keyは文字で返される

                    Dim nn As String

                    ' selectItem entries are compared as strings, so intIndx is converted with
                    ' CStr for the match.
                    nn = o_selectitemn.ToString
                    If nn = CStr(intIndx) Then
                        bolSelect = True
                        Exit For
                    End If
                Next

                'フォーカスONの場合のみ、スプレッドの移動に反応する。
                If bolSelect Then


                    ' Uses the dragged label's control position to express the pointer in page
                    ' coordinates; the first entry with this index decides the tab page.
                    For Each tmItm In frm.TmpItemArray
                        If tmItm.intInd = intIndx Then
                            intMinTb = tmItm.intTab

                            'スプレッドフォームの原点
                            With CType(frm.TabControl2.TabPages(intMinTb).Controls("newLabel" & CStr(intIndx)), Label)
                                sngItemLeft = .Left + sngx
                                sngItemTop = .Top + sngy

                            End With
                            Exit For
                        End If
                    Next


                    ' Every selected label is adjusted, not only the one under the pointer; each
                    ' entry must parse as Short or CShort throws.
                    For Each o_selectitemn As Object In frm.selectItem
                        'selectItem.Keyは文字で返される

                        Dim sh As Short

                        sh = CShort(o_selectitemn.ToString)


                        ' Only the first TmpItemArray entry with this index is adjusted, because
                        ' the loop exits after it.
                        For Each tmItm In frm.TmpItemArray

                            If tmItm.intInd = sh Then

                                With tmItm
                                    lngTop = .lngTop
                                    lngLeft = .lngLeft
                                    lngHeight = .lngHeight
                                    lngWidth = .lngWidth

                                    sngLx = .X
                                    sngLy = .Y
                                    intMinTb = .intTab
                                End With

                                ' Each label uses its own page's scroll offset for grid snapping.
                                sngMouse_x = frm.TabControl2.TabPages(intMinTb).AutoScrollPosition.X
                                sngMouse_y = frm.TabControl2.TabPages(intMinTb).AutoScrollPosition.Y

                                With CType(frm.TabControl2.TabPages(intMinTb).Controls("newLabel" & CStr(sh)), Label)
                                    ' The following Select blocks run independently. Corner zones
                                    ' run one horizontal and one vertical block (1 = left+top, 3 =
                                    ' right+top, 7 = left+bottom, 9 = right+bottom), edge zones
                                    ' run one block, and zone 5 runs only the move block.
                                    Select Case frm.intCrsl
                                        Case 1, 4, 7

                                            ' New left edge = stored left plus the pointer travel
                                            ' (sngItemLeft - sngLx). The right edge stays at
                                            ' lngLeft + lngWidth because the width is derived from
                                            ' it below.
                                            lngLeftlef = lngLeft - (sngLx - sngItemLeft)

                                            ' Grid snap: find the adjacent column boundaries
                                            ' (lngDat plus scroll offset) around the new edge and
                                            ' take the nearer one, the lower on a tie. The scan
                                            ' stops without snapping once the edge lies left of
                                            ' boundary k, and it reads Column(k + 1) up to k =
                                            ' Column_Count - 1. Example: boundaries 0, 64, 128 and
                                            ' edge 100 give 36 > 28, so 128.
                                            If My.Settings.O000F_Grid_LeftTop = True Then

                                                For k = 0 To frm.SheetColumnArray_Column_Count(intMinTb) - 1

                                                    If frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x <= lngLeftlef And lngLeftlef <= frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x Then

                                                        If lngLeftlef - (frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x) <= (frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x) - lngLeftlef Then
                                                            lngLeftlef = frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x
                                                        Else
                                                            lngLeftlef = frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x
                                                        End If
                                                        Exit For

                                                    ElseIf lngLeftlef < frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x Then

                                                        Exit For

                                                    End If

                                                Next k
                                            End If

                                            ' The width keeps the right edge fixed. Example:
                                            ' lngLeft 100, lngWidth 50, travel +45 gives left 145
                                            ' and width 5, which is under 16, so left becomes 134
                                            ' and width 16. With travel -120, left is -20, so left
                                            ' becomes 0 and width 150.
                                            lngWid = lngWidth + lngLeft - lngLeftlef
                                            If lngLeftlef < 0 Then

                                                lngLeftlef = 0
                                                lngWid = lngWidth + lngLeft
                                            ElseIf lngWid < pagWidth Then

                                                lngLeftlef = lngLeft + lngWidth - pagWidth
                                                lngWid = pagWidth

                                            End If

                                            ' Assigned straight to the label control; the stored
                                            ' entry is left unchanged.
                                            .Left = lngLeftlef
                                            .Width = lngWid

                                        Case Else

                                    End Select

                                    Select Case frm.intCrsl

                                        Case 3, 6, 9

                                            ' Right edge: width = stored width plus pointer
                                            ' travel; the left edge is untouched.
                                            lngWid = lngWidth - (sngLx - sngItemLeft)

                                            ' Snapping works on the right edge lngLeft + lngWid,
                                            ' recomputed each pass, and turns the chosen boundary
                                            ' back into a width by subtracting lngLeft. It is
                                            ' governed by the width/height grid setting, not the
                                            ' left/top one.
                                            If My.Settings.O000F_Grid_WidthHeight = True Then

                                                For k = 0 To frm.SheetColumnArray_Column_Count(intMinTb) - 1
                                                    lngLeftlef = lngLeft + lngWid

                                                    If frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x <= lngLeftlef And lngLeftlef <= frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x Then

                                                        If lngLeftlef - (frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x) <= (frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x) - lngLeftlef Then
                                                            lngWid = (frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x) - lngLeft
                                                        Else
                                                            lngWid = (frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x) - lngLeft
                                                        End If
                                                        Exit For

                                                    ElseIf lngLeftlef < frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x Then

                                                        Exit For

                                                    End If

                                                Next k
                                            End If

                                            ' Enforces the 16-unit minimum; otherwise the right
                                            ' edge is kept inside the page's "Panel" & tab index
                                            ' control. Example: lngLeft 300, new width 250, panel
                                            ' width 500: 550 > 500, so the width becomes 200.
                                            If lngWid < pagWidth Then

                                                lngWid = pagWidth

                                            Else

                                                Dim lngLeftWid As Single
                                                lngLeftWid = lngLeft + lngWid
                                                If lngLeftWid > CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Width Then

                                                    lngWid = CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Width - lngLeft

                                                End If

                                            End If
                                            .Width = lngWid

                                        Case Else

                                    End Select

                                    Select Case frm.intCrsl

                                        Case 1, 2, 3

                                            ' Top edge: lngHei holds the new top (stored top plus
                                            ' vertical travel) and lngTptp the new height.
                                            ' Snapping uses row boundaries plus the vertical
                                            ' scroll offset under the left/top grid setting.
                                            lngHei = lngTop - (sngLy - sngItemTop)

                                            If My.Settings.O000F_Grid_LeftTop = True Then

                                                For k = 0 To frm.SheetRowArray_Row_Count(intMinTb) - 1

                                                    If frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y <= lngHei And lngHei <= frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y Then

                                                        If lngHei - (frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y) <= (frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y) - lngHei Then
                                                            lngHei = frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y
                                                        Else
                                                            lngHei = frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y
                                                        End If
                                                        Exit For

                                                    ElseIf lngHei < frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y Then

                                                        Exit For

                                                    End If

                                                Next k
                                            End If

                                            ' The bottom stays at lngTop + lngHeight. A negative
                                            ' top is clamped to 0 with the height reaching the old
                                            ' bottom, and a height under 16 pins the top 16 units
                                            ' above the bottom.
                                            lngTptp = lngHeight + lngTop - lngHei
                                            If lngHei < 0 Then

                                                lngHei = 0
                                                lngTptp = lngHeight + lngTop
                                            ElseIf lngTptp < pagWidth Then

                                                lngHei = lngTop + lngHeight - pagWidth
                                                lngTptp = pagWidth

                                            End If

                                            .Top = lngHei
                                            .Height = lngTptp

                                        Case Else

                                    End Select

                                    Select Case frm.intCrsl

                                        Case 7, 8, 9

                                            ' Bottom edge: height = stored height plus vertical
                                            ' travel, snapped on the bottom edge lngTop + lngTptp
                                            ' under the width/height grid setting.
                                            lngTptp = lngHeight - (sngLy - sngItemTop)

                                            If My.Settings.O000F_Grid_WidthHeight = True Then

                                                For k = 0 To frm.SheetRowArray_Row_Count(intMinTb) - 1
                                                    lngHei = lngTop + lngTptp

                                                    If frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y <= lngHei And lngHei <= frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y Then

                                                        If lngHei - (frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y) <= (frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y) - lngHei Then
                                                            lngTptp = (frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y) - lngTop
                                                        Else
                                                            lngTptp = (frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y) - lngTop
                                                        End If
                                                        Exit For

                                                    ElseIf lngHei < frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y Then

                                                        Exit For

                                                    End If

                                                Next k
                                            End If

                                            ' Same minimum and panel limit as the right edge,
                                            ' checked against the panel's Height.
                                            If lngTptp < pagWidth Then

                                                lngTptp = pagWidth

                                            Else

                                                Dim top_Height As Single

                                                top_Height = lngTop + lngTptp
                                                If top_Height > CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Height Then

                                                    lngTptp = CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Height - lngTop

                                                End If
                                            End If
                                            .Height = lngTptp

                                        Case Else

                                    End Select

                                    Select Case frm.intCrsl

                                        Case 5

                                            ' Move: the size stays lngWidth by lngHeight, while
                                            ' left and top each shift by the pointer travel and
                                            ' snap independently to column and row boundaries.
                                            lngLeftlef = lngLeft - (sngLx - sngItemLeft)

                                            If My.Settings.O000F_Grid_LeftTop = True Then

                                                For k = 0 To frm.SheetColumnArray_Column_Count(intMinTb) - 1

                                                    If frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x <= lngLeftlef And lngLeftlef <= frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x Then

                                                        If lngLeftlef - (frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x) <= (frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x) - lngLeftlef Then
                                                            lngLeftlef = frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x
                                                        Else
                                                            lngLeftlef = frm.SheetColumnArray(intMinTb).Column(k + 1).lngDat + sngMouse_x
                                                        End If
                                                        Exit For

                                                    ElseIf lngLeftlef < frm.SheetColumnArray(intMinTb).Column(k).lngDat + sngMouse_x Then

                                                        Exit For

                                                    End If

                                                Next k
                                            End If

                                            ' Left is held at 0 or above; otherwise the right side
                                            ' is kept inside the panel width. Example: panel 500,
                                            ' width 80, left 450 gives 420.
                                            If lngLeftlef < 0 Then

                                                lngLeftlef = 0
                                            Else

                                                Dim Left_Wid As Single

                                                Left_Wid = lngLeftlef + lngWidth
                                                If Left_Wid > CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Width Then

                                                    lngLeftlef = CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Width - lngWidth

                                                End If

                                            End If
                                            .Left = lngLeftlef

                                            ' Same treatment vertically, using row boundaries, the
                                            ' vertical scroll offset and the panel height.
                                            lngHei = lngTop - (sngLy - sngItemTop)

                                            If My.Settings.O000F_Grid_LeftTop = True Then

                                                For k = 0 To frm.SheetRowArray_Row_Count(intMinTb) - 1

                                                    If frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y <= lngHei And lngHei <= frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y Then

                                                        If lngHei - (frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y) <= (frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y) - lngHei Then
                                                            lngHei = frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y
                                                        Else
                                                            lngHei = frm.SheetRowArray(intMinTb).Row(k + 1).lngDat + sngMouse_y
                                                        End If
                                                        Exit For

                                                    ElseIf lngHei < frm.SheetRowArray(intMinTb).Row(k).lngDat + sngMouse_y Then

                                                        Exit For

                                                    End If

                                                Next k
                                            End If

                                            If lngHei < 0 Then

                                                lngHei = 0

                                            Else

                                                Dim top_Heig As Single

                                                top_Heig = lngHei + lngHeight
                                                If top_Heig > CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Height Then

                                                    lngHei = CType(frm.TabControl2.TabPages(intMinTb).Controls("Panel" & CStr(intMinTb)), Panel).Height - lngHeight

                                                End If

                                            End If
                                            .Top = lngHei

                                        Case Else

                                    End Select

                                End With
                                Exit For
                            End If
                        Next

                    Next
                End If

            ' Right-button movement is ignored.
            Case System.Windows.Forms.MouseButtons.Right

        End Select '停止かそうでないか

    End Sub

End Module
