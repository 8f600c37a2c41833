''' <summary>
''' Wraps a typed T436 dataset row as a Row_Base object. Built from a row, it keeps the row as
''' OriginalDataRow and copies the L000_No and L001_カウントNo columns into L000 and L001. After that,
''' those two values no longer track the row. L002 and L003 are plain stored values with no link to
''' the row. M010 is the only property that still reads and writes the attached row after
''' construction.
''' </summary>
Public Class Row_T436
    Inherits Row_Base
    Private _L000 As Int32
    Private _L001 As Int32
    Protected _L002 As Int32
    Protected _L003 As Int32
    Protected _L004 As Int32
    Protected _M010 As String
#Region " コンストラクタ "
    Public Sub New()
        MyBase.New()
        L000 = 0
        L001 = 0
    End Sub
    Public Sub New(ByVal drT436 As DataSet_Sonota.T436Row)
        Me.New()
        Me.OriginalDataRow = drT436

        L000 = drT436.L000_No
        L001 = drT436.L001_カウントNo
    End Sub
#End Region

#Region " プロパティ "
    Public Property L000 As Int32
        Get
            Return _L000
        End Get
        Set(value As Int32)
            _L000 = value
        End Set
    End Property
    Public Property L001 As Int32
        Get
            Return _L001
        End Get
        Set(value As Int32)
            _L001 = value
        End Set
    End Property
    Public Property L002 As Int32
        Get
            Return _L002
        End Get
        Set(value As Int32)
            _L002 = value
        End Set
    End Property
    Public Property L003 As Int32
        Get
            Return _L003
        End Get
        Set(value As Int32)
            _L003 = value
        End Set
    End Property
    ''' <summary>
    ''' While OriginalDataRow is set, every read refreshes _M010 from column "M010" through the
    ''' inherited helper, so changes made to the row elsewhere show up; with no row the last value
    ''' set is returned.
    ''' </summary>
    Public Property M010 As String
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _M010 = GetDataRowValue(Of String)("M010")
            End If
            Return _M010
        End Get
        Set(value As String)
            _M010 = value
            SetDataRowValue("M010", value)
        End Set
    End Property
#End Region

End Class
