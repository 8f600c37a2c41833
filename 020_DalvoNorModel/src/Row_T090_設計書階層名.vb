''' <summary>
''' Adapts a T090 typed-dataset row to the tree-view model, so renaming a node also renames the row.
''' </summary>
Public Class Row_T090_設計書階層名
    Inherits FenleTra.Model.Collections.TreeView_Model

    Public T090Row As DataSet_Sekkeisyo.T090Row

    ''' <summary>
    ''' The setter writes the base text first, then copies it into M010_棚名 when a row is attached;
    ''' with T090Row set to Nothing, only the node text changes.
    ''' </summary>
    Public Overrides Property _Text() As String
        Get
            Return MyBase._Text
        End Get
        Set(ByVal value As String)
            MyBase._Text = value
            If Not Me.T090Row Is Nothing Then
                Me.T090Row.M010_棚名 = value
            End If
        End Set
    End Property

    Public Sub New(ByVal HyoujyunUser As String, ByVal ID As String, ByVal ParentID As String, ByVal Line As Integer, ByVal Level As Integer, ByVal Expand As Boolean, ByVal Text As String, ByVal Item As Object, ByVal Visible As Boolean, ByVal colorCode As String)
        MyBase.New(HyoujyunUser, ID, ParentID, Line, Level, Expand, Text, Item, Visible, colorCode)
        ' TryCast yields Nothing when Item is not a T090Row, which leaves the node detached from
        ' any row. Because this line runs after MyBase.New, a _Text set during the base
        ' constructor is not copied to the row.
        Me.T090Row = TryCast(Item, DataSet_Sekkeisyo.T090Row)
    End Sub

    Public Sub New(ByVal HyoujyunUser As String, ByVal ID As String, ByVal ParentID As String, ByVal Line As Integer, ByVal Level As Integer, ByVal Expand As Boolean, ByVal Text As String, ByVal Item As Object, ByVal Data As IEnumerable(Of Row_T090_設計書階層名), ByVal Visible As Boolean, ByVal colorCode As String)
        MyBase.New(HyoujyunUser, ID, ParentID, Line, Level, Expand, Text, Item, Data, Visible, colorCode)
        Me.T090Row = TryCast(Item, DataSet_Sekkeisyo.T090Row)
    End Sub

End Class
