' Extends the WinForms CheckBox with VB6-style members: an Integer Value/Checked pair, ToolTipText
' and a stored HelpContextID. Clicks and real CheckState changes are passed on through
' ControlManager to handlers found on the parent container. The Visible override remembers the
' last value assigned, so it can be read back through GetVisibleSetValue.
Imports System.Windows.Forms

Public Class VB6ExCheckBox
    Inherits System.Windows.Forms.CheckBox
    Private ToolTip1 As System.Windows.Forms.ToolTip

    Public Sub New()
        MyBase.New()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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

    Private _HelpContextID As Integer

    Public Property HelpContextID() As Integer
        Get
            Return _HelpContextID
        End Get
        Set(ByVal value As Integer)
            _HelpContextID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the raw CheckState number, so an indeterminate box reads as 2 rather than as a
    ''' Boolean.
    ''' </summary>
    Public Property Checked() As Integer
        Get
            Return Me.Value
        End Get
        Set(ByVal value As Integer)
            Me.Value = value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return Me.CheckState
        End Get
        Set(ByVal value As Integer)
            ' 0 (Unchecked) and 2 (Indeterminate) pass through unchanged; any other number, such
            ' as 5 or -1, becomes Checked.
            Select Case value
                Case CheckState.Unchecked, CheckState.Indeterminate
                Case Else
                    value = CheckState.Checked
            End Select
            Me.CheckState = value
        End Set
    End Property

    Private Sub VB6ExCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim ctlMgr As New ControlManager
        Dim ctlForm As Control = ControlManager.getParentContainerControl(Me)
        If (ctlMgr.クラス内メソッドの存在(ctlForm, Me, "Click")) Then
            Dim args As New System.EventArgs
            ctlMgr.汎用メソッド呼び出し(Me, "Click", Me, args)
        End If
    End Sub

    Public Overloads Property CheckState() As System.Windows.Forms.CheckState
        Get
            Return MyBase.CheckState
        End Get
        Set(ByVal value As System.Windows.Forms.CheckState)
            Dim tmpOld As CheckState = MyBase.CheckState
            MyBase.CheckState = value
            ' Handlers run only when the assignment really changed the state; setting the current
            ' state again does nothing here.
            If tmpOld <> MyBase.CheckState Then
                Dim ctlForm As Control = ControlManager.getParentContainerControl(Me)
                Dim ctlMgr As New ControlManager
                If (ctlMgr.クラス内メソッドの存在(ctlForm, "Check_Click")) Then
                    Dim args As New System.EventArgs

                    ' This is a late-bound call on the Control returned by
                    ' getParentContainerControl, because Control itself has no Check_Click member.
                    ControlManager.getParentContainerControl(Me).Check_Click(Me, args)

                End If
            End If
        End Set
    End Property

    '----------------------------
    ' Visibleの状態管理
    '----------------------------
    Protected _blnSetVisibleValue As Boolean = True

    Public Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
            ' MyBase.Visible reads False while a parent is hidden, so this field keeps what was
            ' asked for. Assignments made through a base-class reference bypass this property and
            ' are not recorded.
            Me._blnSetVisibleValue = value
        End Set
    End Property
    Public Overloads Function GetVisibleSetValue() As Boolean
        Return Me._blnSetVisibleValue
    End Function

End Class
