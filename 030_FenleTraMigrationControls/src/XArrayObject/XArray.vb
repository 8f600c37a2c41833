' Keeps a three-dimensional Object array that can be reallocated, grown, shifted and shrunk, with
' single-cell reads and writes going through the default Item property. Most members throw while
' the array is Nothing, so ReDim must run first. Insert, Delete and ReDim rebuild the storage by
' allocating a new array and copying the overlapping block through CopyArry; ReDim uses ReDim
' Preserve instead when only the third dimension changes. _maxIndex records a highest index per
' dimension, which SetValue, Insert, ReDim and Delete update. CompareValue coerces a cell to the
' type of a caller's value through the TryCast helpers and compares the two, and the Try/Catch
' blocks only rethrow, so exceptions reach the caller unchanged.
Imports System.Runtime.CompilerServices

Namespace XArrayObject
Public Class XArray

    ''' <summary>
    ''' Dimensions are row, column and level, and they always start at 0 because every allocation
    ''' passes only upper bounds. After ReDim with an upper bound of -1, this holds an array of
    ''' length 0 rather than Nothing.
    ''' </summary>
    Protected _arryObj(,,) As Object
    ''' <summary>
    ''' Only Delete reads this flag; SetValue throws on out-of-range indexes whatever its value.
    ''' </summary>
    Protected _AutoRedim As Boolean = True
    ''' <summary>
    ''' Slots 1 to 3 hold the highest index recorded for dimensions 1, 2 and 3, so the slot number
    ''' equals the dimension number, unlike the 0-based GetUpperBound argument.
    ''' </summary>
    Protected _maxIndex(10) As Integer

    ''' <summary>
    ''' 添字によるアクセスを可能にする
    ''' </summary>
    <IndexerName("myProperty")>
    Default Public Property Item(val1 As Integer, Optional Val2 As Integer = 0, Optional Val3 As Integer = 0) As Object
        Get
            ' Omitted indexes default to 0, so obj(3) reads cell (3, 0, 0) and obj(3, 1) reads
            ' cell (3, 1, 0).
            Return GetValue(val1, Val2, Val3)
        End Get
        Set(value As Object)
            ' Writes go through SetValue, which validates the indexes and raises _maxIndex.
            SetValue(val1, Val2, Val3, value)
        End Set
    End Property
    ''' <summary>
    ''' 配列をリサイズするプロパティ
    ''' 配列の範囲外を指定した場合に自動でリサイズを行う
    ''' </summary>
    Public Property AutoReDim As Boolean
        Get
            Return _AutoRedim
        End Get
        Set(value As Boolean)
            _AutoRedim = value
        End Set
    End Property
    ''' <summary>
    ''' 配列の最大数を返す
    ''' </summary>
    Public ReadOnly Property UpperBound(nDim As Int16) As Integer
        Get
            ' nDim counts from 1 (1 = rows) while GetUpperBound counts from 0, hence nDim - 1. For
            ' the empty array left by ReDim with -1, this returns -1.
            Try
                If _arryObj Is Nothing Then
                    Throw New ArgumentException("ReDimされていません。")
                End If
                Select Case nDim
                    Case 1, 2, 3
                        Return _arryObj.GetUpperBound(nDim - 1)
                    Case Is < 1
                        Throw New ArgumentException("0以下の整数が指定されています。")
                    Case Is > 3
                        Throw New ArgumentException("指定可能な次元を超えています。1～3の整数です。")
                    Case Else
                        Return 0
                End Select
            Catch ex As Exception
                Throw
            End Try
        End Get
    End Property
    ''' <summary>
    ''' 配列の最下限の数値を返す
    ''' </summary>
    Public ReadOnly Property LowerBound(nDim As Int16) As Integer
        Get
            ' Every allocation in this class starts at 0, so this returns 0 for any valid nDim.
            Try
                If _arryObj Is Nothing Then
                    Throw New ArgumentException("ReDimされていません。")
                End If
                Select Case nDim
                    Case 1, 2, 3
                        Return _arryObj.GetLowerBound(nDim - 1)
                    Case Is < 1
                        Throw New ArgumentException("0以下の整数が指定されています。")
                    Case Is > 3
                        Throw New ArgumentException("指定可能な次元を超えています。1～3の整数です。")
                    Case Else
                        Return 0
                End Select
            Catch ex As Exception
                Throw
            End Try
        End Get
    End Property
    Public Function let_Value(Index1 As Integer, Index2 As Integer, Optional index3 As Object = Nothing) As Object
        Return Nothing
    End Function
    Public Sub Clear()
        Try
            ' Sets every cell to Nothing but keeps the shape and leaves _maxIndex as it was;
            ' before the first ReDim it does nothing.
            If _arryObj IsNot Nothing Then Array.Clear(Me._arryObj, 0, Me._arryObj.Length)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Opens an empty slot at position index in dimension nDim and moves later slots one place
    ''' toward the end; if index lies past the current end, the dimension simply grows to reach it.
    ''' </summary>
    Public Sub Insert(nDim As Int16, index As Integer)
        Try
            ' CheckDimension throws rather than returning False, so an invalid nDim surfaces as
            ' CheckDimension's own exception.
            If CheckDimension(nDim) = False Then Throw New ArgumentException("指定された配列の次元nDimは有効な範囲にありません。")
            Dim Size1 As Integer = _arryObj.GetUpperBound(0)
            Dim Size2 As Integer = _arryObj.GetUpperBound(1)
            Dim Size3 As Integer = _arryObj.GetUpperBound(2)

            Select Case nDim
                Case 1
                    ' The new upper bound for the chosen dimension is one more than now, or index
                    ' itself when index is beyond the slot after the end. Example: upper bound 4
                    ' with index 2 gives 5; upper bound 4 with index 7 gives 7.
                    If (Size1 + 1) < index Then
                        Size1 = index
                    Else
                        Size1 = Size1 + 1
                    End If

                    ' An array emptied by ReDim with -1 has upper bound -1 in every dimension.
                    ' Lifting the other dimensions to 0 gives the new array at least one column
                    ' and one level, so the inserted slot exists.
                    If index >= 0 Then
                        If Size2 < 0 Then Size2 = 0
                        If Size3 < 0 Then Size3 = 0
                    End If
                Case 2
                    If (Size2 + 1) < index Then
                        Size2 = index
                    Else
                        Size2 = Size2 + 1
                    End If
                    If index >= 0 Then
                        If Size1 < 0 Then Size1 = 0
                        If Size3 < 0 Then Size3 = 0
                    End If
                Case 3
                    If (Size3 + 1) < index Then
                        Size3 = index
                    Else
                        Size3 = Size3 + 1
                    End If
                    If index >= 0 Then
                        If Size1 < 0 Then Size1 = 0
                        If Size2 < 0 Then Size2 = 0
                    End If
            End Select

            ' When index is beyond the current end, the copy alone leaves the new slots Nothing
            ' and no shift is needed; this path does not update _maxIndex.
            If _arryObj.GetUpperBound(nDim - 1) < index Then
                Dim bufferarray(,,) As Object = _arryObj
                _arryObj = New Object(Size1, Size2, Size3) {}

                Me.CopyArry(_arryObj, bufferarray)
                ' Clearing the old buffer does not touch the new array, which already holds its
                ' own copies of the element references.
                Array.Clear(bufferarray, 0, bufferarray.Length)
                bufferarray = Nothing
            Else
                ' Otherwise the array grows by one in nDim, and the loops below move each slice
                ' from index onward up by one. They work from the end down so that no slice is
                ' overwritten before it is copied. Example: rows A, B, C with Insert(1, 1) become
                ' A, B, C, Nothing after the copy, then A, Nothing, B, C.
                Dim bufferarray(,,) As Object = _arryObj
                _arryObj = New Object(Size1, Size2, Size3) {}

                Me.CopyArry(_arryObj, bufferarray)
                Array.Clear(bufferarray, 0, bufferarray.Length)
                bufferarray = Nothing
                'insertする配列を計算
                If _maxIndex(nDim) < _arryObj.GetUpperBound(nDim - 1) Then _maxIndex(nDim) = _arryObj.GetUpperBound(nDim - 1)

                'データの移動
                Select Case nDim
                    Case 1
                        For Row As Integer = _arryObj.GetUpperBound(0) To index Step -1
                            For lvl As Integer = 0 To _arryObj.GetUpperBound(2)
                                For Col As Integer = 0 To _arryObj.GetUpperBound(1)
                                    If Row = index Then
                                        _arryObj(Row, Col, lvl) = Nothing
                                    Else
                                        _arryObj(Row, Col, lvl) = _arryObj(Row - 1, Col, lvl)
                                    End If
                                Next
                            Next
                        Next
                    Case 2
                        For Col As Integer = _arryObj.GetUpperBound(1) To index Step -1
                            For Row As Integer = 0 To _arryObj.GetUpperBound(0)
                                For lvl As Integer = 0 To _arryObj.GetUpperBound(2)
                                    If Col = index Then
                                        _arryObj(Row, Col, lvl) = Nothing
                                    Else
                                        _arryObj(Row, Col, lvl) = _arryObj(Row, Col - 1, lvl)
                                    End If
                                Next
                            Next
                        Next
                    Case 3
                        For lvl As Integer = _arryObj.GetUpperBound(2) To index Step -1
                            For Row As Integer = 0 To _arryObj.GetUpperBound(0)
                                For Col As Integer = 0 To _arryObj.GetUpperBound(1)
                                    If lvl = index Then
                                        _arryObj(Row, Col, lvl) = Nothing
                                    Else
                                        _arryObj(Row, Col, lvl) = _arryObj(Row, Col, lvl - 1)
                                    End If
                                Next
                            Next
                        Next
                End Select
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies the block both arrays share, element by element at the same coordinates. A smaller
    ''' target therefore truncates, and a larger one keeps Nothing in its extra cells.
    ''' </summary>
    Private Sub CopyArry(ByRef arryNew(,,) As Object, ByRef arySource(,,) As Object)
        Dim SizeX(2) As Integer
        Try
            For i As Integer = 0 To 2
                ' Takes the smaller of the two upper bounds in each dimension; if either is -1,
                ' the loops below run zero times and nothing is copied.
                If arryNew.GetUpperBound(i) < arySource.GetUpperBound(i) Then
                    SizeX(i) = arryNew.GetUpperBound(i)
                Else
                    SizeX(i) = arySource.GetUpperBound(i)
                End If
            Next

            For i As Integer = 0 To SizeX(0)
                For j As Integer = 0 To SizeX(1)
                    For k As Integer = 0 To SizeX(2)
                        arryNew(i, j, k) = arySource(i, j, k)
                    Next
                Next
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Two-dimensional form: the third dimension gets upper bound 0, that is a single level.
    ''' </summary>
    Public Sub [ReDim](v1 As Integer, v2 As Integer, Optional v3 As Integer = 0, Optional v4 As Integer = 0)
        Try
            Me.ReDim(v1, v2, v3, v4, 0, 0)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' v1, v3 and v5 are lower bounds and v2, v4 and v6 upper bounds for the three dimensions. The
    ''' lower bounds are only range-checked, because the array is always allocated from 0. Example:
    ''' ReDim(0, 4, 0, 2) gives 5 rows, 3 columns and 1 level.
    ''' </summary>
    Public Sub [ReDim](v1 As Integer, v2 As Integer, v3 As Integer, v4 As Integer, v5 As Integer, v6 As Integer)
        Try
            ' v2 = -1 is a reset: whatever the other arguments, the array becomes empty with every
            ' upper bound -1, and _maxIndex(1..3) becomes -1. Delete reaches this path when it
            ' removes the only row of a multi-column array.
            If v2 = -1 Then
                If Me._arryObj IsNot Nothing AndAlso Me._arryObj.Length > 0 Then
                    Me._arryObj = Nothing
                End If
                Me._arryObj = New Object(-1, -1, -1) {}
                Me._maxIndex(1) = -1
                Me._maxIndex(2) = -1
                Me._maxIndex(3) = -1
                Return
            End If
            If v1 > v2 Then Throw New ArgumentException("v1がv2より大きな数値が設定されています。")
            If v3 > v4 Then Throw New ArgumentException("v3がv4より大きな数値が設定されています。")
            If v5 > v6 Then Throw New ArgumentException("v5がv6より大きな数値が設定されています。")
            If v1 < 0 OrElse v2 < 0 OrElse v3 < 0 OrElse v4 < 0 OrElse v5 < 0 OrElse v6 < 0 Then Throw New ArgumentException("引数に負の整数が設定されています。")
            If Me._arryObj Is Nothing Then
                Me._arryObj = New Object(v2, v4, v6) {}
            Else
                ' ReDim Preserve may change only the last dimension, so it is used only when the
                ' row and column upper bounds stay the same. Any other change goes through a new
                ' array and CopyArry, which keeps the overlapping cells.
                If v2 = Me._arryObj.GetUpperBound(0) AndAlso v4 = Me._arryObj.GetUpperBound(1) Then
                    ReDim Preserve Me._arryObj(v2, v4, v6)
                Else
                    Dim obj(,,) As Object = Me._arryObj
                    Me._arryObj = New Object(v2, v4, v6) {}

                    Me.CopyArry(Me._arryObj, obj)

                    obj = Nothing
                End If
            End If
            ' After any successful resize, _maxIndex(1..3) becomes exactly the new upper bounds,
            ' replacing whatever SetValue or Insert recorded.
            If Me._maxIndex IsNot Nothing Then
                If Me._maxIndex(1) <> v2 Then Me._maxIndex(1) = v2
                If Me._maxIndex(2) <> v4 Then Me._maxIndex(2) = v4
                If Me._maxIndex(3) <> v6 Then Me._maxIndex(3) = v6
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the number of slots in dimension nDim. It returns 0 before ReDim, after a reset with
    ''' -1, or for nDim outside 1 to 3. Example: after ReDim(0, 4, 0, 2), Count(1) = 5, Count(2) = 3
    ''' and Count(3) = 1.
    ''' </summary>
    Public Function Count(nDim As Integer) As Integer
        Dim lngCount As Integer

        If _arryObj Is Nothing OrElse _arryObj.Length = 0 Then Return 0
        If nDim < 1 OrElse nDim > 3 Then Return 0
        lngCount = ((Me.UpperBound(nDim) - Me.LowerBound(nDim)) + 1)
        If lngCount <= 0 Then lngCount = 0
        Return lngCount
    End Function

    ''' <summary>
    ''' Removes row lngRowMov (v = 1) or column lngRowMov (v = 2), moves later ones back by one and
    ''' shrinks that dimension; arrays with more than one level are rejected.
    ''' </summary>
    Public Sub Delete(v As Integer, lngRowMov As Integer)
        Try
            ' v is tested first, so v above 2 throws the Else message even before ReDim, while v
            ' of 0 or less throws CheckDimension's own exception.
            If v <= 2 AndAlso CheckDimension(v) Then
                If lngRowMov < _arryObj.GetLowerBound(v - 1) Then Throw New ArgumentException("指定されたIndex番号は指定された次元の最小Indexより小さいです。")
                If _arryObj.GetUpperBound(v - 1) < lngRowMov Then Throw New ArgumentException("指定されたIndex番号は指定された次元の最大Indexを超えています。")
            Else
                Throw New ArgumentException("指定可能な次元の範囲外です。有効な値は1～2の整数です。")
            End If

            If _arryObj.GetUpperBound(2) > 0 Then Throw New ArgumentException("3次元の配列には対応していません。")
            If _arryObj.GetUpperBound(v) = 0 AndAlso lngRowMov = 0 Then
                If _AutoRedim = True Then
                    Select Case v
                        Case 2
                        Case 1
                            If _arryObj.GetUpperBound(1) > 0 AndAlso _arryObj.GetUpperBound(2) = 0 Then

                            ElseIf _arryObj.GetUpperBound(1) = 0 AndAlso _arryObj.GetUpperBound(2) = 0 Then

                            ElseIf _arryObj.GetUpperBound(1) > 0 AndAlso _arryObj.GetUpperBound(2) > 0 Then

                            End If

                    End Select

                Else
                    ' In this branch lngRowMov is 0 and nothing is removed: with AutoReDim off,
                    ' row 0 (v = 1) or column 0 (v = 2) on level 0 is set to Nothing and the shape
                    ' is kept.
                    Select Case v
                        Case 1
                            For i As Integer = 0 To _arryObj.GetUpperBound(1)
                                _arryObj(0, i, 0) = Nothing
                            Next

                        Case 2
                            For j As Integer = 0 To _arryObj.GetUpperBound(0)
                                _arryObj(j, 0, 0) = Nothing
                            Next
                    End Select
                End If
            Else
                Dim lngv As Integer
                Dim Lngv2 As Integer
                Select Case v
                    Case 1
                        ' Deleting the last row needs no shift, because the ReDim below drops that
                        ' row. Example: rows A, B, C, D with Delete(1, 1) shift to A, C, D, D, and
                        ' the ReDim to upper bound 2 leaves A, C, D.
                        If _arryObj.GetUpperBound(0) <> lngRowMov Then
                            For lng As Integer = lngRowMov + 1 To _arryObj.GetUpperBound(0)
                                For Lng3 As Integer = 0 To _arryObj.GetUpperBound(1)
                                    _arryObj(lng - 1, Lng3, 0) = _arryObj(lng, Lng3, 0)
                                Next
                            Next
                        End If
                        ' If this drops to -1, which happens when the only row is deleted while
                        ' more than one column exists, the ReDim below takes its reset path and
                        ' empties the whole array.
                        lngv = _arryObj.GetUpperBound(0) - 1
                        Lngv2 = _arryObj.GetUpperBound(1)

                    Case 2
                        If _arryObj.GetUpperBound(1) <> lngRowMov Then
                            For lng As Integer = 0 To _arryObj.GetUpperBound(0)
                                For Lng3 As Integer = lngRowMov + 1 To _arryObj.GetUpperBound(1)
                                    _arryObj(lng, Lng3 - 1, 0) = _arryObj(lng, Lng3, 0)
                                Next
                            Next
                        End If
                        lngv = _arryObj.GetUpperBound(0)
                        Lngv2 = _arryObj.GetUpperBound(1) - 1
                    Case Else
                        Exit Sub
                End Select
                If _maxIndex(v) >= lngRowMov AndAlso _maxIndex(v) <> 0 Then _maxIndex(v) -= 1

                ' Reallocates through ReDim with the reduced bound. ReDim copies the overlap,
                ' which drops the trailing duplicate left by the shift, and it also sets
                ' _maxIndex(1..3) to the new upper bounds.
                Me.ReDim(0, lngv, 0, Lngv2, 0, 0)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes one cell without resizing. A non-Nothing value raises _maxIndex for each dimension to
    ''' the written index when that index is higher; e.g. with _maxIndex(1) = 3, a write at (5, 0,
    ''' 0) makes it 5. Writing Nothing never lowers it.
    ''' </summary>
    Protected Sub SetValue(Index1 As Integer, Index2 As Integer, index3 As Integer, value As Object)
        Try
            If _arryObj Is Nothing Then Throw New ArgumentNullException("ReDimされていません。")

            ' CheckIndex throws for any index outside the bounds, so an out-of-range write fails
            ' with CheckIndex's ArgumentException rather than this one.
            If Not CheckIndex(Index1, Index2, index3) Then Throw New ArgumentNullException("指定の座標が有効な範囲にありません。")

            If _maxIndex IsNot Nothing AndAlso value IsNot Nothing Then
                If _maxIndex(1) < Index1 Then _maxIndex(1) = Index1
                If _maxIndex(2) < Index2 Then _maxIndex(2) = Index2
                If _maxIndex(3) < index3 Then _maxIndex(3) = index3
            End If
            _arryObj(Index1, Index2, index3) = value

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Protected Function GetValue(Index1 As Integer, Index2 As Integer, index3 As Integer) As Object
        Try
            ' Also rejects the length-0 array left by ReDim with -1; SetValue leaves that case to
            ' CheckIndex.
            If _arryObj Is Nothing OrElse _arryObj.Length = 0 Then Throw New ArgumentNullException("ReDimされていません。")

            If Not CheckIndex(Index1, Index2, index3) Then Throw New ArgumentNullException("指定の座標が有効な範囲にありません。")

            ' The cell is converted to String for this test, so an empty cell (Nothing) and an
            ' empty string both read back as ""; other values come back as stored.
            If String.IsNullOrEmpty(_arryObj(Index1, Index2, index3)) Then Return ""

            Return _arryObj(Index1, Index2, index3)

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns True or throws. A coordinate is valid only from 0 to the upper bound of its
    ''' dimension; e.g. after ReDim(0, 4, 0, 2), index (5, 0, 0) throws on Index1. After a reset
    ''' with -1, every coordinate throws.
    ''' </summary>
    Protected Function CheckIndex(Index1 As Integer, Index2 As Integer, index3 As Integer) As Boolean
        Try
            If _arryObj Is Nothing Then Throw New ArgumentNullException("ReDimされていません。")
            If _arryObj.Rank = 0 Then Throw New ArgumentNullException("配列要素が空です")
            If Index1 < _arryObj.GetLowerBound(0) OrElse Index1 > _arryObj.GetUpperBound(0) Then Throw New ArgumentException("Index1は範囲外です。")
            If Index2 < _arryObj.GetLowerBound(1) OrElse Index2 > _arryObj.GetUpperBound(1) Then Throw New ArgumentException("Index2は範囲外です。")
            If index3 < _arryObj.GetLowerBound(2) OrElse index3 > _arryObj.GetUpperBound(2) Then Throw New ArgumentException("Index3は範囲外です。")
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns True or throws: it fails before ReDim and for nDim outside 1 to 3, so callers
    ''' testing its result for False never see that case.
    ''' </summary>
    Protected Function CheckDimension(nDim As Int16) As Boolean
        Try
            If _arryObj Is Nothing Then Throw New ArgumentNullException("ReDimされていません。")
            If nDim < 1 Then Throw New ArgumentException("0以下の整数が指定されています。")
            If nDim > 3 Then Throw New ArgumentException("指定可能な次元を超えています。1～3の整数です。")
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The two-index form compares against level 0.
    ''' </summary>
    Public Function CompareValue(index1 As Integer, index2 As Integer, Value As Object) As Boolean
        Try
            Return CompareValue(index1, index2, 0, Value)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Compares cell (index1, index2, index3) with Value, choosing the coercion by Value's runtime
    ''' type in the order of the branches below. A cell that cannot be coerced to that type compares
    ''' as False, and Nothing and DBNull count as equal to each other.
    ''' </summary>
    Public Function CompareValue(index1 As Integer, index2 As Integer, index3 As Integer, Value As Object) As Boolean
        Dim boolresult As Boolean = False
        Dim dtwork As DateTime

        Dim intValue2 As Integer
        Dim decValue2 As Decimal
        Dim dblValue2 As Double
        Dim dtValue2 As DateTime
        Try
            ' Called only for its exceptions; its result is ignored.
            CheckIndex(index1, index2, index3)

            If Value Is Nothing Then
                If _arryObj(index1, index2, index3) Is Nothing OrElse _arryObj(index1, index2, index3) Is DBNull.Value Then
                    boolresult = True
                Else
                    boolresult = False
                End If
            ElseIf TypeOf Value Is DBNull Then
                If _arryObj(index1, index2, index3) Is Nothing OrElse _arryObj(index1, index2, index3) Is DBNull.Value Then
                    boolresult = True
                Else
                    boolresult = False
                End If
            ElseIf TypeOf Value Is Int32 Then
                ' The cell must convert to a whole Integer. The cells 5, "5" and 5.0 (for which
                ' CStr gives "5") all match Value 5, but "5.5" or a value outside Integer's range
                ' fails the parse and gives False.
                If TryCastInteger(_arryObj(index1, index2, index3), intValue2) Then
                    boolresult = (intValue2 = Value)    '  IntegerとIntegerの比較
                End If
            ElseIf TypeOf Value Is Decimal Then
                If TryCastDecimal(_arryObj(index1, index2, index3), decValue2) Then
                    boolresult = (decValue2 = Value)
                End If
            ElseIf TypeOf Value Is Double Then
                If TryCastDouble(_arryObj(index1, index2, index3), dblValue2) Then
                    boolresult = (dblValue2 = Value)
                End If
            ElseIf TypeOf Value Is DateTime Then
                '　Valueが日付の場合
                If TryCastDate(index1, index2, index3, dtwork) Then
                    ' The cell may be a DateTime or a string that TryCastDate can parse; the whole
                    ' DateTime, including the time of day, is compared.
                    boolresult = (dtwork = Value)
                Else
                    boolresult = False
                End If
            ElseIf IsNumeric(Value) Then             ' 数字の場合は、とりあえずIntegerに変換して比較
                If _arryObj(index1, index2, index3) Is Nothing Then
                    boolresult = False
                ElseIf _arryObj(index1, index2, index3) Is DBNull.Value Then
                    boolresult = False
                ElseIf TypeOf (_arryObj(index1, index2, index3)) Is Integer Then
                    '  IntegerとIntegerの比較
                    boolresult = (_arryObj(index1, index2, index3) = CInt(Value))
                ElseIf TypeOf (_arryObj(index1, index2, index3)) Is Decimal Then
                    '  値の精度を保持する必要性があるため比較にのみDecimalに変換
                    '  DecimalとIntegerの比較
                    boolresult = (_arryObj(index1, index2, index3) = CDec(Value))
                ElseIf TypeOf (_arryObj(index1, index2, index3)) Is Double Then
                    '  DoubleとIntegerの比較
                    boolresult = (_arryObj(index1, index2, index3) = CDbl(Value))
                ElseIf IsNumeric(_arryObj(index1, index2, index3)) Then
                    boolresult = (CDbl(_arryObj(index1, index2, index3)) = CDbl(Value))
                Else
                    boolresult = False
                End If
            ElseIf IsDate(Value) Then
                ' Reached for values that are not numeric but that IsDate accepts, such as date
                ' strings; both sides go through TryCastDate.
                If TryCastDate(index1, index2, index3, dtwork) AndAlso TryCastDate(Value, dtValue2) Then
                    boolresult = (dtwork = dtValue2)    '  日付型同士の比較
                Else
                    boolresult = False
                End If
            ElseIf _arryObj(index1, index2, index3) IsNot Nothing AndAlso _arryObj(index1, index2, index3) IsNot DBNull.Value Then
                ' Any other Value is compared with the cell by late-bound equality; an empty or
                ' DBNull cell leaves the result False.
                boolresult = (_arryObj(index1, index2, index3) = Value)   '  その他の型の比較
            End If

        Catch ex As Exception
            Throw
        End Try
        Return boolresult
    End Function

    ''' <summary>
    ''' Reads the cell without a bounds check; CompareValue calls CheckIndex before reaching this.
    ''' </summary>
    Protected Function TryCastDate(index1 As Integer, index2 As Integer, index3 As Integer, ByRef dtResult As DateTime) As Boolean
        Try
            Return TryCastDate(_arryObj(index1, index2, index3), dtResult)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns False for Nothing or DBNull, takes a DateTime as it is, and otherwise parses
    ''' CStr(value); a failed parse leaves dtResult unchanged.
    ''' </summary>
    Protected Function TryCastDate(value As Object, ByRef dtResult As DateTime) As Boolean
        Dim boolResult As Boolean = False
        'Ca1304
        Dim jpCalendar As New System.Globalization.CultureInfo("ja-JP")
        ' The ja-JP culture is created afresh on each call with its calendar switched to
        ' JapaneseCalendar, so string dates are parsed under that calendar's format rules.
        jpCalendar.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()
        Dim dt As System.DateTime

        Try
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False

            If TypeOf value Is DateTime Then
                boolResult = True
                dtResult = CDate(value)
            Else
                If System.DateTime.TryParse(CStr(value), jpCalendar, Globalization.DateTimeStyles.None, dt) Then
                    boolResult = True
                    dtResult = dt
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
        Return boolResult
    End Function
    Protected Function TryCastInteger(value As Object, ByRef resultvalue As Integer) As Boolean
        Dim boolResult As Boolean = False

        Try
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False

            If TypeOf value Is Integer Then
                resultvalue = CInt(value)
                boolResult = True
            ElseIf IsNumeric(value) Then
                ' Integer.TryParse rejects fractions and values beyond Integer's range even when
                ' IsNumeric accepts them, and a failed parse returns False.
                If Integer.TryParse(CStr(value), resultvalue) Then
                    boolResult = True
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
        Return boolResult
    End Function
    Protected Function TryCastDecimal(value As Object, ByRef resultvalue As Decimal) As Boolean
        Dim boolResult As Boolean = False

        Try
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Decimal Then
                resultvalue = CDec(value)
                boolResult = True
            ElseIf IsNumeric(value) Then
                ' Any value that IsNumeric accepts is converted with CDec; a value outside
                ' Decimal's range makes CDec throw OverflowException, which is rethrown instead of
                ' returning False.
                resultvalue = CDec(value)
                boolResult = True
            End If
        Catch ex As Exception
            Throw
        End Try
        Return boolResult
    End Function
    ''' <summary>
    ''' Follows the same pattern as TryCastDecimal but converts with CDbl; it returns False only for
    ''' Nothing, DBNull or a value that IsNumeric rejects.
    ''' </summary>
    Protected Function TryCastDouble(value As Object, ByRef resultvalue As Double) As Boolean
        Dim boolResult As Boolean = False

        Try
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Double Then
                resultvalue = CDbl(value)
                boolResult = True
            ElseIf IsNumeric(value) Then
                resultvalue = CDbl(value)
                boolResult = True
            End If
        Catch ex As Exception
            Throw
        End Try
        Return boolResult

    End Function

End Class
End Namespace
