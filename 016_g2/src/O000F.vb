' Hosts a form as an MDI child of N100F and keeps template data in arrays that other code fills
' through its ReDim, Set, Get and Count wrappers. It restores its window placement, splitter
' positions and first list view's column layout from application settings on Load, and writes them
' back on FormClosed. Settings are stored as XML under an "O000F" root, with one "ListView-n" and
' one "SplitContainer-n" branch per intTool value. Mouse, drag, tab and edit events are handed to
' module routines that receive the form itself, and intChange is set to -1 when the user edits. On
' closing, the embedded AxFramer controls are closed first; once the form has closed, the
' late-bound Excel workbook, workbook collection and application are released in that order.
Option Strict Off
Option Explicit On
Imports System.Globalization
Imports VB = Microsoft.VisualBasic
Friend Class O000F
    Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------------
    '   Version History:
    '       数値は、左から MajorVersion, MinorVersion, Build Number, Revision です。
    '       詳細については下記の URL を参照してください。
    '       http://msdn2.microsoft.com/ja-jp/library/system.reflection.assemblyversionattribute.aspx
    '
    'V3.4.0  090827  254: 帳票一覧で削除できなかった現象への対応
    '
    'V3.3.0  080324  D080324-001   ﾃﾝﾌﾟﾚｰﾄ名称変更時にｸﾞﾙｰﾌﾟ名称も更新する。
    '----------------------------------------------------------------------------------------

    Public WithEvents tAppExcel As Object
    ''' <summary>
    ''' Declared As Object, so every call on it is late-bound, which needs Option Strict Off.
    ''' FormClosed closes and releases the workbook first, then the collection held here, then the
    ''' application in tAppExcel.
    ''' </summary>
    Public WithEvents tBooksExcel As Object
    Public WithEvents tBookExcel As Object

    '■Declare(Form)                                                  [Dec]
    '   全てのシートの印字内容取得用変数
    Public intCancel As Short
    ''' <summary>
    ''' Load resets this to 0. The text, date and condition handlers set it to -1 when the user
    ''' changes something while this form is the active MDI child.
    ''' </summary>
    Public intChange As Short
    ''' <summary>
    ''' Selects which "ListView-n" and "SplitContainer-n" branch of the saved XML is read and
    ''' written. Load reads it, so a caller that wants any branch other than 0 must assign it before
    ''' the form loads.
    ''' </summary>
    Public intTool As Short
    Public intMode As Short
    Public lngUID As Integer
    Public strFile As String

    '   項目配列(Form)
    Public TmpItemArray() As TmpItem_Parameter
    '   テンプレートシート配列
    Public TabPageArray() As TabPage_Parameter

    '   キーイベント用変数
    Private sngListViewX As Single
    ''' <summary>
    ''' Together with sngListViewX, this holds the last ListView mouse-down point.
    ''' ListView_DoubleClick hit-tests at this point because its EventArgs carry no position. A
    ''' right-button release resets both values to 0.
    ''' </summary>
    Private sngListViewY As Single

    '   項目ﾄﾞﾗｯｸﾞ用変数(Form)
    Public intCrsl As Short
    Public intMove As Short
    Public selectItem As New ArrayList
    '■Declare End

    '   Excelシート用配列
    Public SheetColumnArray() As SheetColumn_Parameter
    ''' <summary>
    ''' Each entry owns its own Row array, and SheetRowArray_ReDim resizes both levels together.
    ''' </summary>
    Public SheetRowArray() As SheetRow_Parameter
    ''' <summary>
    ''' Set only by the Shown event. Until then TabControl2_SelectedIndexChanged does nothing, so
    ''' tab selection changes made while the form is being built neither close the framers nor
    ''' reload anything.
    ''' </summary>
    Public blnShown As Boolean
    '2009/08/20 ADD-S 254: 帳票一覧で削除できなかった現象への対応
    Public Property t_1012_int001_Count() As Integer
    Public Property t_1012_int013_Count() As Integer
    '2009/08/20 ADD-E 254: 帳票一覧で削除できなかった現象への対応

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The constructor attaches the form to N100F and shows that parent, so creating the form
        ' is enough to make the parent visible.
        MyBase.New()
        InitializeComponent()
        Me.MdiParent = N100F
        N100F.Show()
    End Sub

    ''' <summary>
    ''' ReDim Preserve makes intInd the new upper bound, so the array holds intInd + 1 entries.
    ''' Existing entries up to that bound are kept. For example, ReDim to 2 on a five-entry array
    ''' keeps entries 0 to 2 and drops 3 and 4.
    ''' </summary>
    Public Sub TmpItemArray_ReDim(ByVal intInd As Short)
        ReDim Preserve TmpItemArray(intInd)
    End Sub
    ''' <summary>
    ''' The index must already be within the array's bounds, so the caller has to call
    ''' TmpItemArray_ReDim first.
    ''' </summary>
    Public Sub TmpItemArray_Set(ByVal intInd As Short, ByRef IP As TmpItem_Parameter)
        TmpItemArray(intInd) = IP
    End Sub
    ''' <summary>
    ''' The result comes back through the ByRef parameter rather than a return value.
    ''' </summary>
    Public Sub TmpItemArray_Get(ByVal intInd As Short, ByRef IP As TmpItem_Parameter)
        IP = TmpItemArray(intInd)
    End Sub
    ''' <summary>
    ''' Count on an array gives its length, which is the last ReDim bound plus one. Before the first
    ''' ReDim the array is Nothing, and the Enumerable.Count call then throws instead of returning
    ''' 0.
    ''' </summary>
    Public Function TmpItemArray_Count() As Integer
        TmpItemArray_Count = TmpItemArray.Count
    End Function

    ''' <summary>
    ''' Same growth rule as TmpItemArray_ReDim: a bound of 3 gives four entries and keeps the
    ''' earlier ones.
    ''' </summary>
    Public Sub TabPageArray_ReDim(ByVal intInd As Short)
        ReDim Preserve TabPageArray(intInd)
    End Sub
    ''' <summary>
    ''' The index must already exist; call TabPageArray_ReDim first.
    ''' </summary>
    Public Sub TabPageArray_Set(ByVal intInd As Short, ByRef TP As TabPage_Parameter)
        TabPageArray(intInd) = TP
    End Sub
    ''' <summary>
    ''' Returns the entry through the ByRef parameter.
    ''' </summary>
    Public Sub TabPageArray_Get(ByVal intInd As Short, ByRef TP As TabPage_Parameter)
        TP = TabPageArray(intInd)
    End Sub
    ''' <summary>
    ''' The framer-closing loops run from 0 to this count minus 2. With a count of 3 they close the
    ''' framers on pages 0 and 1 only.
    ''' </summary>
    Public Function TabPageArray_Count() As Integer
        TabPageArray_Count = TabPageArray.Count
    End Function

    ''' <summary>
    ''' Resizes both levels: the outer array grows to bound intInd, then only that entry's Column
    ''' array is resized to bound intColumn. For example, (3, 10) gives four entries, and entry 3
    ''' gets 11 column slots. The Column arrays of entries 0 to 2 are left as they were.
    ''' </summary>
    Public Sub SheetColumnArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim Preserve SheetColumnArray(intInd)
        ReDim Preserve SheetColumnArray(intInd).Column(intColumn)
    End Sub
    ''' <summary>
    ''' Returns the length of that one entry's Column array, which is intColumn + 1 after the
    ''' matching ReDim. The entry at intInd must exist.
    ''' </summary>
    Public Function SheetColumnArray_Column_Count(ByVal intInd As Short) As Integer
        SheetColumnArray_Column_Count = SheetColumnArray(intInd).Column.Count
    End Function


    ''' <summary>
    ''' Same two-level resize as SheetColumnArray_ReDim, applied to the Row array of entry intInd.
    ''' </summary>
    Public Sub SheetRowArray_ReDim(ByVal intInd As Short, ByVal intRow As Integer)
        ReDim Preserve SheetRowArray(intInd)
        ReDim Preserve SheetRowArray(intInd).Row(intRow)
    End Sub
    ''' <summary>
    ''' Returns the length of that entry's Row array, which is intRow + 1 after the matching ReDim.
    ''' </summary>
    Public Function SheetRowArray_Row_Count(ByVal intInd As Short) As Integer
        SheetRowArray_Row_Count = SheetRowArray(intInd).Row.Count
    End Function

    ''' <summary>
    ''' Gives code outside the form a way to send a five-code command through O000Mnu with this form
    ''' as the target. ListView_DoubleClick calls the same routine directly with 2, 3, 0, 0, 0.
    ''' </summary>
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        O000Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub

    Private Sub O000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Form位置の復元
        If My.Settings.O000F_WindowState = FormWindowState.Normal Then
            ' FormClosed saves location and size only while the form is Normal, so they are read
            ' back only in that state. The state itself is applied afterwards, so a form saved as
            ' Maximized reopens maximized.
            Me.Location = My.Settings.O000F_Location
            Me.Size = My.Settings.O000F_Size
        End If
        Me.WindowState = My.Settings.O000F_WindowState

        '水平SplitContainer1の位置を復元
        Dim xd As Xml.XmlDocument
        ' A malformed stored value, or a SplitterDistance outside the allowed range, throws here.
        ' The error is logged with code 1 and loading continues.
        Try
            xd = My.Settings.O000F_SplitContainer_SplitterDistance
            If Not IsNothing(xd) Then
                Dim xn, xn2, xn3 As Xml.XmlNode
                ' Expected shape: O000F / SplitContainer-{intTool} / SplitContainer /
                ' SplitContainer1 and SplitContainer2. Each Exit For stops at the first match, so
                ' only the first matching branch is used.
                For Each xn In xd.ChildNodes
                    'O000F
                    If xn.Name = "O000F" Then
                        For Each xn2 In xn.ChildNodes
                            'SplitContainer-0
                            If xn2.Name = "SplitContainer-" & intTool.ToString Then
                                For Each xn3 In xn2.ChildNodes
                                    If xn3.Name = "SplitContainer" Then
                                        Dim nn As Xml.XmlNode
                                        For Each nn In xn3.ChildNodes
                                            Select Case nn.Name
                                                Case "SplitContainer1"
                                                    ' The XML text is converted implicitly under Option
                                                    ' Strict Off, so "250" becomes a distance of 250.
                                                    Me.SplitContainer1.SplitterDistance = nn.InnerText
                                                Case "SplitContainer2"
                                                    Me.SplitContainer2.SplitterDistance = nn.InnerText
                                            End Select
                                        Next
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)
        End Try

        'ListViewの列幅と表示列を復元
        xd = My.Settings.O000F_ListView_Columns
        If Not IsNothing(xd) Then
            Dim i As Integer
            Dim xn, xn2, xn3 As Xml.XmlNode
            For Each xn In xd.ChildNodes
                'O000F
                If xn.Name = "O000F" Then
                    For Each xn2 In xn.ChildNodes
                        'ListView-0
                        If xn2.Name = "ListView-" & intTool.ToString Then
                            For Each xn3 In xn2.ChildNodes
                                If xn3.Name = "ListView" Then
                                    Dim nn As Xml.XmlNode
                                    For Each nn In xn3.ChildNodes
                                        ' The first letter of the element name picks the property.
                                        ' The rest of the name is the column index: Substring(5)
                                        ' skips "Width" and Substring(12) skips "DisplayIndex".
                                        ' For example, "Width3" and "DisplayIndex3" both address
                                        ' column 3.
                                        Select Case nn.Name.Substring(0, 1)
                                            Case "W"
                                                i = CInt(nn.Name.Substring(5))
                                                ' Only the first list view in the ListView control
                                                ' array is restored, which matches what FormClosed
                                                ' saves.
                                                Me.ListView(0).Columns.Item(i).Width = nn.InnerText
                                            Case "D"
                                                i = CInt(nn.Name.Substring(12))
                                                Me.ListView(0).Columns.Item(i).DisplayIndex = nn.InnerText
                                        End Select
                                    Next
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        End If

        ' These flags are reset after the layout restore, so intChange is 0 when Load ends.
        intCancel = -1
        intChange = 0
        '   右クリック処理
        '------------------------------------------------------------------------------
        Me.ListView(0).ContextMenuStrip = N100F.p04

    End Sub

    Private Sub O000F_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '------------------------------------------------------------------------------
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As CloseReason = eventArgs.CloseReason
        Dim i As Integer
        '------------------------------------------------------------------------------
        Cancel = O000Fun(Me)
        ' The Boolean from O000Fun replaces the incoming Cancel value. True keeps the form open
        ' and skips closing the framers.
        eventArgs.Cancel = Cancel
        If Not Cancel Then
            ' Each page i is expected to hold a control "Panel{i}" that contains "AxFramer{i}".
            ' Each Close has its own Try, so one failure is logged with code 1 and the remaining
            ' pages are still closed.
            For i = 0 To TabPageArray_Count() - 2
                With CType(TabControl2.TabPages(i).Controls.Item("Panel" & CStr(i)), System.Windows.Forms.Panel)
                    Try
                        With CType(.Controls.Item("AxFramer" & CStr(i)), AxDSOFramer.AxFramerControl)
                            .Close()
                        End With
                    Catch ex As Exception
                        Call Log(1, ex.Message, EventLogEntryType.Error)
                    End Try
                End With
            Next
        End If
    End Sub

    Private Sub O000F_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Set only when a branch for the current intTool already exists. It decides whether a new
        ' branch has to be appended.
        Dim blnFind As Boolean

        'Form位置の保存
        If Me.WindowState = FormWindowState.Normal Then
            ' Saved only in the Normal state, matching the restore rule in Load.
            My.Settings.O000F_Location = Me.Location
            My.Settings.O000F_Size = Me.Size
        End If
        My.Settings.O000F_WindowState = Me.WindowState

        'Listviewの列幅、表示列の位置を保存
        Dim xd As Xml.XmlDocument
        xd = My.Settings.O000F_ListView_Columns
        ' With no saved document yet, a new one is built: a UTF-8 declaration, the O000F root, and
        ' a ListView-{intTool}/ListView branch with two elements per column. For example, column 2
        ' with width 120 becomes an element Width2 with the text 120.
        If IsNothing(xd) Then
            'O000F_ListView_Columnsが未設定の場合
            xd = New Xml.XmlDocument
            Dim xd1 As Xml.XmlDeclaration = xd.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xd.AppendChild(xd1)
            Dim xn As Xml.XmlNode = xd.CreateElement("O000F")
            xd.AppendChild(xn)
            Dim xe0 As Xml.XmlElement
            Dim xe1 As Xml.XmlElement = xd.CreateElement("ListView-" & intTool.ToString)
            xn.AppendChild(xe1)
            Dim xe2 As Xml.XmlElement = xd.CreateElement("ListView")
            xe1.AppendChild(xe2)
            For Each lch As ColumnHeader In Me.ListView(0).Columns
                xe0 = xd.CreateElement("Width" & lch.Index)
                xe2.AppendChild(xe0)
                xe0.InnerText = lch.Width.ToString
                xe0 = xd.CreateElement("DisplayIndex" & lch.Index)
                xe2.AppendChild(xe0)
                xe0.InnerText = lch.DisplayIndex.ToString
            Next
            My.Settings.O000F_ListView_Columns = xd
        Else
            Dim i As Integer
            ' An existing document is updated in place. Each stored WidthN or DisplayIndexN gets
            ' the current value of column N.
            For Each xn As Xml.XmlNode In xd.ChildNodes
                'O000F
                If xn.Name = "O000F" Then
                    For Each xn1 As Xml.XmlNode In xn.ChildNodes
                        'ListView-0
                        If xn1.Name = "ListView-" & intTool.ToString Then
                            For Each xn2 As Xml.XmlNode In xn1.ChildNodes
                                If xn2.Name = "ListView" Then
                                    For Each xn3 As Xml.XmlNode In xn2.ChildNodes
                                        Select Case xn3.Name.Substring(0, 1)
                                            Case "W"
                                                i = CInt(xn3.Name.Substring(5))
                                                xn3.InnerText = Me.ListView(0).Columns.Item(i).Width.ToString
                                            Case "D"
                                                i = CInt(xn3.Name.Substring(12))
                                                xn3.InnerText = Me.ListView(0).Columns.Item(i).DisplayIndex.ToString
                                        End Select
                                    Next
                                    blnFind = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            ' No branch exists for this intTool, so one is appended under the root. One document
            ' therefore collects a separate layout for each intTool value.
            If blnFind = False Then
                Dim xn1 As Xml.XmlElement
                Dim xn2, xn3 As Xml.XmlElement
                ' DocumentElement is the O000F root element, not the XML declaration that comes
                ' before it.
                Dim xeR As Xml.XmlNode = xd.DocumentElement
                xn2 = xd.CreateElement("ListView-" & intTool.ToString)
                xeR.AppendChild(xn2)
                xn1 = xd.CreateElement("ListView")
                xn2.AppendChild(xn1)
                For Each lch As ColumnHeader In Me.ListView(0).Columns
                    xn3 = xd.CreateElement("Width" & lch.Index)
                    xn1.AppendChild(xn3)
                    xn3.InnerText = lch.Width.ToString
                    xn3 = xd.CreateElement("DisplayIndex" & lch.Index)
                    xn1.AppendChild(xn3)
                    xn3.InnerText = lch.DisplayIndex.ToString
                Next
            End If
        End If

        '水平SplitContainer1の位置と垂直SplitContainer2の位置を保存
        blnFind = False
        ' blnFind was cleared just above, so a match in the ListView section cannot stop a missing
        ' splitter branch from being added.
        Dim xd2 As Xml.XmlDocument
        xd2 = My.Settings.O000F_SplitContainer_SplitterDistance
        ' Builds a new document with the same shape Load reads: O000F / SplitContainer-{intTool} /
        ' SplitContainer, holding both splitter distances as text.
        If IsNothing(xd2) Then
            Dim xn1, xn2 As Xml.XmlElement
            Dim xeR As Xml.XmlDeclaration
            Dim xG As Xml.XmlNode
            Dim nG As Xml.XmlElement
            Dim xd1 As New Xml.XmlDocument
            xeR = xd1.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xd1.AppendChild(xeR)
            xG = xd1.CreateElement("O000F")
            xd1.AppendChild(xG)
            nG = xd1.CreateElement("SplitContainer-" & intTool.ToString)
            xG.AppendChild(nG)
            xn1 = xd1.CreateElement("SplitContainer")
            nG.AppendChild(xn1)
            xn2 = xd1.CreateElement("SplitContainer1")
            xn1.AppendChild(xn2)
            xn2.InnerText = Me.SplitContainer1.SplitterDistance.ToString
            xn2 = xd1.CreateElement("SplitContainer2")
            xn1.AppendChild(xn2)
            xn2.InnerText = Me.SplitContainer2.SplitterDistance.ToString
            My.Settings.O000F_SplitContainer_SplitterDistance = xd1
        Else
            ' Updates the distances of the existing branch in place, stopping at the first
            ' matching branch at each level.
            For Each xn As Xml.XmlNode In xd2.ChildNodes
                'O000F
                If xn.Name = "O000F" Then
                    For Each nn As Xml.XmlNode In xn.ChildNodes
                        'SplitContainer-0
                        If nn.Name = "SplitContainer-" & intTool.ToString Then
                            For Each cn As Xml.XmlNode In nn.ChildNodes
                                If cn.Name = "SplitContainer" Then
                                    Dim xx As Xml.XmlNode
                                    For Each xx In cn.ChildNodes
                                        Select Case xx.Name
                                            Case "SplitContainer1"
                                                xx.InnerText = Me.SplitContainer1.SplitterDistance.ToString
                                            Case "SplitContainer2"
                                                xx.InnerText = Me.SplitContainer2.SplitterDistance.ToString
                                        End Select
                                    Next
                                    blnFind = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            ' Appends a splitter branch for this intTool under the root of the existing document.
            If blnFind = False Then
                Dim xn1, xn2 As Xml.XmlElement
                Dim xeR As Xml.XmlNode = xd2.DocumentElement
                Dim xG As Xml.XmlElement = xd2.CreateElement("SplitContainer-" & intTool.ToString)
                xeR.AppendChild(xG)
                xn1 = xd2.CreateElement("SplitContainer")
                xG.AppendChild(xn1)
                xn2 = xd2.CreateElement("SplitContainer1")
                xn1.AppendChild(xn2)
                xn2.InnerText = Me.SplitContainer1.SplitterDistance.ToString
                xn2 = xd2.CreateElement("SplitContainer2")
                xn1.AppendChild(xn2)
                xn2.InnerText = Me.SplitContainer2.SplitterDistance.ToString
            End If
        End If

        ' The settings are written before any Excel object is released.
        My.Settings.Save()

        '----------------------------------------------------------------------
        '   該当ユーザー、ブックを終了する。
        '----------------------------------------------------------------------
        If Not tBookExcel Is Nothing Then
            Try
                ' Closes the workbook without saving its changes. The release in Finally runs even
                ' if Close throws. The log codes 1, 2 and 3 tell the three cleanup steps apart.
                tBookExcel.Close(False)
            Catch ex As Exception
                Call Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                MRComObject(tBookExcel)
            End Try
        End If
        If Not tBooksExcel Is Nothing Then
            Try
                ' The workbook collection is closed after the single workbook, and the application
                ' is quit last.
                tBooksExcel.Close()
            Catch ex As Exception
                Call Log(2, ex.Message, EventLogEntryType.Error)
            Finally
                MRComObject(tBooksExcel)
            End Try
        End If
        If Not tAppExcel Is Nothing Then
            Try
                tAppExcel.Quit()
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                MRComObject(tAppExcel)
            End Try
        End If

        Call N100Aba(Me)

        ' Len of an empty or Nothing Tag is 0. In that case the timer gets this form's window
        ' handle as an Int32 and is enabled. If the Tag already holds a value, neither the Tag nor
        ' the timer is touched.
        If VB.Len(N100F.Timer_Renamed(1).Tag) = 0 Then
            N100F.Timer_Renamed(1).Tag = Me.Handle.ToInt32
            N100F.Timer_Renamed(1).Enabled = True
        End If

    End Sub

    Private Sub _ImDate_0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImDate_0.ValueChanged
        ' Changes made while another MDI child is active are ignored, so they neither reformat the
        ' picker nor mark the form as changed.
        If N100F.ActiveMdiChild Is Me Then
            Dim cal As New JapaneseCalendar
            Dim cul As New CultureInfo("ja-JP")
            ' Applies only when the date format setting contains the era token "gg". The era and
            ' two-digit year are formatted from the new value with the Japanese calendar. They are
            ' then put in front of the setting's text after its first five characters, the length
            ' of "gg yy". For example, the setting "gg yy/MM/dd" contributes "/MM/dd".
            If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                cul.DateTimeFormat.Calendar = cal
                cul.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                Dim x As Date = sender.Value
                sender.CustomFormat = x.ToString("gg yy", cul) & My.Settings.S100F_date_format.Substring(5)
            End If
            intChange = -1
        End If
    End Sub

    Private Sub _ImDate_0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImDate_0.GotFocus
        Call Got_Focus(sender)
    End Sub

    Private Sub _ImDate_0_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImDate_0.LostFocus
        Call Lost_Focus(sender)
    End Sub

    Private Sub ImText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImText.TextChanged
        ' Index is the control's position in the ImText control array.
        Dim Index As Short = Me.ImText.GetIndex(sender)
        If N100F.ActiveMdiChild Is Me Then
            ' Only the first text box also sets the form's caption.
            If Index = 0 Then
                Me.Text = sender.Text
            End If
            intChange = -1
        End If
    End Sub

    Private Sub ImText_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImText_0.GotFocus, _ImText_1.GotFocus, _ImText_2.GotFocus, _ImText_3.GotFocus
        Call Got_Focus(sender)
    End Sub

    Private Sub ImText_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImText_0.LostFocus, _ImText_1.LostFocus, _ImText_2.LostFocus, _ImText_3.LostFocus
        Call Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only for labels wired to it with AddHandler.
    ''' The modifier keys are packed as Shift = 1, Control = 2 and Alt = 4; for example, Shift+Alt
    ''' gives 5. The label's Tag supplies the index passed to O000MouseDown.
    ''' </summary>
    Public Sub newLabel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        Dim Key As Short = 0
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Left Then
            If (eventSender.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
                Key = Key Or 1
            End If
            If (eventSender.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
                Key = Key Or 2
            End If
            If (eventSender.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then
                Key = Key Or 4
            End If
            Dim Index As Short = eventSender.tag
            Call O000MouseDown(Me, Index, eventArgs.X, eventArgs.Y, Key)
        ElseIf Button = System.Windows.Forms.MouseButtons.Right Then
            ' A right click records this form in N100F.actFrm.
            N100F.actFrm = Me
        ElseIf Button = System.Windows.Forms.MouseButtons.Middle Then
        End If
    End Sub
    '   テキストマウスカーソル内
    Public Sub newLabel_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        ' Fires with or without a button held down. It uses the same modifier bits as
        ' newLabel_MouseDown and also passes the pressed buttons.
        Dim Key As Short = 0
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
            Key = Key Or 1
        End If
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
            Key = Key Or 2
        End If
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then
            Key = Key Or 4
        End If
        Dim Index As Short = eventSender.tag
        Call O000MouseMove(Me, Index, eventArgs.X, eventArgs.Y, Key, eventArgs.Button)
    End Sub
    ''' <summary>
    ''' Only a left-button release is forwarded, and O000MouseUp receives just the coordinates, with
    ''' no index or modifier keys.
    ''' </summary>
    Public Sub newLabel_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Left Then
            Call O000MouseUp(Me, eventArgs.X, eventArgs.Y)
        ElseIf Button = System.Windows.Forms.MouseButtons.Right Then
        ElseIf Button = Windows.Forms.MouseButtons.Middle Then
        End If
    End Sub

    Private Sub ListView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles ListView.AfterLabelEdit
        ' Label is Nothing when the user cancels the edit without a change.
        Dim LabelInfo As String = eventArgs.Label
        Dim Index As Short = Me.ListView.GetIndex(eventSender)
        ' Column 10 of the focused item is passed as the item's key. A True result sets
        ' CancelEdit, which puts the old label back.
        eventArgs.CancelEdit = O000MeiNamCha(Me, Me.ListView(Index).FocusedItem.SubItems(10).Text, LabelInfo)
    End Sub

    Private Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListView.ColumnClick
        ' Resolving the header and reading its Index gives the same number as eventArgs.Column.
        Dim lch As ColumnHeader = eventSender.Columns(eventArgs.Column)
        ListView_Column_Click(eventSender, lch.Index)
    End Sub

    Private Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListView.DoubleClick
        Dim Index As Short = Me.ListView.GetIndex(eventSender)
        ' A double-click over empty space finds no item and does nothing.
        Dim lvi As ListViewItem = Me.ListView(Index).GetItemAt(sngListViewX, sngListViewY)
        If lvi Is Nothing Then Exit Sub
        Call O000Mnu(Me, 2, 3, 0, 0, 0)
    End Sub

    Private Sub ListView_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragDrop
        ' The drop point arrives in screen coordinates and has to be converted before hit-testing.
        Dim DropLocation As Point = sender.PointToClient(New Point(e.X, e.Y))

        Dim DropIndex As ListViewItem = sender.GetItemAt(DropLocation.X, DropLocation.Y)
        '------------------------------------------------------------------------------

        Dim DragIndex As ListViewItem
        '       ドラッグスタート
        If Not DropIndex Is Nothing Then
            ' ListView_ItemDrag produces one of these two payloads: a single ListViewItem, or the
            ' SelectedItems collection when more than one item is selected.
            If e.Data.GetDataPresent(GetType(ListViewItem)) Then
                DragIndex = e.Data.GetData(GetType(ListViewItem))

                ' Both items are identified by the text of column 10.
                Call O000Cha(Me, DragIndex.SubItems(10).Text, DropIndex.SubItems(10).Text)

                Call O000Set(Me, 30)

            ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then

                Dim DragIndexCollection As System.Windows.Forms.ListView.SelectedListViewItemCollection
                DragIndexCollection = e.Data.GetData(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection))

                Dim i As Integer
                For i = 0 To DragIndexCollection.Count - 1
                    DragIndex = DragIndexCollection(i)

                    ' Each dragged item is moved onto the same target. For example, three selected
                    ' items give three O000Cha calls, followed by a single O000Set(Me, 30).
                    Call O000Cha(Me, DragIndex.SubItems(10).Text, DropIndex.SubItems(10).Text)
                Next
                Call O000Set(Me, 30)

            End If
            '------------------------------------------------------------------------------
        End If
    End Sub

    Private Sub ListView_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView.DragLeave
        ' Index -1 hides the insertion mark.
        sender.InsertionMark.Index = -1
    End Sub

    ''' <summary>
    ''' Accepts the same two payload types that ListView_DragDrop handles, and refuses anything
    ''' else.
    ''' </summary>
    Private Sub ListView_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragOver
        If e.Data.GetDataPresent(GetType(ListViewItem)) Then
            e.Effect = DragDropEffects.Move
        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
        Dim DropPoint As Point = sender.PointToClient(New Point(e.X, e.Y))
        ' NearestIndex returns -1 when there is no item near the point. Setting Index to -1 then
        ' hides the mark.
        Dim TargetIndex As Integer = sender.InsertionMark.NearestIndex(DropPoint)

        If TargetIndex > -1 Then
            Dim TargetRect As Rectangle = sender.GetItemRect(TargetIndex)
            ' The mark goes after the item when the pointer is right of the item's horizontal
            ' middle. With Left = 100 and Width = 80 the middle is 140, so X = 150 places the mark
            ' after the item.
            If DropPoint.X > TargetRect.Left + (TargetRect.Width / 2) Then
                sender.InsertionMark.AppearsAfterItem = True
            Else
                sender.InsertionMark.AppearsAfterItem = False
            End If
        End If
        sender.InsertionMark.Index = TargetIndex
    End Sub

    Private Sub ListView_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView.ItemDrag
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A drag starts only with the left button and only while column 4's ImageKey is "l1".
            If sender.Columns(4).ImageKey = "l1" Then
                'Set the drag node and initiate the DragDrop
                Dim gLW As System.Windows.Forms.ListView
                gLW = sender
                ' Several selected items are dragged as the SelectedItems collection, and one item
                ' is dragged on its own. ListView_DragDrop handles both forms.
                If gLW.SelectedItems.Count > 1 Then
                    DoDragDrop(gLW.SelectedItems, DragDropEffects.Move)
                Else
                    DoDragDrop(e.Item, DragDropEffects.Move)
                End If
            End If
        End If
    End Sub

    Private Sub ListView_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseDown
        ' Recorded for ListView_DoubleClick, whose EventArgs have no coordinates.
        sngListViewX = eventArgs.X
        sngListViewY = eventArgs.Y
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Left Then
        ElseIf Button = System.Windows.Forms.MouseButtons.Right Then
            N100F.actFrm = Me
        End If
    End Sub

    Private Sub ListView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseUp
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Left Then
        ElseIf Button = System.Windows.Forms.MouseButtons.Right Then
            ' Clears the point that ListView_MouseDown recorded.
            sngListViewX = 0
            sngListViewY = 0
        End If
    End Sub
    ''' <summary>
    ''' Uses the same modifier bits as the label handler, but passes -1 instead of a label's Tag
    ''' index.
    ''' </summary>
    Public Sub Sheet_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDown
        Dim Key As Short = 0
        Dim Button As System.Windows.Forms.MouseButtons = e.Button
        If Button = System.Windows.Forms.MouseButtons.Left Then
            If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
                Key = Key Or 1
            End If
            If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
                Key = Key Or 2
            End If
            If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then
                Key = Key Or 4
            End If
            Call O000MouseDown(Me, -1, e.X, e.Y, Key)
        ElseIf Button = System.Windows.Forms.MouseButtons.Right Then
            N100F.actFrm = Me
        End If
    End Sub
    '   シートマウスカーソル内
    Public Sub Sheet_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseMove
        ' Same modifier packing as Sheet_MouseDown. The pressed buttons are passed along because
        ' this fires with or without a button held down.
        Dim Key As Short = 0
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
            Key = Key Or 1
        End If
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
            Key = Key Or 2
        End If
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then
            Key = Key Or 4
        End If
        Call O000MouseMove(Me, -1, e.X, e.Y, Key, e.Button)
    End Sub
    Public Sub Sheet_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseUp

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim i As Integer
        ' Acts only when the first tab is selected. It closes the framers on pages 0 to count
        ' minus 2, then reloads according to TabControl2's current page.
        If sender.SelectedIndex = 0 Then
            For i = 0 To TabPageArray_Count() - 2
                With CType(TabControl2.TabPages.Item(i).Controls.Item("Panel" & CStr(i)), System.Windows.Forms.Panel)
                    With CType(.Controls.Item("AxFramer" & CStr(i)), AxDSOFramer.AxFramerControl)
                        .Close()
                    End With
                End With
            Next
            ' The AutoScroll flag of the selected page decides between O000TmpCha(Me, False) and
            ' O000Tmp(Me).
            With TabControl2.TabPages.Item(TabControl2.SelectedIndex)
                If .AutoScroll = True Then
                    Call O000TmpCha(Me, False)
                Else
                    Call O000Tmp(Me)
                End If
            End With
        End If
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        ' Ignored until Shown has fired. After that it repeats the close-then-reload sequence used
        ' for TabControl1.
        If blnShown = True Then
            Dim i As Integer
            For i = 0 To TabPageArray_Count() - 2
                With CType(sender.TabPages(i).Controls("Panel" & CStr(i)), System.Windows.Forms.Panel)
                    With CType(.Controls("AxFramer" & CStr(i)), AxDSOFramer.AxFramerControl)
                        .Close()
                    End With
                End With
            Next
            With sender.TabPages(sender.SelectedIndex)
                If .AutoScroll = True Then
                    Call O000TmpCha(Me, False)
                Else
                    Call O000Tmp(Me)
                End If
            End With
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim o As New H100F
        With o
            ' The condition is taken only when H100Sho returns True and the dialog's intCancel is
            ' 0.
            If H100Sho(o, Me, 1) Then
                If o.intCancel = 0 Then
                    ' VB string comparison treats Nothing as equal to an empty string, so an empty
                    ' strTag and a Nothing strTag both take the Else branch.
                    If .strTag <> vbNullString Then
                        Label9.Tag = .strTag
                        If Label9.Tag.ToString.Length > 0 Then
                            Label9.Text = "条件：有"
                        Else
                            Label9.Text = "条件：無"
                        End If
                    Else
                        Label9.Tag = ""
                        Label9.Text = "条件：無"
                    End If
                    ' A confirmed dialog marks the form as changed even when the condition is
                    ' unchanged.
                    intChange = -1
                End If
            End If
        End With
    End Sub

    Private Sub O000F_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' From here on, TabControl2 selection changes close the framers and reload.
        blnShown = True
    End Sub
End Class
