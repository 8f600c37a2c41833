''' <summary>
''' Holds one row of 部局名, 事務所名 and 並び values in plain properties, and no value is checked or
''' transformed.
''' </summary>
Public Class Row_Bukyoku
    Private _部局名 As String
    Private _事務所名 As String
    Private _並び As Integer
    Public Property 部局名 As String
        Get
            Return _部局名
        End Get
        Set(ByVal Value As String)
            _部局名 = Value
        End Set
    End Property
    Public Property 事務所名 As String
        Get
            Return _事務所名
        End Get
        Set(ByVal Value As String)
            _事務所名 = Value
        End Set
    End Property
    Public Property 並び As Integer
        Get
            Return _並び
        End Get
        Set(ByVal Value As Integer)
            _並び = Value
        End Set
    End Property
#Region "Newコンストラクター"
    ''' <summary>
    ''' Leaves every field at its default, so both strings are Nothing and 並び is 0.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets 部局名 and 並び through the properties but leaves 事務所名 as Nothing, so it needs a separate
    ''' assignment.
    ''' </summary>
    Public Sub New(ByVal arg部局名 As String, ByVal arg並び As Integer)
        Me.部局名 = arg部局名
        Me.並び = arg並び
    End Sub
#End Region
End Class
