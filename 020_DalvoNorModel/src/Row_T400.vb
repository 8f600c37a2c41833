' Holds one T400 row as a detached snapshot. The constructor copies each column from a typed
' T400Row into plain properties, turning null text columns into "" and a null B000 into an empty
' nullable. Nothing links back to the row, so edits stay in the object. The short-named A000,
' A010, M010 and L003 properties are aliases that read and write the same storage as their
' long-named counterparts.
Imports System.ComponentModel

Public Class Row_T400
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises PropertyChanged for the given name; no property here calls it.
    ''' </summary>
    Protected Sub OnPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    '''  名称_区分
    ''' </summary>
    Public Property A000_名称_区分 As String = ""
    ''' <summary>
    ''' 行
    ''' </summary>
    Public Property L003_行 As Integer = 0
    ''' <summary>
    ''' リストデータ
    ''' </summary>
    Public Property A010_リストデータ As String
    ''' <summary>
    ''' 備考
    ''' </summary>
    Public Property M010_備考 As String
    ''' <summary>
    '''  _M_予備1
    ''' </summary>
    Public Property M900_M_予備1 As String
    ''' <summary>
    ''' 制御(スクリプト管理区分)
    ''' </summary>
    Public Property B000_制御 As Nullable(Of Byte)

    Public Sub New()

    End Sub

    Public Sub New(ByVal drT400 As DataSet_Sonota.T400Row)
        A000_名称_区分 = drT400.A000_名称_区分
        L003_行 = drT400.L003_行
        ' Each nullable column is tested with its generated Is…Null method first, because reading
        ' the typed property of a null column throws StrongTypingException.
        If drT400.IsA010_リストデータNull() Then
            Me.A010_リストデータ = ""
        Else
            Me.A010_リストデータ = drT400.A010_リストデータ
        End If
        If drT400.IsM010_備考Null() Then
            Me.M010_備考 = ""
        Else
            Me.M010_備考 = drT400.M010_備考
        End If

        If drT400.IsM900_M_予備1Null() Then
            Me.M900_M_予備1 = ""
        Else
            Me.M900_M_予備1 = drT400.M900_M_予備1
        End If

        If drT400.IsB000_制御Null() Then
            Me.B000_制御 = Nothing
        Else
            Me.B000_制御 = drT400.B000_制御
        End If

    End Sub

    ''' <summary>
    ''' Setting A000 changes A000_名称_区分 and the reverse, since both share one store. M900_M_予備1 and
    ''' B000_制御 have no short alias.
    ''' </summary>
    Public Property A000 As String
        Get
            Return A000_名称_区分
        End Get
        Set(value As String)
            A000_名称_区分 = value
        End Set
    End Property

    Public Property A010 As String
        Get
            Return A010_リストデータ
        End Get
        Set(value As String)
            A010_リストデータ = value
        End Set
    End Property

    Public Property M010 As String
        Get
            Return M010_備考
        End Get
        Set(value As String)
            M010_備考 = value
        End Set
    End Property

    Public Property L003 As Integer
        Get
            Return L003_行
        End Get
        Set(value As Integer)
            L003_行 = value
        End Set
    End Property

End Class
