' Wraps one WinForms tool strip item of one of five kinds behind a single set of properties, so
' callers can read and write name, text, enabled state, style, images and shortcuts without
' knowing which kind it is. Call setInstance first: it clears all five item properties and stores
' the item in the one matching its runtime type. Each member then picks the first non-Nothing item
' in the fixed order drop-down button, button, menu item, label, combo box, and forwards to that
' item's own property. Kinds that lack a feature are skipped silently, get a default, or raise a
' message box. With nothing wrapped, most members show a short error message box rather than
' throw.
Imports System.Drawing
Imports System.Windows.Forms


Namespace ActiveBarLibrary
Public Class Slot

    ''' <summary>
    ''' Holds the wrapped item when it is a drop-down button. setInstance leaves at most one of
    ''' these five properties non-Nothing. They are public and can be set directly, and if several
    ''' are set, the dispatch order in each member decides which one is used.
    ''' </summary>
    Public Property dropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Public Property button1 As System.Windows.Forms.ToolStripButton
    Public Property menuItem1 As System.Windows.Forms.ToolStripMenuItem

    Public Property Label1 As System.Windows.Forms.ToolStripLabel

    Public Property ComboBox1 As System.Windows.Forms.ToolStripComboBox

    ''' <summary>
    ''' Reports the wrapped item's Available flag. It quietly returns False when nothing is wrapped,
    ''' with no message box.
    ''' </summary>
    Public ReadOnly Property Available As Boolean
        Get
            Dim ret As Boolean = False
            ' Select Case True runs only the first arm whose condition is True, which gives the
            ' fixed priority order shared by every member below.
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    ret = Me.dropDownButton1.Available
                Case Me.button1 IsNot Nothing
                    ret = Me.button1.Available
                Case Me.menuItem1 IsNot Nothing
                    ret = Me.menuItem1.Available
                Case Me.Label1 IsNot Nothing
                    ret = Me.Label1.Available
                Case Me.ComboBox1 IsNot Nothing
                    ret = Me.ComboBox1.Available
            End Select
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Exposes the child item collection for the two kinds that can own children. Buttons, labels
    ''' and combo boxes get Nothing, so callers must check for it before adding items.
    ''' </summary>
    Public ReadOnly Property ToolStripItems As System.Windows.Forms.ToolStripItemCollection
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.DropDown.Items
                Case Me.menuItem1 IsNot Nothing
                    ' A menu item with no DropDown object falls back to DropDownItems. Otherwise
                    ' the DropDown's own Items collection is returned.
                    If Me.menuItem1.DropDown Is Nothing Then
                        Return Me.menuItem1.DropDownItems
                    Else
                        Return Me.menuItem1.DropDown.Items
                    End If
            End Select
            Return Nothing
        End Get
    End Property


    ''' <summary>
    ''' The getter passes the raw item name through ActiveBar_CommonMethod.activeBarName before
    ''' returning it, while the setter stores the value unchanged. A round trip therefore returns
    ''' whatever that method makes of the stored name.
    ''' </summary>
    Public Property Name As String
        Get
            Dim ret As String = ""
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    ret = Me.dropDownButton1.Name
                Case Me.button1 IsNot Nothing
                    ret = Me.button1.Name
                Case Me.menuItem1 IsNot Nothing
                    ret = Me.menuItem1.Name
                Case Me.Label1 IsNot Nothing
                    ret = Me.Label1.Name
                Case Me.ComboBox1 IsNot Nothing
                    ret = Me.ComboBox1.Name
                Case Else
                    ' With no item wrapped, the getter shows a message and returns an empty string
                    ' without calling activeBarName.
                    MessageBox.Show("ActiveBar Slot Name Get Error")
                    Return ""
            End Select
            Return ActiveBar_CommonMethod.activeBarName(ret)
        End Get
        Set(value As String)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.Name = value
                Case Me.button1 IsNot Nothing
                    Me.button1.Name = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.Name = value
                Case Me.Label1 IsNot Nothing
                    Me.Label1.Name = value
                Case Me.ComboBox1 IsNot Nothing
                    Me.ComboBox1.Name = value
                Case Else
                    MessageBox.Show("ActiveBar Name Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Forwards Height to whichever item is wrapped. An empty slot reads as 0 after a message box,
    ''' and writes to an empty slot are dropped.
    ''' </summary>
    Public Property Height As Integer
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.Height
                Case Me.button1 IsNot Nothing
                    Return Me.button1.Height
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.Height
                Case Me.Label1 IsNot Nothing
                    Return Me.Label1.Height
                Case Me.ComboBox1 IsNot Nothing
                    Return Me.ComboBox1.Height
                Case Else
                    MessageBox.Show("ActiveBar Slot Height Get Error")
                    Return 0
            End Select
        End Get
        Set(value As Integer)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.Height = value
                Case Me.button1 IsNot Nothing
                    Me.button1.Height = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.Height = value
                Case Me.Label1 IsNot Nothing
                    Me.Label1.Height = value
                Case Me.ComboBox1 IsNot Nothing
                    Me.ComboBox1.Height = value
                Case Else
                    MessageBox.Show("ActiveBar Height Set Error")
            End Select
        End Set
    End Property


    ''' <summary>
    ''' Only buttons and menu items have a checked state. The other three kinds read as False, and
    ''' writes to them are ignored without any message.
    ''' </summary>
    Public Property Checked As Boolean
        Get
            Select Case True
                Case Me.button1 IsNot Nothing
                    Return Me.button1.Checked
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.Checked
            End Select
            Return False
        End Get
        Set(value As Boolean)
            Select Case True
                Case Me.button1 IsNot Nothing
                    Me.button1.Checked = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.Checked = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Returns the wrapped item as ToolStripDropDownItem, the shared base type of drop-down buttons
    ''' and menu items, so callers can reach drop-down members directly. Any other kind shows a
    ''' message and yields Nothing.
    ''' </summary>
    Public Function getDropDownItem() As ToolStripDropDownItem
        Select Case True
            Case Me.dropDownButton1 IsNot Nothing
                Return Me.dropDownButton1
            Case Me.menuItem1 IsNot Nothing
                Return Me.menuItem1
            Case Else
                MessageBox.Show("ActiveBar getDropDownItem Error")
                Return Nothing

        End Select
    End Function

    ''' <summary>
    ''' Rebinds this slot to a new item. All five properties are cleared first, so a previously
    ''' wrapped item never stays active alongside the new one. Returns True when the argument
    ''' matched a supported type and False otherwise, including when the argument is Nothing,
    ''' because TypeOf on Nothing is False. After a False result the slot is empty.
    ''' </summary>
    Public Function setInstance(instance As System.Windows.Forms.ToolStripItem) As Boolean
        dropDownButton1 = Nothing
        button1 = Nothing
        menuItem1 = Nothing
        Label1 = Nothing
        ComboBox1 = Nothing
        Select Case True
            ' ToolStripDropDownButton is tested before ToolStripButton and ToolStripMenuItem so
            ' that the most specific handler is chosen. Subclasses of any listed type land in the
            ' first arm they match.
            Case TypeOf instance Is ToolStripDropDownButton
                dropDownButton1 = instance
            Case TypeOf instance Is ToolStripButton
                button1 = instance
            Case TypeOf instance Is ToolStripMenuItem
                menuItem1 = instance
            Case TypeOf instance Is ToolStripLabel
                Label1 = instance
            Case TypeOf instance Is ToolStripComboBox
                ComboBox1 = instance
            ' This unqualified ToolStripItem is a different type from the System.Windows.Forms
            ' parameter type, because it exposes menuItem and dropDownButton members. Its inner
            ' menu item is preferred over its inner drop-down button.
            Case TypeOf instance Is ToolStripItem
                Dim tsi As ToolStripItem = instance
                If tsi.menuItem IsNot Nothing Then
                    menuItem1 = tsi.menuItem
                ElseIf tsi.dropDownButton IsNot Nothing Then
                    dropDownButton1 = tsi.dropDownButton
                End If

            Case Else
                Return False
        End Select
        Return True
    End Function


    ''' <summary>
    ''' The integer setter recognises four numeric codes and applies them only to a menu item. Other
    ''' kinds ignore the value silently. Reading this property shows a message and returns the
    ''' Integer default of 0, since the getter has no Return.
    ''' </summary>
    Public Property ShortcutKey As Integer
        Get
            MessageBox.Show("ActiveBar Slot ShortcutKey Get Error")
        End Get
        Set(value As Integer)
            If Me.menuItem1 IsNot Nothing Then
                Select Case value
                    ' The arms map 26, 24, 3 and 22 to Ctrl+Z, Ctrl+X, Ctrl+C and Ctrl+V
                    ' respectively. For example, setting 24 on a menu item makes its ShortcutKeys
                    ' Keys.X Or Keys.Control.
                    Case 26
                        Me.menuItem1.ShortcutKeys = System.Windows.Forms.Keys.Z Or System.Windows.Forms.Keys.Control
                    Case 24
                        Me.menuItem1.ShortcutKeys = System.Windows.Forms.Keys.X Or System.Windows.Forms.Keys.Control
                    Case 3
                        Me.menuItem1.ShortcutKeys = System.Windows.Forms.Keys.C Or System.Windows.Forms.Keys.Control
                    Case 22
                        Me.menuItem1.ShortcutKeys = System.Windows.Forms.Keys.V Or System.Windows.Forms.Keys.Control
                    ' Codes 23 and 25, and any code not listed, only show a message and leave the
                    ' menu item's existing shortcut unchanged.
                    Case 23
                        MessageBox.Show("ActiveBar Slot ShortcutKey Set Error")
                    Case 25
                        MessageBox.Show("ActiveBar Slot ShortcutKey Set Error")
                    Case Else
                        MessageBox.Show("ActiveBar Slot ShortcutKey Set Error")
                End Select
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets or replaces the drop-down menu of a drop-down button or menu item. Other kinds show a
    ''' message, and the getter then returns Nothing.
    ''' </summary>
    Public Property DropDown As ToolStripDropDown
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.DropDown
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.DropDown
            End Select
            MessageBox.Show("ActiveBar DropDown Get Error")
            Return Nothing
        End Get
        Set(value As ToolStripDropDown)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    ' ShowDropDownArrow is forced on before assigning the new drop-down, so a
                    ' drop-down button given a menu always shows its arrow.
                    Me.dropDownButton1.ShowDropDownArrow = True
                    Me.dropDownButton1.DropDown = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.DropDown = value
                Case Else
                    MessageBox.Show("ActiveBar DropDown Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Forwards Enabled to any of the five kinds. An empty slot reads as False after a message box.
    ''' </summary>
    Public Property Enabled As Boolean
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.Enabled
                Case Me.button1 IsNot Nothing
                    Return Me.button1.Enabled
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.Enabled
                Case Me.Label1 IsNot Nothing
                    Return Me.Label1.Enabled
                Case Me.ComboBox1 IsNot Nothing
                    Return Me.ComboBox1.Enabled
                Case Else
                    MessageBox.Show("ActiveBar Enabled Get Error")
                    Return False
            End Select
        End Get
        Set(value As Boolean)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.Enabled = value
                Case Me.button1 IsNot Nothing
                    Me.button1.Enabled = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.Enabled = value
                Case Me.Label1 IsNot Nothing
                    Me.Label1.Enabled = value
                Case Me.ComboBox1 IsNot Nothing
                    Me.ComboBox1.Enabled = value
                Case Else
                    MessageBox.Show("ActiveBar Enabled Set Error")
            End Select
        End Set
    End Property


    ''' <summary>
    ''' Only menu items carry shortcut keys here. The empty arms for the other kinds end the Select
    ''' without returning, so those kinds read as Keys.None.
    ''' </summary>
    Public Property ShortcutKeys As Keys
        Get

            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                Case Me.button1 IsNot Nothing
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.ShortcutKeys
                Case Me.Label1 IsNot Nothing
                Case Me.ComboBox1 IsNot Nothing
            End Select
            Return Keys.None
        End Get
        Set(value As Keys)
            ' Translates the incoming value before applying it. 0 becomes Keys.None, 22 becomes
            ' Ctrl+V, and anything above 1000 is taken as a ready Keys combination; for example,
            ' Keys.Control Or Keys.S is 131072 + 83 and passes through unchanged. Any other value
            ' shows a message but leaves sk at its default of Keys.None, which the next Select
            ' still applies. A menu item given 5 therefore ends up with no shortcut.
            Dim sk As Keys
            Select Case value
                Case 0
                    sk = Keys.None
                Case 22
                    sk = Keys.Control Or Keys.V
                Case Is > 1000
                    sk = value
                Case Else
                    MessageBox.Show("ActiveBar ShortcutKeys Set Error0")
            End Select
            ' The empty arms make drop-down buttons, buttons, labels and combo boxes ignore the
            ' value silently. The message box appears only when no item is wrapped.
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                Case Me.button1 IsNot Nothing
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.ShortcutKeys = sk
                Case Me.Label1 IsNot Nothing
                Case Me.ComboBox1 IsNot Nothing
                Case Else
                    MessageBox.Show("ActiveBar ShortcutKeys Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Forwards the Tag object of whichever item is wrapped. An empty slot returns the Boolean
    ''' False, not Nothing, after a message box.
    ''' </summary>
    Public Property Tag As Object
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.Tag
                Case Me.button1 IsNot Nothing
                    Return Me.button1.Tag
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.Tag
                Case Me.Label1 IsNot Nothing
                    Return Me.Label1.Tag
                Case Me.ComboBox1 IsNot Nothing
                    Return Me.ComboBox1.Tag
                Case Else
                    MessageBox.Show("ActiveBar Tag Get Error")
                    Return False
            End Select
        End Get
        Set(value As Object)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.Tag = value
                Case Me.button1 IsNot Nothing
                    Me.button1.Tag = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.Tag = value
                Case Me.Label1 IsNot Nothing
                    Me.Label1.Tag = value
                Case Me.ComboBox1 IsNot Nothing
                    Me.ComboBox1.Tag = value
                Case Else
                    MessageBox.Show("ActiveBar Tag Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Alias for Text, so Caption and Text always read and write the same underlying item text.
    ''' </summary>
    Public Property Caption As String
        Get
            Return Text
        End Get
        Set(value As String)
            Text = value
        End Set
    End Property

    ''' <summary>
    ''' Reads or writes the item's Text. With nothing wrapped the getter returns False, which
    ''' becomes the string "False" under VB's implicit conversion.
    ''' </summary>
    Public Property Text As String
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.Text
                Case Me.button1 IsNot Nothing
                    Return Me.button1.Text
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.Text
                Case Me.Label1 IsNot Nothing
                    Return Me.Label1.Text
                Case Me.ComboBox1 IsNot Nothing
                    Return Me.ComboBox1.Text
                Case Else
                    MessageBox.Show("ActiveBar Text Get Error")
                    Return False
            End Select
        End Get
        Set(value As String)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.Text = value
                Case Me.button1 IsNot Nothing
                    Me.button1.Text = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.Text = value
                Case Me.Label1 IsNot Nothing
                    Me.Label1.Text = value
                Case Me.ComboBox1 IsNot Nothing
                    Me.ComboBox1.Text = value
                Case Else
                    MessageBox.Show("ActiveBar Text Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Tooltips are forwarded only for drop-down buttons, buttons and menu items. Labels and combo
    ''' boxes take the message-box branch even when they are wrapped.
    ''' </summary>
    Public Property ToolTipText As String
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.ToolTipText
                Case Me.button1 IsNot Nothing
                    Return Me.button1.ToolTipText
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.ToolTipText
                Case Else
                    MessageBox.Show("ActiveBar ToolTipText Get Error")
                    Return False
            End Select
        End Get
        Set(value As String)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.ToolTipText = value
                Case Me.button1 IsNot Nothing
                    Me.button1.ToolTipText = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.ToolTipText = value
                Case Else
                    MessageBox.Show("ActiveBar ToolTipText Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' As with ToolTipText, only drop-down buttons, buttons and menu items are handled. A wrapped
    ''' label or combo box shows a message and reads as False.
    ''' </summary>
    Public Property Visible As Boolean
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.Visible
                Case Me.button1 IsNot Nothing
                    Return Me.button1.Visible
                Case Me.menuItem1 IsNot Nothing
                    Return Me.menuItem1.Visible
                Case Else
                    MessageBox.Show("ActiveBar Visible Get Error")
                    Return False
            End Select
        End Get
        Set(value As Boolean)
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.Visible = value
                Case Me.button1 IsNot Nothing
                    Me.button1.Visible = value
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.Visible = value
                Case Else
                    MessageBox.Show("ActiveBar Visible Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Converts between the library's ToolStyles values and the item's DisplayStyle. The getter has
    ''' no combo box arm, so a wrapped combo box shows a message and reads as DDSStandard.
    ''' </summary>
    Public Property Style As ToolStyles

        Get

            Dim ddis As System.Windows.Forms.ToolStripItemDisplayStyle

            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    ddis = Me.dropDownButton1.DisplayStyle
                Case Me.button1 IsNot Nothing
                    ddis = Me.button1.DisplayStyle
                Case Me.menuItem1 IsNot Nothing
                    ddis = Me.menuItem1.DisplayStyle
                Case Me.Label1 IsNot Nothing
                    ddis = Me.Label1.DisplayStyle
                Case Else
                    MessageBox.Show("ActiveBar Style Get Error")
                    Return ToolStyles.DDSStandard
            End Select
            ' None and ImageAndText both read back as DDSStandard. For example, writing
            ' DDSIconText sets ImageAndText, and reading it back then returns DDSStandard rather
            ' than DDSIconText.
            Select Case ddis
                Case System.Windows.Forms.ToolStripItemDisplayStyle.None
                    Return ToolStyles.DDSStandard
                Case System.Windows.Forms.ToolStripItemDisplayStyle.Text
                    Return ToolStyles.DDSText
                Case System.Windows.Forms.ToolStripItemDisplayStyle.Image
                    Return ToolStyles.DDSIcon
                Case System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
                    Return ToolStyles.DDSStandard
                Case Else
                    MessageBox.Show("ActiveBar Style Get Error")
                    Return ToolStyles.DDSStandard
            End Select
        End Get
        Set(valueIn As ToolStyles)
            Dim ddis As System.Windows.Forms.ToolStripItemDisplayStyle
            ' Unknown style values exit before touching the item, so no DisplayStyle is changed.
            ' DDSStandard deliberately maps to None, which hides both image and text on the item.
            Select Case valueIn
                Case ToolStyles.DDSStandard
                    ddis = System.Windows.Forms.ToolStripItemDisplayStyle.None
                Case ToolStyles.DDSText
                    ddis = System.Windows.Forms.ToolStripItemDisplayStyle.Text
                Case ToolStyles.DDSIcon
                    ddis = System.Windows.Forms.ToolStripItemDisplayStyle.Image
                Case ToolStyles.DDSIconText
                    ddis = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
                Case Else
                    MessageBox.Show("ActiveBar Style Set Error")
                    Exit Property
            End Select
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.DisplayStyle = ddis
                Case Me.button1 IsNot Nothing
                    Me.button1.DisplayStyle = ddis
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.DisplayStyle = ddis
                Case Me.Label1 IsNot Nothing
                    Me.Label1.DisplayStyle = ddis
                Case Me.ComboBox1 IsNot Nothing
                    Me.ComboBox1.DisplayStyle = ddis
                Case Else
                    MessageBox.Show("ActiveBar Style Set Error")
            End Select
        End Set

    End Property

    ''' <summary>
    ''' Assigns the given image to the wrapped item's Image property for all five kinds. An empty
    ''' slot only shows a message.
    ''' </summary>
    Public Sub SetPicture(Index As Short, ByRef picture As Image, color As Color)
        Select Case True
            Case Me.dropDownButton1 IsNot Nothing
                Me.dropDownButton1.Image = picture
            Case Me.button1 IsNot Nothing
                Me.button1.Image = picture
            Case Me.menuItem1 IsNot Nothing
                Me.menuItem1.Image = picture
            Case Me.Label1 IsNot Nothing
                Me.Label1.Image = picture
            Case Me.ComboBox1 IsNot Nothing
                Me.ComboBox1.Image = picture
            Case Else
                MessageBox.Show("ActiveBar SetPicture Error")
        End Select
    End Sub

    ''' <summary>
    ''' Converts between the library's caption positions and the item's TextAlign. A combo box is
    ''' not read in the getter, so it shows a message and falls back to MiddleLeft, which reads as
    ''' DDCPLeft.
    ''' </summary>
    Public Property CaptionPosition As CaptionPositions
        Get
            Dim ca As System.Drawing.ContentAlignment
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    ca = Me.dropDownButton1.TextAlign
                Case Me.button1 IsNot Nothing
                    ca = Me.button1.TextAlign
                Case Me.menuItem1 IsNot Nothing
                    ca = Me.menuItem1.TextAlign
                Case Me.Label1 IsNot Nothing
                    ca = Me.Label1.TextAlign
                Case Else
                    MessageBox.Show("ActiveBar CaptionPosition Get Error")
                    ca = System.Drawing.ContentAlignment.MiddleLeft
            End Select
            ' Only five of the nine ContentAlignment values are recognised. Any other value, such
            ' as TopLeft, shows a message and reads as DDCPCenter.
            Select Case ca
                Case System.Drawing.ContentAlignment.MiddleCenter
                    Return CaptionPositions.DDCPStandard
                Case System.Drawing.ContentAlignment.MiddleLeft
                    Return CaptionPositions.DDCPLeft
                Case System.Drawing.ContentAlignment.MiddleRight
                    Return CaptionPositions.DDCPRight
                Case System.Drawing.ContentAlignment.TopCenter
                    Return CaptionPositions.DDCPAbove
                Case System.Drawing.ContentAlignment.BottomCenter
                    Return CaptionPositions.DDCPBelow

                Case Else
                    MessageBox.Show("ActiveBar CaptionPosition Get Error")
                    Return CaptionPositions.DDCPCenter
            End Select
        End Get
        Set(value As CaptionPositions)
            Dim ca As System.Drawing.ContentAlignment
            ' DDCPStandard and DDCPCenter both write MiddleCenter. Because MiddleCenter reads back
            ' as DDCPStandard, a slot set to DDCPCenter reports DDCPStandard afterwards.
            Select Case value
                Case CaptionPositions.DDCPStandard
                    ca = System.Drawing.ContentAlignment.MiddleCenter
                Case CaptionPositions.DDCPLeft
                    ca = System.Drawing.ContentAlignment.MiddleLeft
                Case CaptionPositions.DDCPRight
                    ca = System.Drawing.ContentAlignment.MiddleRight
                Case CaptionPositions.DDCPAbove
                    ca = System.Drawing.ContentAlignment.TopCenter
                Case CaptionPositions.DDCPBelow
                    ca = System.Drawing.ContentAlignment.BottomCenter
                Case CaptionPositions.DDCPCenter
                    ca = System.Drawing.ContentAlignment.MiddleCenter
            End Select
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Me.dropDownButton1.TextAlign = ca
                Case Me.button1 IsNot Nothing
                    Me.button1.TextAlign = ca
                Case Me.menuItem1 IsNot Nothing
                    Me.menuItem1.TextAlign = ca
                Case Me.Label1 IsNot Nothing
                    Me.Label1.TextAlign = ca
                Case Me.ComboBox1 IsNot Nothing
                    Me.ComboBox1.TextAlign = ca
                Case Else
                    MessageBox.Show("ActiveBar CaptionPosition Set Error")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The getter maps each of the nine ImageAlign positions to its matching ToolAlignment value. A
    ''' combo box or empty slot shows a message and then reads as DDALeftCenter through the
    ''' MiddleLeft fallback.
    ''' </summary>
    Public Property Alignment As ToolAlignment
        Get
            Dim ia As System.Drawing.ContentAlignment
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    ia = Me.dropDownButton1.ImageAlign
                Case Me.button1 IsNot Nothing
                    ia = Me.button1.ImageAlign
                Case Me.menuItem1 IsNot Nothing
                    ia = Me.menuItem1.ImageAlign
                Case Me.Label1 IsNot Nothing
                    ia = Me.Label1.ImageAlign
                Case Else
                    MessageBox.Show("ActiveBar Alignment Get Error")
                    ia = System.Drawing.ContentAlignment.MiddleLeft
            End Select
            Select Case ia
                Case System.Drawing.ContentAlignment.BottomCenter
                    Return ToolAlignment.DDACenterBottom
                Case System.Drawing.ContentAlignment.BottomLeft
                    Return ToolAlignment.DDALeftBottom
                Case System.Drawing.ContentAlignment.BottomRight
                    Return ToolAlignment.DDARightBottom
                Case System.Drawing.ContentAlignment.MiddleCenter
                    Return ToolAlignment.DDACenterCenter
                Case System.Drawing.ContentAlignment.MiddleLeft
                    Return ToolAlignment.DDALeftCenter
                Case System.Drawing.ContentAlignment.MiddleRight
                    Return ToolAlignment.DDARightCenter
                Case System.Drawing.ContentAlignment.TopCenter
                    Return ToolAlignment.DDACenterTop
                Case System.Drawing.ContentAlignment.TopLeft
                    Return ToolAlignment.DDALeftTop
                Case System.Drawing.ContentAlignment.TopRight
                    Return ToolAlignment.DDARightTop
                Case Else
                    MessageBox.Show("ActiveBar Alignment Get Error")
                    Return ToolAlignment.DDACenterCenter
            End Select
        End Get
        Set(value As ToolAlignment)

        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented flag stored only on this Slot object. Nothing in this class copies it onto
    ''' the wrapped item.
    ''' </summary>
    Property BeginGroup As Boolean

    ''' <summary>
    ''' Reports the Name of the drop-down attached to a drop-down button or menu item. Any other
    ''' kind shows a message and returns an empty string.
    ''' </summary>
    Property SubBand As String
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    Return Me.dropDownButton1.DropDown.Name
                Case Me.menuItem1 IsNot Nothing
                    Return menuItem1.DropDown.Name
                Case Else
                    MessageBox.Show("ActiveBar SubBand Get Error")
                    Return ""
            End Select
        End Get
        Set(value As String)
            MessageBox.Show("ActiveBar SubBand Set 未実装")
        End Set
    End Property

    ''' <summary>
    ''' Classifies the wrapped item for callers. A drop-down button counts as DDTTButtonDropDown
    ''' only while its drop-down holds at least one item, otherwise as a plain DDTTButton, and menu
    ''' items always count as DDTTButton. With nothing wrapped, the getter shows a message and
    ''' returns the ToolTypes default value, because no Return runs.
    ''' </summary>
    ReadOnly Property ControlType As ToolTypes
        Get
            Select Case True
                Case Me.dropDownButton1 IsNot Nothing
                    If Me.dropDownButton1.DropDown.Items.Count > 0 Then
                        Return ToolTypes.DDTTButtonDropDown
                    Else
                        Return ToolTypes.DDTTButton
                    End If
                Case Me.button1 IsNot Nothing
                    Return ToolTypes.DDTTButton
                Case Me.menuItem1 IsNot Nothing
                    Return ToolTypes.DDTTButton
                Case Me.Label1 IsNot Nothing
                    Return ToolTypes.DDTTStatic
                Case Me.ComboBox1 IsNot Nothing
                    Return ToolTypes.DDTTCombobox
                Case Else
                    MessageBox.Show("ActiveBar ControlType Get Error")
            End Select
        End Get

    End Property
End Class
End Namespace
