' Helpers that work over lists of TreeView_Model trees: locating a node's path, reading checked
' nodes back as text names, setting checks by name, and finding or adding a node by its text.
' Checking here relies on the downward cascade in TreeView_Model.IsCheckBoxSelected, and name
' matching compares _Text only.
Imports System.Collections.ObjectModel

Namespace Collections
Public Class TreeView_Model_List

    Public Property logFilePath As String = ""

    ''' <summary>
    ''' Searches each root in turn and returns the path list of the first root whose subtree
    ''' contains the match, so the list starts at that root.
    ''' </summary>
    Public Function FindList(
                    ByVal targetList As IEnumerable(Of TreeView_Model),
                    ByVal searchHyoujyunUser As String,
                    ByVal searchID As String
                   ) As SortedList(Of Integer, TreeView_Model)
        Try
            If targetList Is Nothing Then Return Nothing

            For Each itm As TreeView_Model In targetList
                itm.findKekka = New SortedList(Of Integer, TreeView_Model)
                If itm.Find(searchHyoujyunUser, searchID) IsNot Nothing Then
                    Return itm.findKekka
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Example: checked A with leaves B (checked) and C (unchecked) gives "A,B"; if both are
    ''' checked, only "A" is returned. Unchecked nodes are skipped together with their subtrees.
    ''' </summary>
    Public ReadOnly Property IsCheckBoxSelected階層名(
                    ByVal targetList As IEnumerable(Of TreeView_Model)
                   ) As List(Of String)
        Get
            Try
                Dim lstResult As New List(Of String)

                For Each tmp As TreeView_Model In targetList
                    '●IsCheckBoxSelectedがTrue
                    If tmp.IsCheckBoxSelected = True Then
                        '子を持たないならtrue-->許可
                        If tmp.Children.Count < 1 Then
                            System.IO.File.Exists(logFilePath)

                            lstResult.Add(tmp._Text)

                            If Not System.IO.File.Exists(logFilePath) Then
                            End If
                        Else
                            '子を持つ場合は表示してる子がすべてTrueなら許可
                            Dim lstTemp As List(Of String) = Me.IsCheckBoxSelected階層名(tmp.Children)

                            ' A full selection is detected only by comparing the number of
                            ' returned names with the child count.
                            If lstTemp.Count = tmp.Children.Count Then
                                lstResult.Add(tmp._Text)
                            Else
                                For Each tmpp As String In lstTemp
                                    lstResult.Add(tmp._Text & "," & tmpp)
                                Next

                            End If

                        End If
                    End If

                Next
                Return lstResult
            Catch ex As Exception
                ' Callers receive ApplicationException with the original message only.
                Throw New ApplicationException(ex.Message)
            End Try
        End Get
    End Property

    Public Function set_IsCheckBoxSelected_ALL(
                    ByVal targetList As IEnumerable(Of TreeView_Model)
                   ) As Boolean
        '↑表示されている全てのノード
        Try
            For Each tmp As TreeView_Model In targetList
                ' The False-then-True pair raises the notification twice and re-runs the cascade,
                ' so each direct child that was checked is cleared and then checked again, pushing
                ' True down its subtree.
                tmp.IsCheckBoxSelected = False
                tmp.IsCheckBoxSelected = True
            Next
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
        Return True

    End Function


    Public Function set_IsCheckBoxSelected階層名(
                ByVal targetList As IEnumerable(Of TreeView_Model),
                ByVal lstSelect階層名 As List(Of String)
               ) As Boolean
        Try
            For Each tmp As TreeView_Model In targetList

                ' Only the nodes in targetList are compared, by exact _Text; a non-matching node
                ' is unchecked, and that clears its entire subtree.
                If lstSelect階層名.Contains(tmp._Text) Then
                    tmp.IsCheckBoxSelected = False
                    tmp.IsCheckBoxSelected = True
                Else
                    tmp.IsCheckBoxSelected = False
                End If

            Next
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
        Return True
    End Function

    Public Function set_IsCheckBoxSelected階層名_階層指定(
                ByVal targetList As IEnumerable(Of TreeView_Model),
                ByVal lstSelect階層名 As List(Of String),
                ByVal argChecked As Boolean
               ) As Boolean
        Try
            For Each tmp As TreeView_Model In targetList

                ' Unlike the method above, nodes whose text is not listed are left as they are.
                If lstSelect階層名.Contains(tmp._Text) Then
                    If argChecked = True Then
                        tmp.IsCheckBoxSelected = False
                        tmp.IsCheckBoxSelected = True
                    Else
                        tmp.IsCheckBoxSelected = False
                    End If

                End If

            Next
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Looks up the node by _Text only, ignoring searchID; on a miss it appends a new node to the
    ''' end of the collection.
    ''' </summary>
    Public Function Search_Add(
                ByRef targetTV_Model As ObservableCollection(Of TreeView_Model),
                ByVal searchID As String,
                ByVal searchText As String,
                ByVal ParentID As String,
                ByVal Level As Integer,
                ByVal kubun As String
               ) As TreeView_Model
        '階層をサーチし、なければ末尾に追加
        Dim WHere = (From q In targetTV_Model Where q._Text = searchText)
        Dim rslt As TreeView_Model

        If WHere.Count < 1 Then

            rslt = New TreeView_Model(kubun, searchID, ParentID, 0, Level, False, searchText, New Object)

            targetTV_Model.Add(rslt)
        Else
            rslt = WHere.First
        End If

        Return rslt

    End Function
End Class
End Namespace
