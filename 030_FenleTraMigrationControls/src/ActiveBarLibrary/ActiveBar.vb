' Presents the tool strips hosted in this ToolStripPanel, plus context menus registered through
' Attach_ContextMenuStrip, as Band objects that callers can look up by name. Bands are rebuilt on
' every read. GetBands walks the panel's child controls and the registered list, and GetBands_Sub
' adds one band per qualifying menu item or drop-down button. RecalcLayout reads that same
' collection to hide leading, doubled and trailing separators. The button subclasses at the end
' forward clicks to the ActiveBar_Click method of the container that
' ControlManager.getParentContainerControl returns.
Imports System.Windows.Forms
Imports FenleTra.Common.SkLog

Namespace ActiveBarLibrary

Public Class ActiveBar
    Inherits ToolStripPanel

    ''' <summary>
    ''' Used by Bands(key) to record a warning when a requested band name is not found.
    ''' </summary>
    Protected _myFilelog As New SKFileLog

    '内部持ち
    Private lstBands As New List(Of Band)

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams

        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' ORs one extra extended-window-style bit into the base parameters, so it takes effect
            ' when the window handle is created.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Public Custom Event Rest As System.EventHandler
        AddHandler(ByVal value As System.EventHandler)
        End AddHandler
        RemoveHandler(ByVal value As System.EventHandler)
        End RemoveHandler
        RaiseEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End RaiseEvent
    End Event

    Private _Tag As Object

    Public Property tag() As Object
        Get
            ' Assigning to the property name inside Get sets the return value, so an unset tag
            ' reads as an empty string without storing anything in _Tag.
            If _Tag Is Nothing Then
                tag = ""
            Else
                Return _Tag
            End If
        End Get
        Set(ByVal Value As Object)
            _Tag = Value
        End Set
    End Property

    Public Overrides Property Font() As System.Drawing.Font
        Get
            ' Builds a new 10-point font on every read; the setter discards its value, so the face
            ' and size cannot be changed from outside.
            Return New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        End Get
        Set(ByVal Value As System.Drawing.Font)
        End Set
    End Property

    Public Property ControlFont() As System.Drawing.Font
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Font)
        End Set
    End Property


    Public Sub RecalcLayout()
        Try
            ' Counts available items across all bands and is never reset per band. Only a
            ' separator that comes before every other available item is hidden by the bolFirst = 0
            ' rule.
            Dim bolFirst As Integer = 0
            ' Counts consecutive separators since the last non-separator, and also carries across
            ' band boundaries. A second or later separator in a run is hidden, so each run
            ' collapses to one visible separator.
            Dim SeparatorCount As Integer = 0
            ' Bands rebuilds Band wrappers from the panel's controls on each call. For example,
            ' items Sep, A, Sep, Sep, B, Sep in the first band hide the first Sep (nothing seen
            ' yet) and the fourth item (count 2). The tail loop then hides the last Sep.
            For Each bnd As Band In Bands
                If bnd.Items IsNot Nothing Then
                    Dim intCnt As Integer = 0
                    For Each item As System.Windows.Forms.ToolStripItem In bnd.Items()
                        ' Items already hidden are skipped. A separator hidden earlier no longer
                        ' counts toward a run, and this method never makes a separator visible
                        ' again.
                        If item.Available Then

                            Dim sep As ToolStripSeparator = TryCast(item, ToolStripSeparator)
                            If sep Is Nothing Then
                                SeparatorCount = 0
                            Else
                                SeparatorCount += 1
                                If bolFirst = 0 Then
                                    sep.Visible = False
                                Else
                                    If SeparatorCount > 1 Then
                                        sep.Visible = False
                                    End If
                                End If
                            End If

                            bolFirst += 1
                        End If
                        intCnt += 1
                    Next

                    '末尾の処理
                    For i As Integer = bnd.Items.Count - 1 To 0 Step -1
                        If bnd.Items.Item(i).Available Then
                            Dim sep As ToolStripSeparator = TryCast(bnd.Items.Item(i), ToolStripSeparator)
                            If sep Is Nothing Then
                                Exit For '無条件
                            Else
                                sep.Visible = False
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ' Any failure during the pass is shown to the user instead of being thrown to the
            ' caller.
            MessageBox.Show("ActiveBarLibrary RecalcLayout err" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub Attach()
    End Sub

    Public Sub Attach(strip As ToolStrip)
        Dim bnd As New Band
        bnd.ToolStrip = strip
        ' Registers the strip so that Bands_Tools and Bands_Tools_ToolStripDropDownButton can
        ' search its items.
        lstBands.Add(bnd)
    End Sub

    Public Sub Attach_ContextMenuStrip(strip As ContextMenuStrip, OwnerControl As ContainerControl)
        Dim bln登録済み As Boolean = False
        ' Duplicate check: if any registered band's Name equals the strip's name, the call adds
        ' nothing.
        For Each a In lstBands
            If a.Name = strip.Name Then
                bln登録済み = True
            End If
        Next
        If bln登録済み = False Then
            Dim bnd As New Band

            bnd.ContextMenuStrip = strip

            ' The owner control is set before registration, so every registered context menu
            ' carries its owner.
            bnd.ContextMenuStrip.contextMenuOwnerControl = OwnerControl
            lstBands.Add(bnd)
        End If
    End Sub


    Public Sub Detach()
    End Sub

    Public Function OnKeyDown(KeyCode As Short, Shift As Short) As Boolean
        ' Nothing converts to False for a Boolean, so both key handlers report False.
        Return Nothing
    End Function

    Public Function OnKeyUp(KeyCode As Short, Shift As Short) As Boolean
        Return False
    End Function
    'http://msdn.microsoft.com/ja-jp/library/7w2sh08f(v=vs.110).aspx
    Public Event ClickEvent As IActiveBarEvents_ClickEventHandler
    Public Event BandOpen As IActiveBarEvents_BandOpenEventHandler
    Public Event BandClose As IActiveBarEvents_BandCloseEventHandler
    Public Event BandMove As IActiveBarEvents_BandMoveEventHandler
    Public Event PreCustomizeMenu As IActiveBarEvents_PreCustomizeMenuEventHandler
    Public Event MouseEnterEvent As IActiveBarEvents_MouseEnterEventHandler
    Public Event MouseExit As IActiveBarEvents_MouseExitEventHandeler
    Public Event NewToolbar As IActiveBarEvents_NewToolbarHandeler
    Public Event Reset As IActiveBarEvents_ResetEventHandler


    Public ReadOnly Property Bands() As ICollection(Of Band)
        Get
            ' Returns only top-level strips, registered context menus and items that have
            ' drop-down children, because GetBands_Sub is called with False.
            Return GetBands(False)
        End Get
    End Property

    Public ReadOnly Property Bands(ByVal key As String) As Band
        Get
            ' Searches the fuller list that includes childless menu items and buttons. The first
            ' band whose Name matches the key wins.
            For Each item As Band In GetBands(True)
                If item.Name = key Then
                    Return item
                End If
            Next
            _myFilelog.Append("ActiveBar.Bands " &
                              ControlManager.getParentContainerControl(Me).Name & " に" & " " & key & "　が存在しません。", EventLogEntryType.Warning, 1)
            ' A missing key gives a new empty Band, not Nothing, after the warning is logged with
            ' the parent container's name.
            Return New Band
        End Get
    End Property

    Private Shadows Function GetBands(bln子無し含める As Boolean) As ICollection(Of Band)
        Dim local_lstBands As New List(Of Band)

        ' Each ToolStrip child becomes a band and its items are expanded. An abl_ContextMenuStrip
        ' child becomes a band owned by this panel's parent. Any other child type only shows a
        ' message.
        For Each tsobject In Controls
            If TypeOf tsobject Is ToolStrip Then
                'ToolStripはToolStripItemコレクションが色々
                Dim ts As ToolStrip = tsobject
                Dim bnd As New Band
                bnd.ToolStrip = ts

                local_lstBands.Add(bnd)

                GetBands_Sub(bln子無し含める, ts, local_lstBands)

            ElseIf TypeOf tsobject Is abl_ContextMenuStrip Then


                Dim bnd As New Band
                bnd.ContextMenuStrip = tsobject
                bnd.ContextMenuStrip.contextMenuOwnerControl = Me.Parent
                local_lstBands.Add(bnd)

            Else
                MessageBox.Show("ActiveBar.Bands" & vbNewLine &
                                 tsobject.name & " は対応していません。")
            End If
        Next

        ' Context menus registered through Attach_ContextMenuStrip are appended after the panel's
        ' own children, with their items expanded as well.
        For Each bnd As Band In lstBands
            If bnd.ContextMenuStrip IsNot Nothing Then
                Dim a1 As New Band
                a1.ContextMenuStrip = bnd.ContextMenuStrip
                local_lstBands.Add(a1)
                GetBands_Sub(bln子無し含める, bnd.ContextMenuStrip, local_lstBands)
            End If
        Next

        Return local_lstBands
    End Function

    ''' <summary>
    ''' Appends to the caller's list and always returns True. Separators and item types other than
    ''' the two abl_ types add no band.
    ''' </summary>
    Private Function GetBands_Sub(bln子無し含める As Boolean, ts As ToolStrip, ByRef local_lstBands As List(Of Band)) As Boolean

        For Each item As System.Windows.Forms.ToolStripItem In ts.Items
            If TypeOf item Is ToolStripSeparator Then
            ElseIf (TypeOf item Is abl_ToolStripMenuItem) Or (TypeOf item Is abl_ToolStripDropDownButton) Then

                ' With True, every abl_ menu item or drop-down button becomes a band. With False,
                ' only those with at least one drop-down item do.
                If bln子無し含める = True Then
                    Dim bnd As New Band
                    ' Items inside a context menu also record that menu on their band.
                    If TypeOf ts Is abl_ContextMenuStrip Then
                        bnd.ContextMenuStrip = ts
                    End If
                    bnd.ToolStripItem = item

                    local_lstBands.Add(bnd)
                Else
                    Dim mItems As ToolStripItemCollection = Nothing
                    If TypeOf item Is abl_ToolStripMenuItem Then
                        mItems = CType(item, abl_ToolStripMenuItem).DropDownItems
                    ElseIf TypeOf item Is abl_ToolStripDropDownButton Then
                        mItems = CType(item, abl_ToolStripDropDownButton).DropDownItems
                    End If

                    If mItems IsNot Nothing AndAlso mItems.Count > 0 Then
                        Dim bnd As New Band
                        If TypeOf ts Is abl_ContextMenuStrip Then
                            bnd.ContextMenuStrip = ts
                        End If
                        bnd.ToolStripItem = item

                        local_lstBands.Add(bnd)
                    End If

                End If

            End If
        Next

        Return True
    End Function

    Public ReadOnly Property Bands_Tools(ByVal key As String) As List(Of ToolStripMenuItem)
        Get
            Dim rtnList As New List(Of ToolStripMenuItem)
            ' Only tool strips added by Attach(strip) are searched. The first item whose name
            ' matches ends the search.
            For Each bnd In lstBands
                If bnd.ToolStrip IsNot Nothing Then
                    For Each tisd As System.Windows.Forms.ToolStripItem In bnd.ToolStrip.Items
                        If tisd.Name = key Then

                            ' The matched item must be a drop-down button whose drop-down is a
                            ' ContextMenuStrip holding abl_ToolStripMenuItem entries. Those
                            ' entries are returned in order.
                            For Each item As abl_ToolStripMenuItem In CType(CType(tisd, ToolStripDropDownButton).DropDown, ContextMenuStrip).Items
                                rtnList.Add(item)
                            Next
                            Return rtnList
                        End If
                    Next
                End If

            Next
            ' An empty list means no attached strip has an item with that name.
            Return rtnList
        End Get
    End Property

    Public ReadOnly Property Bands_Tools_ToolStripDropDownButton(ByVal key As String) As ToolStripDropDownButton
        Get
            For Each bnd In lstBands
                If bnd.ToolStrip IsNot Nothing Then
                    For Each tisd As System.Windows.Forms.ToolStripItem In bnd.ToolStrip.Items
                        ' Both the type and the name must match. Nothing is returned when no
                        ' attached strip has such a button.
                        If TypeOf tisd Is ToolStripDropDownButton AndAlso tisd.Name = key Then

                            Return tisd
                        End If
                    Next
                End If
            Next
            Return Nothing
        End Get
    End Property

    Public Property Tools(ByVal key As String) As ToolStripItem
        Get

        End Get
        Set(ByVal value As ToolStripItem)

        End Set
    End Property

End Class

Public Class Tools
    Implements System.Collections.IEnumerable

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator

    End Function

    Public Function Item(ByRef Index As Object) As ToolStripItem
        Return Nothing
    End Function
    Public Function Count() As Short
        Return 0
    End Function

    Public Function Add(ByVal ToolID As Integer, ByVal Name As String) As ToolStripItem
        Return Nothing
    End Function

    Public Sub Remove(ByRef Index As Object)

    End Sub
End Class

Public Class abl_ToolStripDropDownButton
    Inherits ToolStripDropDownButton


    Public Property Caption() As String
        Get
            Return Text
        End Get

        Set(ByVal Value As String)
            Text = Value
        End Set
    End Property

    Private Sub abl_ToolStripDropDownButton_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' A button with drop-down items opens its menu; only a button with none reports the click
        ' to the container.
        If Me.DropDownItems.Count < 1 Then
            ControlManager.getParentContainerControl(sender).ActiveBar_Click(sender, e)
        End If
    End Sub

    Private Sub abl_ToolStripDropDownButton_DropDownOpening(sender As abl_ToolStripDropDownButton, e As EventArgs) Handles MyBase.DropDownOpening
        ' Opening behaviour is delegated to shared code, so it stays the same for every drop-down
        ' button instance.
        ActiveBar_CommonMethod.DropDownOpening(sender)
    End Sub

End Class

Public Class abl_ToolStripButton
    Inherits ToolStripButton

    Public Property Caption() As String
        Get
            Return Text
        End Get

        Set(ByVal Value As String)
            Text = Value
        End Set
    End Property

    Private Sub abl_ToolStripButton_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' Every click is passed to the hosting container, with this button as the sender.
        ControlManager.getParentContainerControl(sender).ActiveBar_Click(sender, e)
    End Sub
End Class


End Namespace
