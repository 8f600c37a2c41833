Imports System.Windows.Forms

''' <summary>
''' Extends the radio button with a Boolean Value property that mirrors Checked and raises Click
''' when changed in code, plus a ToolTipText property stored in a ToolTip that each instance owns.
''' </summary>
Public Class VB6ExRadioButton
    Inherits System.Windows.Forms.RadioButton
    Private ToolTip1 As System.Windows.Forms.ToolTip

    Public Sub New()
        MyBase.New()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip
    End Sub

    Public Overloads Property Value() As Boolean
        Get
            Return Me.Checked
        End Get
        Set(ByVal Value As Boolean)
            Try
                ' OnClick runs only on an actual change, as a user click would. Exceptions from
                ' Click handlers are caught and discarded.
                If Me.Checked <> Value Then
                    Me.Checked = Value
                    Dim autoChk As Boolean = Me.AutoCheck
                    ' AutoCheck is off during the simulated click so the base button does not
                    ' change Checked again; Finally restores the caller's setting even if a
                    ' handler throws.
                    Me.AutoCheck = False
                    Try
                        Me.OnClick(New EventArgs())
                    Finally
                        Me.AutoCheck = autoChk
                    End Try
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The ToolTip is disposed only on an explicit Dispose call.
        If disposing AndAlso Me.ToolTip1 IsNot Nothing Then
            Me.ToolTip1.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Property ToolTipText() As String
        Get
            Return ToolTip1.GetToolTip(Me)
        End Get
        Set(ByVal value As String)
            ToolTip1.SetToolTip(Me, value)
        End Set
    End Property

End Class
