' Saves and restores a form's layout: the form's size and position, each DataGridView's size and
' column widths and order, each TreeView's size and node expansion, and each SplitContainer's
' splitter distance. getControlPrm walks every descendant control through GetAllControls. Per-type
' get routines add one entry per control to a dictionary keyed "formName\controlName", and the
' result is merged over a previously saved string and serialised again. setControlPrm takes a
' dictionary with the same keys and dispatches to the matching set routines, which read fields
' with DalviLin.PrmGet. AllControlsList and CtlHairetu are separate lookup helpers.
Imports FenleTra.Common.ObraNex
Imports System.Windows.Forms.TreeNode

Namespace DalroVex
Public Class lanleTor


    '--------------------------------------------------------------------------

    ''' <summary>
    ''' 全てのコントロールをコレクション｛List｝にいれる。
    ''' </summary>
    ''' <param name="oCon"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AllControlsList(oCon As Control) As List(Of Control)

        Dim oList As New List(Of Control)

        oList.Clear()
        ' The list is filled depth-first. It ends up holding every control that has no children,
        ' plus every UpDownBase. Other containers such as panels are not listed themselves, only
        ' their leaf descendants.
        ControlsListCreat(oCon, oList)

        Return oList

    End Function

    Private Sub ControlsListCreat(oCon As Control, conList As List(Of Control))
        'フォーム上のすべてのコントロールに対して処理を行う

        For Each oC In oCon.Controls


            ' UpDownBase has inner child controls, so the leaf test below would skip it and list
            ' only its inner parts. It is therefore added explicitly before recursing.
            If TypeOf oC Is System.Windows.Forms.UpDownBase Then
                conList.Add(oC)
            End If

            If oC.Controls.Count = 0 Then

                conList.Add(oC)
            Else
                '子コントロールがある時には再帰的な呼び出し

                ControlsListCreat(oC, conList)
            End If

        Next

        Return

    End Sub

    '----------------------------------------------------------------------------

    Function GetAllControls(ByVal top As Control) As Control()
        Dim controls As New ArrayList()
        ' Pre-order walk: each child is added before its own descendants, so a container always
        ' precedes its contents. top itself is not included.
        For Each ctrl As Control In top.Controls
            controls.Add(ctrl)
            controls.AddRange(GetAllControls(ctrl))
        Next
        ' Converts the untyped ArrayList into a typed Control array for the callers.
        Return DirectCast(controls.ToArray(GetType(Control)), Control())
    End Function


    Function CtlHairetu(strName As String, index As Integer, AllControl() As Control, strFormat As String) As Object

        ' Example: strName "txtNo", index 3, format "00000#" gives "txtNo000003".
        strName = strName & Format(index, strFormat)

        Dim tmpCon As Object = Nothing

        For Each stmpCon As Control In AllControl
            ' Names are compared case-insensitively, and the first match in AllControl wins.
            If LCase(stmpCon.Name) = LCase(strName) Then
                tmpCon = stmpCon
                Exit For
            End If

        Next
        If tmpCon Is Nothing Then

            ' When no control matches, a message box is shown and Nothing is returned, so callers
            ' must handle Nothing.
            MsgBox("指定のコントロール" & strName & "が見つかりません。事前に GetAllControls(Me)を使用して　allControlにフォーム上の全てのコントロールを追加しておく必要があります。　")

            tmpCon = Nothing
        End If

        Return tmpCon

    End Function

    Function CtlHairetu(strName As String, index As Integer, AllControl() As Control) As Object
        ' The default format pads the index to six digits.
        Dim strFormat = "00000#"

        Return CtlHairetu(strName, index, AllControl, strFormat)

    End Function

    Public Function getControlPrm(ByVal top As Control, strMysetthings_Old As String) As String

        ' The empty extra dictionary means no OtherParameter entry is written.
        Dim dicOtherPrm As New Dictionary(Of String, String)
        Return getControlPrm(top, strMysetthings_Old, dicOtherPrm)
    End Function
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="top">コントロールを保持するフォーム</param>
    ''' <param name="strMysetthings_Old">同一キーのコントロールは新しいものに置き換わります。</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getControlPrm(ByVal top As Control, strMysetthings_Old As String, dicOtherPrm As Dictionary(Of String, String)) As String

        Dim cs As Control() = GetAllControls(top)

        Dim dicMyset_New As New Dictionary(Of String, String)

        ' top is passed where a Form is expected, so it must actually be a Form. Its entry goes in
        ' before the child controls.
        Call getControlPrmForm(top.Name, top, dicMyset_New)

        ' Each key joins top.Name with the control's Name. Two dispatched controls with the same
        ' Name would make Add throw in the get routines.
        For Each c As Control In cs
            If TypeOf c Is DataGridView Then
                Call getControlPrmGridView(top.Name, c, dicMyset_New)
            End If
            If TypeOf c Is TreeView Then
                Call getControlPrmTreeView(top.Name, c, dicMyset_New)
            End If
            If TypeOf c Is SplitContainer Then
                Call getControlPrmSpliter(top.Name, c, dicMyset_New)
            End If

        Next

        If dicOtherPrm.Count > 0 Then

            ' Extra parameters are stored as "k1=v1,k2=v2". Keys and values must not contain ","
            ' or "=", or setOtherParameter cannot split them back.
            Dim strPrm As String = ""
            For Each kvp As KeyValuePair(Of String, String) In dicOtherPrm
                If strPrm = "" Then
                    strPrm = kvp.Key & "=" & kvp.Value
                Else
                    strPrm = strPrm & "," & kvp.Key & "=" & kvp.Value
                End If
            Next

            ' This key is lower-cased while control keys keep their case, and setOtherParameter
            ' looks it up in the same lower-cased form.
            Call dicMyset_New.Add((top.Name & "\OtherParameter").ToLower, strPrm)
        End If
        '' dicMyset_New の中身をstringにまとめる。
        Dim strMysetthings As String = ""

        Dim naibu() As String
        Dim naibuMy As New Dictionary(Of String, String)

        ' In the saved string, records are separated by "[改行]"+CR+"[改行]" and each key is separated
        ' from its value by "[タブ]"+Tab+"[タブ]". A record without that separator, including the
        ' single empty record from an empty string, is ignored.
        naibu = Split(strMysetthings_Old, "[改行]" & vbCr & "[改行]")


        For a As Integer = 0 To naibu.Count - 1
            If InStr(naibu(a), "[タブ]" & vbTab & "[タブ]") > 0 Then
                ' Only the first two parts are used. A key repeated in the old string makes Add
                ' throw.
                naibuMy.Add(Split(naibu(a), "[タブ]" & vbTab & "[タブ]")(0), Split(naibu(a), "[タブ]" & vbTab & "[タブ]")(1))
            End If
        Next

        ' New values replace old ones under the same key. Entries not produced this time, such as
        ' other forms' controls, are kept, so one string can hold several forms.
        For Each kvp As KeyValuePair(Of String, String) In dicMyset_New

            If naibuMy.ContainsKey(kvp.Key) = True Then
                naibuMy(kvp.Key) = kvp.Value
            Else
                naibuMy.Add(kvp.Key, kvp.Value)
            End If
        Next

        ' Output follows the dictionary's enumeration order. Example record:
        ' "Form1\Form1[タブ]<Tab>[タブ]control=width=800,height=600,top=10,left=20".
        For Each kvp As KeyValuePair(Of String, String) In naibuMy
            If strMysetthings = "" Then

                strMysetthings = kvp.Key & "[タブ]" & vbTab & "[タブ]" & kvp.Value
            Else

                strMysetthings = strMysetthings & "[改行]" & vbCr & "[改行]" & kvp.Key & "[タブ]" & vbTab & "[タブ]" & kvp.Value

            End If
        Next


        Return strMysetthings
    End Function


    Public Sub setOtherParameter(ByRef top As Control, ByVal Dicprm As Dictionary(Of String, String), ByRef MDicprm As Dictionary(Of String, String))

        ' Cleared first, so nothing stale remains when no OtherParameter entry exists.
        MDicprm.Clear()


        If Dicprm.ContainsKey((top.Name & "\OtherParameter").ToLower) Then

            Dim strPrm As String = Dicprm((top.Name & "\OtherParameter").ToLower)
            Dim s() As String = Split(strPrm, ",")
            For Each s1 As String In s

                ' Each piece is split at "=". A piece without "=" has no second part, and the
                ' indexing throws.
                Call MDicprm.Add(Split(s1, "=")(0), Split(s1, "=")(1))
            Next
        End If

    End Sub

    Public Sub setControlPrm(ByRef top As Control, ByVal dicPrm As Dictionary(Of String, String))

        ' Expects dicPrm keys in the "formName\controlName" form produced by the get routines.
        Dim cs As Control() = GetAllControls(top)

        Call setControlPrmForm(top.Name, top, dicPrm)

        For Each c As Control In cs
            If TypeOf c Is DataGridView Then
                Call setControlPrmGridView(top.Name, c, dicPrm)
            End If
            If TypeOf c Is TreeView Then
                Call setControlPrmTreeView(top.Name, c, dicPrm)
            End If
            If TypeOf c Is SplitContainer Then
                Call setControlPrmSpliter(top.Name, c, dicPrm)
            End If
        Next

    End Sub


    Public Sub getControlPrmForm(ByVal strFname As String, ByVal obj As System.Windows.Forms.Form, ByRef dicPrm As Dictionary(Of String, String))

        Dim strPrmAll(0) As String

        Dim strowPrm(3) As String

        strowPrm(0) = "width" & "=" & obj.Width.ToString
        strowPrm(1) = "height" & "=" & obj.Height.ToString
        strowPrm(2) = "top" & "=" & obj.Top.ToString
        strowPrm(3) = "left" & "=" & obj.Left.ToString

        ' Example value: "control=width=800,height=600,top=10,left=20". The ";" join allows more
        ' sections, which the grid and tree routines use.
        strPrmAll(0) = "control" & "=" & Join(strowPrm, ",")

        ' Add throws if the key already exists in dicPrm.
        Call dicPrm.Add(strFname & "\" & obj.Name, Join(strPrmAll, ";"))

    End Sub

    Public Sub setControlPrmForm(ByVal strFname As String, ByRef obj As System.Windows.Forms.Form, ByVal dicPrm As Dictionary(Of String, String))

        Dim skString As New DalviLin
        Dim strcon As String = ""
        Dim strline As String = ""

        If dicPrm.ContainsKey(strFname & "\" & obj.Name) = True Then

            strcon = dicPrm(strFname & "\" & obj.Name)
            ' An empty result from PrmGet is treated as no saved section.
            If skString.PrmGet(strcon, "control", ";") <> "" Then
                strline = skString.PrmGet(strcon, "control", ";")

                ' Each field is applied only when numeric, so a missing or damaged field leaves
                ' the current value unchanged.
                If IsNumeric(skString.PrmGet(strline, "width", ",")) Then
                    obj.Width = skString.PrmGet(strline, "width", ",")
                End If
                If IsNumeric(skString.PrmGet(strline, "height", ",")) Then
                    obj.Height = skString.PrmGet(strline, "height", ",")
                End If
                If IsNumeric(skString.PrmGet(strline, "top", ",")) Then
                    obj.Top = skString.PrmGet(strline, "top", ",")
                End If
                If IsNumeric(skString.PrmGet(strline, "left", ",")) Then
                    obj.Left = skString.PrmGet(strline, "left", ",")
                End If

            End If
        End If

    End Sub
    Public Sub getControlPrmSpliter(ByVal strFname As String, ByVal obj As System.Windows.Forms.SplitContainer, ByRef dicPrm As Dictionary(Of String, String))

        Dim strPrmAll(0) As String

        Dim strowPrm(0) As String

        ' Only the splitter distance is stored. The container's own size is left to its parent.
        strowPrm(0) = "SplitterDistance" & "=" & obj.SplitterDistance

        strPrmAll(0) = "control" & "=" & Join(strowPrm, ",")

        Call dicPrm.Add(strFname & "\" & obj.Name, Join(strPrmAll, ";"))

    End Sub

    Public Sub setControlPrmSpliter(ByVal strFname As String, ByRef obj As System.Windows.Forms.SplitContainer, ByVal dicPrm As Dictionary(Of String, String))

        Dim skString As New DalviLin
        Dim strcon As String = ""
        Dim strline As String = ""

        If dicPrm.ContainsKey(strFname & "\" & obj.Name) = True Then

            strcon = dicPrm(strFname & "\" & obj.Name)
            If skString.PrmGet(strcon, "control", ";") <> "" Then
                strline = skString.PrmGet(strcon, "control", ";")

                ' A stored distance is applied only if it reads as numeric.
                If IsNumeric(skString.PrmGet(strline, "SplitterDistance", ",")) Then
                    obj.SplitterDistance = skString.PrmGet(strline, "SplitterDistance", ",")
                End If

            End If
        End If

    End Sub
    Public Sub getControlPrmGridView(ByVal strFname As String, ByVal obj As System.Windows.Forms.DataGridView, ByRef dicPrm As Dictionary(Of String, String))

        Dim strPrmAll(0) As String

        Dim strowPrm(1) As String

        strowPrm(0) = "width" & "=" & obj.Width.ToString
        strowPrm(1) = "height" & "=" & obj.Height.ToString

        strPrmAll(0) = "control" & "=" & Join(strowPrm, ",")
        ' Slot 0 holds the control section, so column a goes to slot a+1. Example: column 2 with
        ' width 120 shown first gives "row000002=width=120,displayIndex=0".
        For a As Integer = 0 To obj.Columns.Count - 1

            Dim strcolmnPrm(1) As String
            strcolmnPrm(0) = "width" & "=" & obj.Columns(a).Width
            strcolmnPrm(1) = "displayIndex" & "=" & obj.Columns(a).DisplayIndex

            ReDim Preserve strPrmAll(a + 1)
            strPrmAll(a + 1) = "row" & a.ToString("000000") & "=" & Join(strcolmnPrm, ",")
        Next
        Call dicPrm.Add(strFname & "\" & obj.Name, Join(strPrmAll, ";"))

    End Sub

    Public Sub setControlPrmGridView(ByVal strFname As String, ByRef obj As System.Windows.Forms.DataGridView, ByVal dicPrm As Dictionary(Of String, String))

        Dim skString As New DalviLin
        Dim strcon As String = ""
        Dim strline As String = ""

        If dicPrm.ContainsKey(strFname & "\" & obj.Name) = True Then

            strcon = dicPrm(strFname & "\" & obj.Name)
            If skString.PrmGet(strcon, "control", ";") <> "" Then
                strline = skString.PrmGet(strcon, "control", ";")

                If IsNumeric(skString.PrmGet(strline, "width", ",")) Then
                    obj.Width = skString.PrmGet(strline, "width", ",")
                End If
                If IsNumeric(skString.PrmGet(strline, "height", ",")) Then
                    obj.Height = skString.PrmGet(strline, "height", ",")
                End If

            End If

            ' Columns are matched by position, not by name. A saved entry for a column index the
            ' grid no longer has is never read.
            For a As Integer = 0 To obj.Columns.Count - 1

                If skString.PrmGet(strcon, "row" & a.ToString("000000"), ";") <> "" Then

                    strline = skString.PrmGet(strcon, "row" & a.ToString("000000"), ";")

                    If IsNumeric(skString.PrmGet(strline, "width", ",")) Then
                        obj.Columns(a).Width = skString.PrmGet(strline, "width", ",")
                    End If
                    If IsNumeric(skString.PrmGet(strline, "displayIndex", ",")) Then
                        ' Display indexes are set one column at a time in column order.
                        obj.Columns(a).DisplayIndex = skString.PrmGet(strline, "displayIndex", ",")
                    End If
                End If
            Next

        End If

    End Sub

    Public Sub getControlPrmTreeView(ByVal strFname As String, ByVal obj As System.Windows.Forms.TreeView, ByRef dicPrm As Dictionary(Of String, String))

        Dim strPrmAll(0) As String

        Dim strowPrm(1) As String

        strowPrm(0) = "width" & "=" & obj.Width.ToString
        strowPrm(1) = "height" & "=" & obj.Height.ToString

        strPrmAll(0) = "control" & "=" & Join(strowPrm, ",")

        '展開中、展開前の全てのノードを到達方法に従い網羅します。
        Dim i As Integer = 0

        Dim NodX As System.Windows.Forms.TreeNode = Nothing
        ' Root nodes are walked through NextNode, starting from the first root.
        If obj.Nodes.Count > 0 Then NodX = obj.Nodes(0)

        ' Each root is recorded with its Name as the path. getControlPrmTreeViewSub then records
        ' only descendants that have children of their own, so leaf nodes are never stored.
        Do Until NodX Is Nothing

            '# 第⁇階層のみのノードに処理をします。
            '#############################################
            Call getControlPrmTreeViewNodeP(NodX.Name, NodX, strPrmAll, i)
            '#############################################

            getControlPrmTreeViewSub(NodX.Name, strPrmAll, i, NodX)

            NodX = NodX.NextNode
        Loop

        Call dicPrm.Add(strFname & "\" & obj.Name, Join(strPrmAll, ";"))

    End Sub

    Private Sub getControlPrmTreeViewSub(ByVal strNameFullpath As String, ByRef strArray As String(), ByRef intCnt As Integer, ByVal NodX As TreeNode)

        For Each nodss As TreeNode In NodX.Nodes

            ' Paths extend the parent path with "\" and the child's Name. Example:
            ' "Root\Sub\Deep".
            If nodss.Nodes.Count > 0 Then

                '第⁇階層のノードに処理をする。
                '#######################################################################
                Call getControlPrmTreeViewNodeP(strNameFullpath & "\" & nodss.Name, nodss, strArray, intCnt)
                '#######################################################################
                Call getControlPrmTreeViewSub(strNameFullpath & "\" & nodss.Name, strArray, intCnt, nodss)
            End If

        Next
    End Sub

    Private Sub getControlPrmTreeViewNodeP(ByVal strNameFullpath As String, ByVal nodX As TreeNode, ByRef strArray As String(), ByRef intCnt As Integer)


        Dim strowPrm(2) As String

        strowPrm(0) = "checked" & "=" & nodX.Checked.ToString
        strowPrm(1) = "expanded" & "=" & nodX.IsExpanded.ToString
        strowPrm(2) = "fullpath" & "=" & strNameFullpath


        ' Slot 0 holds the control section, so node n is stored in slot n+1. intCnt is shared
        ' ByRef through the recursion, so numbering stays sequential. Example:
        ' "node000000=checked=False,expanded=True,fullpath=Root".
        ReDim Preserve strArray(intCnt + 1)
        strArray(intCnt + 1) = "node" & intCnt.ToString("000000") & "=" & Join(strowPrm, ",")
        intCnt += 1

    End Sub

    Public Sub setControlPrmTreeView(ByVal strFname As String, ByRef obj As System.Windows.Forms.TreeView, ByVal dicPrm As Dictionary(Of String, String))

        Dim skString As New DalviLin
        Dim skTreeview As New skTreeview
        Dim strcon As String = ""
        Dim strline As String = ""
        Dim NodX As System.Windows.Forms.TreeNode = Nothing
        If obj.Nodes.Count > 0 Then NodX = obj.Nodes(0)

        If dicPrm.ContainsKey(strFname & "\" & obj.Name) = True Then

            strcon = dicPrm(strFname & "\" & obj.Name)
            If skString.PrmGet(strcon, "control", ";") <> "" Then
                strline = skString.PrmGet(strcon, "control", ";")

                If IsNumeric(skString.PrmGet(strline, "width", ",")) Then
                    obj.Width = skString.PrmGet(strline, "width", ",")
                End If
                If IsNumeric(skString.PrmGet(strline, "height", ",")) Then
                    obj.Height = skString.PrmGet(strline, "height", ",")
                End If

            End If
        End If
        ' strcon stays empty when no entry exists. Split then yields one piece, and no node is
        ' processed. Restoring is skipped for an empty tree or for 200 or more sections.
        If NodX IsNot Nothing AndAlso Split(strcon, ";").Count < 200 Then

            ' The number of sections minus the control section equals the number of node entries,
            ' which are numbered from node000000.
            For a As Integer = 0 To Split(strcon, ";").Count - 2

                '第⁇階層のノードに処理をする。
                If skString.PrmGet(strcon, "node" & a.ToString("000000"), ";") <> "" Then

                    strline = skString.PrmGet(strcon, "node" & a.ToString("000000"), ";")
                    If skString.PrmGet(strline, "FullPath", ",") <> "" Then
                        Dim NodYX As System.Windows.Forms.TreeNode

                        ' The path is resolved from the first root node, and its first segment is
                        ' skipped. Example: "Root\Sub" yields the first root's child "Sub".
                        NodYX = skTreeview.getNodePosition(NodX, skString.PrmGet(strline, "FullPath", ","))
                        If NodYX IsNot Nothing Then

                            ' Compared case-insensitively, so "True" from Boolean.ToString expands
                            ' the node. Any other value collapses it.
                            If skString.PrmGet(strline, "expanded", ",").ToLower = "True".ToLower Then
                                NodYX.Expand()
                            Else
                                NodYX.Collapse()
                            End If
                        End If
                    End If

                End If
            Next

        End If
    End Sub
End Class
End Namespace
