' Node model for a hierarchical tree bound through INotifyPropertyChanged, where each node carries
' identity fields, display text, an arbitrary payload and a Children collection. Trees are built
' from a flat sequence of nodes by matching each node's _ParentID to a parent's _ID and ordering
' siblings by _Line. One constructor builds fresh copies, another re-parents the existing
' instances, and ChildNodeAdd refills Children in place. Checkbox state flows only downward:
' checking or unchecking a node pushes the same value through its whole subtree. Find searches
' depth-first and leaves the path from the starting node to the match in findKekka, which the
' caller reads afterwards.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Collections
Public Class TreeView_Model
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Raises PropertyChanged for any name; the notifying properties below raise the event directly
    ''' instead of going through here.
    ''' </summary>
    Protected Overloads Sub OnPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

    Public Property _HyoujyunUser As String

    Public ReadOnly Property HyoujyunUserId As String
        Get
            ' Concatenates the two values with no separator, e.g. _HyoujyunUser "U" and _ID "01"
            ' give "U01".
            Return _HyoujyunUser & _ID
        End Get
    End Property
    Public Property _ID As String
    Public Property _ParentID As String
    Public Property _Line As Integer
    Public Property _Level As Integer
    Public Overridable Property _Text As String = ""
    ''' <summary>
    ''' Holds the _Text value captured when editing starts, so the previous name can be restored
    ''' after an edit.
    ''' </summary>
    Public Property oldText As String = ""
    Public Property _Item As Object
    Public Property _Kubun As String
    Public Property _Background_ColorCode As String

    Public Overridable Property Children As New ObservableCollection(Of TreeView_Model)
    ''' <summary>
    ''' Recomputed on every read from the current child count; this class raises no change
    ''' notification for it.
    ''' </summary>
    Public Overridable ReadOnly Property ChildrenExitsArrow As String
        Get
            If Me.Children.Count > 0 Then
                Return "▶"
            Else
                Return ""
            End If
        End Get

    End Property
    Public Event PropertyChanged(ByVal obj As Object, ByVal PropertyName As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged


    Public Property IsEditingName As Boolean
        '変更通知プロパティ
        Get
            Return Me._IsEditingName
        End Get
        Set(ByVal value As Boolean)
            Me._IsEditingName = value

            ' Takes the snapshot every time True is assigned, including when the node is already
            ' in edit mode.
            If (value = True) Then '名前編集初回時に現状を保存
                Me.oldText = Me._Text
            End If
            '自身が変更されたことを通知する
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("IsEditingName"))
        End Set
    End Property
    Public Property IsSelected As Boolean
        '変更通知プロパティ
        Get
            Return Me._IsSelected
        End Get
        Set(ByVal value As Boolean)
            Me._IsSelected = value
            '自身が変更されたことを通知する
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("IsSelected"))
        End Set
    End Property
    Public Overridable Property IsCheckBoxSelected As Boolean
        '変更通知プロパティ
        Get
            Return Me._IsCheckBoxSelected
        End Get
        Set(ByVal value As Boolean)
            ' Each child's own setter cascades further, so the new value reaches every descendant;
            ' children already holding the value are skipped along with their subtrees.
            If value = True Then
                '子要素をTrueに
                For Each txml As TreeView_Model In Me.Children
                    If txml.IsCheckBoxSelected = False Then
                        txml.IsCheckBoxSelected = True
                    End If
                Next

            Else
                '子要素すべてをFalseに
                For Each txml As TreeView_Model In Me.Children
                    If txml.IsCheckBoxSelected = True Then
                        txml.IsCheckBoxSelected = False
                    End If
                Next
            End If

            ' The node's own value is stored only after the children are updated, and nothing here
            ' updates the parent when a child changes.
            Me._IsCheckBoxSelected = value


            '自身が変更されたことを通知する
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("IsCheckBoxSelected"))
        End Set
    End Property
    Protected _IsCheckBoxSelected As Boolean

    ''' <summary>
    ''' Public wrapper over the private Expand field; bindings must use the name "_Expand" because
    ''' that is the name raised.
    ''' </summary>
    Property _Expand As Boolean
        '変更通知プロパティ
        Get
            Return Me.Expand
        End Get
        Set(ByVal value As Boolean)
            Me.Expand = value
            '自身が変更されたことを通知する
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("_Expand"))
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as _Expand; the notification name is "_Visible", not "Visible".
    ''' </summary>
    Property _Visible As Boolean
        '変更通知プロパティ
        Get
            Return Me.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.Visible = value
            '自身が変更されたことを通知する
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("_Visible"))
        End Set
    End Property


    Private _IsEditingName As Boolean
    Private _IsSelected As Boolean

    Private Expand As Boolean
    Private Visible As Boolean

    Public Property order As Integer
        Get
            Return _order
        End Get
        Set(value As Integer)
            _order = value
        End Set
    End Property
    Private _order As Integer

    ''' <summary>
    ''' Path left by Find: keys run 0, 1, 2… and values are the nodes from the searched node down to
    ''' the match.
    ''' </summary>
    Public findKekka As New SortedList(Of Integer, TreeView_Model)

    Public Sub New()
    End Sub
    Public Sub New(ByVal HyoujyunUser As String,
                   ByVal ID As String,
                   ByVal ParentID As String,
                   ByVal Line As Integer,
                   ByVal Level As Integer,
                   ByVal Expand As Boolean,
                   ByVal Text As String,
                   ByVal Item As Object)
        Me.setPropertys(HyoujyunUser, ID, ParentID, Line, Level, Expand, Text, Item)
    End Sub

    ''' <summary>
    ''' Builds deep copies: every descendant found in Data becomes a new node with Level set to its
    ''' parent's Level + 1, so the source nodes in Data are left untouched.
    ''' </summary>
    Public Sub New(ByVal HyoujyunUser As String,
                   ByVal ID As String,
                   ByVal ParentID As String,
                   ByVal Line As Integer,
                   ByVal Level As Integer,
                   ByVal Expand As Boolean,
                   ByVal Text As String,
                   ByVal Item As Object,
                   ByVal Data As IEnumerable(Of TreeView_Model))
        '子要素を追加ののち親要素を作成
        Me.setPropertys(HyoujyunUser, ID, ParentID, Line, Level, Expand, Text, Item)
        ' Data is queried again at every level, and a _ParentID cycle in Data would make this
        ' recursion never end.
        For Each tvm As TreeView_Model In From q In Data Where q._ParentID = ID Order By q._Line
            Me.Children.Add(New TreeView_Model(HyoujyunUser, tvm._ID, tvm._ParentID, tvm._Line, Me._Level + 1, tvm._Expand, tvm._Text, tvm._Item, Data))

        Next

    End Sub

    ''' <summary>
    ''' For a node with no children: only the visibility flag and background colour are set beyond
    ''' the common fields.
    ''' </summary>
    Public Sub New(
                    ByVal HyoujyunUser As String,
                    ByVal ID As String,
                    ByVal ParentID As String,
                    ByVal Line As Integer,
                    ByVal Level As Integer,
                    ByVal Expand As Boolean,
                    ByVal Text As String,
                    ByVal Item As Object,
                    ByVal Visible As Boolean,
                    ByVal colorCode As String
                   )
        '子要素がない場合
        '見える色で設定
        Me.setPropertys(HyoujyunUser, ID, ParentID, Line, Level, Expand, Text, Item)

        Me._Visible = Visible
        Me._Background_ColorCode = colorCode
    End Sub

    ''' <summary>
    ''' For a node with children: unlike the copying constructor, this attaches the existing Data
    ''' instances and gives each the same Visible and colorCode.
    ''' </summary>
    Public Sub New(ByVal HyoujyunUser As String, ByVal ID As String, ByVal ParentID As String, ByVal Line As Integer, ByVal Level As Integer, ByVal Expand As Boolean, ByVal Text As String, ByVal Item As Object, ByVal Data As IEnumerable(Of TreeView_Model), ByVal Visible As Boolean, ByVal colorCode As String)
        '子要素を持っているとき
        'データフラグと見える色を引き継ぐ

        Me.setPropertys(HyoujyunUser, ID, ParentID, Line, Level, Expand, Text, Item)

        Me.nodeAdd(HyoujyunUser,
                   ID,
                   ParentID,
                   Line,
                   Level,
                   Expand,
                   Text,
                   Item,
                   Data,
                   Visible,
                   colorCode,
                   Me)

    End Sub

    ''' <summary>
    ''' Of its arguments only ID, Data, Visible, colorCode and ParentNode affect the outcome; the
    ''' rest are passed along unchanged.
    ''' </summary>
    Private Function nodeAdd(
                             ByVal HyoujyunUser As String,
                             ByVal ID As String,
                             ByVal ParentID As String,
                             ByVal Line As Integer,
                             ByVal Level As Integer,
                             ByVal Expand As Boolean,
                             ByVal Text As String,
                             ByVal Item As Object,
                             ByVal Data As IEnumerable(Of TreeView_Model),
                             ByVal Visible As Boolean,
                             ByVal colorCode As String,
                             ByVal ParentNode As TreeView_Model
                            ) As Boolean
        Try

            '再帰的に子要素を追加
            For Each tvm As TreeView_Model In From q In Data Where q._ParentID = ID Order By q._Line

                ' Recurse first with tvm as both target and parent, so tvm receives its own
                ' children, Visible and colour before being attached here.
                tvm.nodeAdd(HyoujyunUser, tvm._ID, ID, Line, Level, Expand, Text, Item, Data, Visible, colorCode, tvm)
                ' Adds the instance from Data itself rather than a copy, and Children is not
                ' cleared beforehand.
                ParentNode.Children.Add(tvm)
            Next

            Me._Visible = Visible
            Me._Background_ColorCode = colorCode

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the subtree in place from Data, reusing its instances and setting _Level to
    ''' intLevel for this node, intLevel + 1 for its children and so on.
    ''' </summary>
    Public Sub ChildNodeAdd(ByVal Data As IEnumerable(Of TreeView_Model), ByVal intLevel As Integer)

        Dim oblc = From q In Data Where q._ParentID = Me._ID Order By q._Line

        '再帰的に子要素を追加
        Me._Level = intLevel
        ' _Children is the backing field of the auto-implemented Children property.
        If Me.Children Is Nothing Then Me._Children = New ObservableCollection(Of TreeView_Model)
        ' Cleared first so that repeated calls do not duplicate children.
        Me._Children.Clear()

        For Each tvm As TreeView_Model In oblc
            Me.Children.Add(tvm)

            tvm.ChildNodeAdd(Data, intLevel + 1)

        Next

    End Sub

    Private Sub setPropertys(ByVal HyoujyunUser As String,
                             ByVal ID As String,
                             ByVal ParentID As String,
                             ByVal Line As Integer,
                             ByVal Level As Integer,
                             ByVal Expand As Boolean,
                             ByVal Text As String,
                             ByVal Item As Object)
        Me._HyoujyunUser = HyoujyunUser
        Me._ID = ID
        Me._ParentID = ParentID
        Me._Line = Line
        Me._Level = Level
        ' Goes through the notifying wrapper, so constructing a node raises "_Expand" once.
        Me._Expand = Expand
        Me._Text = Text
        Me._Item = Item
    End Sub

    ''' <summary>
    ''' Example: for root R → child C → grandchild G, searching for G gives R.findKekka {0:R, 1:C,
    ''' 2:G} and returns G.
    ''' </summary>
    Public Function Find(
                ByVal HyoujyunUser As String,
                ByVal ID As String
               ) As TreeView_Model
        '親要素から順番に目的のモデルを探す
        Try
            Dim pointer As Integer
            If Me.findKekka.Count < 1 Then
                pointer = 0
            Else
                ' Appends after any entries already present; callers clear findKekka first to get
                ' a path that starts at this node.
                pointer = Me.findKekka.Last.Key + 1
            End If

            Me.findKekka.Add(pointer, Me)
            ' A match requires both _HyoujyunUser and _ID to be equal.
            If Me._HyoujyunUser = HyoujyunUser And Me._ID = ID Then

                Return Me
            End If
            Dim subList = From q In Me.Children Where q._HyoujyunUser = HyoujyunUser And q._ID = ID

            ' Direct children are checked before any deeper search, so a match one level down is
            ' found without recursion.
            If subList.Count > 0 Then

                '階層のトップ位置
                Me.findKekka.Add(Me.findKekka.Last.Key + 1, subList.First)

                Return subList.First
            End If


            For Each txml As TreeView_Model In Me.Children
                ' Each child's list is reset before it searches, so the entries copied below hold
                ' only that child's path.
                txml.findKekka = New SortedList(Of Integer, TreeView_Model)
                Dim rslt As TreeView_Model = txml.Find(HyoujyunUser, ID)
                If rslt IsNot Nothing Then

                    'KEY 「今の階層の位置」VALUE「今の位置まで通った子の階層の位置」
                    For Each kekka As TreeView_Model In txml.findKekka.Values
                        ' Appends the child's path after this node's own entry, keeping keys
                        ' consecutive.
                        Me.findKekka.Add(Me.findKekka.Last.Key + 1, kekka)
                    Next
                    Return rslt

                End If

            Next

        Catch ex As Exception
            Throw
        End Try

        ' On a miss this node stays in findKekka and Nothing is returned.
        Return Nothing
    End Function
End Class
End Namespace
