' Helpers for migrated WinForms screens, built around finding the nearest Form or UserControl that
' owns a control or tool strip item and calling public methods on it by name through reflection.
' The handler name is built from the second underscore-separated part of the control's Name, so
' "cmd_Save" with "Click" looks up "Save_Click" on the container that getParentContainerControl
' returns. Other members convert mouse and key events into short codes, walk control and tree-node
' hierarchies, find the focused control, map window messages to close reasons, and switch window
' redraw off and on. SuspendRedraw and ResumeRedraw are meant to be called as a pair on the same
' control. getActivebarItem_From_RibbonButton matches a ribbon item to a menu or tool strip item
' by name and records which parent holds it.
Option Explicit On
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports C1.Win.Ribbon

''' <summary>
''' Holds no fields, so the instance methods keep no state between calls and an instance is needed
''' only to reach them.
''' </summary>
Public Class ControlManager
  ''' <summary>
  ''' Key event in short codes: shortKey is the key code and shortShift is 1 for Shift, 2 for
  ''' Control and 0 otherwise, as set by conv_ControlShiftKey.
  ''' </summary>
  Public Structure stKeyEvent
    Public shortKey As Short
    Public shortShift As Short
  End Structure

  ''' <summary>
  ''' Mouse event in short codes: shortButton is 1 for Left, 2 for Right and 0 for any other value;
  ''' shortShift uses the same codes as stKeyEvent.
  ''' </summary>
  Public Structure stMouseEvent
    Public shortButton As Short
    Public shortShift As Short
  End Structure

    ''' <summary>
    ''' Walks up recursively until it reaches a UserControl or Form and returns that object. It
    ''' returns Nothing when the parent chain ends first or a needed owner is missing. A plain
    ''' ContextMenuStrip has no Parent, so items under one end in Nothing.
    ''' </summary>
    Friend Shared Function getParentContainerControl(sender As System.ComponentModel.Component) As Object
        Dim wParent As System.Windows.Forms.Control
        If TypeOf sender Is UserControl Or TypeOf sender Is Form Then
            Return sender
        End If

        ' Drop-down and split buttons go up through GetCurrentParent, while plain buttons go
        ' through Owner.
        If TypeOf sender Is ToolStripDropDownButton OrElse TypeOf sender Is ToolStripSplitButton Then
            Dim w As System.Windows.Forms.ToolStripItem = CType(sender, ToolStripItem)
            Return getParentContainerControl(w.GetCurrentParent())
        ElseIf TypeOf sender Is ToolStripButton Then
            Dim w As System.Windows.Forms.ToolStripButton = CType(sender, ToolStripButton)
            Return getParentContainerControl(w.Owner)
        ElseIf TypeOf sender Is System.Windows.Forms.ToolStripMenuItem Then
            Dim w As System.Windows.Forms.ToolStripMenuItem = CType(sender, ToolStripMenuItem)
            ' A submenu item climbs to its parent item first. Only a top-level item uses the strip
            ' that owns it.
            If w.OwnerItem Is Nothing Then
                If w.Owner Is Nothing Then
                    MessageBox.Show("FenleTra.Migration.Controls.ControlManager.getParentContainerControl 親が登録されていません。 w.Owner")
                    Return Nothing
                Else
                    Return getParentContainerControl(w.Owner)
                End If
            Else
                Return getParentContainerControl(w.OwnerItem)
            End If
        ElseIf TypeOf sender Is Controls.ActiveBarLibrary.abl_ContextMenuStrip Then
            Dim w As Controls.ActiveBarLibrary.abl_ContextMenuStrip = CType(sender, Controls.ActiveBarLibrary.abl_ContextMenuStrip)
            If w.contextMenuOwnerControl Is Nothing Then
                MessageBox.Show("FenleTra.Migration.Controls.ControlManager.getParentContainerControl 親が登録されていません。 w.contextMenuOwnerControl")
                Return Nothing
            Else
                Return getParentContainerControl(w.contextMenuOwnerControl)
            End If
        Else
            wParent = TryCast(sender, System.Windows.Forms.Control)
            If wParent Is Nothing Then
                MessageBox.Show("FenleTra.Migration.Controls.ControlManager.getParentContainerControl 想定されていない型です。")
                Return Nothing
            Else
                ' A spread grid with 元Form set returns that object directly and skips the Parent
                ' chain.
                If TypeOf wParent Is Controls.FPSpreadADO.fpSpread Then
                    Dim x As Controls.FPSpreadADO.fpSpread = CType(wParent, Controls.FPSpreadADO.fpSpread)
                    If x.元Form IsNot Nothing Then
                        Return x.元Form
                    End If

                End If
                If wParent.Parent Is Nothing Then
                    Return Nothing
                Else
                    Return getParentContainerControl(wParent.Parent)
                End If
            End If
        End If
    End Function

	''' <summary>
	''' Climbs Parent until a SplitContainer is found; a Nothing control (the top of the chain)
	''' gives Nothing.
	''' </summary>
	Public Shared Function getParentSplitContainer(sender As Control) As ContainerControl
		If TypeOf sender Is SplitContainer Then
			Return CType(sender, ContainerControl)
		Else
            Dim wControl As Control = sender
            If wControl Is Nothing Then
                Return Nothing
            Else
				Return getParentSplitContainer(wControl.Parent)
			End If
		End If
	End Function

  ''' <summary>
  ''' Example: "txt_Name_3" splits into {"txt","Name","3"} and gives 3. "btn_OK" has only two parts
  ''' and gives 0, and "a_b_x" fails to parse and also gives 0.
  ''' </summary>
  Public Shared Function GetControlIndex(controlName As String) As Integer

    Dim w() As String = Split(controlName, "_")
    Dim wValue As Integer
    If w.Length >= 3 Then
      If Integer.TryParse(w(2), wValue) Then
        Return wValue
      Else
        Return 0
      End If
    Else
      Return 0
    End If
  End Function

  ''' <summary>
  ''' Needs at least three parts, as GetControlIndex does. "txt_Name_3" gives "Name", but "cmd_Save"
  ''' gives "".
  ''' </summary>
  Public Shared Function GetControlTypeName(controlName As String) As String

    Dim w() As String = Split(controlName, "_")
    If w.Length >= 3 Then
      Return w(1)
    Else
      Return ""
    End If
  End Function

  ''' <summary>
  ''' GetMethod by name alone throws when the handler is overloaded. That exception, and any
  ''' exception from the handler (wrapped by Invoke), is shown in a message box and the result is
  ''' False.
  ''' </summary>
  Public Function 汎用メソッド呼び出し(senderControl As Control, Handles名 As String, methodParams() As Object) As Boolean
    Try
      Dim w() As String = Split(senderControl.Name, "_")
      ' Needs two parts only, so "cmd_Save" with Handles名 "Click" calls Save_Click. False means no
      ' separator, no container, or no such public method.
      If w.Length > 1 Then
        Dim wForm = getParentContainerControl(senderControl)
        If wForm IsNot Nothing Then
          Dim wType = wForm.GetType
          Dim wMethod = wType.GetMethod(w(1) & "_" & Handles名)
          If wMethod IsNot Nothing Then
            wMethod.Invoke(wForm, methodParams)
            Return True
          End If
        End If
      End If
    Catch ex As Exception
      MessageBox.Show(ex.ToString)
    End Try
    Return False
  End Function

  ''' <summary>
  ''' Does the same lookup as the overload above but picks the overload whose parameters match
  ''' ParamTypes exactly. Exceptions are written to the trace and then rethrown, not shown, so the
  ''' caller must handle them.
  ''' </summary>
  Public Function 汎用メソッド呼び出し(senderControl As Control, Handles名 As String, methodParams() As Object, ParamTypes() As Type) As Boolean

    Try
      Dim w() As String = Split(senderControl.Name, "_")
      If w.Length > 1 Then
        Dim wForm = ControlManager.getParentContainerControl(senderControl)
        If wForm IsNot Nothing Then
          Dim wType = wForm.GetType
          Dim wMethod = wType.GetMethod(w(1) & "_" & Handles名, ParamTypes)
          If wMethod IsNot Nothing Then
            wMethod.Invoke(wForm, methodParams)
            Return True
          End If
        End If
      End If
    Catch ex As Exception
      Trace.WriteLine(String.Format("[{0}]例外エラー：{1}", System.Reflection.MethodBase.GetCurrentMethod.Name, ex.ToString))
      Throw
    End Try
    Return False

  End Function

  ''' <summary>
  ''' Calls the form's handler of a VB6 event, (sender, e): the same lookup, picking the overload
  ''' that takes the types of sender and e. Nothing as sender is looked up as Object.
  ''' </summary>
  Public Function 汎用メソッド呼び出し(senderControl As Control, Handles名 As String, sender As Object, e As Object) As Boolean
    ' e must not be Nothing, because its runtime type, with sender's, chooses the overload.
    Dim senderType As Type = If(sender Is Nothing, GetType(Object), sender.GetType)
    Return 汎用メソッド呼び出し(senderControl, Handles名, New Object() {sender, e}, New Type() {senderType, e.GetType})
  End Function

  ''' <summary>
  ''' A name with at least three parts gives a method name built from its second part. Other
  ''' VB6ExComboBox controls map to "Combo_" plus the name, and anything else gives False.
  ''' </summary>
  Public Function クラス内メソッドの存在(親コントロール As Control, イベント発生コントロール As Control, メソッド名 As String) As Boolean
    Dim strメソッド名 As String
    Dim w() As String = Split(イベント発生コントロール.Name, "_")
    If w.Length > 2 Then
      strメソッド名 = w(1) & "_" & メソッド名
      Return クラス内メソッドの存在(親コントロール, strメソッド名)
    ElseIf TypeOf イベント発生コントロール Is VB6ExComboBox Then
      'コンボボックスの追加ボタンふくめて同一処理へ
      strメソッド名 = "Combo_" & メソッド名
      Return クラス内メソッドの存在(親コントロール, strメソッド名)
    Else
      Return False
    End If

  End Function

  ''' <summary>
  ''' Matches only public instance methods, inherited ones included, by exact case-sensitive name. A
  ''' Nothing control, or one without an owning Form or UserControl, gives False.
  ''' </summary>
  Public Function クラス内メソッドの存在(親コントロール As Control, メソッド名 As String) As Boolean

    If 親コントロール Is Nothing Then
      Return False
    End If
    Dim wForm = ControlManager.getParentContainerControl(親コントロール)
    If wForm Is Nothing Then
      Return False
    End If
    Dim wMembers As System.Reflection.MemberInfo() = wForm.GetType.GetMembers(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public)
    Dim wMember As System.Reflection.MemberInfo
    For Each wMember In wMembers
      If wMember.MemberType = System.Reflection.MemberTypes.Method Then
        If wMember.Name = メソッド名 Then
          Return True
        End If
      End If
    Next

    Return False

  End Function

  Public Shared Function conv_MouseEvent(e As System.Windows.Forms.MouseEventArgs) As stMouseEvent
    Dim wButton As Short = 0
    ' The match is on the whole flag value, so Middle, XButtons or two buttons pressed together
    ' all give 0.
    Select Case e.Button
      Case System.Windows.Forms.MouseButtons.Left
        wButton = 1
      Case System.Windows.Forms.MouseButtons.Right
        wButton = 2
    End Select
    Dim wEvent As stMouseEvent
    wEvent.shortButton = wButton
    wEvent.shortShift = conv_ControlShiftKey()
    Return wEvent
  End Function

  Public Shared Function conv_KeyEvent(e As System.Windows.Forms.KeyEventArgs) As stKeyEvent
    Dim wEvent As stKeyEvent
    ' KeyValue is the key code without modifier bits; modifiers are read separately below.
    wEvent.shortKey = CShort(e.KeyValue)
    wEvent.shortShift = conv_ControlShiftKey()
    Return wEvent
  End Function

  ''' <summary>
  ''' Reads the current modifier state, not the event's own state. Shift is tested first, so Shift
  ''' plus Control together gives 1.
  ''' </summary>
  Private Shared Function conv_ControlShiftKey() As Short
    If (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
      Return 1
    ElseIf (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
      Return 2
    Else
      Return 0
    End If
  End Function

  ''' <summary>
  ''' Returns -1 if a control named controlName is found anywhere below panel, otherwise 0. A
  ''' SplitContainer's own name is never compared: only the contents of Panel1 and Panel2 are
  ''' searched.
  ''' </summary>
  Public Shared Function IsChild(panel As Control, controlName As String) As Integer
    Dim wTarget As Control
    For Each wTarget In panel.Controls
      If TypeOf wTarget Is SplitContainer Then
        Dim wSplit As SplitContainer = CType(wTarget, SplitContainer)
        Dim w = IsChild(wSplit.Panel1, controlName)
        If w < 0 Then
          Return w
        End If
        w = IsChild(wSplit.Panel2, controlName)
        ' A 0 from Panel2 moves on to the next sibling rather than returning, so the search covers
        ' the rest of the collection.
        If 0 <= w Then
          Continue For
        Else
          Return w
        End If
      Else
        If wTarget.Name = controlName Then
          Return -1
        End If
        If 0 < wTarget.Controls.Count Then
          Dim w = IsChild(wTarget, controlName)
          If w < 0 Then
            Return w
          End If
        End If
      End If
    Next
    Return 0
  End Function

  ''' <summary>
  ''' Checks only the direct members of the collection and returns the first checked RadioButton, or
  ''' Nothing.
  ''' </summary>
  Public Shared Function GetChecked_RadioButton(container As Control.ControlCollection) As RadioButton
    Dim c As Control
    For Each c In container
      Dim w As RadioButton
      w = TryCast(c, RadioButton)
      If w IsNot Nothing Then
        If w.Checked Then
          Return w
        End If
      End If
    Next c
    Return Nothing

  End Function

  ''' <summary>
  ''' コントロールに含まれるコントロールの一覧を返す
  ''' </summary>
  Public Shared Function GetAllControls(parentControl As System.Windows.Forms.Control) As System.Windows.Forms.Control()
    ' Depth-first, with each parent listed before its descendants. Any exception discards the
    ' partial list and gives an empty array.
    Try
      Dim wList As New System.Collections.ArrayList
      Dim control As System.Windows.Forms.Control
      For Each control In parentControl.Controls
        ' Up-down controls are listed but not entered, so their built-in child parts stay out of
        ' the result.
        If TypeOf control Is System.Windows.Forms.UpDownBase Then
          wList.Add(control)
        Else
          wList.Add(control)
          wList.AddRange(ControlManager.GetAllControls(control))
        End If
      Next

      Return DirectCast(wList.ToArray(GetType(Control)), System.Windows.Forms.Control())
    Catch ex As Exception
      Return New System.Windows.Forms.Control() {}
    End Try

  End Function

  ''' <summary>
  ''' Pre-order depth-first: each node comes before its children, and siblings keep their collection
  ''' order.
  ''' </summary>
  Public Shared Function GetAllNodes(Nodes As TreeNodeCollection) As List(Of TreeNode)
    Dim wOutList As New List(Of TreeNode)
    Dim wNode As TreeNode
    For Each wNode In Nodes
      wOutList.Add(wNode)
      If 0 < wNode.GetNodeCount(False) Then
        wOutList.AddRange(GetAllNodes(wNode.Nodes))
      End If
    Next
    Return wOutList
  End Function
  ''' <summary>
  ''' フォーカスを持っているコントロールを返す
  ''' </summary>
  Public Shared Function GetRealActiveControl(parentControl As System.Windows.Forms.Control) As System.Windows.Forms.Control

    Dim wControl As System.Windows.Forms.Control
    Dim targetControl As Control
    For Each targetControl In parentControl.Controls
      ' Inside a ContainerControl, each child is first narrowed to its innermost ActiveControl,
      ' and that control's focus state is tested.
      If TypeOf parentControl Is ContainerControl Then
        wControl = ControlManager.GetRealActiveControl_sub(targetControl)
      Else
        wControl = targetControl
      End If
      If wControl.Focused Then
        Return wControl
      Else
        ' When focus lies deeper, the search recurses into that branch. If nothing is found there,
        ' it goes on with the next sibling and finally returns Nothing.
        If wControl.ContainsFocus Then
          Dim ntControl As Control = ControlManager.GetRealActiveControl(wControl)
          If ntControl IsNot Nothing Then
            Return ntControl
          End If
        End If

      End If

    Next

    Return Nothing

  End Function
  ''' <summary>
  ''' Follows the ActiveControl chain through nested containers. A container with no ActiveControl,
  ''' or a non-container, is returned itself.
  ''' </summary>
  Private Shared Function GetRealActiveControl_sub(parentControl As System.Windows.Forms.Control) As System.Windows.Forms.Control
    If TypeOf parentControl Is ContainerControl Then
      Dim wCC As System.Windows.Forms.Control = DirectCast(parentControl, ContainerControl).ActiveControl
      If wCC Is Nothing Then
        Return parentControl
      Else
        If TypeOf wCC Is ContainerControl Then
          Return ControlManager.GetRealActiveControl_sub(DirectCast(wCC, ContainerControl))
        Else
          Return wCC
        End If
      End If
    Else
      Return parentControl
    End If
  End Function
  ''' <summary>
  ''' 終了モード取得
  ''' </summary>
  Public Shared Function getCloseReason(m As System.Windows.Forms.Message, beforeUnloadMode As System.Windows.Forms.CloseReason, ByRef blngetUnloadMode As Boolean) As System.Windows.Forms.CloseReason

    ' Sets blngetUnloadMode to True only when it recognizes a close; otherwise the flag is left as
    ' the caller passed it.
    Select Case m.Msg
      Case &H16
        Console.WriteLine("WM_ENDSESSION")
        blngetUnloadMode = True
        Return System.Windows.Forms.CloseReason.WindowsShutDown

      Case &H112
        ' The low four bits of WParam are masked off first. For example, &HF061 And &HFFF0 gives
        ' &HF060, which is UserClosing.
        If (m.WParam.ToInt64() And &HFFF0) = &HF060 Then
          blngetUnloadMode = True
          Return System.Windows.Forms.CloseReason.UserClosing
        End If
        ' This message with any other command returns None rather than beforeUnloadMode.
        Return System.Windows.Forms.CloseReason.None
      Case &H10
        blngetUnloadMode = True
        Return System.Windows.Forms.CloseReason.FormOwnerClosing

      Case Else

    End Select
    ' Any other message keeps the reason the caller already had.
    Return beforeUnloadMode

  End Function

  ''' <summary>
  ''' Searches values with IndexOfValue, so T's default equality decides the match. Returns the key
  ''' stored at the found index, or -1 when the value is absent.
  ''' </summary>
  Public Shared Function GetKeyFromSortedList(Of T)(lstControl As SortedList(Of Integer, T), searchControl As T) As Integer

    If lstControl Is Nothing Then
      Throw New System.ArgumentNullException("FenleTra.Migration.Controls.ControlManager" & vbCrLf & "コントロールのリストがインスタンスされていません。")
    End If

    If searchControl Is Nothing Then
      Throw New System.ArgumentNullException("FenleTra.Migration.Controls.ControlManager" & vbCrLf & "対象のコントロールが指定されていません。")
    End If

    ' An empty list is rejected with an exception here instead of returning -1.
    If lstControl.Count = 0 Then
      Throw New System.ArgumentNullException("FenleTra.Migration.Controls.ControlManager" & vbCrLf & "対象のコントロールはコントロールのリストに含まれていません。")
    End If
    Try
      Dim wIndex As Integer = lstControl.IndexOfValue(searchControl)

      If wIndex < 0 Then
        Return wIndex
      Else
        Return lstControl.Keys(wIndex)
      End If

    Catch ex As Exception
      Throw
    End Try

  End Function
  Private Const WM_SETREDRAW As Integer = &HB
  <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SendMessage")>
  Public Shared Function SendMessage(ByVal hWnd As System.Runtime.InteropServices.HandleRef, ByVal msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
  End Function

  '再描画中断
  Public Sub SuspendRedraw(ByVal control As Control)

    ' Skips the call when the control has no handle yet, or when it has no owning form or that
    ' form is hidden.
    If control.IsHandleCreated = False Then
      Exit Sub
    End If

    Dim wForm As System.Windows.Forms.Form
    If TypeOf control Is System.Windows.Forms.Form Then
      wForm = DirectCast(control, System.Windows.Forms.Form)
    Else
      wForm = control.FindForm
    End If
    If wForm IsNot Nothing Then
      If wForm.Visible = False Then
        Exit Sub
      End If
    Else
      Exit Sub
    End If

		' Sent straight to DefWndProc with wParam 0, which turns drawing off for this window until
		' ResumeRedraw sends wParam 1.
		Dim msgSuspend As System.Windows.Forms.Message = System.Windows.Forms.Message.Create(control.Handle, WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero)
		System.Windows.Forms.NativeWindow.FromHandle(control.Handle).DefWndProc(msgSuspend)

    If TypeOf control Is Controls.FPSpreadADO.fpSpread Then
      DirectCast(control, Controls.FPSpreadADO.fpSpread).SuspendLayout()
		End If
		' A ToolStripPanel's child strips are switched off one by one, by recursion through each
		' child.
		If TypeOf control Is ToolStripPanel Then
			For Each c As Object In control.Controls
				SuspendRedraw(c)
			Next
		End If
  End Sub

  '再描画再開
  Public Sub ResumeRedraw(ByVal control As Control)

    ' Runs the same handle and visible-form checks as SuspendRedraw before turning drawing back
    ' on.
    If control.IsHandleCreated Then

      Dim wForm As System.Windows.Forms.Form
      If TypeOf control Is System.Windows.Forms.Form Then
        wForm = DirectCast(control, System.Windows.Forms.Form)
      Else
        wForm = control.FindForm
      End If
      If wForm IsNot Nothing Then
        If wForm.Visible = False Then
          Exit Sub
        End If
      Else
        Exit Sub
      End If
      Dim msgResume As System.Windows.Forms.Message = System.Windows.Forms.Message.Create(control.Handle, WM_SETREDRAW, New IntPtr(1), IntPtr.Zero)
      System.Windows.Forms.NativeWindow.FromHandle(control.Handle).DefWndProc(msgResume)

      ' Turning redraw back on does not repaint what was skipped, so the control and its children are invalidated.
      control.Invalidate(True)
      ' Pairs with the SuspendLayout that SuspendRedraw applied to the spread grid;
      ' ResumeLayout(True) also runs the pending layout.
      If TypeOf control Is Controls.FPSpreadADO.fpSpread Then
        DirectCast(control, Controls.FPSpreadADO.fpSpread).ResumeLayout(True)
      End If
      If TypeOf control Is ToolStripPanel Then
        For Each c As Object In control.Controls
          ResumeRedraw(c)
        Next
      End If
    End If

  End Sub
  ''' <param name="dicRibbon_Activebar親対応">
  ''' キー：対象名
  ''' 値：親コントロール名
  ''' </param>
  Public Function getActivebarItem_From_RibbonButton(ActiveBar As ToolStripPanel, cCollection As System.ComponentModel.ComponentCollection, rb As RibbonIconItem, dicRibbon_Activebar親対応 As Dictionary(Of String, String)) As ToolStripItem
    ' Example: a ribbon item named "Save_RibbonButton" is searched for as "Save".
    Dim Key As String = Replace(rb.Name, "_RibbonButton", "")
    For Each w1 As Control In ActiveBar.Controls
      ' Type tests use exact types, so subclasses of MenuStrip, ToolStrip and the item types are
      ' not searched.
      If w1.GetType Is GetType(MenuStrip) Then
        Dim ms As MenuStrip = CType(w1, MenuStrip)
        For Each w As Object In ms.Items
          ' The items are typed Object, so Name and DropDownItems are resolved at run time.
          If w.Name = Key Then
            ' Dictionary.Add throws on a key that is already present, so each key can be recorded
            ' only once per dictionary. The value is the name of the strip or item holding the
            ' match.
            dicRibbon_Activebar親対応.Add(Key, ms.Name)
            Return w
          End If
          If w.GetType Is GetType(ToolStripMenuItem) Then
            ' Searches menu items at most three levels deep: top item, its drop-down items, and
            ' their drop-down items.
            For Each ww As Object In w.DropDownItems
              If ww.GetType Is GetType(ToolStripMenuItem) Then

                Dim ctlm = DirectCast(ww, System.Windows.Forms.ToolStripMenuItem)
                If ctlm.Name = Key Then
                  dicRibbon_Activebar親対応.Add(Key, w.Name)
                  Return ctlm
                Else
                  If ctlm.DropDownItems.Count > 0 Then
                    For Each c1 As ToolStripItem In ctlm.DropDownItems
                      If c1.Name = Key Then
                        dicRibbon_Activebar親対応.Add(Key, ctlm.Name)
                        Return c1
                      End If
                    Next
                  End If
                End If
              End If
            Next

          End If

        Next
      End If

      ' Tool strips are searched only through ToolStripButton and ToolStripSplitButton items; a
      ' split button's drop-down is searched the same way as a menu.
      If w1.GetType Is GetType(ToolStrip) Then
        Dim ts As ToolStrip = DirectCast(w1, ToolStrip)
        for each w as object in ts.Items
          if w.GetType Is GetType(ToolStripButton) then
            dim ctl As ToolStripButton = DirectCast(w, ToolStripButton)
            If ctl.Name = Key Then
              dicRibbon_Activebar親対応.Add(Key, ts.Name)
              return ctl
            End If
          Elseif w.GetType Is GetType(ToolStripSplitButton) Then
            dim ctl As System.Windows.Forms.ToolStripSplitButton = DirectCast(w, System.Windows.Forms.ToolStripSplitButton)
            If ctl.Name = Key Then
              dicRibbon_Activebar親対応.Add(Key, ts.Name)
              return ctl
            End if
						For each ww as object in w.DropDownItems
							if ww.GetType Is GetType(ToolStripMenuItem) then
								dim ctlm As System.Windows.Forms.ToolStripMenuItem = DirectCast(ww, System.Windows.Forms.ToolStripMenuItem)
								If ctlm.Name = Key Then
									dicRibbon_Activebar親対応.Add(Key, w.Name)
									return ctlm
								Else
									If ctlm.DropDownItems.Count > 0 Then
										For each c1 as ToolStripItem In ctlm.DropDownItems
											If c1.Name = Key Then
												dicRibbon_Activebar親対応.Add(Key, ctlm.Name)
												return c1
											End If
										Next
									End If
								End if
							End if
						Next
          End if
        Next
			End If
    Next

    ' Context menus come from the component collection, not from ActiveBar, and are searched only
    ' after every strip in ActiveBar. Two levels deep are searched.
    For Each w1 As Object In cCollection
      If w1.GetType Is GetType(ContextMenuStrip) Then
        Dim ms As ContextMenuStrip = CType(w1, ContextMenuStrip)
        For Each w As Object In ms.Items
          If w.GetType Is GetType(ToolStripMenuItem) Then

            Dim ctlm = DirectCast(w, System.Windows.Forms.ToolStripMenuItem)
            If ctlm.Name = Key Then
              dicRibbon_Activebar親対応.Add(Key, ms.Name)
              Return ctlm
            Else
              For Each c1 As ToolStripItem In ctlm.DropDownItems
                If c1.Name = Key Then
                  dicRibbon_Activebar親対応.Add(Key, ctlm.Name)
                  Return c1
                End If
              Next
            End If
          End If

        Next

      End If
    Next

    ' Nothing means no match, and the dictionary is left unchanged.
    Return Nothing
  End Function
End Class
