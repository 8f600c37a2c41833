' A bindable four-column row that raises INotifyPropertyChanged.PropertyChanged when a property
' value actually changes. Each setter compares the incoming value with the stored one and, only if
' they differ, stores it. Nothing is replaced by 0 for numbers or "" for strings before notifying
' with the matching column constant.
Imports FenleTra.Common

Public Class Row_T410
    Implements System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' Each constant equals its property's name, so binding clients receive the right property name
    ''' in PropertyChangedEventArgs.
    ''' </summary>
    Public Const columnB000_制御 As String = "B000_制御"
    Public Const columnL000_ID As String = "L000_ID"
    Public Const columnA010_単位 As String = "A010_単位"
    Public Const columnM900_M_予備1 As String = "M900_M_予備1"


    ''' <summary>
    ''' Starts as Nothing because there is no initialiser. A new row returns Nothing until a
    ''' non-Nothing value is assigned.
    ''' </summary>
    Private _B000_制御 As Nullable(Of Byte)
    Public Property B000_制御() As Nullable(Of Byte)
        Set(ByVal value As Nullable(Of Byte))

            ' Example: on a new row, assigning Nothing gives Equals(Nothing, Nothing) = True, so
            ' nothing is stored or raised and the value stays Nothing. Assigning 3 stores 3 and
            ' raises the event once.
            If Not Equals(value, Me._B000_制御) Then
                If value Is Nothing Then
                    Me._B000_制御 = 0
                Else
                    Me._B000_制御 = value
                End If
                Me.NotifyPropertyChanged(columnB000_制御)
            End If

        End Set
        Get
            Return _B000_制御
        End Get
    End Property

    Private _L000_ID As Nullable(Of Integer)
    Public Property L000_ID() As Nullable(Of Integer)
        Set(ByVal value As Nullable(Of Integer))

            If Not Equals(value, Me._L000_ID) Then
                If value Is Nothing Then
                    Me._L000_ID = 0
                Else
                    Me._L000_ID = value
                End If
                Me.NotifyPropertyChanged(columnL000_ID)
            End If

        End Set
        Get
            Return _L000_ID
        End Get
    End Property

    ''' <summary>
    ''' Initialised to String.Empty so the getter returns "" rather than Nothing before any
    ''' assignment.
    ''' </summary>
    Private _A010_単位 As String = String.Empty
    Public Property A010_単位() As String
        Set(ByVal value As String)

            ' String Equals compares contents, so assigning an equal string raises no event.
            If Not Equals(value, Me._A010_単位) Then
                If value Is Nothing Then
                    Me._A010_単位 = ""
                Else
                    Me._A010_単位 = value
                End If
                Me.NotifyPropertyChanged(columnA010_単位)
            End If

        End Set
        Get
            Return _A010_単位
        End Get
    End Property

    Private _M900_M_予備1 As String = String.Empty
    Public Property M900_M_予備1() As String
        Set(ByVal value As String)

            If Not Equals(value, Me._M900_M_予備1) Then
                If value Is Nothing Then
                    Me._M900_M_予備1 = ""
                Else
                    Me._M900_M_予備1 = value
                End If
                Me.NotifyPropertyChanged(columnM900_M_予備1)
            End If

        End Set
        Get
            Return _M900_M_予備1
        End Get
    End Property

#Region "  NotifyPropertyChanged(propertyName As String) "

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' The Nothing default would produce args with a null name. Every call here passes an explicit
    ''' column name. RaiseEvent with no subscribers does nothing.
    ''' </summary>
    Private Sub NotifyPropertyChanged(Optional ByVal propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

#End Region  ' NotifyPropertyChanged

End Class
