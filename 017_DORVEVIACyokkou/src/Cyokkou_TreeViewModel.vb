' Builds a lazily expanded tree of Row_T000_T040 records, where each node's children are the
' source rows whose parent number equals the node's ID, ordered by row line. Nodes created below a
' node share its source rows, registry list and ID-keyed dictionary, and each new node registers
' itself in both, so a lookup by row ID finds any node built so far. Reading Children builds the
' next level on demand, so expanding to a row or searching for one walks down from a known node
' and creates levels as it goes. Row name changes flow into node text through a per-row
' PropertyChanged handler.
Imports System.Collections.ObjectModel
Imports DalvoNor.Model
Imports FenleTra.Model.Collections

Public Class Cyokkou_TreeViewModel
    Inherits TreeView_Model

    ''' <summary>
    ''' All rows of the hierarchy; children are picked from it by parent number, and searches walk
    ''' up through it by ID.
    ''' </summary>
    Protected _lstSource As IEnumerable(Of Row_T000_T040)
    Protected _lstSourceTreeViewModel As List(Of TreeView_Model)
    ''' <summary>
    ''' Shared by nodes created through the five-argument constructor and keyed by ID string; the
    ''' first node registered for an ID keeps the entry, and later nodes with the same ID are not
    ''' added.
    ''' </summary>
    Protected _dicSourceTreeViewModel As Dictionary(Of String, TreeView_Model)
    Protected WithEvents _rowT000T040_Source As Row_T000_T040
    Protected _ParentTreeViewModel As TreeView_Model

    Public Property lstSource As IEnumerable(Of Row_T000_T040)
        Get
            Return _lstSource
        End Get
        Set
            _lstSource = Value
        End Set
    End Property

    Public Property ParentTreeViewModel As Cyokkou_TreeViewModel
        Get
            Return _ParentTreeViewModel
        End Get
        Set
            _ParentTreeViewModel = Value
        End Set
    End Property

    '設計書階層の最上位
    Public Sub New(ByVal HyoujyunUser As String,
                   ByVal 設計書階層ID As String,
                   ByVal source As IEnumerable(Of Row_T000_T040))

        MyBase.New()

        _lstSource = source
        _rowT000T040_Source = Nothing
        ' The root takes its ID from the caller and has no row, and it does not register itself in
        ' the list or dictionary.
        _ID = 設計書階層ID
        _Item = Nothing
        _Kubun = "A"
        _Line = 0
        _ParentID = ""
        _Text = ""
        _HyoujyunUser = HyoujyunUser

        ' A root starts with new collections, which AddChild then hands down to every child it
        ' creates.
        If _lstSourceTreeViewModel Is Nothing Then _lstSourceTreeViewModel = New List(Of TreeView_Model)
        If _dicSourceTreeViewModel Is Nothing Then _dicSourceTreeViewModel = New Dictionary(Of String, TreeView_Model)

    End Sub

    '設計書階層の直下階層を作成
    Public Sub New(ByVal HyoujyunUser As String,
                   ByVal rowT000T040 As Row_T000_T040,
                   ByVal source As IEnumerable(Of Row_T000_T040),
                   ByVal SourceTreeViewModel As List(Of TreeView_Model))
        ' Passes Nothing for the dictionary, so a node built this way gets its own new dictionary
        ' rather than a shared one.
        Call Me.New(HyoujyunUser, rowT000T040, source, SourceTreeViewModel,
                    Nothing)
    End Sub

    '設計書階層の下位階層を作成
    Public Sub New(ByVal HyoujyunUser As String,
                   ByVal rowT000T040 As Row_T000_T040,
                   ByVal source As IEnumerable(Of Row_T000_T040),
                   ByVal SourceTreeViewModel As List(Of TreeView_Model),
                   ByVal DicSourceTreeViewModel As Dictionary(Of String, TreeView_Model))

        MyBase.New()

        _lstSource = source

        _rowT000T040_Source = rowT000T040

        _ID = rowT000T040.T000_L002_設計書階層カウントNo.Value
        _Item = rowT000T040
        _Kubun = rowT000T040.T040_A006_区分
        _Line = rowT000T040.T000_L003_設計書階層行.Value
        _HyoujyunUser = HyoujyunUser

        _ParentID = rowT000T040.T000_L004_設計書階層親No.Value
        _Text = rowT000T040.T040_A011_名称

        _HyoujyunUser = HyoujyunUser

        ' Removing before adding keeps at most one subscription of this handler; removing a
        ' handler that was never added does nothing.
        RemoveHandler _rowT000T040_Source.PropertyChanged, AddressOf _rowT000T040_Source_PropertyChanged
        AddHandler _rowT000T040_Source.PropertyChanged, AddressOf _rowT000T040_Source_PropertyChanged


        _lstSourceTreeViewModel = SourceTreeViewModel
        If _lstSourceTreeViewModel Is Nothing Then _lstSourceTreeViewModel = New List(Of TreeView_Model)

        ' Every non-root node is appended to the shared list, even when its ID is already in the
        ' dictionary.
        _lstSourceTreeViewModel.Add(Me)

        _dicSourceTreeViewModel = DicSourceTreeViewModel
        If _dicSourceTreeViewModel Is Nothing Then _dicSourceTreeViewModel = New Dictionary(Of String, TreeView_Model)

        If Not _dicSourceTreeViewModel.ContainsKey(Me._ID) Then
            _dicSourceTreeViewModel.Add(String.Copy(Me._ID), Me)
        End If

    End Sub

    Protected WithEvents _children2 As ObservableCollection(Of TreeView_Model)

    ''' <summary>
    ''' Can be called repeatedly, because AddChild skips rows whose ID is already registered, so a
    ''' rerun only adds rows that are new to the source.
    ''' </summary>
    Public Sub ChildrenCreat()
        If _children2 Is Nothing Then _children2 = New ObservableCollection(Of TreeView_Model)

        If _lstSource IsNot Nothing Then

            Dim lstrowT000T040 As IOrderedEnumerable(Of Row_T000_T040) =
                From item In _lstSource
                Where item.T000_L004_設計書階層親No = Me._ID
                Order By item.T000_L003_設計書階層行

            For Each rowT000T040 In lstrowT000T040
                Call Me.AddChild(0, rowT000T040)
            Next

            ' Assigned only when a source exists; with no source the base collection is left as it
            ' was.
            MyBase.Children = _children2

        End If
    End Sub

    Public Overrides Property Children As ObservableCollection(Of TreeView_Model)
        Get
            ' Every read reruns ChildrenCreat, so rows added to the source appear on the next
            ' read.
            ChildrenCreat()

            If _children2 Is Nothing Then
                Return MyBase.Children
            Else
                Return _children2
            End If
        End Get
        Set
            MyBase.Children = Value
            _children2 = Value
        End Set
    End Property

    Private Sub _rowT000T040_Source_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
        Select Case e.PropertyName
            ' Only a name change is copied into the node text; the other two property names match
            ' but have no effect.
            Case NameOf(_rowT000T040_Source.T040_A011_名称)
                _Text = _rowT000T040_Source.T040_A011_名称

            Case NameOf(_rowT000T040_Source.T040_M032_M_予備1)

            Case NameOf(_rowT000T040_Source.T040_A014_単位)

        End Select

    End Sub

    Private Sub _children2_CollectionChanged(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs) Handles _children2.CollectionChanged
        Select Case e.Action
            Case Specialized.NotifyCollectionChangedAction.Add
                ' The cast requires every item to be a Cyokkou_TreeViewModel; any other
                ' TreeView_Model throws here. Each added child listens to its own record once, and
                ' this node becomes its parent.
                For Each item As Cyokkou_TreeViewModel In e.NewItems.Cast(Of Cyokkou_TreeViewModel)

                    RemoveHandler item._rowT000T040_Source.PropertyChanged, AddressOf item._rowT000T040_Source_PropertyChanged
                    AddHandler item._rowT000T040_Source.PropertyChanged, AddressOf item._rowT000T040_Source_PropertyChanged

                    item.ParentTreeViewModel = Me

                Next
            ' Detaches the child's row listener and clears its parent link, so a removed node
            ' stops tracking its row.
            Case Specialized.NotifyCollectionChangedAction.Remove
                For Each item As Cyokkou_TreeViewModel In e.OldItems.Cast(Of Cyokkou_TreeViewModel)

                    RemoveHandler item._rowT000T040_Source.PropertyChanged, AddressOf item._rowT000T040_Source_PropertyChanged

                    item.ParentTreeViewModel = Nothing

                Next
            Case Specialized.NotifyCollectionChangedAction.Replace
            Case Specialized.NotifyCollectionChangedAction.Move
            Case Specialized.NotifyCollectionChangedAction.Reset
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Expands the path from this node down to the given row and selects that row's node; rows not
    ''' in the source are ignored.
    ''' </summary>
    Public Sub ExpendByRowT000T040(ByVal rowT000T040 As Row_T000_T040)

        If _lstSource.Contains(rowT000T040) Then

            Dim lstrowT000T040Choise As New List(Of Row_T000_T040)
            Dim rowChoise As Row_T000_T040 = rowT000T040

            ' Collects the row and its ancestors bottom up, stopping at this node's own row or
            ' when a parent number matches no row; for target C under B under A, where A is this
            ' node's row, the list is C, B, A.
            Do While rowChoise IsNot Nothing
                lstrowT000T040Choise.Add(rowChoise)

                If rowChoise Is _rowT000T040_Source Then Exit Do

                rowChoise = (From item In _lstSource
                            Where item.T000_L002_設計書階層カウントNo = rowChoise.T000_L004_設計書階層親No).FirstOrDefault
            Loop

            Dim treeViewModel As Cyokkou_TreeViewModel = Me
            ' Walks the chain top down: each step marks the current node expanded and moves to the
            ' node for the next row, stopping early if that node cannot be found.
            For intLoop As Integer = lstrowT000T040Choise.Count - 1 To 0 Step -1
                Dim rowT000T040_intLoop As Row_T000_T040 = lstrowT000T040Choise(intLoop)

                treeViewModel._Expand = True
                treeViewModel = treeViewModel.ExpendChildByRowT000T040(rowT000T040_intLoop)

                If treeViewModel Is Nothing Then
                    Exit For
                End If
            Next

            If treeViewModel IsNot Nothing Then
                treeViewModel.IsSelected = True
            End If

        End If
    End Sub

    Protected Function ExpendChildByRowT000T040(ByVal rowT000T040 As Row_T000_T040) As Cyokkou_TreeViewModel
        ' Reading Children first builds this node's child level, which registers the children in
        ' the dictionary that the lookup below depends on.
        If Children Is Nothing OrElse Children.Count = 0 Then
            Return Nothing
        End If

        If _dicSourceTreeViewModel IsNot Nothing Then
            ' The result comes from the dictionary, so it can be any registered node with that ID,
            ' not only a direct child of this node.
            If _dicSourceTreeViewModel.ContainsKey(rowT000T040.T000_L002_設計書階層カウントNo.Value) Then
                Return _dicSourceTreeViewModel(rowT000T040.T000_L002_設計書階層カウントNo.Value)
            End If
        End If

        Return Nothing
    End Function

    Public Sub AddChild(ByVal intLine As Integer, ByVal rowT000T040 As Row_T000_T040)
        Try

            If _children2 Is Nothing Then _children2 = New ObservableCollection(Of TreeView_Model)

            ' A row whose ID is already registered adds nothing, which keeps repeated
            ' ChildrenCreat calls from duplicating children.
            If _dicSourceTreeViewModel.ContainsKey(rowT000T040.T000_L002_設計書階層カウントNo.Value) Then
                Dim existingTreeViewModel As TreeView_Model = _dicSourceTreeViewModel(rowT000T040.T000_L002_設計書階層カウントNo.Value)

                If TypeOf existingTreeViewModel Is Cyokkou_TreeViewModel Then
                End If

            Else
                Dim newTreeanf As New Cyokkou_TreeViewModel(MyBase._HyoujyunUser, rowT000T040, _lstSource, _lstSourceTreeViewModel, _dicSourceTreeViewModel)
                newTreeanf._Level = MyBase._Level + 1
                newTreeanf.ParentTreeViewModel = Me

                ' intLine is a 1-based position: with 3 children, intLine 2 inserts at index 1,
                ' while 0, a negative value or a value above the count appends.
                If intLine > 0 AndAlso _children2.Count >= intLine Then
                    _children2.Insert(intLine - 1, newTreeanf)
                Else
                    _children2.Add(newTreeanf)
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the node that should hold the row: the parent of the row's own node if it has one,
    ''' otherwise the registered node for its parent number, otherwise Nothing.
    ''' </summary>
    Private Function ShearchParentTreeViewModel(ByVal rowT000T040 As Row_T000_T040) As Cyokkou_TreeViewModel
        Try
            '親の検索

            If rowT000T040 Is Nothing Then Return Nothing

            If _dicSourceTreeViewModel.ContainsKey(rowT000T040.T000_L002_設計書階層カウントNo.Value) Then
                Return TryCast(_dicSourceTreeViewModel(rowT000T040.T000_L002_設計書階層カウントNo.Value), Cyokkou_TreeViewModel).ParentTreeViewModel
            End If

            If _dicSourceTreeViewModel.ContainsKey(rowT000T040.T000_L004_設計書階層親No.Value) Then
                Dim _parent As Cyokkou_TreeViewModel = TryCast(_dicSourceTreeViewModel(rowT000T040.T000_L004_設計書階層親No.Value), Cyokkou_TreeViewModel)

                ' Reading Children builds the parent's child level first, so a count of zero means
                ' no source rows were found under that parent.
                If _parent.Children.Count = 0 Then
                    Throw New Exception("階層の親子関係の作成に問題があります。")

                End If

                Return _parent
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Finds the node for a row by recursing up through the source rows until an ancestor with a
    ''' registered node is found, then reading each level's Children on the way back down so that
    ''' missing levels are built.
    ''' </summary>
    Private Function ShearchTreeViewModel(ByVal rowT000T040 As Row_T000_T040) As Cyokkou_TreeViewModel
        Try
            If rowT000T040 Is Nothing Then Return Nothing

            Dim anfTreeViewModel As Cyokkou_TreeViewModel
            If _dicSourceTreeViewModel.ContainsKey(rowT000T040.T000_L002_設計書階層カウントNo.Value) Then
                anfTreeViewModel = TryCast(_dicSourceTreeViewModel(rowT000T040.T000_L002_設計書階層カウントNo.Value), Cyokkou_TreeViewModel)
            Else
                Dim rowT000T040_Parent As Row_T000_T040 = (From item In _lstSource
                                                            Where item.T000_L002_設計書階層カウントNo = rowT000T040.T000_L004_設計書階層親No).FirstOrDefault

                If rowT000T040_Parent Is Nothing Then
                    '対象レコードの親が存在しない場合
                    Return Nothing
                End If

                Dim parentTreeViewModel As Cyokkou_TreeViewModel = ShearchTreeViewModel(rowT000T040_Parent)

                If parentTreeViewModel IsNot Nothing Then
                    anfTreeViewModel = parentTreeViewModel.Children.Where(Function(x) x._ID = rowT000T040.T000_L002_設計書階層カウントNo).FirstOrDefault
                End If

            End If

            Return anfTreeViewModel

        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub AddChildWithSeekTreeViewModel(intLine As Integer, rowT000T040 As Row_T000_T040)
        Try
            ' Adds the row under the parent that was found, at position intLine; when no parent is
            ' found, the row is not added.
            Dim parentTreeViewModel As Cyokkou_TreeViewModel = ShearchParentTreeViewModel(rowT000T040)

            If parentTreeViewModel Is Nothing Then
            Else
                parentTreeViewModel.AddChild(intLine, rowT000T040)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
