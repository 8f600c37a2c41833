''' <summary>
''' Holds one T043 record with the same change-notifying pattern as Row_T042. Each property has a
''' private field and a public constant whose text is the property name. Each setter writes the
''' field and raises PropertyChanged only when Object.Equals reports a difference. Instances share
''' no state, and the parent, row and child numbers are plain values, with nothing in this class
''' linking one row to another.
''' </summary>
Public Class Row_T043
    Implements System.ComponentModel.INotifyPropertyChanged

    Public Const columnT043_B000_制御 As String = "T043_B000_制御"
    Private _T043_B000_制御 As Byte?
    Public Property T043_B000_制御() As Byte?
        Get
            Return Me._T043_B000_制御
        End Get
        Set(ByVal Value As Byte?)
            ' Two Nothing values compare equal, so clearing an already empty field is silent;
            ' clearing a field that holds 5 stores Nothing and raises one event.
            If Not Object.Equals(Me._T043_B000_制御, Value) Then
                Me._T043_B000_制御 = Value
                Me.NotifyPropertyChanged(columnT043_B000_制御)
            End If
        End Set
    End Property
    Public Const columnT043_L000_設計書No As String = "T043_L000_設計書No"
    Private _T043_L000_設計書No As Integer?
    Public Property T043_L000_設計書No() As Integer?
        Get
            Return Me._T043_L000_設計書No
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T043_L000_設計書No, Value) Then
                Me._T043_L000_設計書No = Value
                Me.NotifyPropertyChanged(columnT043_L000_設計書No)
            End If
        End Set
    End Property
    Public Const columnT043_L001_積算No As String = "T043_L001_積算No"
    Private _T043_L001_積算No As Integer?
    Public Property T043_L001_積算No() As Integer?
        Get
            Return Me._T043_L001_積算No
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T043_L001_積算No, Value) Then
                Me._T043_L001_積算No = Value
                Me.NotifyPropertyChanged(columnT043_L001_積算No)
            End If
        End Set
    End Property
    Public Const columnT043_L002_階層ID As String = "T043_L002_階層ID"
    Private _T043_L002_階層ID As Integer?
    Public Property T043_L002_階層ID() As Integer?
        Get
            Return Me._T043_L002_階層ID
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T043_L002_階層ID, Value) Then
                Me._T043_L002_階層ID = Value
                Me.NotifyPropertyChanged(columnT043_L002_階層ID)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The constant mirrors the property name exactly because it is what PropertyChangedEventArgs
    ''' carries to listeners; the setter does not enforce the numbers in the name.
    ''' </summary>
    Public Const columnT043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 As String = "T043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛"
    Private _T043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 As Short?
    Public Property T043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛() As Short?
        Get
            Return Me._T043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛
        End Get
        Set(ByVal Value As Short?)
            ' Any Short is accepted, so a value outside those listed in the name is stored and
            ' reported like any other.
            If Not Object.Equals(Me._T043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛, Value) Then
                Me._T043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 = Value
                Me.NotifyPropertyChanged(columnT043_I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛)
            End If
        End Set
    End Property
    Public Const columnT043_L010_親ID As String = "T043_L010_親ID"
    Private _T043_L010_親ID As Integer?
    Public Property T043_L010_親ID() As Integer?
        Get
            Return Me._T043_L010_親ID
        End Get
        Set(ByVal Value As Integer?)
            ' Nothing here checks that parent and child IDs refer to existing rows or differ from
            ' each other; setting the same ID again raises no event.
            If Not Object.Equals(Me._T043_L010_親ID, Value) Then
                Me._T043_L010_親ID = Value
                Me.NotifyPropertyChanged(columnT043_L010_親ID)
            End If
        End Set
    End Property
    Public Const columnT043_L003_行 As String = "T043_L003_行"
    Private _T043_L003_行 As Integer?
    Public Property T043_L003_行() As Integer?
        Get
            Return Me._T043_L003_行
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T043_L003_行, Value) Then
                Me._T043_L003_行 = Value
                Me.NotifyPropertyChanged(columnT043_L003_行)
            End If
        End Set
    End Property
    Public Const columnT043_L011_子ID As String = "T043_L011_子ID"
    Private _T043_L011_子ID As Integer?
    Public Property T043_L011_子ID() As Integer?
        Get
            Return Me._T043_L011_子ID
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T043_L011_子ID, Value) Then
                Me._T043_L011_子ID = Value
                Me.NotifyPropertyChanged(columnT043_L011_子ID)
            End If
        End Set
    End Property
    Public Const columnT043_M010_M_予備1 As String = "T043_M010_M_予備1"
    ''' <summary>
    ''' Strings start as String.Empty, yet the setter accepts Nothing, and going from empty to
    ''' Nothing counts as a change that raises the event.
    ''' </summary>
    Private _T043_M010_M_予備1 As String = String.Empty
    Public Property T043_M010_M_予備1() As String
        Get
            Return Me._T043_M010_M_予備1
        End Get
        Set(ByVal Value As String)
            ' String comparison is by content and case-sensitive, so reassigning an equal string
            ' is silent.
            If Not Object.Equals(Me._T043_M010_M_予備1, Value) Then
                Me._T043_M010_M_予備1 = Value
                Me.NotifyPropertyChanged(columnT043_M010_M_予備1)
            End If
        End Set
    End Property
    Public Const columnT043_M900_M_予備1 As String = "T043_M900_M_予備1"
    Private _T043_M900_M_予備1 As String = String.Empty
    Public Property T043_M900_M_予備1() As String
        Get
            Return Me._T043_M900_M_予備1
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T043_M900_M_予備1, Value) Then
                Me._T043_M900_M_予備1 = Value
                Me.NotifyPropertyChanged(columnT043_M900_M_予備1)
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    Private Sub NotifyPropertyChanged(Optional ByVal propertyName As String = Nothing)
        ' With no handlers attached, RaiseEvent does nothing; otherwise listeners run
        ' synchronously after the field has been updated.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
