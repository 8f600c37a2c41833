' Combo-box setting in which the "設定しない" choice is stored as an empty string rather than as text.
Option Explicit On
Option Strict On
Public Class Row_Settei_ComboItemType : Inherits Row_Settei_Base
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal 新名称ID As String)
        MyBase.New(新名称ID)
    End Sub

    Public Overrides Property 設定値 As String
        Get
            Return _設定値
        End Get
        Set(value As String)
            Dim bln値が実際に違うかどうか As Boolean = False
            ' The "no setting" choice is normalized to "", so it reads the same as a cleared
            ' value.
            If value = "設定しない" Then
                value = ""
            End If
            ' Unlike the base, going from Nothing to "" is not reported as a change. Only a
            ' non-empty first value raises PropertyChanged.
            If _設定値 Is Nothing Then
                If value IsNot Nothing AndAlso value <> "" Then
                    bln値が実際に違うかどうか = True
                End If
            Else
                If Not String.Equals(_設定値, value) Then
                    bln値が実際に違うかどうか = True
                End If
            End If
            _設定値 = value
            If bln値が実際に違うかどうか Then
                OnPropertyChanged("設定値")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing is stored as "", and any other object is stored as its ToString text. Exceptions are
    ''' swallowed, leaving the previous value.
    ''' </summary>
    Public Overrides Sub Set設定値(ByVal Value As Object)
        Try
            If Value Is Nothing Then
                設定値 = ""
            Else
                設定値 = Value.ToString()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
