' Draws a scrolling grid of tiles inside a FlowLayoutPanel, one tile per tree node path held in
' column 0 of a two-dimensional string array. Each tile is a set of controls fetched by name and
' index through CtlHairetu; the control index is the tile's grid position plus snw.intKaishi.
' VScrollValueChanged compares the scroll bar with the caller's stored top row. For a short scroll
' it shifts existing tiles with KomokuCopy and redraws only the rows that came into view with
' YosoDisp; otherwise it redraws every tile. Loaded images are kept in m_dicImage so later redraws
' can reuse them.
Option Strict Off
Option Explicit On
Imports FenleTra.Common.ObraNex
Imports FenleTra
Imports System.IO
Imports FenleTra.Win.DalroVex
Imports System.Windows.Forms.ListView
Partial Public Class skTreeviewClaClass

    ''' <summary>
    ''' Fills tile intImage from element (VScroll.Value - 1) * snw.intYoko + intImage, so the scroll
    ''' value is a 1-based top row; e.g. Value 3, intYoko 4, intImage 5 reads element 13.
    ''' </summary>
    Private Sub YosoDisp(ByRef tv As System.Windows.Forms.TreeView, _
                         ByRef flp As System.Windows.Forms.FlowLayoutPanel, _
                         ByRef intImage As Integer, _
                         ByRef strYoso(,) As String, _
                         ByRef VScroll As VScrollBar, _
                         ByVal snw As SNwind, _
                         ByVal strRootPath As String)
        Dim vn As String()
        Dim intFor As Integer
        Dim tvNode As TreeNode
        Dim strSingleName As String
        Dim strPrm_SingleName As String
        Dim intX As Integer
        Dim intNum As Integer = intImage + snw.intKaishi

        ' An empty path means the grid runs past the data, so the tile's controls are cleared and
        ' nothing else is drawn.
        If strYoso((VScroll.Value - 1) * snw.intYoko + intImage, 0) = "" Then
            CtlClr1(flp, intNum) : Exit Sub
        Else
            tvNode = skWinConTV.getNodePosition(tv.Nodes().Item(0), strYoso((VScroll.Value - 1) * snw.intYoko + intImage, 0))
            KomokuVisible(intNum, True)
            If (VScroll.Value - 1) * snw.intYoko + intImage > 0 Then
                ' When the parent path differs from the previous element's parent and the node is
                ' not marked 参考図, a flow break on the previous frame makes this tile start a new
                ' row, so each parent group begins on its own line.
                If (Replace(tvNode.Parent.FullPath, "\", "/") <> skWinConTV.ParentPath(strYoso((VScroll.Value - 1) * snw.intYoko + intImage - 1, 0))) And (Val(skTreeviewClass.NodePrmGet(tvNode, "参考図")) = 0) Then
                    ' intImage > 0 guarantees the previous frame (intNum - 1) belongs to this
                    ' grid.
                    If intImage < snw.intTate * snw.intYoko And intImage > 0 Then
                        flp.SetFlowBreak(CtlHairetu("PFrame1", intNum - 1), True)
                    End If
                End If
            End If
        End If

        ' Only tiles in the first column carry a parent-path label, stretched to the full panel
        ' width.
        If intImage Mod snw.intYoko = 0 Then
            CtlHairetu("labelP", intNum).text = tvNode.Parent.FullPath
            CtlHairetu("LabelP", intNum).width = flp.Width

            If intImage \ snw.intYoko = 0 Then '最上段ならば表示
                CtlHairetu("labelP", intNum).Visible = True
            ElseIf CtlHairetu("labelP", intNum).text <> CtlHairetu("labelP", intNum - snw.intYoko).text Then
                CtlHairetu("labelP", intNum).Visible = True
            Else '最上段以外で上行と重複ならば非表示
                CtlHairetu("labelP", intNum).Visible = False
            End If
        End If

        skTreeviewClass.nodeExpand(tvNode)

        CtlHairetu("Plabel1", intNum).text = tvNode.Text

        ' The node tag holds key=value pairs separated by ';'; pairs without '=' are ignored.
        vn = Split(tvNode.Tag, ";")
        CtlHairetu("Plabel1", intNum).BackColor = System.Drawing.Color.DarkGray
        Dim s名 As String = ""
        For intFor = 0 To UBound(vn)
            If InStr(vn(intFor), "=") > 0 Then
                strPrm_SingleName = vn(intFor).Substring(0, InStr(vn(intFor), "=") - 1)
                strSingleName = Mid$(vn(intFor), InStr(vn(intFor), "=") + 1)
                ' intX is the position of "true" in the value, 0 when absent; with Option Strict
                ' Off a nonzero value becomes True when assigned to Visible or Checked, e.g.
                ' "True" gives 1 and "false" gives 0.
                intX = InStr(Trim(LCase(Mid$(vn(intFor), InStr(vn(intFor), "=") + 1))), "true")
                Select Case Trim(strPrm_SingleName)
                    Case "daihyo"
                        ' A numeric value is converted to Boolean for Visible, so "0" hides the
                        ' marker and "1" shows it; s名 collects both markers so 代 and 頻 can appear
                        ' together.
                        If IsNumeric(Mid$(vn(intFor), InStr(vn(intFor), "=") + 1)) Then
                            CtlHairetu("Plabel2", intNum).Visible = strSingleName '代
                            s名 = s名 & " 代"
                            CtlHairetu("Plabel2", intNum).text = s名
                        Else
                            ' Plabel2 is hidden only when no earlier pair has already added a
                            ' marker to it.
                            If s名.Length = 0 Then
                                CtlHairetu("Plabel2", intNum).Visible = False
                            End If
                        End If
                    Case "check"
                        If IsNumeric(Mid$(vn(intFor), InStr(vn(intFor), "=") + 1)) Then
                            CtlHairetu("PCheck2", intNum).checked = strSingleName '検
                        Else
                            CtlHairetu("PCheck2", intNum).checked = intX
                        End If
                    Case "text"
                        CtlHairetu("PText1", intNum).Visible = intX
                    Case "label"
                        CtlHairetu("PLabel1", intNum).Visible = intX
                    Case "提出頻度写真"
                        If Val(strSingleName) = 1 Then
                            CtlHairetu("Plabel2", intNum).Visible = strSingleName
                            s名 = s名 & " 頻"
                            CtlHairetu("Plabel2", intNum).text = s名
                        Else
                            If s名.Length = 0 Then
                                CtlHairetu("Plabel2", intNum).Visible = False
                            End If
                        End If
                    Case "参考図"
                        ' Nodes marked 参考図 = 1 get a yellow title, and the same flag also stops
                        ' the group row break above.
                        If Val(strSingleName) = 1 Then
                            CtlHairetu("PLabel1", intNum).BackColor = System.Drawing.Color.Yellow
                        Else
                            CtlHairetu("PLabel1", intNum).BackColor = System.Drawing.Color.DarkGray
                        End If
                End Select
            End If
        Next intFor

        CtlHairetu("PImage1", intNum).SizeMode = PictureBoxSizeMode.Zoom

        ' The picture is hidden while its image is replaced and is shown again at the end.
        CtlHairetu("PImage1", intNum).Visible = False
        CtlHairetu("PImage1", intNum).SizeMode = PictureBoxSizeMode.Zoom

        Dim dd As String
        dd = dalviLin.PrmGet(tvNode.Tag, "filepath")
        ' The stored path may be rewritten by sankozuPath before the optional drive letter is put
        ' in front, e.g. drive "D" gives "D:" & path.
        dd = sankozuPath(dd)
        If dalviLin.PrmGet(tvNode.Tag, "fileDrive") <> "" Then
            dd = dalviLin.PrmGet(tvNode.Tag, "fileDrive") & ":" & dd
        End If

        ' A trailing separator is added so the root and the relative path join with exactly one
        ' backslash; the test treats '/' as a separator too.
        If strRootPath.Length > 0 Then
            If Replace(strRootPath, "/", "\").Substring(strRootPath.Length - 1, 1) <> "\" Then
                strRootPath = strRootPath + "\"
            End If
        End If
        ' One leading slash is removed so the path stays relative to the root, but a leading "\\"
        ' network path is kept.
        If (Mid(Replace(dd, "/", "\"), 1, 1) = "\") And (Mid(Replace(dd, "/", "\"), 1, 2) <> "\\") Then
            dd = dd.Substring(1)
        End If
        If System.IO.File.Exists(strRootPath & dd) Then
            CtlHairetu("PImage1", intNum).ErrorImage = My.Resources.GrayFolderClosed
            ' Recognized image extensions are found by a substring search in this list; other
            ' existing files get a folder icon and no image.
            If InStr(".bmp .tiff .jpeg .jpg .ico .gif .png".ToLower, IO.Path.GetExtension(strRootPath & dd).ToLower) Then
                If m_dicImage.ContainsKey(strRootPath & dd) Then
                    CtlHairetu("PImage1", intNum).image = m_dicImage(strRootPath & dd)
                    CtlHairetu("PImage1", intNum).tag = strRootPath & dd
                Else
                    ' The file is loaded into a temporary image and copied into a new Bitmap, so
                    ' the Using block can dispose the loaded image and the displayed copy does not
                    ' depend on it.
                    Using imgFile As System.Drawing.Image = Bitmap.FromFile(strRootPath & dd)
                        CtlHairetu("PImage1", intNum).Image = New Bitmap(imgFile)
                    End Using
                    CtlHairetu("PImage1", intNum).tag = strRootPath & dd
                    If CtlHairetu("PImage1", intNum).tag <> "" And CtlHairetu("PImage1", intNum).image IsNot Nothing Then
                        If m_dicImage.ContainsKey(CtlHairetu("PImage1", intNum).tag) = False Then
                            ' Caching happens only for extensions (dot stripped) listed in
                            ' m_dicImage_syurui and while the cache is below m_dicImage_Max
                            ' entries; later images are loaded again each time.
                            If InStr(m_dicImage_syurui.ToLower, IO.Path.GetExtension(CtlHairetu("PImage1", intNum).tag).ToLower.Substring(1)) And m_dicImage_Max > m_dicImage.Count Then
                                m_dicImage.Add(CtlHairetu("PImage1", intNum).tag, CtlHairetu("PImage1", intNum).image)
                            End If
                        End If
                    End If
                End If
            Else
                CtlHairetu("PImage1", intNum).ErrorImage = My.Resources.FolderOpen
                ' The trailing "_" sets the tag of a non-image file apart from a cached image
                ' path.
                CtlHairetu("PImage1", intNum).tag = strRootPath & dd & "_"
            End If
        Else
            ' Missing files show the image stored under the "nofile" key, which must already be in
            ' m_dicImage.
            CtlHairetu("PImage1", intNum).Image = m_dicImage("nofile")
        End If
        CtlHairetu("PImage1", intNum).Visible = True
    End Sub

    ''' <summary>
    ''' When a path contains both "/PIC/" and "/DRA/", the segment from "/PIC/" up to "/DRA/" is
    ''' removed and one trailing digit is dropped; e.g. "a/PIC/x/DRA/y1" becomes "a/DRA/y". The
    ''' argument is ByRef, so the caller's variable changes too.
    ''' </summary>
    Private Function sankozuPath(ByRef strFilePath As String) As String
        If (InStr(strFilePath, "/DRA/") > 0) And (InStr(strFilePath, "/PIC/") > 0) Then
            strFilePath = Mid(strFilePath, 1, InStr(strFilePath, "/PIC/") - 1) & Mid(strFilePath, InStr(strFilePath, "/DRA/"))
            If IsNumeric(strFilePath.Substring(Len(strFilePath) - 1, 1)) = True Then
                strFilePath = Mid(strFilePath, 1, Len(strFilePath) - 1)
            Else
                ' If the last character is not a digit, the path is left as is; a debugger break
                ' happens only with a debugger attached.
                If System.Diagnostics.Debugger.IsAttached Then
                    System.Diagnostics.Debugger.Break()
                End If
            End If
        End If
        Return strFilePath
    End Function
    ''' <summary>
    ''' Acts only when the scroll value differs from g_intVscrollTopOld, then records the new value
    ''' so the next call with the same value does nothing.
    ''' </summary>
    Public Sub TreeviewSelectColorChange(ByVal Vscroll As System.Windows.Forms.ScrollBar, ByVal TV As System.Windows.Forms.TreeView, ByVal strYoso(,) As String)

        If g_intVscrollTopOld <> Vscroll.Value Then
            If m_strYoso(g_intVscrollTopOld, 0) <> "" Then
                Dim tvNode As TreeNode = skWinConTV.getNodePosition(TV.Nodes().Item(0), strYoso(g_intVscrollTopOld, 0))
            End If
            If strYoso(Vscroll.Value, 0) <> "" Then
                Dim tvNode As TreeNode = skWinConTV.getNodePosition(TV.Nodes().Item(0), strYoso(Vscroll.Value, 0))
            End If
            g_intVscrollTopOld = Vscroll.Value
        End If

    End Sub
    ''' <summary>
    ''' intHyojiS is the top row currently drawn and is updated ByRef after a redraw; m_intEventF
    ''' stays 1 while tiles are rebuilt.
    ''' </summary>
    Public Sub VScrollValueChanged(ByRef TV As System.Windows.Forms.TreeView, ByRef flp As System.Windows.Forms.FlowLayoutPanel, ByRef Vscroll As System.Windows.Forms.ScrollBar, ByRef strYoso(,) As String, ByRef intHyojiS As Integer, ByVal snw As SNwind, ByVal strRootPath As String)
        Dim intYoko As Integer
        Dim intFor As Integer
        Dim tvNode As TreeNode

        m_intEventF = 1

        If intHyojiS <> Vscroll.Value Then
            ' A shift of fewer than snw.intTate - 1 rows reuses the tiles that stay visible; a
            ' larger jump redraws the whole grid.
            If Math.Abs(intHyojiS - Vscroll.Value) < snw.intTate - 1 Then

                '再描画
                Dim hi As Integer
                hi = intHyojiS - Vscroll.Value
                ' hi < 0 means the view moved down: row r takes row r + d, top to bottom, so no
                ' source is overwritten before it is read.
                If hi < 0 Then
                    For intFor = 0 To snw.intTate - Math.Abs(intHyojiS - Vscroll.Value) - 1
                        For intYoko = 0 To snw.intYoko - 1
                            KomokuCopy(flp, intFor * snw.intYoko + intYoko + snw.intKaishi, (intFor + Math.Abs(intHyojiS - Vscroll.Value)) * snw.intYoko + intYoko + snw.intKaishi)
                        Next
                    Next
                    ' After the copy loop intFor is intTate - d, so only the last d rows are
                    ' redrawn; e.g. intTate 5, intYoko 3, d 2 copies rows 2–4 into 0–2 and redraws
                    ' tiles 9–14.
                    For intFor = intFor * snw.intYoko To snw.intTate * snw.intYoko - 1
                        CtlClr1(flp, intFor + snw.intKaishi)
                        YosoDisp(TV, flp, intFor, strYoso, Vscroll, snw, strRootPath)
                    Next


                ElseIf hi > 0 Then
                    ' Moving up copies bottom to top, row r from row r - d; e.g. intTate 5, d 2
                    ' fills rows 4, 3, 2 from 2, 1, 0, and tiles 0–5 are then redrawn.
                    For intFor = snw.intTate - 1 To Math.Abs(intHyojiS - Vscroll.Value) Step -1
                        For intYoko = 0 To snw.intYoko - 1
                            KomokuCopy(flp, intFor * snw.intYoko + intYoko + snw.intKaishi, (intFor - Math.Abs(intHyojiS - Vscroll.Value)) * snw.intYoko + intYoko + snw.intKaishi)
                        Next
                    Next
                    For intFor = 0 To Math.Abs(intHyojiS - Vscroll.Value) * snw.intYoko - 1
                        CtlClr1(flp, intFor + snw.intKaishi)
                        YosoDisp(TV, flp, intFor, strYoso, Vscroll, snw, strRootPath)
                    Next
                End If

                ' The first tile's header is set again because shifted rows may have carried a
                ' header that was hidden as a duplicate.
                tvNode = skWinConTV.getNodePosition(TV.Nodes().Item(0), strYoso((Vscroll.Value - 1) * snw.intYoko, 0))

                ' The root node has no header, so the label is cleared and hidden for it.
                If tvNode.FullPath <> TV.Nodes().Item(0).FullPath Then
                    CtlHairetu("labelP", 0 + snw.intKaishi).text = tvNode.Parent.FullPath
                    CtlHairetu("labelP", 0 + snw.intKaishi).Visible = True
                Else
                    CtlHairetu("labelP", 0 + snw.intKaishi).text = ""
                    CtlHairetu("labelP", 0 + snw.intKaishi).Visible = False
                End If

            Else
                For intFor = 0 To snw.intTate * snw.intYoko - 1
                    YosoDisp(TV, flp, intFor, strYoso, Vscroll, snw, strRootPath)
                Next
            End If

            SetflpIndex(flp, snw.intKaishi)

            intHyojiS = Vscroll.Value

            m_intEventF = 0
        End If
    End Sub
    ''' <summary>
    ''' Moves a tile's whole display state, including image, checks, colors, header and flow break,
    ''' so scrolling can shift tiles without reloading images.
    ''' </summary>
    Public Sub KomokuCopy(ByVal flp As FlowLayoutPanel, ByVal intTo As Integer, ByVal intFrom As Integer)

        CtlHairetu("PImage1", intTo).image = CtlHairetu("PImage1", intFrom).image
        CtlHairetu("PImage1", intTo).tag = CtlHairetu("PImage1", intFrom).tag
        CtlHairetu("PImage1", intTo).SizeMode = CtlHairetu("PImage1", intFrom).SizeMode
        CtlHairetu("PImage1", intTo).height = CtlHairetu("PImage1", intFrom).height
        CtlHairetu("PImage1", intTo).width = CtlHairetu("PImage1", intFrom).width

        CtlHairetu("PText1", intTo).text = CtlHairetu("PText1", intFrom).text
        CtlHairetu("PLabel1", intTo).text = CtlHairetu("PLabel1", intFrom).text
        CtlHairetu("Plabel2", intTo).text = CtlHairetu("Plabel2", intFrom).text
        CtlHairetu("Plabel2", intTo).Visible = CtlHairetu("Plabel2", intFrom).Visible

        CtlHairetu("PCheck1", intTo).checked = CtlHairetu("PCheck1", intFrom).checked
        CtlHairetu("PCheck2", intTo).checked = CtlHairetu("PCheck2", intFrom).checked
        CtlHairetu("PFrame1", intTo).visible = CtlHairetu("PFrame1", intFrom).visible
        CtlHairetu("PLabel1", intTo).BackColor = CtlHairetu("PLabel1", intFrom).BackColor
        CtlHairetu("labelP", intTo).text = CtlHairetu("labelP", intFrom).text
        ' Header width is taken from the panel, not the source tile, so it follows the current
        ' panel width.
        CtlHairetu("labelP", intTo).width = flp.Width
        CtlHairetu("labelP", intTo).Visible = CtlHairetu("labelP", intFrom).Visible

        Dim b As Boolean = flp.GetFlowBreak(CtlHairetu("PFrame1", intFrom))
        flp.SetFlowBreak(CtlHairetu("PFrame1", intTo), b)

    End Sub
End Class
