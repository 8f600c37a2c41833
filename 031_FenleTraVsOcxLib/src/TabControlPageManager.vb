' Lets tab pages be hidden and later shown again in their original order. Every page stays in a
' dictionary keyed by the position it had when the manager was built, even while the page is
' removed from the TabControl. Keys are these original positions, but TabControl.SelectedIndex
' counts only the pages currently shown, so the Get methods translate between the two. The
' constructor snapshots the control's pages, so a page added to the control later is tracked only
' through AddNewPage. TabVisibleChangeAll hides pages whose caption starts with "-" and moves the
' selection, using TabVisibleChange for each removal or reinsertion.
Imports System.Windows.Forms

Public Class TabControlPageManager
    Implements IDisposable

    ''' <summary>
    ''' Maps an original position to its page and holds hidden pages as well as shown ones. Only
    ''' Dispose sets it to Nothing.
    ''' </summary>
    Private _dicTabpage As Dictionary(Of Integer, TabPage)
    Protected _unvisivlepageexist As Boolean
    Protected _invisiblePageCount As Integer
    Private disposedValue As Boolean

    Public Sub New(wtabcontrol As System.Windows.Forms.TabControl)
        _unvisivlepageexist = False
        _invisiblePageCount = 0
        _TabControl = wtabcontrol
        TabPageInfoInitialize()
    End Sub

    Public ReadOnly Property TabPageCount As Integer
        Get
            If _dicTabpage Is Nothing Then
                If TabControl Is Nothing Then
                    Return 0
                Else
                    Return TabControl.TabCount
                End If
            Else
                Return _dicTabpage.Count
            End If
        End Get
    End Property

    ''' <summary>
    ''' Maps a shown position to a key. With keys 0-3 and key 1 hidden, the control shows keys 0, 2
    ''' and 3, so position 1 gives key 2. A value of -1, or a position past the last shown page,
    ''' comes back unchanged.
    ''' </summary>
    Public Function GetCurTabFromSelectedIndex(index As Integer) As Integer
        Dim result As Integer = index
        If _dicTabpage IsNot Nothing Then
            If index = -1 Then Return index
            If TabControl.TabPages.Count > index Then
                result = GetTabIndex(TabControl.TabPages(index))
            Else
                Return index
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Returns the shown position of a key, or -(key)-1 if its page is hidden; for example, hidden
    ''' key 2 gives -3. A negative result therefore means hidden, and the key is -result-1. Keys not
    ''' in the dictionary are returned unchanged.
    ''' </summary>
    Public Function GetTabIndexFromVB6TabIndex(index As Integer) As Integer
        Dim result As Integer = index
        If _dicTabpage IsNot Nothing Then
            If _dicTabpage.ContainsKey(index) Then
                If TabControl IsNot Nothing Then
                    If TabControl.TabPages.Contains(_dicTabpage(index)) Then
                        result = TabControl.TabPages.IndexOf(_dicTabpage(index))
                    Else
                        result = 0 - index - 1
                    End If
                End If
            End If
        End If
        Return result
    End Function

    Public Function TabpageExist(tabpage As TabPage) As Boolean
        If _dicTabpage IsNot Nothing Then
            Return _dicTabpage.ContainsValue(tabpage)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Matches by reference, so a different TabPage with the same caption is not found; in that
    ''' case the result is -1.
    ''' </summary>
    Public Function GetTabIndex(tabpage As TabPage) As Integer
        If _dicTabpage IsNot Nothing Then
            For Each item As KeyValuePair(Of Integer, TabPage) In _dicTabpage
                If item.Value Is tabpage Then Return item.Key
            Next
            Return -1
        Else
            Return TabControl.TabPages.IndexOf(tabpage)
        End If
    End Function

    ''' <summary>
    ''' This is the inverse of GetTabIndex. A hidden page gives -1 because IndexOf does not find it,
    ''' and an unknown key also gives -1.
    ''' </summary>
    Public Function GetSelectedIndexFromCurTab(index As Integer) As Integer
        If _dicTabpage IsNot Nothing Then
            If _dicTabpage.ContainsKey(index) Then
                Dim page As TabPage = _dicTabpage(index)
                If page IsNot Nothing Then
                    Return TabControl.TabPages.IndexOf(page)
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        Else
            Return index
        End If
    End Function

    ''' <summary>
    ''' Keys are the positions 0 to TabCount-1 at construction, so each key starts out equal to its
    ''' page's shown position.
    ''' </summary>
    Private Sub TabPageInfoInitialize()
        If _dicTabpage Is Nothing Then _dicTabpage = New Dictionary(Of Integer, TabPage)
        _dicTabpage.Clear()
        For i As Integer = 0 To TabControl.TabCount - 1
            If _dicTabpage.ContainsKey(i) Then
                Continue For
            End If
            _dicTabpage.Add(i, TabControl.TabPages(i))
        Next
    End Sub

    ''' <summary>
    ''' Indexed by key rather than by shown position, so captions of hidden pages can be read and
    ''' changed. An unknown key reads Nothing, and a write to it is ignored.
    ''' </summary>
    Default Public Property TabCaption(index As Integer) As String
        Get
            If _dicTabpage IsNot Nothing AndAlso _dicTabpage.ContainsKey(index) Then
                Return _dicTabpage(index).Text
            Else
                Return Nothing
            End If
        End Get
        Set(value As String)
            If _dicTabpage IsNot Nothing AndAlso _dicTabpage.ContainsKey(index) Then
                _dicTabpage(index).Text = value
            End If
        End Set
    End Property

    Public Sub TabVisibleChangeAll(blnVisible As Boolean)
        Dim selectedIndex As Integer, newIndex As Integer
        Dim selectedPage As TabPage
        Dim firstVisible As Integer
        If blnVisible Then
            If _dicTabpage IsNot Nothing Then
                selectedPage = TabControl.SelectedTab
                ' Pages are reinserted in dictionary order, and the key of the page selected
                ' beforehand is remembered. Once all keys 0..n-1 are shown, that key equals its
                ' position and is assigned directly.
                For Each item As KeyValuePair(Of Integer, TabPage) In _dicTabpage
                    TabVisibleChange(item.Key, True)
                    If item.Value Is selectedPage Then newIndex = item.Key
                Next
                selectedIndex = TabControl.SelectedIndex
                If Not newIndex = selectedIndex Then TabControl.SelectedIndex = newIndex
            End If
        Else
            If _dicTabpage IsNot Nothing Then
                firstVisible = -1
                ' selectedIndex holds a key, not a position, so it can be compared with item.Key.
                ' A newIndex of -2 marks that the selected page was hidden with no shown page
                ' before it.
                selectedIndex = GetCurTabFromSelectedIndex(TabControl.SelectedIndex)
                newIndex = -1
                For Each item As KeyValuePair(Of Integer, TabPage) In _dicTabpage
                    If item.Value IsNot Nothing AndAlso item.Value.Text IsNot Nothing AndAlso item.Value.Text.StartsWith("-") Then
                        TabVisibleChange(item.Key, False)
                        ' Take keys 0 "-a", 1 "b", 2 "-c" and 3 "d". If key 2 is selected, key 1
                        ' is the first shown page, so newIndex becomes 1. If key 0 is selected,
                        ' newIndex is -2 and the next shown key, 1, replaces it. If every page is
                        ' hidden, newIndex stays negative and the selection is left alone.
                        If item.Key = selectedIndex Then
                            If firstVisible = -1 Then
                                newIndex = -2
                            Else
                                newIndex = firstVisible
                            End If
                        End If
                    Else
                        If newIndex = -2 Then
                            newIndex = item.Key
                        ElseIf newIndex < 0 Then
                            If firstVisible = -1 Then firstVisible = item.Key
                        End If
                    End If
                Next
                If Not newIndex < 0 Then
                    If Not newIndex = selectedIndex Then TabControl.SelectedIndex = GetSelectedIndexFromCurTab(newIndex)
                End If
            End If
        End If
    End Sub

    Public Sub TabVisibleChange(tabIndex As Integer, blnVisible As Boolean)
        Dim page As TabPage
        Dim insertIndex As Integer = -1
        If _dicTabpage Is Nothing OrElse Not _dicTabpage.ContainsKey(tabIndex) Then
            page = Nothing
        Else
            page = _dicTabpage(tabIndex)
        End If
        If page Is Nothing Then Return
        If blnVisible Then
            If Not TabControl.Controls.Contains(page) Then
                Dim caption As String
                ' Starting from -1, this counts the shown pages with keys up to tabIndex, plus the
                ' page itself. With keys 1 and 2 hidden, showing key 2 counts keys 0 and 2, so the
                ' page is inserted at position 1, between key 0 and key 3.
                For i As Integer = 0 To tabIndex
                    If TabControl.Controls.Contains(_dicTabpage(i)) Then
                        insertIndex += 1
                    ElseIf i = tabIndex Then
                        insertIndex += 1
                    End If
                Next
                If insertIndex = -1 Then insertIndex = 0
                ' The caption is read before insertion and written back afterward, so the page
                ' keeps the text it had while hidden.
                caption = page.Text
                If TabControl.TabPages.Count > insertIndex Then
                    TabControl.TabPages.Insert(insertIndex, page)
                Else
                    TabControl.TabPages.Add(page)
                End If
                page.Text = caption
                _invisiblePageCount -= 1
            End If
        Else
            ' Removing the page from Controls also takes it out of TabPages, while the dictionary
            ' keeps it for reinsertion.
            If TabControl.Controls.Contains(page) Then
                TabControl.Controls.Remove(page)
                _invisiblePageCount += 1
                _unvisivlepageexist = True
            End If
        End If
    End Sub

    Public Sub AddNewPage(addedtabpage As TabPage)
        If _dicTabpage IsNot Nothing Then
            If Not _dicTabpage.ContainsValue(addedtabpage) Then
                ' A new key follows the highest existing one; for example, keys 0-3 give 4, so the
                ' page lands after all others when shown. The page is not placed on the control
                ' here.
                Dim newKey As Integer = _dicTabpage.Keys.Max() + 1
                _dicTabpage.Add(newKey, addedtabpage)
                If TabControl IsNot Nothing AndAlso Not TabControl.Controls.Contains(addedtabpage) Then _invisiblePageCount += 1
            End If
        End If
    End Sub

    Public Property TabControl As System.Windows.Forms.TabControl

    Public ReadOnly Property TabPagesAll As TabPage()
        Get
            Return _dicTabpage.Values.ToArray()
        End Get
    End Property

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If
            ' This only drops references; the TabControl and its pages are not disposed.
            ' Afterwards TabPageCount returns 0.
            If _dicTabpage IsNot Nothing Then
                _dicTabpage.Clear()
                _dicTabpage = Nothing
            End If
            _TabControl = Nothing
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
End Class
