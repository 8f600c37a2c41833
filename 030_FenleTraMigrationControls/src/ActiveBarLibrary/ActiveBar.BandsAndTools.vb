' Presents Windows Forms menu and tool strips through an ActiveBar-style object model of bands,
' tools and event-argument classes. The ToolStripItem wrapper forwards its properties to a wrapped
' menu item, else a wrapped drop-down button, else its own base item. Band holds up to four
' container references, and each member reads whichever of them are set. Tool lookups match keys
' against item names with any "_" part or trailing "t"/"p" removed. DropDownOpening wraps an
' opening drop-down in a new Band and passes it to the parent container's ActiveBar_BandOpen
' handler.
Imports C1.Win.Ribbon
Namespace ActiveBarLibrary
    ''' <summary>
    ''' Adapter over framework items. When menuItem or dropDownButton is set, the shadowed
    ''' properties read and write that wrapped item, and menuItem wins if both are set. Inside this
    ''' namespace the name hides System.Windows.Forms.ToolStripItem, so the framework type is always
    ''' written out in full.
    ''' </summary>
    Public Class ToolStripItem
        Inherits System.Windows.Forms.ToolStripItem
        ''' <summary>
        ''' Both fields are public so that Band.Tools can fill them with an object initializer when
        ''' it wraps a found item.
        ''' </summary>
        Public menuItem As System.Windows.Forms.ToolStripMenuItem
        Public dropDownButton As System.Windows.Forms.ToolStripDropDownButton


        ''' <summary>
        ''' Only a BottomLeft text alignment on the source is acted on: it becomes DDCPLeft, which
        ''' the CaptionPosition setter stores as MiddleLeft on this wrapper's target. Any other
        ''' alignment leaves this item unchanged, and the result is True either way.
        ''' </summary>
        Public Function setPropertys(ByVal superClass As System.Windows.Forms.ToolStripItem) As Boolean
            Select Case superClass.TextAlign
                Case System.Drawing.ContentAlignment.BottomLeft
                    Me.CaptionPosition = CaptionPositions.DDCPLeft
            End Select
            Return True
        End Function
        ''' <summary>
        ''' Shadows rather than Overrides, so this forwarding only runs through a reference typed as
        ''' this wrapper. Code holding the same object as a framework ToolStripItem reads the base
        ''' Name. Select Case True takes the first case whose test is true.
        ''' </summary>
        Public Shadows Property Name() As String
            Get
                Select Case True
                    Case menuItem IsNot Nothing : Name = menuItem.Name
                    Case dropDownButton IsNot Nothing : Name = dropDownButton.Name
                    Case Else : Name = MyBase.Name
                End Select
            End Get
            Set(ByVal value As String)
                Select Case True
                    Case menuItem IsNot Nothing : menuItem.Name = value
                    Case dropDownButton IsNot Nothing : dropDownButton.Name = value
                    Case Else : MyBase.Name = value
                End Select
            End Set
        End Property
        ''' <summary>
        ''' Only a wrapped menu item has a check state. A drop-down button or a bare wrapper reads
        ''' False and ignores writes.
        ''' </summary>
        Public Property [Checked] As Boolean
            Get
                If menuItem IsNot Nothing Then
                    Return menuItem.Checked
                Else
                    Return False
                End If
            End Get
            Set(value As Boolean)
                If menuItem IsNot Nothing Then
                    menuItem.Checked = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Caption is the wrapped item's Text. It follows the same menuItem, dropDownButton, base
        ''' order as Name.
        ''' </summary>
        Public Shadows Property Caption() As String
            Get
                Select Case True
                    Case menuItem IsNot Nothing : Caption = menuItem.Text
                    Case dropDownButton IsNot Nothing : Caption = dropDownButton.Text
                    Case Else : Caption = MyBase.Text
                End Select
            End Get
            Set(ByVal value As String)
                Select Case True
                    Case menuItem IsNot Nothing : menuItem.Text = value
                    Case dropDownButton IsNot Nothing : dropDownButton.Text = value
                    Case Else : MyBase.Text = value
                End Select
            End Set
        End Property
        ''' <summary>
        ''' The cast between ToolStyles and ToolStripItemDisplayStyle goes by underlying number in
        ''' both directions. A ToolStyles member therefore lands on whichever display style shares
        ''' its value.
        ''' </summary>
        Public Shadows Property Style() As ToolStyles
            Get
                Select Case True
                    Case menuItem IsNot Nothing : Style = CType(menuItem.DisplayStyle, ToolStyles)
                    Case dropDownButton IsNot Nothing : Style = CType(dropDownButton.DisplayStyle, ToolStyles)
                    Case Else : Style = CType(MyBase.DisplayStyle, ToolStyles)
                End Select
            End Get
            Set(ByVal value As ToolStyles)
                Select Case True
                    Case menuItem IsNot Nothing : menuItem.DisplayStyle = value
                    Case dropDownButton IsNot Nothing : dropDownButton.DisplayStyle = value
                    Case Else : MyBase.DisplayStyle = value
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Only the three Middle alignments map back to a named position, and any other alignment,
        ''' such as TopLeft, reads as DDCPStandard. The setter stores DDCPStandard as MiddleCenter.
        ''' Setting DDCPStandard therefore reads back as DDCPCenter, so the value does not
        ''' round-trip.
        ''' </summary>
        Public Shadows Property CaptionPosition() As CaptionPositions
            Get
                Dim ToolstipCaptionPositions As ContentAlignment
                Select Case True
                    Case menuItem IsNot Nothing : ToolstipCaptionPositions = menuItem.TextAlign
                    Case dropDownButton IsNot Nothing : ToolstipCaptionPositions = dropDownButton.TextAlign
                    Case Else : ToolstipCaptionPositions = MyBase.TextAlign
                End Select

                Select Case ToolstipCaptionPositions
                    Case System.Drawing.ContentAlignment.MiddleCenter : CaptionPosition = CaptionPositions.DDCPCenter
                    Case System.Drawing.ContentAlignment.MiddleRight : CaptionPosition = CaptionPositions.DDCPRight
                    Case System.Drawing.ContentAlignment.MiddleLeft : CaptionPosition = CaptionPositions.DDCPLeft
                    Case Else : CaptionPosition = CaptionPositions.DDCPStandard
                End Select
            End Get
            Set(ByVal value As CaptionPositions)
                Dim ToolstipCaptionPositions As ContentAlignment
                Select Case value
                    Case CaptionPositions.DDCPCenter : ToolstipCaptionPositions = ContentAlignment.MiddleCenter
                    Case CaptionPositions.DDCPLeft : ToolstipCaptionPositions = ContentAlignment.MiddleLeft
                    Case CaptionPositions.DDCPRight : ToolstipCaptionPositions = ContentAlignment.MiddleRight
                    Case CaptionPositions.DDCPStandard : ToolstipCaptionPositions = ContentAlignment.MiddleCenter
                    Case Else : ToolstipCaptionPositions = ContentAlignment.MiddleCenter
                End Select

                Select Case True
                    Case menuItem IsNot Nothing : menuItem.TextAlign = ToolstipCaptionPositions
                    Case dropDownButton IsNot Nothing : dropDownButton.TextAlign = ToolstipCaptionPositions
                    Case Else : MyBase.TextAlign = ToolstipCaptionPositions
                End Select

            End Set
        End Property
        Public Property ShortcutKey() As Integer
            Get
                Return 0
            End Get
            Set(ByVal value As Integer)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return String.Empty
            End Get
            Set(ByVal value As String)
            End Set
        End Property
        Public Property ControlType As ToolTypes
        Public Property BeginGroup As Boolean
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property
        ''' <summary>
        ''' CInt converts the stored Tag: a Tag of Nothing reads as 0, a numeric string such as "5"
        ''' reads as 5, and a non-numeric value throws InvalidCastException.
        ''' </summary>
        Public Shadows Property Tag() As Integer
            Get
                Select Case True
                    Case menuItem IsNot Nothing : Tag = CInt(menuItem.Tag)
                    Case dropDownButton IsNot Nothing : Tag = CInt(dropDownButton.Tag)
                    Case Else : Tag = CInt(MyBase.Tag)
                End Select
            End Get
            Set(ByVal value As Integer)
                Select Case True
                    Case menuItem IsNot Nothing : menuItem.Tag = value
                    Case dropDownButton IsNot Nothing : dropDownButton.Tag = value
                    Case Else : MyBase.Tag = value
                End Select

            End Set
        End Property

        Public Property Category As String
            Get
                Return String.Empty
            End Get
            Set(ByVal value As String)
            End Set
        End Property
        Public Property SubBand As String
            Get
                Return String.Empty
            End Get
            Set(ByVal value As String)
            End Set
        End Property
        Public ReadOnly Property CBList As ComboList

            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Same precedence as the other forwarding properties: a wrapped menu item, then a wrapped
        ''' drop-down button, then the base item.
        ''' </summary>
        Public Shadows Property Visible As Boolean
            Get
                If menuItem IsNot Nothing Then
                    Return menuItem.Visible
                ElseIf dropDownButton IsNot Nothing Then
                    Return dropDownButton.Visible
                Else
                    Return MyBase.Visible
                End If
            End Get
            Set(value As Boolean)
                If menuItem IsNot Nothing Then
                    menuItem.Visible = value
                ElseIf dropDownButton IsNot Nothing Then
                    dropDownButton.Visible = value
                Else
                    MyBase.Visible = value
                End If

            End Set
        End Property

        Public Property [Default] As Boolean
            Get
                Return False
            End Get
            Set(value As Boolean)

            End Set
        End Property

        Public Sub SetPicture(Index As Short,
                                                                 ByRef picture As System.Drawing.Image, color As Drawing.Color)
        End Sub
        Public Function GetPicture(Index As Integer) As Drawing.Image
            Dim img As Drawing.Image = Nothing

            Return img
        End Function
    End Class
    Public Class ComboList
        Public Sub AddItem(Name As String)

        End Sub

        Public Sub Clear()

        End Sub


    End Class
    ''' <summary>
    ''' Wraps one or more framework containers as an ActiveBar band. The four references are
    ''' independent of each other, and members disagree on which one wins when several are set.
    ''' </summary>
    Public Class Band
        ''' <summary>
        ''' Visible and Add(i, key) check MenuStrip first, and Add(target, name) checks
        ''' ContextMenuStrip first. ToolStripItems checks ToolStripItem first. Name, Menus(key) and
        ''' Items assign in turn, so the last set of MenuStrip, ToolStrip, ContextMenuStrip and
        ''' ToolStripItem wins.
        ''' </summary>
        Public Property MenuStrip As MenuStrip
        Public Property ToolStrip As ToolStrip
        Public Property ContextMenuStrip As abl_ContextMenuStrip
        Public Property ToolStripItem As System.Windows.Forms.ToolStripItem
        ''' <summary>
        ''' Because of ElseIf, only the first set container among ContextMenuStrip, ToolStrip and
        ''' ToolStripItem is searched. On a ToolStrip, DropDownItems.Add(String) makes the new
        ''' item's Text equal to AddControlName and leaves its Name empty. The context-menu branch
        ''' instead sets Name. With no match the function ends without a Return, so the caller gets
        ''' Nothing.
        ''' </summary>
        Public Function Add(追加先コントロール名 As String, AddControlName As String) As Slot
            Dim result = New Slot
            If Me.ContextMenuStrip IsNot Nothing Then
                If Me.ContextMenuStrip.Name = 追加先コントロール名 Then
                    Dim item = New abl_ToolStripMenuItem With {.Name = AddControlName}
                    Me.ContextMenuStrip.Items.Add(item)
                    result.menuItem1 = item
                    Return result
                End If

            ElseIf Me.ToolStrip IsNot Nothing Then
                ' Only a drop-down button whose Name equals the target receives the new entry, and
                ' the loop stops at the first such button.
                For Each item As System.Windows.Forms.ToolStripItem In Me.ToolStrip.Items
                    If TypeOf item Is ToolStripDropDownButton AndAlso item.Name = 追加先コントロール名 Then
                        Dim dd = DirectCast(item, ToolStripDropDownButton)
                        result.menuItem1 = dd.DropDownItems.Add(AddControlName)
                        Return result
                    End If
                Next
            ElseIf Me.ToolStripItem IsNot Nothing Then
                Dim dd = TryCast(Me.ToolStripItem, abl_ToolStripDropDownButton)
                If dd IsNot Nothing AndAlso dd.Name = 追加先コントロール名 Then
                    result.menuItem1 = dd.DropDownItems.Add(AddControlName)
                    Return result
                End If
            End If

        End Function


        Public Property Caption As String
            Get
                Return String.Empty
            End Get
            Set(ByVal value As String)
            End Set
        End Property
        Public Property DockingArea As DockingArea
            Get
                Return Nothing
            End Get
            Set(value As DockingArea)
            End Set
        End Property
        Public Property height As Integer
            Get
                Return 0
            End Get
            Set(value As Integer)
            End Set
        End Property
        Public Property Left As Integer
            Get
                Return 0
            End Get
            Set(value As Integer)
            End Set
        End Property
        Public Property Top As Integer
            Get
                Return 0
            End Get
            Set(value As Integer)
            End Set
        End Property
        Public Property Type As BandTypes
            Get
                Return BandTypes.DDBTNormal
            End Get
            Set(value As BandTypes)
            End Set
        End Property
        ''' <summary>
        ''' Reads check MenuStrip, ToolStrip, ContextMenuStrip, then ToolStripItem, and a read on a
        ''' context menu band returns its Visible. Writes to a context menu band do nothing. With no
        ''' container set, both accessors show a message box, and the getter returns False.
        ''' </summary>
        Public Property Visible As Boolean
            Get
                Select Case True
                    Case Me.MenuStrip IsNot Nothing : Visible = Me.MenuStrip.Visible
                    Case Me.ToolStrip IsNot Nothing : Visible = Me.ToolStrip.Visible
                    Case Me.ContextMenuStrip IsNot Nothing : Visible = Me.ContextMenuStrip.Visible
                    Case Me.ToolStripItem IsNot Nothing : Visible = Me.ToolStripItem.Visible
                    Case Else : MessageBox.Show("ActiveBar Band Visible Get Error") : Visible = False
                End Select
            End Get
            Set(value As Boolean)
                Select Case True
                    Case Me.MenuStrip IsNot Nothing : Me.MenuStrip.Visible = value
                    Case Me.ToolStrip IsNot Nothing : Me.ToolStrip.Visible = value
                    Case Me.ContextMenuStrip IsNot Nothing
                    Case Me.ToolStripItem IsNot Nothing : Me.ToolStripItem.Visible = value
                    Case Else : MessageBox.Show("ActiveBar Band Visible Set Error")
                End Select

            End Set
        End Property
        Public Property width As Integer
            Get
                Return 0
            End Get
            Set(value As Integer)
            End Set
        End Property
        Public Property DockingOffset As Integer
            Get
                Return 0
            End Get
            Set(value As Integer)
            End Set
        End Property

        Public Property DockLine As Short
            Get
                Return 0
            End Get
            Set(value As Short)
            End Set
        End Property
        ''' <summary>
        ''' Each later If overwrites the earlier one, so with several containers set, the
        ''' ToolStripItem name wins over the context menu name, and so on back to MenuStrip.
        ''' </summary>
        Public Property Name As String
            Get
                Dim bandName As String = ""
                If Me.MenuStrip IsNot Nothing Then bandName = Me.MenuStrip.Name
                If Me.ToolStrip IsNot Nothing Then bandName = Me.ToolStrip.Name
                ' TrimEnd removes every trailing "p", not just one: "Filep" gives "File", and
                ' "Popupp" gives "Popu".
                If Me.ContextMenuStrip IsNot Nothing Then bandName = Me.ContextMenuStrip.Name.TrimEnd("p")
                If Me.ToolStripItem IsNot Nothing Then bandName = Me.ToolStripItem.Name

                String.IsNullOrWhiteSpace(bandName)
                Return bandName
            End Get
            Set(value As String)
            End Set
        End Property

        ''' <summary>
        ''' The x and y arguments are not used. The menu opens at the current mouse position, which
        ''' Control.MousePosition gives in screen coordinates, the same space
        ''' ContextMenuStrip.Show(Point) expects.
        ''' </summary>
        Public Sub TrackPopup(x As Integer, y As Integer)
            If Me.ContextMenuStrip IsNot Nothing Then
                Dim p = Control.MousePosition
                Dim local As Point = New Point(p.X, p.Y)
                Me.ContextMenuStrip.Show(local)
            End If
        End Sub

        Public Sub Refresh()
        End Sub


        ''' <summary>
        ''' Each item name is reduced by activeBarName before it is compared with keyName. The first
        ''' match is returned, or Nothing if there is none.
        ''' </summary>
        Public Function Tools_Item(keyName As String) As System.Windows.Forms.ToolStripItem
            For Each item As System.Windows.Forms.ToolStripItem In Me.ToolStripItems
                If ActiveBar_CommonMethod.activeBarName(item.Name) = keyName Then Return item
            Next

            Return Nothing
        End Function


        Public Function Tools() As System.Windows.Forms.ToolStripItemCollection
            Return Me.ToolStripItems
        End Function

        ''' <summary>
        ''' The branches are checked in order ToolStripItem, MenuStrip, ToolStrip, ContextMenuStrip,
        ''' and only the first set one is used. Drop-down children are limited to ToolStripMenuItem
        ''' entries. MenuStrip items are all kept. ToolStrip and context menu items lose their
        ''' separators. With no container set, result stays Nothing.
        ''' </summary>
        Public Function ToolStripItems() As System.Windows.Forms.ToolStripItemCollection
            Dim list As List(Of System.Windows.Forms.ToolStripItem) = New List(Of System.Windows.Forms.ToolStripItem)
            Dim result As System.Windows.Forms.ToolStripItemCollection

            If Me.ToolStripItem IsNot Nothing Then

                Dim dd = TryCast(Me.ToolStripItem, System.Windows.Forms.ToolStripDropDownItem)
                If dd IsNot Nothing Then
                    For Each item In dd.DropDown.Items
                        If TypeOf item Is System.Windows.Forms.ToolStripMenuItem Then list.Add(item)
                    Next
                End If
                ' A fresh ToolStrip is used as the owner here, whereas the other branches pass the
                ' band's own strip.
                result = New ToolStripItemCollection(New System.Windows.Forms.ToolStrip, list.ToArray)
            ElseIf Me.MenuStrip IsNot Nothing Then
                For Each item As System.Windows.Forms.ToolStripItem In Me.MenuStrip.Items
                    list.Add(item)
                Next
                result = New ToolStripItemCollection(Me.MenuStrip, list.ToArray)
            ElseIf Me.ToolStrip IsNot Nothing Then
                For Each itm As System.Windows.Forms.ToolStripItem In Me.ToolStrip.Items
                    If TypeOf itm Is System.Windows.Forms.ToolStripSeparator Then Continue For
                    list.Add(itm)
                Next
                result = New ToolStripItemCollection(Me.ToolStrip, list.ToArray)
            ElseIf Me.ContextMenuStrip IsNot Nothing Then

                For Each itm As System.Windows.Forms.ToolStripItem In Me.ContextMenuStrip.Items
                    If TypeOf itm Is System.Windows.Forms.ToolStripSeparator Then Continue For
                    list.Add(itm)
                Next
                result = New ToolStripItemCollection(Me.ContextMenuStrip, list.ToArray)
            End If

            Return result

        End Function
        Public Function Tools_Old() As List(Of ToolStripItem)
        End Function

        ''' <summary>
        ''' Returns the full Name of the first item whose part before the first "_" equals KeyName,
        ''' or whose Name is KeyName followed by exactly one "t" or "p". For key "Save", the names
        ''' "Save", "Save_2", "Savet" and "Savep" all match. An empty string means there is no
        ''' match.
        ''' </summary>
        Private Function searchItems(toolstripItemCollection As ToolStripItemCollection, KeyName As String) As String
            For Each itm As System.Windows.Forms.ToolStripItem In toolstripItemCollection
                Dim name As String
                If itm.Name.Contains("_") Then
                    name = Split(itm.Name, "_")(0)
                Else
                    name = itm.Name
                End If
                If name = KeyName Then Return itm.Name
                If itm.Name = KeyName & "t" Then Return itm.Name
                If itm.Name = KeyName & "p" Then Return itm.Name
            Next
            Return ""
        End Function

        ''' <summary>
        ''' Searches the ToolStrip, then the context menu, then the drop-down children of a
        ''' ToolStripItem that is a drop-down button. A hit in an earlier container that fails its
        ''' type test falls through to the next one. When nothing is found, an empty wrapper with
        ''' neither field set is returned, so its properties act on the wrapper's own base item
        ''' rather than yielding Nothing.
        ''' </summary>
        Public Function Tools(KeyName As String) As ToolStripItem

            'ToolStripに設定されているキー名を検索
            Dim key As String = ""
            If Me.ToolStrip IsNot Nothing Then
                key = searchItems(Me.ToolStrip.Items, KeyName)

                If Not String.IsNullOrWhiteSpace(key) Then
                    ' A ToolStrip key ending in "t" is wrapped only when it names a drop-down
                    ' button. A "t" key on any other item type goes on to the context menu search.
                    If key.EndsWith("t") Then
                        If TypeOf Me.ToolStrip.Items(key) Is System.Windows.Forms.ToolStripDropDownButton Then
                            Return New ToolStripItem With {.dropDownButton = Me.ToolStrip.Items(key)}
                        End If
                    Else
                        If TypeOf Me.ToolStrip.Items(key) Is System.Windows.Forms.ToolStripItem Then
                            Return DirectCast(CObj(Me.ToolStrip.Items(key)), ToolStripItem)
                        End If
                    End If
                End If
            End If

            If Me.ContextMenuStrip IsNot Nothing Then
                key = searchItems(Me.ContextMenuStrip.Items, KeyName)
                If Not String.IsNullOrWhiteSpace(key) Then
                    If TypeOf Me.ContextMenuStrip.Items(key) Is System.Windows.Forms.ToolStripItem Then
                        Return New ToolStripItem With {.menuItem = Me.ContextMenuStrip.Items(key)}
                    End If
                End If
            End If

            If Me.ToolStripItem IsNot Nothing Then
                Dim dd = TryCast(Me.ToolStripItem, System.Windows.Forms.ToolStripDropDownButton)
                If dd IsNot Nothing Then
                    key = searchItems(dd.DropDownItems, KeyName)
                    If Not String.IsNullOrWhiteSpace(key) Then
                        If TypeOf dd.DropDownItems(key) Is System.Windows.Forms.ToolStripItem Then
                            Return New ToolStripItem With {.menuItem = dd.DropDownItems(key)}
                        End If
                    End If
                End If
            End If

            Return New ToolStripItem
        End Function

        ''' <summary>
        ''' Assumes ToolStrip is set. The result is Nothing when the key is absent or names an item
        ''' of another type. Tools_ToolStripButton below follows the same pattern for plain buttons.
        ''' </summary>
        Public Function Tools_ToolStripDropDownButton(KeyName As String) As System.Windows.Forms.ToolStripDropDownButton
            If Me.ToolStrip.Items.ContainsKey(KeyName) Then
                If TypeOf Me.ToolStrip.Items(KeyName) Is System.Windows.Forms.ToolStripDropDownButton Then
                    Return Me.ToolStrip.Items(KeyName)
                End If
            End If

        End Function
        Public Function Tools_ToolStripButton(KeyName As String) As System.Windows.Forms.ToolStripButton
            If Me.ToolStrip.Items.ContainsKey(KeyName) Then
                If TypeOf Me.ToolStrip.Items(KeyName) Is System.Windows.Forms.ToolStripButton Then
                    Return Me.ToolStrip.Items(KeyName)
                End If
            End If

        End Function

        ''' <summary>
        ''' Builds new MenuItem objects that copy only Text and Name. Changing them does not touch
        ''' the strip, and a band without a MenuStrip fails at the loop.
        ''' </summary>
        Public Function Menus() As ICollection(Of System.Windows.Forms.MenuItem)
            Dim result As New List(Of System.Windows.Forms.MenuItem)
            For Each itm As System.Windows.Forms.ToolStripItem In Me.MenuStrip.Items
                result.Add(New System.Windows.Forms.MenuItem(itm.Text) With {.Name = itm.Name})
            Next
            Return result
        End Function
        ''' <summary>
        ''' The last set container wins, as in Name. A ToolStripItem counts only when it is an
        ''' abl_ToolStripMenuItem, and then its drop-down items are searched by key.
        ''' </summary>
        Public Function Menus(key As String) As System.Windows.Forms.ToolStripMenuItem

            Dim ToolStripItems As System.Windows.Forms.ToolStripItemCollection
            If Me.MenuStrip IsNot Nothing Then ToolStripItems = Me.MenuStrip.Items
            If Me.ToolStrip IsNot Nothing Then ToolStripItems = Me.ToolStrip.Items
            If Me.ContextMenuStrip IsNot Nothing Then ToolStripItems = Me.ContextMenuStrip.Items
            If Me.ToolStripItem IsNot Nothing Then
                Dim ddb = TryCast(Me.ToolStripItem, abl_ToolStripMenuItem)
                If ddb IsNot Nothing Then
                    ToolStripItems = ddb.DropDownItems
                End If
            End If
            If ToolStripItems IsNot Nothing AndAlso ToolStripItems.ContainsKey(key) Then
                Return ToolStripItems(key)
            End If
            Return Nothing

        End Function

        ''' <summary>
        ''' MenuStrip and ToolStrip use Items.Add(String), so key becomes the new item's Text. On a
        ''' context menu the key becomes the Name of a new abl_ToolStripMenuItem. Only the first set
        ''' container of the three receives the item.
        ''' </summary>
        Public Function Add(i As Integer, key As String) As Slot
            Dim result = New Slot
            If Me.MenuStrip IsNot Nothing Then
                result.menuItem1 = Me.MenuStrip.Items.Add(key)
                Return result
            ElseIf Me.ToolStrip IsNot Nothing Then
                result.menuItem1 = Me.ToolStrip.Items.Add(key)
                Return result
            ElseIf Me.ContextMenuStrip IsNot Nothing Then
                Dim item = New abl_ToolStripMenuItem With {.Name = key}
                Me.ContextMenuStrip.Items.Add(item)
                result.menuItem1 = item
                Return result
            End If
        End Function
        ''' <summary>
        ''' Clears the three strip containers. Items under a ToolStripItem band are left in place.
        ''' </summary>
        Public Sub RemoveAll()
            If Me.MenuStrip IsNot Nothing Then Me.MenuStrip.Items.Clear()
            If Me.ToolStrip IsNot Nothing Then Me.ToolStrip.Items.Clear()
            If Me.ContextMenuStrip IsNot Nothing Then Me.ContextMenuStrip.Items.Clear()
        End Sub

        ''' <summary>
        ''' Returns the non-separator items of the last set container, owned by that container. For
        ''' a drop-down button the owner is the button's Owner strip. If either the item list or the
        ''' owner is missing, the result is Nothing.
        ''' </summary>
        Public Function Items() As System.Windows.Forms.ToolStripItemCollection
            Dim toolItems As System.Windows.Forms.ToolStripItemCollection
            Dim parent As System.Windows.Forms.ToolStrip
            If Me.MenuStrip IsNot Nothing Then toolItems = Me.MenuStrip.Items : parent = Me.MenuStrip
            If Me.ToolStrip IsNot Nothing Then toolItems = Me.ToolStrip.Items : parent = Me.ToolStrip
            If Me.ContextMenuStrip IsNot Nothing Then toolItems = Me.ContextMenuStrip.Items : parent = Me.ContextMenuStrip

            If Me.ToolStripItem IsNot Nothing Then
                Dim ddb = TryCast(Me.ToolStripItem, abl_ToolStripDropDownButton)
                If ddb IsNot Nothing Then
                    toolItems = ddb.DropDownItems
                    parent = ddb.Owner
                End If
            End If

            If toolItems Is Nothing Or parent Is Nothing Then Return Nothing
            Dim result As New List(Of System.Windows.Forms.ToolStripItem)
            ' Counts available separators seen since the last available non-separator item. Items
            ' that are not Available are skipped, so they neither reset nor raise the count.
            Dim separatorNo As Integer = 0
            For Each obj In toolItems
                If Not TypeOf obj Is System.Windows.Forms.ToolStripSeparator Then
                    result.Add(obj)
                End If
                ' Side effect: a separator directly after another available separator is hidden.
                ' With A, S1, S2, S3, B, S1 sets the count to 1, S2 is hidden and resets it to 0,
                ' and S3 sets it back to 1 and stays visible. Only the middle separator of three
                ' is hidden.
                If (obj.Available) Then
                    If (TypeOf obj Is System.Windows.Forms.ToolStripSeparator) Then
                        If (separatorNo > 0) Then
                            obj.Visible = False
                            separatorNo = 0
                        Else
                            separatorNo += 1
                        End If
                    Else
                        separatorNo = 0
                    End If
                End If
            Next
            Return New System.Windows.Forms.ToolStripItemCollection(parent, result.ToArray)

        End Function


    End Class
    Public Class Bands
        Implements System.Collections.IEnumerable
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Nothing
        End Function
        Public Function Item(ByRef Index As Object) As Band
            Item = Nothing
        End Function
    End Class
    Public Class ReturnBool
        Public Property Value As Boolean
            Get
                Return False
            End Get
            Set(ByVal newValue As Boolean)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event arguments for a click, carrying the clicked menu item.
    ''' </summary>
    Public Class IActiveBarEvents_ClickEvent
        Public tool As System.Windows.Forms.ToolStripMenuItem
    End Class


    Public Class ActiveBar_CommonMethod

        ''' <summary>
        ''' Reduces an item name to its ActiveBar key. Names of two characters or fewer come back
        ''' unchanged. A name containing "_" gives the part before the first "_", so "Copy_2" gives
        ''' "Copy". Otherwise all trailing "t"s and then all trailing "p"s are trimmed, so "Filet"
        ''' gives "File" and "Sett" gives "Se", unlike searchItems, which strips exactly one letter.
        ''' </summary>
        Friend Shared Function activeBarName(retName As String) As String
            If retName.Length > 2 Then
                Dim result = retName.Split("_")
                If result.Length >= 2 Then
                    retName = result(0)
                Else
                    retName = retName.TrimEnd("t").TrimEnd("p")
                End If
            End If
            Return retName
        End Function

        ''' <summary>
        ''' Proceeds only when the ControlManager check passes for the parent container and the name
        ''' ActiveBar_BandOpen, and the drop-down already has items. Its drop-down is then wrapped
        ''' in a new Band and passed to the parent's handler through a late-bound call.
        ''' </summary>
        Friend Shared Sub DropDownOpening(sender As System.Windows.Forms.ToolStripDropDownItem)
            Dim cm = New ControlManager()
            If cm.クラス内メソッドの存在(ControlManager.getParentContainerControl(sender), "ActiveBar_BandOpen") AndAlso sender.DropDownItems.Count > 0 Then
                Dim ie = New IActiveBarEvents_BandOpenEvent()
                Dim band = New Band
                If sender.DropDown IsNot Nothing Then
                    ' An abl_ContextMenuStrip becomes the band's ContextMenuStrip, and any other
                    ' ToolStripDropDownMenu becomes its ToolStrip. The handler's Band therefore
                    ' routes through the matching branches of Band's members.
                    If TypeOf sender.DropDown Is abl_ContextMenuStrip Then
                        band.ContextMenuStrip = sender.DropDown
                    ElseIf TypeOf sender.DropDown Is System.Windows.Forms.ToolStripDropDownMenu Then
                        band.ToolStrip = sender.DropDown
                    End If
                End If
                ie.band = band
                ControlManager.getParentContainerControl(sender).ActiveBar_BandOpen(sender, ie)

            End If
        End Sub

    End Class
    ''' <summary>
    ''' Event arguments for a band opening. DropDownOpening fills band and leaves slot unset.
    ''' </summary>
    Public Class IActiveBarEvents_BandOpenEvent
        Public band As Band
        Public slot As Slot

    End Class

    Public Class IActiveBarEvents_MouseEnterEvent

        Public band As Band

    End Class

    Public Class IActiveBarEvents_MouseExitEvent

        Public band As Band

    End Class

    Public Class IActiveBarEvents_NewToolbarEvent
        Public band As Band
    End Class
    Public Class IActiveBarEvents_ResetEvent
        Public band As Band
    End Class
    Public Class IActiveBarEvents_BandCloseEvent
        Public band As Band
    End Class
    Public Class IActiveBarEvents_BandMoveEvent
        Public band As Band
    End Class
    Public Class IActiveBarEvents_PreCustomizeMenuEvent
        Public cancel As ReturnBool
    End Class


End Namespace
