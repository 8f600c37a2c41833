''' <summary>
''' Mémoire cache
''' </summary>
Public Class LimitedSizeDictionary(Of TKey, TValue)

    Private ReadOnly _maxCount As Integer
    Private ReadOnly _dict As New Dictionary(Of TKey, TValue)
    ''' <summary>
    ''' Keys run from oldest to newest insertion, and the first node is the next one evicted; this
    ''' list must hold exactly the keys in _dict.
    ''' </summary>
    Private ReadOnly _order As New LinkedList(Of TKey)

    Public ReadOnly Property MaxCount() As Integer
        Get
            Return _maxCount
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return _dict.Count
        End Get
    End Property

    Public ReadOnly Property Keys() As IEnumerable(Of TKey)
        Get
            Return _order
        End Get
    End Property

    Public ReadOnly Property Values() As IEnumerable(Of TValue)
        Get
            ' Builds a new list on each call, in insertion order.
            Dim list As New List(Of TValue)
            For Each key In _order
                list.Add(_dict(key))
            Next
            Return list
        End Get
    End Property

    Public Sub New(maxCount As Integer)
        If maxCount <= 0 Then Throw New ArgumentException("maxCount must be > 0")
        _maxCount = maxCount
    End Sub

    Public Sub Add(key As TKey, value As TValue)
        If _dict.ContainsKey(key) Then
            ' Re-adding an existing key moves it to the newest end, which resets its turn for
            ' eviction.
            _order.Remove(key)
        End If

        _dict(key) = value
        _order.AddLast(key)

        ' With maxCount 2 holding A then B, adding C evicts A and leaves B, C.
        While _dict.Count > _maxCount
            Dim oldest As TKey = _order.First.Value
            _order.RemoveFirst()
            _dict.Remove(oldest)
        End While
    End Sub

    Public Function TryGetValue(key As TKey, ByRef value As TValue) As Boolean
        ' Lookups do not move a key, so eviction follows insertion order, not use.
        Return _dict.TryGetValue(key, value)
    End Function

    Public Function ContainsKey(key As TKey) As Boolean
        Return _dict.ContainsKey(key)
    End Function

    Public Sub Remove(key As TKey)
        If _dict.ContainsKey(key) Then
            _order.Remove(key)    ' supprime de l’historique
            _dict.Remove(key)     ' supprime de la map
        End If
    End Sub

End Class
