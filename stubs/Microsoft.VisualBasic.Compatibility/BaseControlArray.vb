' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.BaseControlArray (VB6 control arrays of upgraded forms):
' holds the controls of one array by index; each array passes its members' events on as its own.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class BaseControlArray(Of T As Class)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly controls As New SortedList(Of Short, T)

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return controls(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            Dim known As Boolean = controls.ContainsValue(o)
            If known Then controls.RemoveAt(controls.IndexOfValue(o))
            controls(Index) = o
            If Not known Then HookUpControlEvents(o)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            Dim i As Integer = controls.IndexOfValue(o)
            Return If(i < 0, CShort(-1), controls.Keys(i))
        End Function

        ''' <summary>Hooks the events of one member control to the array's events.</summary>
        Protected Overridable Sub HookUpControlEvents(ByVal o As T)
        End Sub

        Public Function LBound() As Short
            Return If(controls.Count = 0, CShort(0), controls.Keys(0))
        End Function

        Public Function UBound() As Short
            Return If(controls.Count = 0, CShort(-1), controls.Keys(controls.Count - 1))
        End Function

        Public ReadOnly Property Count() As Short
            Get
                Return CShort(controls.Count)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
