' Extends the WinForms Label with a VB6-style Caption, ToolTipText, and an Integer OLE BackColor
' that can carry transparency across a read and a write. With UserPaintMode on, the control
' switches to user painting and OnPaint draws the text itself with GDI+, mapping TextAlign onto a
' StringFormat.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class VB6ExLabel
    Inherits System.Windows.Forms.Label

    Private ToolTip1 As System.Windows.Forms.ToolTip
    Public Sub New()
        MyBase.New()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip
        Me.FlatStyle = Windows.Forms.FlatStyle.Standard
    End Sub

    Public Property Caption() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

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

    Protected _blnBackColorTransparent As Boolean = False

    Public ReadOnly Property BackColorTransparent() As Boolean
        Get
            Return _blnBackColorTransparent
        End Get
    End Property
    Public Property VB6_BackColor() As Integer
        Get
            ' Reading a transparent label reports &HFFFFFF and sets _blnBackColorTransparent; only
            ' this getter updates that flag.
            If Me.BackColor = Color.Transparent Then
                _blnBackColorTransparent = True
                Return &HFFFFFF
            Else
                _blnBackColorTransparent = False
                Return System.Drawing.ColorTranslator.ToOle(Me.BackColor)
            End If
        End Get
        Set(ByVal Value As Integer)
            ' Writing &HFFFFFF restores Transparent only if the last read saw transparency.
            ' Reading and then writing back keeps a transparent label transparent, while on a
            ' label that was never read the same value goes through FromOle like any other.
            If _blnBackColorTransparent AndAlso Value = &HFFFFFF Then
                Me.BackColor = Color.Transparent
            Else
                Dim NewColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(Value)
                Me.BackColor = NewColor
            End If
        End Set
    End Property

    Private _UsetPaintMode As Boolean = False
    <DefaultValue(GetType(Boolean), "False")>
    Public Property UserPaintMode() As Boolean
        Get
            Return _UsetPaintMode
        End Get
        Set(ByVal value As Boolean)
            Dim savOldValue As Boolean = _UsetPaintMode
            _UsetPaintMode = value
            ' UserPaint is switched along with the mode, and Invalidate forces a repaint so the
            ' change shows at once.
            If value = True Then
                Me.SetStyle(ControlStyles.UserPaint, True)
            Else
                Me.SetStyle(ControlStyles.UserPaint, False)
            End If
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The base painting runs first; in user-paint mode the text is then drawn over it.
        MyBase.OnPaint(e)

        If Not _UsetPaintMode Then Exit Sub

        Using stf As StringFormat = New StringFormat()
            ' Horizontal alignment comes from TextAlign's column: Center maps to Center, Left to
            ' Near, and the Right values fall to Far.
            Select Case Me.TextAlign
                Case ContentAlignment.TopCenter, _
                ContentAlignment.MiddleCenter, _
                ContentAlignment.BottomCenter
                    stf.Alignment = StringAlignment.Center
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                    stf.Alignment = StringAlignment.Near
                Case Else
                    stf.Alignment = StringAlignment.Far
            End Select

            ' Vertical alignment comes from the row: Bottom maps to Far, Middle to Center, and the
            ' Top values fall to Near.
            Select Case Me.TextAlign
                Case ContentAlignment.BottomLeft, _
                ContentAlignment.BottomCenter, _
                ContentAlignment.BottomRight
                    stf.LineAlignment = StringAlignment.Far
                Case ContentAlignment.MiddleLeft, _
                ContentAlignment.MiddleCenter, _
                ContentAlignment.MiddleRight
                    stf.LineAlignment = StringAlignment.Center
                Case Else
                    stf.LineAlignment = StringAlignment.Near
            End Select

            Using brh As SolidBrush = New SolidBrush(Me.ForeColor)
                ' The layout box is the whole control from 0,0, so Padding is not applied.
                e.Graphics.DrawString(Me.Text, Me.Font, brh, New Rectangle(0, 0, Me.Width, Me.Height), stf)
            End Using
        End Using
    End Sub

End Class
