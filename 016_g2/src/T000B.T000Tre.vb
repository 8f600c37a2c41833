' Fills a form's first tree view with the children and grandchildren of a keyed node, read through
' ADODB, then expands nodes that this machine's saved state marks for expansion. T000Tre names
' each node with the key's two-character prefix plus the row's int000 id. It places the node under
' the node named prefix plus the row's int001 parent id, or at the tree root if no such node
' exists. T000TreSub does the depth-first name search behind both duplicate checks and the lookup
' of parents and nodes to expand. The form must expose TreeView, intData, intTool and Name through
' late binding.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Reflection
Imports ADODB
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports FarPoint.Win
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports System.Drawing.Printing
Imports FenleTra

Partial Module T000B

    ''' <summary>
    ''' strKey is a two-character prefix followed by the numeric id whose children are loaded, e.g.
    ''' "K315" means prefix "K3" and parent id 15.
    ''' </summary>
    Public Sub T000Tre(ByRef frm As Object, ByRef intMode As Short, ByRef strKey As String)

        Dim intTool As Short
        Dim Rst(2) As ADODB.Recordset
        Dim TreView_firstNode As Object = frm.TreeView(0)

        Dim cnDB As ADODB.Connection = Nothing
        Dim p01 As String
        Dim i3, i1 As Integer

        Dim strRST1 As String
        Dim strSql As String
        Dim intData As Short

        Dim v010 As String

        Dim NT As TreeNode
        Dim InsertAT As TreeNode
        Dim p As String

        Dim clsR As New ADODB_Processing.Recordset

        Dim tv As TreeView = CType(TreView_firstNode, TreeView)

        p01 = ""
        strRST1 = ""


        ' intData picks the table pair. In mode 1 the tool number is the key's second character,
        ' so "K315" gives intTool 3.
        intData = frm.intData
        Select Case intData
            Case 0
                intTool = frm.intTool
                p01 = "t_0000"
                strRST1 = "t_0009"
            Case 1
                intTool = CShort(Mid(strKey, 2, 1))
                p01 = "t_1000"
                strRST1 = "t_1009"
        End Select


        ' The form's name selects which configured connection is queried.
        Select Case frm.Name
            Case "T000F"
                cnDB = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cnDB = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' First level: rows of this tool whose parent id int001 is the numeric part of the key, in
        ' int002 order.
        strSql = ModuB.SQL_SELECT_FROM(p01) & " WHERE tin000 = " & CStr(intTool) & " AND int001 = " & Mid(strKey, 3) & " ORDER BY int002"


        If clsR.Open(cnDB, Rst(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try

                If clsR.MoveFirst(Rst(0)) Then
                    Do While Not Rst(0).EOF

                        i3 = Rst(0).Fields("int000").Value
                        i1 = Rst(0).Fields("int001").Value

                        ' A null vch010 shows as "空白" so the node never has empty text.
                        If Not IsDBNull(Rst(0).Fields("vch010").Value) Then v010 = Rst(0).Fields("vch010").Value Else v010 = "空白"
                        p = Left(strKey, 2) & CStr(i3)
                        NT = New TreeNode()
                        NT.Name = p
                        NT.Text = v010
                        ' Rows whose parent id is 0 get the p1/p2 images and all other rows get
                        ' p3/p4.
                        Select Case i1
                            Case 0
                                NT.SelectedImageKey = "p1"
                                NT.ImageKey = "p2"
                            Case Else
                                NT.SelectedImageKey = "p3"
                                NT.ImageKey = "p4"
                        End Select

                        ' T000TreSub only assigns foundnode when it sees a matching parent, so
                        ' without this reset a parent from the previous row could be reused.
                        InsertAT = Nothing

                        ' Adds the node only if no node with that name exists anywhere in the
                        ' tree. For row int000 42 with parent 15, it looks for "K342" and records
                        ' parent "K315".
                        If Not T000TreSub(p, Left(strKey, 2) & CStr(i1), tv.Nodes, InsertAT) Then
                            If Not IsNothing(InsertAT) Then
                                InsertAT.Nodes.Add(NT)
                            Else
                                tv.Nodes.Add(NT)
                            End If

                        End If

                        ' Second level: Mid(p, 3) strips the prefix, so "K342" queries the
                        ' children of id 42.
                        strSql = ModuB.SQL_SELECT_FROM(p01) & " WHERE tin000 = " & CStr(intTool) & " AND int001 = " & Mid(p, 3) & " ORDER BY int002"
                        If clsR.Open(cnDB, Rst(1), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try

                                If clsR.MoveFirst(Rst(1)) Then
                                    Do While Not Rst(1).EOF

                                        i3 = Rst(1).Fields("int000").Value
                                        i1 = Rst(1).Fields("int001").Value

                                        If Not IsDBNull(Rst(1).Fields("vch010").Value) Then v010 = Rst(1).Fields("vch010").Value Else v010 = "空白"

                                        p = Left(strKey, 2) & CStr(i3)

                                        NT = New TreeNode()

                                        NT.Name = p
                                        NT.Text = v010

                                        Select Case i1
                                            Case 0
                                                NT.SelectedImageKey = "p1"
                                                NT.ImageKey = "p2"
                                            Case Else
                                                NT.SelectedImageKey = "p3"
                                                NT.ImageKey = "p4"
                                        End Select

                                        InsertAT = Nothing

                                        If Not T000TreSub(p, Left(strKey, 2) & CStr(i1), tv.Nodes, InsertAT) Then
                                            If Not IsNothing(InsertAT) Then
                                                InsertAT.Nodes.Add(NT)
                                            Else
                                                tv.Nodes.Add(NT)
                                            End If

                                        End If


                                        Rst(1).MoveNext()

                                    Loop

                                End If

                            Catch ex As Exception
                                ' An error here ends only this node's child batch, and the outer
                                ' loop continues with the next first-level row.
                                Call Log(1, ex.Message, EventLogEntryType.Error)

                            Finally

                                ' Closing in Finally releases Rst(1) even after an error, before
                                ' the next outer row reopens it.
                                clsR.Close(Rst(1))
                            End Try
                        Else
                            Call Log(2, clsR.Exception, EventLogEntryType.Warning)
                        End If


                        ' i3 is read again from Rst(0) because the child loop overwrote it with
                        ' child ids.
                        i3 = Rst(0).Fields("int000").Value

                        ' Doubling single quotes keeps the machine name a valid SQL string
                        ' literal.
                        strSql = ModuB.SQL_SELECT_FROM(strRST1) & " WHERE vch000 = '" & Replace(Environment.MachineName, "'", "''") & "' AND tin000 = " & CStr(intTool) & " AND int000 = " & CStr(i3)

                        If clsR.Open(cnDB, Rst(2), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                If Not Rst(2).BOF And Not Rst(2).EOF Then

                                    ' An sin010 of 1 in the saved-state row marks the node as
                                    ' expanded.
                                    If Rst(2).Fields("sin010").Value = 1 Then

                                        p = Left(strKey, 2) & CStr(Rst(2).Fields("int000").Value)

                                        InsertAT = Nothing

                                        ' Passing p as both name and parent makes foundnode the
                                        ' node itself when it exists. If the node is not found,
                                        ' expansion is skipped.
                                        If Not T000TreSub(p, p, tv.Nodes, InsertAT) Then GoTo 200
                                        If Not IsNothing(InsertAT) Then
                                            InsertAT.Expand()
                                        End If


                                    End If

200:
                                End If

                            Catch ex As Exception
                                Call Log(3, ex.Message, EventLogEntryType.Error)

                            Finally

                                clsR.Close(Rst(2))
                            End Try

                        Else
                            Call Log(4, clsR.Exception, EventLogEntryType.Warning)
                        End If

                        ' Advancing only after the state lookup keeps Rst(0) on the row whose id
                        ' was just used.
                        Rst(0).MoveNext()
                    Loop

                End If
            Catch ex As Exception
                ' An error at this level stops the whole load, leaving the nodes added so far in
                ' place.
                Call Log(5, ex.Message, EventLogEntryType.Error)

            Finally
                clsR.Close(Rst(0))
            End Try

        Else
            Call Log(6, clsR.Exception, EventLogEntryType.Warning)

        End If

    End Sub

    ''' <summary>
    ''' Searches depth-first and returns True at the first node whose Name equals strName, otherwise
    ''' False. Along the way it stores in foundnode each node named strParent visited before
    ''' returning, so the last such node wins.
    ''' </summary>
    Public Function T000TreSub(ByVal strName As String, ByVal strParent As String, ByVal nodes As TreeNodeCollection, ByRef foundnode As TreeNode) As Boolean
        For Each nde As TreeNode In nodes
            ' Checked before the name test so that a node matching both names is still recorded as
            ' found.
            If nde.Name = strParent Then foundnode = nde
            If nde.Name = strName Then
                T000TreSub = True
                Exit Function
            ElseIf nde.Nodes.Count > 0 Then
                Dim b As Boolean
                b = T000TreSub(strName, strParent, nde.Nodes, foundnode)
                If b = True Then
                    T000TreSub = True
                    Exit Function
                End If
            End If
        Next
    End Function

End Module
