' Wraps a C1TrueDBGrid Split behind a small set of properties: sizing, split size, left column and
' display columns. Each property reads or writes the wrapped Split when one is assigned, and
' otherwise falls back to a fixed value or does nothing, so the wrapper can be built empty and
' given a Split later. The AllowSizing flag lives in a field and is refreshed from the Split
' whenever one is passed to the constructor or to the Split setter.
Namespace TrueDBGrid
Public Class SkSplit
    Private _split As C1.Win.C1TrueDBGrid.Split
    Private _AllowSizing As Boolean

    Sub New()
        _AllowSizing = False
    End Sub

    Sub New(ByVal Split As C1.Win.C1TrueDBGrid.Split)
        ' Sizing counts as allowed only when both horizontal and vertical sizing are on; a Nothing
        ' Split gives False.
        _AllowSizing = Split IsNot Nothing AndAlso Split.AllowHorizontalSizing AndAlso Split.AllowVerticalSizing
        _split = Split
    End Sub

    Public Property Split() As C1.Win.C1TrueDBGrid.Split
        Get
            Return _split
        End Get
        Set(ByVal value As C1.Win.C1TrueDBGrid.Split)
            _split = value
            If _split IsNot Nothing Then
                _AllowSizing = _split.AllowHorizontalSizing AndAlso _split.AllowVerticalSizing
            End If
        End Set
    End Property

    Public Property AllowSizing() As Boolean
        Get
            Return _AllowSizing
        End Get
        Set(ByVal value As Boolean)
            ' Without a Split the flag is only stored. Assigning Split later reads the flag
            ' from the new Split, so the getter reports what the grid has.
            _AllowSizing = value
            If _split IsNot Nothing Then
                _split.AllowHorizontalSizing = value
                _split.AllowVerticalSizing = value
            End If
        End Set
    End Property

    Public Property SizeMode() As C1.Win.C1TrueDBGrid.SizeModeEnum
        Get
            ' With no Split the getter reaches End Get without a Return, so it yields the enum's
            ' default value.
            If _split IsNot Nothing Then
                Return _split.SplitSizeMode
            End If
        End Get
        Set(ByVal value As C1.Win.C1TrueDBGrid.SizeModeEnum)
            If _split IsNot Nothing Then
                _split.SplitSizeMode = value
            End If
        End Set
    End Property

    Public Property Size() As Integer
        Get
            If _split IsNot Nothing Then
                ' Values are scaled by 15 both ways: a SplitSize of 20 reads as 300, and writing
                ' 300 stores 300 / 15 = 20.
                Return _split.SplitSize * 15
            End If
            Return 1
        End Get
        Set(ByVal value As Integer)
            If _split IsNot Nothing Then
                _split.SplitSize = value / 15
            End If
        End Set
    End Property

    Public Property LeftCol() As Integer
        Get
            If _split IsNot Nothing Then
                Return _split.LeftCol
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            ' Negative values are ignored.
            If _split IsNot Nothing AndAlso value >= 0 Then
                _split.LeftCol = value
            End If
        End Set
    End Property

    Public ReadOnly Property DisplayColumns() As C1.Win.C1TrueDBGrid.C1DisplayColumnCollection
        Get
            If _split IsNot Nothing Then
                Return _split.DisplayColumns
            End If
            Return Nothing
        End Get
    End Property
End Class
End Namespace
