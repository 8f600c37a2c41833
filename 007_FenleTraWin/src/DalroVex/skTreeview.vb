' Finds and searches TreeView nodes by slash-separated name paths. getNodePosition resolves such a
' path under a given node, one child key per segment. TVKensakuResult collects all nodes below a
' start node into a path-keyed dictionary through GetAllNodes and NamePath, keeps those whose
' selected fields contain the search text, and returns the first one. TVKensakuMove then steps
' through the matches, storing the current position in dicPrm under "検索結果表示番号".
Imports FenleTra.Common.ObraNex
Namespace DalroVex
Public Class skTreeview

    Public Function getNodePosition(ByVal NodX As System.Windows.Forms.TreeNode, ByVal strFullpath As String) As System.Windows.Forms.TreeNode

        'この関数は SkWinControl.vb  getControlPrmTreeView　と密接に関わっています。

        Dim naibu() As String

        ' Both "\" and "/" separate segments. Segment 0 names NodX itself and is skipped. Example:
        ' "Root\A\B" from Root gives Root.Nodes("A").Nodes("B"), or Nothing at the first missing
        ' key.
        naibu = Split(Replace(strFullpath, "\", "/"), "/")
        For a = 1 To naibu.Length - 1

            NodX = NodX.Nodes(naibu(a))
            If NodX Is Nothing Then
                Return Nothing
            End If
        Next
        Return NodX

    End Function


    Private Sub GetAllNodes(NodX As TreeNode, dicTv As Dictionary(Of String, String))

        For Each nod In NodX.Nodes

            ' The key joins the top node's text with the Names of the nodes below it. A repeated key makes
            ' Add throw.
            Dim fn As String = NamePath(nod)
            If nod.GetNodeCount(False) > 0 Then
                dicTv.Add(fn, nod.Tag & ";フォルダー名=" & nod.text & ";最終階層=0")
                GetAllNodes(nod, dicTv)
            Else
                dicTv.Add(fn, nod.Tag & ";最終階層=1")

            End If
        Next

        Return
    End Sub

    ''' <summary>
    ''' Example: a top node with Text "Top", a child with Name "a" and its child with Name "b" gives
    ''' "Top/a/b". nod must have a parent.
    ''' </summary>
    Private Function NamePath(nod As TreeNode) As String
        Dim p As String = nod.Name
        Dim n As TreeNode = nod.Parent
        Do While n.Parent IsNot Nothing
            p = n.Name & "/" & p
            n = n.Parent
        Loop
        Return n.Text & "/" & p
    End Function

    Public Function TVKensakuResult(tv As TreeNode, nodX As TreeNode, strKensakuMojiretu As String, ByRef dicKensakuresult As Dictionary(Of String, String), dicPrm As Dictionary(Of String, String)) As TreeNode
        ''検索キーに該当したdick返します。
        Dim dicTv As New Dictionary(Of String, String)
        dicKensakuresult.Clear()
        GetAllNodes(nodX, dicTv)


        For Each kvp As KeyValuePair(Of String, String) In dicTv

            Dim bolKukabetsu As Boolean = False
            For Each kvp2 As KeyValuePair(Of String, String) In dicPrm
                ' InStr And Boolean (True as -1, False as 0) is nonzero only when the key contains
                ' "検索対象\" and the value is "対象". The rest of the key names the field looked up in
                ' the node's value.
                If (InStr(kvp2.Key, "検索対象\") And (kvp2.Value = "対象")) <> 0 Then

                    If InStr(New DalviLin().PrmGet((kvp.Value), Replace(kvp2.Key, "検索対象\", "")), strKensakuMojiretu) <> 0 Then


                        bolKukabetsu = True
                    End If
                End If

            Next

            If bolKukabetsu = True Then
                dicKensakuresult.Add(kvp.Key, kvp.Value)
            End If
        Next
        If dicKensakuresult.Keys.Count > 0 Then
            Dim SkTv As New skTreeview
            ' The first key in dictionary order decides the returned node.
            Return SkTv.getNodePosition(tv, dicKensakuresult.Keys(0))
        Else
            Return Nothing

        End If



    End Function
    Public Function TVMenuSentakuCheck(dicPrm As Dictionary(Of String, String)) As String


        For Each kvp2 As KeyValuePair(Of String, String) In dicPrm
            If (InStr(kvp2.Key, "検索対象\") And (kvp2.Value = "対象")) <> 0 Then

                Return ""
            End If
        Next

        Return "検索対象項目が指定されていません。" & vbCrLf & "検索対象項目を指定して再度実行してください。"
    End Function
    Public Sub TVKensakuMove(tv As TreeView, dicKensakuResult As Dictionary(Of String, String), ByVal intNo As Integer, ByRef dicPrm As Dictionary(Of String, String))

        If dicKensakuResult.Count = 0 Then Exit Sub

        Dim NodX As System.Windows.Forms.TreeNode = tv.Nodes(0)
        ' dicPrm must already hold a numeric value under this key, or CInt fails.
        Dim no = CInt(dicPrm("検索結果表示番号"))
        no += intNo
        ' Wraps around. With 3 results, stored 2 and intNo 1 gives 3, which becomes 0. Stored 0
        ' and intNo -1 gives 2.
        If no > dicKensakuResult.Keys.Count - 1 Then no = 0
        If no < 0 Then no = dicKensakuResult.Keys.Count - 1
        Dim tvDic As New skTreeview
        Dim Node = tvDic.getNodePosition(NodX, dicKensakuResult.Keys(no))
        If Node IsNot Nothing Then
            tv.SelectedNode = Node
        End If
        dicPrm("検索結果表示番号") = no.ToString


    End Sub


    Public Function ParentPath(strFullPath As String) As String
        Dim strPPath As String = ""
        Dim naibu() As String

        ' Drops the last segment and normalises to "/". Example: "A\b\c" gives "A/b", while a
        ' single segment "A" is returned unchanged.
        naibu = Split(Replace(strFullPath, "\", "/"), "/")
        strPPath = naibu(0)
        For a = 1 To UBound(naibu) - 1

            strPPath &= "/" & naibu(a)
        Next

        Return strPPath

    End Function
End Class
End Namespace
