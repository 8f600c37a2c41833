' Stand-in for the DSOFramer ActiveX control (AxDSOFramer.AxFramerControl and the DSOFramer type library), which
' shows an Office document inside a form. No Office runs here: the control remembers the document it was given
' to open (its file, read-only flag and program), shows the file's name, and forgets it on Close.
Imports System.ComponentModel

Public Class AxFramerControl
    Inherits Control
    Implements ISupportInitialize

    ''' <summary>The designer's saved ActiveX state; kept as given.</summary>
    Public Property OcxState As AxHost.State
    Public Property Titlebar As Boolean = True
    Public Property Toolbars As Boolean = True
    Public Property BorderStyle As DSOFramer.dsoBorderStyle = DSOFramer.dsoBorderStyle.dsoBorderFlat
    ''' <summary>The full path of the open document; empty when none is open.</summary>
    Public ReadOnly Property DocumentFullName As String = ""
    Public ReadOnly Property IsReadOnly As Boolean
    ''' <summary>The program the document was opened with, such as "Excel.Sheet".</summary>
    Public ReadOnly Property ProgId As String = ""

    ''' <summary>Opens the document file; FileNotFoundException when it is not there.</summary>
    Public Sub Open(Document As Object, Optional [ReadOnly] As Object = Nothing, Optional ProgId As Object = Nothing, Optional WebUsername As Object = Nothing, Optional WebPassword As Object = Nothing)
        Dim path = IO.Path.GetFullPath(CStr(Document))
        If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("The document was not found.", path)
        _DocumentFullName = path
        _IsReadOnly = [ReadOnly] IsNot Nothing AndAlso CBool([ReadOnly])
        _ProgId = If(ProgId Is Nothing, "", CStr(ProgId))
        Invalidate()
    End Sub

    Public Sub Close()
        _DocumentFullName = ""
        _IsReadOnly = False
        _ProgId = ""
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If BorderStyle <> DSOFramer.dsoBorderStyle.dsoBorderNone Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        If DocumentFullName <> "" Then TextRenderer.DrawText(e.Graphics, IO.Path.GetFileName(DocumentFullName), Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Namespace Global.DSOFramer
    Public Enum dsoBorderStyle
        dsoBorderNone = 0
        dsoBorderFlat = 1
    End Enum
End Namespace
