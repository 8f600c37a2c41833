' Stand-in for the Microsoft Scripting Runtime's Scripting.Dictionary: keys and items in the order they were added;
' For Each gives the keys, as the COM dictionary does.
Imports System.Collections.Specialized

Namespace Scripting

    Public Class Dictionary
        Implements IEnumerable

        Private ReadOnly m_Items As New OrderedDictionary

        Public Sub Add(ByVal Key As Object, ByVal Item As Object)
            m_Items.Add(Key, Item)
        End Sub

        ''' <summary>The item of a key; setting an unknown key adds it.</summary>
        Default Public Property Item(ByVal Key As Object) As Object
            Get
                Return m_Items(Key)
            End Get
            Set(ByVal value As Object)
                m_Items(Key) = value
            End Set
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return m_Items.Count
            End Get
        End Property

        Public Function Keys() As Object()
            Return m_Items.Keys.Cast(Of Object).ToArray()
        End Function

        Public Function Items() As Object()
            Return m_Items.Values.Cast(Of Object).ToArray()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Items.Keys.GetEnumerator()
        End Function

    End Class

End Namespace
