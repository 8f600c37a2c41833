' Keeps an in-memory list of ControlPropertyConfig entries and moves it between WPF controls and
' XML stores opened through SkXmlSerializer. Each entry is keyed by form name, mode, control name
' and property name. Capture runs GetEnumControlPropertyConfig, then ConfigAdd or ConfigUpdate,
' then Save or SaveAfterLoad; it reads current values from windows, controls, DataGrid and
' GcSpreadGrid columns, grid splitters and row or column definitions. Restore runs Load, which
' tries the user store before the OptionName default stores, then WindowPropertySet and
' AllControlPropertySet or ControlPropertySet. These walk the element tree and hand each matching
' entry to a setter chosen by its lowercase ControlTypeName. User-control content is keyed by form
' name plus "_[UserControl]_" plus the control's name, and the list must be loaded or initialized
' before any clear, set or apply call.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Xml
Imports System.Xml.Serialization
Imports fenleTra.Common.Xml

Imports ZalneMex

''' <summary>
''' Holds no state besides configsorce; every lookup is a linear LINQ scan of that list filtered on
''' FormName and Mode, so one instance can serve many forms at once.
''' </summary>
Public Class ControlConfigManager

  ''' <summary>
  ''' The shared entry list used by every method. Load, Initialize and the ConfigAdd/ConfigUpdate
  ''' overloads create it when it is Nothing; the ConfigClear overloads, SetConfigDataValue and the
  ''' lookups assume it is already set.
  ''' </summary>
  Public Property configsorce As List(Of ControlPropertyConfig)

  ''' <summary>指定されたFormName・Modeの全てのコンフィグ設定を削除します</summary>
  Public Sub ConfigClear(ByVal FormName As String, ByVal FormMode As String, ByVal SonotaMode As Boolean)
    ' Removes entries whose FormName equals FormName or starts with FormName & "_[UserControl]_",
    ' with the same Mode and an IsSonota equal to SonotaMode. Example: FormName "Main" removes
    ' "Main" and "Main_[UserControl]_Uc1" entries but not "MainSub", because the prefix includes
    ' the separator.
    configsorce.RemoveAll(Function(a) (a.FormName = FormName OrElse a.FormName.StartsWith(FormName & "_[UserControl]_")) AndAlso _
                                          a.Mode = FormMode AndAlso a.IsSonota = SonotaMode)
  End Sub

  ''' <summary>指定されたFormName・Modeの全てのコンフィグ設定を削除します</summary>
  Public Sub ConfigClear(ByVal FormName As String, ByVal FormMode As String)
    ' Same form and user-control matching as the overload above, but entries go whatever their
    ' IsSonota value, so values stored through SetConfigDataValue for this form and mode are
    ' removed too.
    configsorce.RemoveAll(Function(a) (a.FormName = FormName OrElse a.FormName.StartsWith(FormName & "_[UserControl]_")) AndAlso a.Mode = FormMode)
  End Sub

  ''' <summary>指定されたFormName・コントロールの全てのコンフィグ設定を削除します</summary>
  Public Sub ConfigClear_Control(ByVal FormName As String, ByVal FormMode As String, ByVal objControl As Object)
    Dim ControlName As String
    ' A Nothing control throws ArgumentNullException before the list is touched.
    If objControl Is Nothing Then
      Throw New ArgumentNullException("引数objControlがNullです。")
    Else
      ' GetControlName gives the column name for a DataGridColumn, the window Name (or FormName
      ' when blank) for a Window, and the late-bound Name for anything else.
      ControlName = GetControlName(FormName, objControl)
    End If

    ' This first removal matches FormName exactly, so the control's entries under a user-control
    ' form name stay unless the caller passes the prefixed name, as the user-control ConfigUpdate
    ' does. For a DataGrid or GcSpreadGrid this also removes the grid's own sort and frozen-column
    ' entries, which are stored under the grid's name.
    configsorce.RemoveAll(Function(a) a.FormName = FormName AndAlso a.Mode = FormMode AndAlso a.ControlName = ControlName)

    ' Grids also own per-column entries stored under other names, which a second pass removes.
    Select Case True
      Case TypeOf objControl Is DataGrid
        For Each clm In CType(objControl, DataGrid).Columns
          ' ControlName is reassigned for each column; RemoveAll runs its predicate at once, so
          ' each pass uses that column's name. Columns whose name comes back empty are skipped.
          ControlName = DataGridColumnUI.GetColumnName(clm)
          If Not String.IsNullOrEmpty(ControlName) Then
            configsorce.RemoveAll(Function(a) (a.FormName = FormName OrElse a.FormName.StartsWith(FormName & "_[UserControl]_")) _
                                                AndAlso a.Mode = FormMode AndAlso a.ControlName = ControlName)
          End If
        Next
      Case TypeOf objControl Is GrapeCity.Windows.SpreadGrid.GcSpreadGrid
        ' ControlName still holds the grid's name here, so this removes every
        ' "<grid>_[Column]_<column>" entry written by GetEnumControlPropertyConfig_GcSpreadColumn,
        ' for this form and its user-control forms.
        configsorce.RemoveAll(Function(a) (a.FormName = FormName OrElse a.FormName.StartsWith(FormName & "_[UserControl]_")) _
                                                AndAlso a.Mode = FormMode AndAlso a.ControlName.StartsWith(ControlName & "_[Column]_"))

    End Select
  End Sub

  ''' <summary>全てのコンフィグ設定を削除します</summary>
  Public Sub ConfigAllClear()
    ' Empties the list without touching any store; nothing is persisted until Save or
    ' SaveAfterLoad.
    configsorce.Clear()
  End Sub

  ''' <summary>該当するControlの名前を取得します</summary>
  ''' <param name="objControl">名前を取得するControl</param>
  Private Function GetControlName(ByVal FormName As String, ByVal objControl As Object) As String
    ' The name returned must equal the ControlName written by GetEnumControlPropertyConfigSub,
    ' since ConfigClear_Control removes by exact name. The Case Else call is late bound, so an
    ' object without a Name member raises MissingMemberException at run time.
    Select Case True
      Case TypeOf objControl Is DataGridColumn
        Return DataGridColumnUI.GetColumnName(objControl)
      Case TypeOf objControl Is Window
        Dim strControlName As String = CType(objControl, Window).Name
        If String.IsNullOrEmpty(strControlName) Then
          Return FormName
        Else
          Return strControlName
        End If
      Case Else
        Return objControl.Name
    End Select
  End Function


  ''' <summary>学習データを作成します。既存のデータが存在する場合でも強制的に上書きします。</summary>
  ''' <param name="value">学習する値</param>
  Public Sub SetConfigDataValue(ByVal FormName As String, ByVal FormMode As String, ByVal Kubun As String, _
                                ByVal ValueName As String, ByVal value As Object)
    ' Entries are keyed by form, mode, ControlName (Kubun) and ControlPropertyName (ValueName);
    ' only those flagged IsSonota count below, so a control-property entry with the same key is
    ' never overwritten here.
    Dim lst = (From a In configsorce
              Where a.FormName = FormName AndAlso
                    a.Mode = FormMode AndAlso
                    a.ControlName = Kubun AndAlso
                    a.ControlPropertyName = ValueName)

    Dim linq = lst.Where(Function(a) a.IsSonota).ToArray
    Dim cfg As ControlPropertyConfig
    ' No IsSonota entry yet, so a new one is appended. value must not be Nothing, because
    ' value.GetType is called for ValueTypeName and would throw NullReferenceException.
    If linq.Count = 0 Then

      '存在しないので作成します
      cfg = New ControlPropertyConfig
      cfg.FormName = FormName
      cfg.Mode = FormMode
      cfg.ControlName = Kubun
      cfg.ControlPropertyName = ValueName
      cfg.SetteiValue = CType(value, String)
      cfg.ValueTypeName = value.GetType.Name
      cfg.IsSonota = True

      configsorce.Add(cfg)

      Exit Sub
    End If

    '存在するので上書きします
    cfg = linq(0)
    cfg.SetteiValue = CType(value, String)
    cfg.ValueTypeName = value.GetType.Name
  End Sub

  ''' <summary>学習データを取得し、指定されたインスタンスにメソッドChangeTypeを使用して
  ''' 型を合わせた値を返します。</summary>
  ''' <returns>存在しない場合はNothingを返します</returns>
  Public Function GetConfigDataValue(ByVal FormName As String, ByVal FormMode As String, ByVal Kubun As String, _
                                ByVal ValueName As String, ByVal value As Object) As Object
    Dim lst = (From a In configsorce
              Where a.FormName = FormName AndAlso
                    a.Mode = FormMode AndAlso
                    a.ControlName = Kubun AndAlso
                    a.ControlPropertyName = ValueName)

    ' Repeats the key conditions and adds IsSonota, so only values written by SetConfigDataValue
    ' are returned.
    Dim linq = From a In lst
                Where a.IsSonota AndAlso
                      a.FormName = FormName AndAlso
                      a.Mode = FormMode AndAlso
                      a.ControlName = Kubun AndAlso
                      a.ControlPropertyName = ValueName

    ' Exactly one match is required: zero or several matching entries both return Nothing, so a
    ' missing value and a duplicated key look the same to the caller. For one match, GetValue
    ' receives the caller's value argument.
    Select Case linq.Count
      Case 0
        'ない
        Return Nothing
      Case 1
        Return linq(0).GetValue(value)
      Case Else
        Return Nothing
    End Select
  End Function

#Region "初期化"

  ''' <summary>初期化し設定をXMLから読み込みます</summary>
  Public Sub Load(ByVal FormName As String, ByVal FormMode As String, ByVal GakusyuFolderPath As String, ByVal OptionName As String)

    Dim collcfg As IEnumerable(Of ControlPropertyConfig)
    ' Reads the "_ﾕｰｻﾞｰ" store in the folder; any exception while loading is swallowed and treated
    ' as an empty store, which leads to the defaults below.
    Dim xmlser = New SkXmlSerializer("PropertyGakusyu", GakusyuFolderPath, "_ﾕｰｻﾞｰ")

    Try
      collcfg = xmlser.Load(Of ControlPropertyConfig)()
    Catch ex As Exception
      '読込み失敗
      collcfg = {}
    End Try

    ' A blank FormName skips this filter and keeps every form; otherwise the form itself and its
    ' user-control forms are kept.
    If Not String.IsNullOrWhiteSpace(FormName) Then
      collcfg = From cfg As ControlPropertyConfig In collcfg Where cfg.FormName = FormName OrElse cfg.FormName.StartsWith(FormName & "_[UserControl]_")
    End If
    ' Only Nothing skips the mode filter here; an empty string keeps just entries whose Mode is
    ' empty. The two-argument Load passes "" and Nothing, so it keeps the whole store.
    If FormMode IsNot Nothing Then
      collcfg = From cfg As ControlPropertyConfig In collcfg Where cfg.Mode = FormMode
    End If

    ' collcfg is a deferred query, so Count and ToList each run the filters over the loaded data.
    ' Any remaining user entry wins; defaults are read only when the user store has nothing for
    ' this form and mode.
    If collcfg.Count > 0 Then
      configsorce = collcfg.ToList

    Else
      ' Exceptions from GetDefaultConfig are not caught here and reach the caller. When the
      ' defaults are empty too, configsorce keeps whatever list it already held.
      collcfg = GetDefaultConfig(FormName, FormMode, GakusyuFolderPath, OptionName)
      If collcfg.Count > 0 Then
        configsorce = collcfg.ToList
      End If
    End If

    ' Guarantees a non-Nothing list after Load so the other methods can use it directly.
    If configsorce Is Nothing Then
      configsorce = New List(Of ControlPropertyConfig)
    End If
  End Sub

  Public Function GetDefaultConfig(ByVal FormName As String, ByVal FormMode As String, ByVal GakusyuFolderPath As String, ByVal OptionName As String) As IEnumerable(Of ControlPropertyConfig)
    ' Looks first in the OptionName & "_代理店" store, filtered by form the same way as the user
    ' store.
    Dim xmlser As New SkXmlSerializer("PropertyGakusyu", GakusyuFolderPath, OptionName & "_代理店")
    Dim collcfg As IEnumerable(Of ControlPropertyConfig) = xmlser.Load(Of ControlPropertyConfig)
    If Not String.IsNullOrWhiteSpace(FormName) Then
      collcfg = From cfg As ControlPropertyConfig In collcfg Where cfg.FormName = FormName OrElse cfg.FormName.StartsWith(FormName & "_[UserControl]_")
    End If
    ' Unlike Load, an empty or whitespace FormMode skips the mode filter here.
    If Not String.IsNullOrWhiteSpace(FormMode) Then
      collcfg = From cfg As ControlPropertyConfig In collcfg Where cfg.Mode = FormMode
    End If
    ' Only when that store has nothing left after filtering is the OptionName & "_ｼｽﾃﾑ初期" store
    ' read. Its FormName filter is an exact match, so user-control forms of FormName are not taken
    ' from this store.
    If collcfg.Count <= 0 Then
      '代理店データが存在しない場合、システムデータで初期化する場合
      xmlser = New SkXmlSerializer("PropertyGakusyu", GakusyuFolderPath, OptionName & "_ｼｽﾃﾑ初期")
      collcfg = xmlser.Load(Of ControlPropertyConfig)
      If Not String.IsNullOrWhiteSpace(FormName) Then
        collcfg = From cfg As ControlPropertyConfig In collcfg Where cfg.FormName = FormName
      End If
      If Not String.IsNullOrWhiteSpace(FormMode) Then
        collcfg = From cfg As ControlPropertyConfig In collcfg Where cfg.Mode = FormMode
      End If

    End If
    ' Returns a deferred query, which the caller's Count and ToList re-run; load exceptions from
    ' either store are not caught here.
    Return collcfg
  End Function
  Public Sub Load(ByVal GakusyuFolderPath As String, ByVal OptionName As String)
    ' Blank FormName and Nothing FormMode disable both filters, so every form in the user store,
    ' or in the defaults, is kept.
    Load("", Nothing, GakusyuFolderPath, OptionName)
  End Sub

#End Region

  ''' <summary>指定されたエレメントの子コントロールのプロパティを設定します。</summary>
  ''' <param name="rootelement">子コントロールを探す親エレメント</param>
  Public Sub UIElementPropertySet(ByVal FormName As String, ByVal FormMode As String, ByRef rootelement As UIElement)
    ' Walks logical children, which may include non-element content such as strings; those match
    ' no case and are skipped. Entries are applied only to children of a Grid or Panel and to
    ' DataGrid columns and sorts, through PropertySet, PanelPropertySet and DataGridPropertySet;
    ' other FrameworkElements are only descended into.
    Dim objcon As UIElement
    For Each obj In LogicalTreeHelper.GetChildren(rootelement)
      Select Case True
        ' Grid is tested before Panel because Grid derives from Panel; swapping them would send
        ' grids to PanelPropertySet instead.
        Case TypeOf obj Is Grid
          objcon = obj
          PropertySet(FormName, FormMode, objcon)
        Case TypeOf obj Is DataGrid
          objcon = obj
          DataGridPropertySet(FormName, FormMode, objcon)
          obj = objcon
        Case TypeOf obj Is Panel
          objcon = obj
          PanelPropertySet(FormName, FormMode, objcon)
          obj = objcon
        Case TypeOf obj Is TabControl
          objcon = obj
          TabControlPropertySet(FormName, FormMode, objcon)
          obj = objcon
        Case TypeOf obj Is FrameworkElement
          objcon = obj
          UIElementPropertySet(FormName, FormMode, objcon)
          obj = objcon
      End Select
    Next
  End Sub

  ''' <summary>指定されたエレメントの子コントロールを走査し、TabItemの子エレメントからプロパティを設定します。</summary>
  ''' <param name="tabroot">子タブアイテムを探す基点になるタブコントロール</param>
  Public Sub TabControlPropertySet(ByVal FormName As String, ByVal FormMode As String, ByRef tabroot As TabControl)
    If tabroot.HasItems Then

      ' Every item is cast to TabItem by the For Each, so items that are not TabItem objects throw
      ' InvalidCastException; each tab is then walked like any other element.
      For Each tabitem As TabItem In CType(tabroot.Items, IEnumerable)

        Dim objcon As UIElement = tabitem
        UIElementPropertySet(FormName, FormMode, objcon)
        tabitem = objcon

      Next
    End If
  End Sub

  ''' <summary>指定されたエレメントの子コントロールを走査し、プロパティを設定します。従来のGrid内をのぞき込みます</summary>
  ''' <param name="gridroot">子コントロールを探す基点になるグリッドコントロール</param>
  Public Sub PanelPropertySet(ByVal FormName As String, ByVal FormMode As String, ByRef gridroot As Panel)

    Dim objcon As UIElement
    ' Each child's own entries are applied by name before descending, matching FormName and Mode
    ' exactly; children without a Name are not looked up.
    For Each objcon In gridroot.Children
      Dim ControlName As String = objcon.GetValue(FrameworkElement.NameProperty)
      Dim ControlTypeName As String = objcon.GetType.Name
      If ControlName.Length > 0 Then
        For Each pcfg As ControlPropertyConfig In (From a In configsorce Where a.FormName = FormName AndAlso a.Mode = FormMode).Where(Function(a) a.ControlName = ControlName)
          ControlPropertySet(objcon, pcfg)
        Next
      End If

      ' Only Grid, DataGrid and Panel children are descended into; a TabControl or UserControl
      ' inside a Panel gets its own entries here, but its content is not walked from this method.
      Select Case True
        Case TypeOf objcon Is Grid
          PropertySet(FormName, FormMode, objcon)
        Case TypeOf objcon Is DataGrid
          DataGridPropertySet(FormName, FormMode, objcon)
        Case TypeOf objcon Is Panel
          PanelPropertySet(FormName, FormMode, objcon)
      End Select
    Next

  End Sub

  ''' <summary>画面上の全てのコントロールの学習設定をセットします。
  ''' 画面直下のGridコントロールの直下にあるコントロールが対象です。</summary>
  ''' <param name="window">画面コントロール</param>
  Public Sub AllControlPropertySet(ByVal window As Window, ByVal Mode As String)

    Dim FormName As String
    Dim objgrid As Grid

    Try
      ' FormName falls back to the window's class name when Name is empty; for example an unnamed
      ' MainWindow is looked up as "MainWindow", so entries saved under another form name will not
      ' match.
      If String.IsNullOrEmpty(window.Name) Then
        FormName = window.GetType.Name
      Else
        FormName = window.Name
      End If

      ' Takes the first Grid among the window's logical children; the loop bound is computed once
      ' and each pass re-enumerates the children to pick item num. With no Grid nothing is
      ' applied, and the window's own size and position are left to WindowPropertySet.
      For num As Integer = 0 To LogicalTreeHelper.GetChildren(CType(window, FrameworkElement)).Cast(Of DependencyObject).Count - 1
        objgrid = TryCast(LogicalTreeHelper.GetChildren(CType(window, FrameworkElement)).Cast(Of Object)()(num), Grid)
        If Not objgrid Is Nothing Then Exit For
      Next

      If Not objgrid Is Nothing Then
        Me.PropertySet(FormName, Mode, objgrid)
      End If

    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>指定されたコントロールに学習プロパティを適用します。</summary>
  ''' <param name="objCon">適用したいコントロール</param>
  Public Sub ControlPropertySet(ByVal FormName As String, ByVal FormMode As String, ByVal objCon As UIElement)

    ' Entries are matched on name only, never on control type, and the dispatcher picks the setter
    ' from each entry's ControlTypeName. Type names it does not list, such as the sort, datagrid,
    ' gcspreadgrid or gridsplitter ones, are ignored there and applied by the type-specific
    ' methods below.
    Dim ControlName As String = objCon.GetValue(FrameworkElement.NameProperty)
    Dim ControlTypeName As String = objCon.GetType.Name

    Dim lstcfg As IEnumerable(Of ControlPropertyConfig)
    If ControlName.Length > 0 Then
      lstcfg = _
        From i In configsorce Where i.FormName = FormName AndAlso i.Mode = FormMode _
          AndAlso i.ControlName = ControlName
      '２次元配列にバインドしたコントロールに対応させるためControlTypeの比較はしないように修正
      For Each pcfg As ControlPropertyConfig In lstcfg
        ControlPropertySet(objCon, pcfg)
      Next
    End If

    ' After the control's own entries, its children are handled by type; GcSpreadGrid is tested
    ' before DataGrid and Grid before Panel, so the more specific handler wins.
    Select Case True
      Case TypeOf objCon Is Grid
        PropertySet(FormName, FormMode, CType(objCon, Grid))
      Case TypeOf objCon Is GrapeCity.Windows.SpreadGrid.GcSpreadGrid
        GcSpreadGridPropertySet(FormName, FormMode, objCon)
      Case TypeOf objCon Is DataGrid
        DataGridPropertySet(FormName, FormMode, objCon)
      Case TypeOf objCon Is Panel
        PanelPropertySet(FormName, FormMode, objCon)
      Case TypeOf objCon Is TabControl
        TabControlPropertySet(FormName, FormMode, objCon)
      Case TypeOf objCon Is UserControl
        ' A UserControl's content is looked up under FormName & "_[UserControl]_" & its Name, the
        ' key the user-control ConfigAdd overload writes. Example: form "Main" with user control
        ' "Uc1" reads entries whose FormName is "Main_[UserControl]_Uc1", while the UserControl
        ' itself was matched under "Main" above.
        UIElementPropertySet(FormName & "_[UserControl]_" & CType(objCon, UserControl).Name, FormMode, objCon)
      Case TypeOf objCon Is GridSplitter
        ' The splitter's entries are skipped by the dispatcher above; GridSplitterPropertySet
        ' applies them to the parent grid's columns and rows.
        GridSplitterPropertySet(FormName, FormMode, CType(objCon, GridSplitter))
      Case Else
        UIElementPropertySet(FormName, FormMode, objCon)
    End Select
  End Sub

  ''' <summary>指定されたエレメントの子コントロールを走査し、プロパティを設定します。</summary>
  ''' <param name="gridroot">子コントロールを探す基点になるグリッドコントロール</param>
  Public Sub PropertySet(ByVal FormName As String, ByVal FormMode As String, ByRef gridroot As Grid)
    Dim objcon As UIElement
    ' Every child goes through ControlPropertySet, which applies its entries and recurses, so
    ' nested containers are reached through mutual recursion between these methods.
    For Each objcon In CType(gridroot.Children, IEnumerable)

      ControlPropertySet(FormName, FormMode, objcon)

    Next
  End Sub

  ''' <summary>
  ''' 指定位置が現在の画面上に存在するか否か
  ''' </summary>
  Private Function CheckOnScreen(top As Double, left As Double) As Boolean

    ' The point counts as on screen when it lies inside any monitor's working area, edges
    ' included. Example: with one working area from 0 to 1920 wide, left = -500 fails the Left
    ' test on the only screen, so the result is False.
    Dim screens As System.Windows.Forms.Screen() = Forms.Screen.AllScreens

    Dim IsOnScreen As Boolean = False
    For Each s As Forms.Screen In screens
      If s.WorkingArea.Left > left Then Continue For
      If s.WorkingArea.Right < left Then Continue For
      If s.WorkingArea.Top > top Then Continue For
      If s.WorkingArea.Bottom < top Then Continue For
      IsOnScreen = True
      Exit For
    Next
    Return IsOnScreen
  End Function

  ''' <summary>プロパティを設定します。</summary>
  Public Sub WindowPropertySet(ByVal FormName As String, ByVal FormMode As String, ByRef frm As Window)
    ' Window entries are stored with ControlName equal to FormName by
    ' GetEnumControlPropertyConfigSub, so both keys use the same value here.
    Dim collcfg = From cfg As ControlPropertyConfig In configsorce Where cfg.FormName = FormName _
                  AndAlso cfg.Mode = FormMode _
                  AndAlso cfg.ControlName = FormName

    ' Top and Left are recorded before any entry is applied so they can be put back below.
    Dim topv = frm.Top
    Dim leftv = frm.Left

    ' Each entry goes through the single-entry overload, which throws ArgumentException for any
    ' property name other than width, height, left, top or windowstate, ending this loop.
    For Each cfg As ControlPropertyConfig In collcfg
      WindowPropertySet(frm, cfg)
    Next

    ' If the restored top-left corner lies outside every working area, only Top and Left are
    ' reverted; the restored size and window state stay.
    If Not CheckOnScreen(frm.Top, frm.Left) Then
      frm.Top = topv
      frm.Left = leftv
    End If
  End Sub

  ''' <summary>DataGridのプロパティを設定します。</summary>
  Public Sub DataGridPropertySet(ByVal FormName As String, ByVal FormMode As String, ByRef dgrid As DataGrid)
    Dim collcfg As IEnumerable(Of ControlPropertyConfig)

    ' Each column's entries are matched by the name DataGridColumnUI.GetColumnName returns and
    ' dispatched by type name, normally to DataGridColumnPropertySet.
    For Each dgclmn As DataGridColumn In dgrid.Columns
      Dim ControlName As String = DataGridColumnUI.GetColumnName(dgclmn)
      Dim ControlType As String = dgclmn.GetType.Name
      collcfg = From cfg As ControlPropertyConfig In configsorce Where _
                      cfg.FormName = FormName AndAlso cfg.Mode = FormMode AndAlso
                      cfg.ControlName = ControlName

      For Each pcfg As ControlPropertyConfig In collcfg
        ControlPropertySet(dgclmn, pcfg)
      Next

    Next

    'dgridの学習情報をDatagridの分から取り出す
    Dim strDataGridName As String = dgrid.Name
    ' Grid-level entries are matched on the grid's Name ignoring case.
    collcfg = (From cfg As ControlPropertyConfig In configsorce Where _
                      cfg.FormName = FormName AndAlso cfg.Mode = FormMode AndAlso
                      cfg.ControlName.ToLower = strDataGridName.ToLower)

    'ソート設定を復活させる
    Dim collsort = From cfg As ControlPropertyConfig In collcfg Where cfg.ControlTypeName.ToLower = "SortDescription".ToLower Order By cfg.ControlIndex1
    For Each scfg In collsort
      Dim dir = CTypeDynamic(Of ComponentModel.ListSortDirection)(scfg.SetteiValue)
      dgrid.Items.SortDescriptions.Add(New System.ComponentModel.SortDescription(scfg.ControlPropertyName, dir))
    Next

    '前列固定設定を復活
    Dim collcfgF = From cfg In configsorce Where cfg.FormName = FormName AndAlso cfg.Mode = FormMode AndAlso
                      cfg.ControlName = strDataGridName AndAlso cfg.ControlPropertyName.ToLower = "FrozenColumnCount".ToLower
    ' The frozen-column entry is matched on the grid name with case, unlike the sort lookup; only
    ' the first match is applied, and the current FrozenColumnCount is handed to GetValue.
    If collcfgF.Count > 0 Then
      Dim cfg = collcfgF.First
      dgrid.SetValue(DataGrid.FrozenColumnCountProperty, cfg.GetValue(dgrid.FrozenColumnCount))
    End If

  End Sub

  ''' <summary>GCSpreadgridのプロパティを設定します。</summary>
  Public Sub GcSpreadGridPropertySet(ByVal FormName As String, ByVal FormMode As String, ByRef spreadgrid As GrapeCity.Windows.SpreadGrid.GcSpreadGrid)

    For Each dgclmn As GrapeCity.Windows.SpreadGrid.Column In spreadgrid.Columns
      ' Column entries are keyed "<grid Name>_[Column]_<column Name>", the key
      ' GetEnumControlPropertyConfig_GcSpreadColumn writes when the grid has a name.
      Dim ControlName As String = CType(spreadgrid, FrameworkElement).Name & "_[Column]_" & dgclmn.Name
      Dim ControlType As String = dgclmn.GetType.Name

      '列幅の復元
      If (dgclmn.CanUserResize.HasValue AndAlso dgclmn.CanUserResize.Value = False) OrElse _
            (spreadgrid.CanUserResizeColumns = False AndAlso Not dgclmn.CanUserResize.GetValueOrDefault) Then
        GoTo VISIBLE_JUMP '列幅を変更できない場合、何もしない
      End If

      Dim lst = From cfg In configsorce Where cfg.FormName = FormName AndAlso
              cfg.Mode = FormMode AndAlso
              cfg.ControlName = ControlName
      Dim lstwidth = From cfg In lst Where cfg.ControlPropertyName.ToLower = "Width".ToLower
      Dim cfgWidth = lstwidth.FirstOrDefault
      Dim dblClmWidth As Double
      ' A missing entry or unparsable SetteiValue leaves the width unchanged; only the first width
      ' entry is used.
      If cfgWidth IsNot Nothing AndAlso Double.TryParse(cfgWidth.SetteiValue, dblClmWidth) Then
        dgclmn.Width = dblClmWidth
      End If

VISIBLE_JUMP:
      '表示設定の復元
      Dim lstVisible = From cfg In configsorce Where cfg.FormName = FormName AndAlso
        cfg.Mode = FormMode AndAlso
        cfg.ControlName = ControlName
      ' Property names are compared in lowercase, and the value is read with Boolean.TryParse,
      ' matching the "True"/"False" text written from IsVisible.ToString.
      Dim lstIsVisible = From cfg In lstVisible Where cfg.ControlPropertyName.ToLower = "isvisible"
      Dim cfgVisible = lstIsVisible.FirstOrDefault
      If cfgVisible IsNot Nothing Then
        Dim blnVisible As Boolean
        If Boolean.TryParse(cfgVisible.SetteiValue, blnVisible) Then
          dgclmn.IsVisible = blnVisible
        End If
      End If

    Next

    'dgridの学習情報をDatagridの分から取り出す
    Dim strSpreadKuzomei As String = CType(spreadgrid, FrameworkElement).Name
    ' Grid-level entries again match the grid's name ignoring case.
    Dim collcfg = (From cfg As ControlPropertyConfig In configsorce Where _
                      cfg.FormName = FormName AndAlso cfg.Mode = FormMode AndAlso
                      cfg.ControlName.ToLower = strSpreadKuzomei.ToLower)

    'ソート設定を復活させる
    Dim collsort = From cfg As ControlPropertyConfig In collcfg Where cfg.ControlTypeName.ToLower = "SpreadSortDescription".ToLower Order By cfg.ControlIndex1
    For Each scfg In collsort
      Dim dir = CTypeDynamic(Of ComponentModel.ListSortDirection)(scfg.SetteiValue)
      spreadgrid.SortDescriptions.Add(New GrapeCity.Windows.SpreadGrid.SpreadSortDescription With {.ColumnName = scfg.ControlPropertyName, .Direction = dir, .ColumnIndex = scfg.ControlIndex1})
    Next

    '列の移動復元
    If spreadgrid.ColumnDragMode Then
      ' The prefix match ignores case and takes every entry whose ControlName starts with the
      ' grid's name; index entries are ordered by ControlIndex1 so columns are moved to their
      ' saved positions one after another.
      Dim collsub = From cfg In configsorce Where cfg.FormName = FormName AndAlso
                  cfg.Mode = FormMode AndAlso
                  cfg.ControlName.ToLower.StartsWith(strSpreadKuzomei.ToLower)
      Dim colls = From cfg In collsub Where cfg.ControlPropertyName.ToLower = "Index".ToLower Order By cfg.ControlIndex1

      For Each cfg In colls
        Dim intfrom As Integer

        '列名取得
        Dim strClmPath As String = cfg.ControlName
        ' Recovers the column name from the key. Example: grid "sg1" and ControlName
        ' "sg1_[Column]_colA" give "_[Column]_colA" and then "colA"; a key without "_[Column]_"
        ' only loses its leading underscores.
        strClmPath = strClmPath.Substring(strSpreadKuzomei.Length)
        If strClmPath.StartsWith("_[Column]_") Then
          strClmPath = strClmPath.Substring("_[Column]_".Length)
        Else
          strClmPath = strClmPath.TrimStart("_"c)
        End If
        Dim clmnToMove As GrapeCity.Windows.SpreadGrid.Column = spreadgrid.Columns(strClmPath)

        ' A saved column that no longer exists is skipped; Move takes the current index, the
        ' target ControlIndex1 and a count of 1.
        If Not clmnToMove Is Nothing Then
          intfrom = spreadgrid.Columns.IndexOf(clmnToMove)
          spreadgrid.Columns.Move(intfrom, cfg.ControlIndex1, 1)
        Else
          '該当する列がなかった場合、何もしない
        End If
      Next
    End If

    '前列固定設定を復活
    Dim collcfgF = From cfg In configsorce Where cfg.FormName = FormName AndAlso cfg.Mode = FormMode AndAlso
                      cfg.ControlName = strSpreadKuzomei AndAlso cfg.ControlPropertyName.ToLower = "FrozenColumnCount".ToLower
    ' Same frozen-column handling as for DataGrid: exact name match, first entry only, current
    ' count handed to GetValue.
    If collcfgF.Count > 0 Then
      Dim cfg = collcfgF.First
      spreadgrid.SetValue(GrapeCity.Windows.SpreadGrid.GcSpreadGrid.FrozenColumnCountProperty, cfg.GetValue(spreadgrid.FrozenColumnCount))
    End If

  End Sub

  ''' <summary>指定されたControlの指定された学習設定をControlに適用します。</summary>
  ''' <param name="obj">適用するControl</param>
  ''' <param name="config">適用する設定</param>
  Public Sub ControlPropertySet(ByRef obj As Object, ByVal config As ControlPropertyConfig)
    ' Entries with no ControlTypeName, or a type name not listed, are ignored silently. The match
    ' is on the lowercase name, so "RowDefinition" still reaches RowDefinitionPropertySet. obj is
    ' late-bound to each typed ByRef parameter, so an object that does not fit the entry's type
    ' raises InvalidCastException.
    If config.ControlTypeName IsNot Nothing Then
      Select Case config.ControlTypeName.ToLower
        Case "textbox"
          TextBoxControlPropertySet(obj, config)
        Case "textblock"
          TextBlockControlPropertySet(obj, config)
        Case "checkbox"
          CheckBoxControlPropertySet(obj, config)
        Case "togglebutton"
          ToggleButtonControlPropertySet(obj, config)
        Case "expander"
          ExpanderControlPropertySet(obj, config)
        Case "combobox"
          ComboBoxControlPropertySet(obj, config)
        Case "datepicker"
          DatePickerControlPropertySet(obj, config)
        Case "grid"
          GridPropertySet(obj, config)
        Case "datagridcolumn"
          DataGridColumnPropertySet(obj, config)
        Case "window"
          WindowPropertySet(obj, config)
        Case "columndefinition"
          ColumnDefinitionPropertySet(obj, config)
        Case "rowdefinition"
          RowDefinitionPropertySet(obj, config)
      End Select
    End If
  End Sub

  ''' <summary>指定されたWindowの指定された学習設定をWindowに適用します。</summary>
  ''' <param name="obj">適用するWindow</param>
  ''' <param name="config">適用する設定</param>
  Public Sub WindowPropertySet(ByRef obj As Window, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    ' The current value of the targeted property is passed to GetValue with the entry; for
    ' windowstate it is the WindowState enum.
    Select Case config.ControlPropertyName.ToLower
      Case "width"
        pro = FrameworkElement.WidthProperty
        value = obj.Width
      Case "height"
        pro = FrameworkElement.HeightProperty
        value = obj.Height
      Case "left"
        pro = Window.LeftProperty
        value = obj.Left
      Case "top"
        pro = Window.TopProperty
        value = obj.Top
      Case "windowstate"
        pro = Window.WindowStateProperty
        value = CType(obj.WindowState, WindowState)
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたTextBoxの指定された学習設定をTextBoxに適用します。</summary>
  ''' <param name="obj">適用するTextBox</param>
  ''' <param name="config">適用する設定</param>
  Public Sub TextBoxControlPropertySet(ByRef obj As TextBox, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    ' visibility passes the current Visibility, while text passes an empty string instead of the
    ' current text.
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = TextBox.VisibilityProperty
        value = obj.Visibility
      Case "text"
        pro = TextBox.TextProperty
        value = ""
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたTextBlockの指定された学習設定をTextBlockに適用します。</summary>
  ''' <param name="obj">適用するTextBlock</param>
  ''' <param name="config">適用する設定</param>
  Public Sub TextBlockControlPropertySet(ByRef obj As TextBlock, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = TextBlock.VisibilityProperty
        value = obj.Visibility
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたComboBoxの指定された学習設定をComboBoxに適用します。</summary>
  ''' <param name="obj">適用するComboBox</param>
  ''' <param name="config">適用する設定</param>
  Public Sub ComboBoxControlPropertySet(ByRef obj As ComboBox, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    ' selectedindex passes -1 and selectedvalue passes Nothing; the capture side writes
    ' visibility, text and selectedindex but not selectedvalue.
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = ComboBox.VisibilityProperty
        value = obj.Visibility
      Case "text"
        pro = ComboBox.TextProperty
        value = ""
      Case "selectedindex"
        pro = ComboBox.SelectedIndexProperty
        value = -1
      Case "selectedvalue"
        pro = ComboBox.SelectedValueProperty
        value = Nothing
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたCheckboxの指定された学習設定をCheckboxに適用します。</summary>
  ''' <param name="obj">適用するCheckBox</param>
  ''' <param name="config">適用する設定</param>
  Public Sub CheckBoxControlPropertySet(ByRef obj As CheckBox, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = CheckBox.VisibilityProperty
        value = obj.Visibility
      ' The key "ischeked" must stay identical to the one GetEnumControlPropertyConfig writes for
      ' CheckBox, or saved states fall into the Case Else and throw. The result goes through
      ' CBool, so IsChecked gets a plain Boolean.
      Case "ischeked"
        pro = CheckBox.IsCheckedProperty
        value = True
        obj.SetValue(pro, CBool(config.GetValue(value)))
        Exit Sub
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたToggleButtonの指定された学習設定をToggleButtonに適用します。</summary>
  ''' <param name="obj">適用するToggleButton</param>
  ''' <param name="config">適用する設定</param>
  Public Sub ToggleButtonControlPropertySet(ByRef obj As Primitives.ToggleButton, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        ' CheckBox.VisibilityProperty and CheckBox.IsCheckedProperty are the properties
        ' ToggleButton itself carries and CheckBox inherits, so they apply to any ToggleButton.
        pro = CheckBox.VisibilityProperty
        value = obj.Visibility
      Case "ischeked"
        pro = CheckBox.IsCheckedProperty
        value = True
        obj.SetValue(pro, CBool(config.GetValue(value)))
        Exit Sub
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたExpanderの指定された学習設定をExpanderに適用します。</summary>
  ''' <param name="obj">適用するExpander</param>
  ''' <param name="config">適用する設定</param>
  Public Sub ExpanderControlPropertySet(ByRef obj As Expander, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = Expander.VisibilityProperty
        value = obj.Visibility
      ' isexpanded passes True and converts the result with CBool, as the check-box setters do.
      Case "isexpanded"
        pro = Expander.IsExpandedProperty
        value = True
        obj.SetValue(pro, CBool(config.GetValue(value)))
        Exit Sub
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたDatePickerの指定された学習設定をDatePickerに適用します。</summary>
  ''' <param name="obj">適用するDatePicker</param>
  ''' <param name="config">適用する設定</param>
  Public Sub DatePickerControlPropertySet(ByRef obj As DatePicker, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = DatePicker.VisibilityProperty
        value = obj.Visibility
      ' selecteddate passes Nothing as the current value.
      Case "selecteddate"
        pro = DatePicker.SelectedDateProperty
        value = Nothing
        pro.GetType()

      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたDataGridの指定された学習設定をDataGridColumnに適用します。</summary>
  ''' <param name="obj">適用するDataGridColumn</param>
  ''' <param name="config">適用する設定</param>
  Public Sub DataGridColumnPropertySet(ByRef obj As DataGridColumn, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = DataGridColumn.VisibilityProperty
        value = Nothing '様々な設定値があるため、カスタムで処理
        obj.SetValue(pro, config.GetValue(value))
        Exit Sub
      Case "width"
        pro = DataGridColumn.WidthProperty
        value = obj.Width.Value
        ' A value read with -1 as the template that comes out negative means nothing is restored;
        ' otherwise the number becomes a pixel DataGridLength. Example: a stored 120.5 becomes
        ' DataGridLength(120.5), and since capture stores ActualWidth, an auto or star column
        ' comes back as a fixed width.
        If config.GetValue(-1) < 0 Then
          Exit Sub
        End If
        obj.SetValue(pro, New DataGridLength(config.GetValue(value)))

        Exit Sub
      Case "displayindex"
        pro = DataGridColumn.DisplayIndexProperty
        value = obj.DisplayIndex
        ' A negative saved index is skipped. Example of the swallowed case: index 5 on a grid that
        ' now holds 4 columns; the other entries still apply.
        If config.GetValue(value) < 0 Then
          Exit Sub
        End If
        Try
          obj.SetValue(pro, config.GetValue(value))
        Catch ex As ArgumentOutOfRangeException
          ' 学習データ設定対象列外のため設定を行わない（新規追加列を対象とした場合に発生）
        Catch ex As Exception
          Throw
        End Try
        Exit Sub
      Case "sortdirection"
        pro = DataGridColumn.SortDirectionProperty
        value = Nothing
        ' GetValue is called with a second "sortdirection" argument; a Nothing result leaves
        ' SortDirection as it is.
        If config.GetValue(value, "sortdirection") IsNot Nothing Then
          obj.SetValue(pro, config.GetValue(value, "sortdirection"))
        End If
        Exit Sub

      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select

  End Sub

  ''' <summary>指定されたGridの指定された学習設定をGridに適用します。</summary>
  ''' <param name="obj">適用するGrid</param>
  ''' <param name="config">適用する設定</param>
  Public Sub GridPropertySet(ByRef obj As Grid, ByVal config As ControlPropertyConfig)
    Dim pro As DependencyProperty
    Dim value As Object
    Select Case config.ControlPropertyName.ToLower
      Case "visibility"
        pro = FrameworkElement.VisibilityProperty
        value = Nothing '様々な設定値があるため、カスタムで処理

      Case "width"
        pro = FrameworkElement.WidthProperty
        ' width is captured from ActualWidth but restored to Width, so a grid sized by its layout
        ' comes back with a fixed width.
        value = obj.Width
      Case Else
        Throw New ArgumentException(config.ControlPropertyName & "は未対応のプロパティです。")
    End Select
    obj.SetValue(pro, config.GetValue(value))
  End Sub

  ''' <summary>指定されたGridSplitterの指定された学習設定をGridに適用します。</summary>
  ''' <param name="grdsplitter">適用するGridSplitter</param>
  Public Sub GridSplitterPropertySet(ByVal FormName As String, ByVal FormMode As String, ByVal grdsplitter As GridSplitter)

    ' Entries are matched on the splitter's Name; a splitter that is not directly inside a Grid
    ' gets nothing applied.
    Dim ControlName As String = grdsplitter.Name
    Dim pGrid As Grid = TryCast(grdsplitter.Parent, Grid)

    Dim cfgSamekey = From cfg In configsorce Where cfg.FormName = FormName _
                  AndAlso cfg.Mode = FormMode AndAlso cfg.ControlName = ControlName

    Try
      If pGrid Is Nothing Then Exit Sub
      ' Column entries carry ControlIndex2 = -1 and row entries ControlIndex1 = -1, the marking
      ' GetEnumControlPropertyConfig_GridSplitter writes; each set is ordered by its index.
      Dim clsApply = cfgSamekey.Where(Function(a) a.ControlIndex2 = -1 AndAlso a.ControlIndex1 >= 0).OrderBy(Function(a) a.ControlIndex1).ToArray

      ' All or nothing by count: if the saved columns or rows differ in number from the grid's
      ' current definitions, nothing changes. Example: 3 saved widths and 0 saved heights restore
      ' only a grid with exactly 3 ColumnDefinitions and no RowDefinitions.
      If clsApply.Count <> pGrid.ColumnDefinitions.Count Then
        Exit Sub
      End If

      Dim rowApply = cfgSamekey.Where(Function(a) a.ControlIndex1 = -1 AndAlso a.ControlIndex2 >= 0).OrderBy(Function(a) a.ControlIndex2).ToArray
      If rowApply.Count <> pGrid.RowDefinitions.Count Then
        Exit Sub
      End If

      ' Values are strings such as "Auto", "2*" or "150" from GridLength.ToString. A value the
      ' converter rejects becomes an ArgumentException naming it; definitions set before it stay
      ' set and the rest are skipped.
      Dim gcv As New GridLengthConverter
      For Each gclm As ControlPropertyConfig In clsApply
        Dim clm = pGrid.ColumnDefinitions(gclm.ControlIndex1)
        Try
          clm.Width = CType(gcv.ConvertFromString(gclm.SetteiValue), GridLength)
        Catch ex As Exception
          Throw New ArgumentException("設定データが不適切です。設定値=" & gclm.SetteiValue)
        End Try
      Next

      For Each grow As ControlPropertyConfig In rowApply
        Dim row = pGrid.RowDefinitions(grow.ControlIndex2)
        Try
          row.Height = CType(gcv.ConvertFromString(grow.SetteiValue), GridLength)
        Catch ex As Exception
          Throw New ArgumentException("設定データが不適切です。設定値=" & grow.SetteiValue)
        End Try
      Next
    Catch ex As Exception
      Throw
    End Try

  End Sub

  ''' <summary>指定されたRowDefinition/ColumnDefinitionの指定された学習設定をRowDefinition/ColumnDefinitionに適用します。</summary>
  ''' <param name="definition">適用する行・列</param>
  Public Sub Grid_DefinitionPropertySet(ByVal FormName As String, ByVal FormMode As String, ByVal definition As DefinitionBase)
    ' Any other DefinitionBase is ignored.
    If TypeOf definition Is RowDefinition Then
      GridRowDefinitionPropertySet(FormName, FormMode, definition)
    ElseIf TypeOf definition Is ColumnDefinition Then
      GridColumnDefinitionPropertySet(FormName, FormMode, definition)
    End If
  End Sub

  Public Sub GridColumnDefinitionPropertySet(ByVal FormName As String, ByVal FormMode As String, ByVal clmndef As ColumnDefinition)

    ' Entries are matched on the definition's Name and each one goes through
    ' ColumnDefinitionPropertySet.
    Dim ControlName As String = clmndef.Name
    Dim pGrid As Grid = TryCast(clmndef.Parent, Grid)

    Dim collcfg = From cfg In configsorce Where cfg.FormName = FormName _
                  AndAlso cfg.Mode = FormMode AndAlso cfg.ControlName = ControlName

    For Each cfg In collcfg
      ColumnDefinitionPropertySet(clmndef, cfg)
    Next
  End Sub

  Public Sub ColumnDefinitionPropertySet(ByVal clmndef As ColumnDefinition, ByVal wconfigcolumn As ControlPropertyConfig)

    Dim lcase As String = wconfigcolumn.ControlPropertyName.ToLower
    ' Only "width" is handled, and other property names are skipped silently, unlike the control
    ' setters that throw. Example: "2*" becomes a star width of 2.
    Select Case lcase
      Case "width"
        Dim gcv As New GridLengthConverter
        Try
          clmndef.Width = CType(gcv.ConvertFromString(wconfigcolumn.SetteiValue), GridLength)
        Catch ex As Exception
          Throw New ArgumentException("設定データが不適切です。設定値=" & wconfigcolumn.SetteiValue)
        End Try
    End Select
  End Sub

  Public Sub RowDefinitionPropertySet(ByVal clmndef As RowDefinition, ByVal config As ControlPropertyConfig)

    Dim lcase As String = config.ControlPropertyName.ToLower
    ' Only "height" is handled, converted the same way as column widths.
    Select Case lcase
      Case "height"
        Dim gcv As New GridLengthConverter
        Try
          clmndef.Height = CType(gcv.ConvertFromString(config.SetteiValue), GridLength)
        Catch ex As Exception
          Throw New ArgumentException("設定データが不適切です。設定値=" & config.SetteiValue)
        End Try
    End Select
  End Sub

  Public Sub GridRowDefinitionPropertySet(ByVal FormName As String, ByVal FormMode As String, ByVal rowdef As RowDefinition)

    Dim ControlName As String = rowdef.Name
    Dim pGrid As Grid = TryCast(rowdef.Parent, Grid)

    ' Same lookup as the column version, applied through RowDefinitionPropertySet.
    Dim collcfg = From cfg In configsorce Where cfg.FormName = FormName _
                  AndAlso cfg.Mode = FormMode AndAlso cfg.ControlName = ControlName

    For Each cfg In collcfg
      RowDefinitionPropertySet(rowdef, cfg)
    Next
  End Sub

  ''' <summary>設定データを読み込み、指定されたフォーム・モードの設定をクリアします</summary>
  ''' <param name="FormName">実行した時のフォーム名</param>
  ''' <param name="FormMode">実行時のFormModeの名称</param>
  Public Sub Initialize(ByVal FormName As String, ByVal FormMode As String, ByVal GakusyuFolderPath As String)

    ' Replaces the whole list with the user store, every form included, or with an empty list when
    ' loading throws. ConfigClear then drops this form and mode, with its user-control forms and
    ' IsSonota values, while other forms stay for the next Save.
    Try
      Dim xmlread_user = New SkXmlSerializer("PropertyGakusyu", GakusyuFolderPath, "_ﾕｰｻﾞｰ")
      Try
        configsorce = xmlread_user.Load(Of ControlPropertyConfig)()
      Catch ex As Exception
        configsorce = New List(Of ControlPropertyConfig)
      End Try

      ConfigClear(FormName, FormMode)

    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>オブジェクトを解析して、設定を追加します</summary>
  ''' <param name="obj">対象のオブジェクト</param>
  Public Sub ConfigAdd(ByVal FormName As String, ByVal FormMode As String, ByVal obj As Object)
    Try
      ' Appends without removing anything, so adding the same control twice leaves duplicate
      ' entries; ConfigUpdate clears first to avoid that.
      If configsorce Is Nothing Then configsorce = New List(Of ControlPropertyConfig)

      configsorce.AddRange(Me.GetEnumControlPropertyConfig(FormName, FormMode, obj))
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>オブジェクトを解析して、設定を追加します</summary>
  ''' <param name="obj">対象のオブジェクト</param>
  Public Sub ConfigAdd(ByVal FormName As String, ByVal FormMode As String, ByVal obj As Object, ByVal DataGridSortNotSave As Boolean)
    Try
      If configsorce Is Nothing Then configsorce = New List(Of ControlPropertyConfig)

      ' Same as above, with DataGridSortNotSave passed through to leave out sort entries.
      configsorce.AddRange(Me.GetEnumControlPropertyConfig(FormName, FormMode, obj, DataGridSortNotSave))
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>オブジェクトを解析して、設定を追加します</summary>
  ''' <param name="obj">対象のオブジェクト</param>
  Public Sub ConfigAdd(ByVal FormName As String, ByVal FormMode As String, ByVal UserControlName As String, ByVal obj As Object)
    Try
      ' Delegates with DataGridSortNotSave False, so sort entries are kept.
      ConfigAdd(FormName, FormMode, UserControlName, obj, False)

    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>オブジェクトを解析して、設定を追加します</summary>
  ''' <param name="obj">対象のオブジェクト</param>
  Public Sub ConfigAdd(ByVal FormName As String, ByVal FormMode As String, ByVal UserControlName As String, ByVal obj As Object, ByVal DataGridSortNotSave As Boolean)
    Try
      If configsorce Is Nothing Then configsorce = New List(Of ControlPropertyConfig)

      ' Entries go under FormName & "_[UserControl]_" & UserControlName, e.g.
      ' "Main_[UserControl]_Uc1", the key ControlPropertySet uses for a UserControl's content.
      configsorce.AddRange(Me.GetEnumControlPropertyConfig(FormName & "_[UserControl]_" & UserControlName, FormMode, obj, DataGridSortNotSave))
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>既存のデータをクリアしオブジェクトを解析してコンフィグデータを作成します</summary>
  ''' <param name="obj">対象のオブジェクト</param>
  Public Sub ConfigUpdate(ByVal FormName As String, ByVal FormMode As String, ByVal obj As Object, ByVal DataGridSortNotSave As Boolean)
    ' Clearing must come before capturing; in the other order ConfigClear_Control would remove the
    ' entries just added.
    If configsorce Is Nothing Then configsorce = New List(Of ControlPropertyConfig)

    'まず削除
    ConfigClear_Control(FormName, FormMode, obj)
    '再追加
    Dim kaiseki = Me.GetEnumControlPropertyConfig(FormName, FormMode, obj, DataGridSortNotSave)
    configsorce.AddRange(kaiseki)

  End Sub


  ''' <summary>既存のデータをクリアしオブジェクトを解析してコンフィグデータを作成します</summary>
  ''' <param name="obj">対象のオブジェクト</param>
  Public Sub ConfigUpdate(ByVal FormName As String, ByVal FormMode As String, ByVal UserControlName As String, ByVal obj As Object, ByVal DataGridSortNotSave As Boolean)
    ' Clears under the prefixed user-control form name and lets the ConfigAdd overload build the
    ' same prefix, so removal and re-add share one key. Example: "Main" and "Uc1" both become
    ' "Main_[UserControl]_Uc1".
    If configsorce Is Nothing Then configsorce = New List(Of ControlPropertyConfig)

    'まず削除
    ConfigClear_Control(FormName & "_[UserControl]_" & UserControlName, FormMode, obj)
    '再追加
    ConfigAdd(FormName, FormMode, UserControlName, obj, DataGridSortNotSave)

  End Sub

  ''' <summary>既存のデータをクリアしオブジェクトを解析してコンフィグデータを作成します</summary>
  ''' <param name="obj">対象のオブジェクト</param>
  Public Sub ConfigUpdate(ByVal FormName As String, ByVal FormMode As String, ByVal obj As Object)

    ' Passes False, so sort entries are kept.
    Call ConfigUpdate(FormName, FormMode, obj, False)

  End Sub

  ''' <summary>学習設定を保存する。もしすでに保存してあるものがあればすべて上書き</summary>
  Public Sub Save(ByVal FormName As String, ByVal FormMode As String, ByVal GakusyuFolderPath As String)
    ' Writes the entire list, every form and mode, to the "_ﾕｰｻﾞｰ" store; serializer exceptions
    ' reach the caller.
    Dim xmlwrite_user As SkXmlSerializer
    Try

      '=== User ===
      xmlwrite_user = New SkXmlSerializer("PropertyGakusyu", GakusyuFolderPath, "_ﾕｰｻﾞｰ")
      xmlwrite_user.Save(Of ControlPropertyConfig)(configsorce)

    Catch ex As Exception
      Throw
    End Try

  End Sub

  ''' <summary>保存された設定と、現在保持される設定とをマージして保存します。</summary>
  Public Sub SaveAfterLoad(ByVal FormName As String, ByVal FormMode As String, ByVal GakusyuFolderPath As String)
    Dim xmlwrite_user As SkXmlSerializer
    Try
      xmlwrite_user = New SkXmlSerializer("PropertyGakusyu", GakusyuFolderPath, "_ﾕｰｻﾞｰ")

      'まず現在の設定をとっておく
      Dim configsorce_backup = configsorce

      ' The backup holds the in-memory list, and the field is then pointed at the freshly loaded
      ' store, or at an empty list if loading throws.
      Try
        configsorce = xmlwrite_user.Load(Of ControlPropertyConfig)()
      Catch ex As Exception
        configsorce = New List(Of ControlPropertyConfig)
      End Try

      '指定されたフォーム・モード名の設定をクリア
      ConfigClear(FormName, FormMode)

      ' After the stored entries for this form and mode, with its user-control forms, are cleared,
      ' every in-memory entry is appended whatever its form, and the merged list is written back.
      ' Example: stored forms A and B with fresh A entries in memory give a file with the old B
      ' and the new A.
      configsorce.AddRange(configsorce_backup)
      xmlwrite_user.Save(Of ControlPropertyConfig)(configsorce)

    Catch ex As Exception
      Throw
    End Try

  End Sub

  ''' <summary>
  ''' One entry per SortDescription, numbered by its position in the collection so the restore can
  ''' replay them in the same order.
  ''' </summary>
  Public Function GetEnumPropertyConfig_SortDescriptions(ByVal FormName As String, ByVal FormMode As String, ByVal dgrd As DataGrid, ByVal sgsort As ComponentModel.SortDescriptionCollection) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)
    For num As Integer = 0 To sgsort.Count - 1
      Dim item = sgsort(num)
      Dim cfg = GetControlPropertyConfig_SortDescription(FormName, FormMode, dgrd, item, num)
      If Not cfg Is Nothing Then collcfg.Add(cfg)
    Next
    Return collcfg.AsEnumerable
  End Function

  ''' <summary>
  ''' ControlName is the grid's Name, ControlPropertyName the sorted property and ControlIndex1 the
  ''' position that DataGridPropertySet orders by. The type name "SortDescription" is skipped by the
  ''' dispatcher and looked for by the DataGrid restore.
  ''' </summary>
  Public Function GetControlPropertyConfig_SortDescription(ByVal FormName As String, ByVal FormMode As String, ByVal dgrd As DataGrid, ByVal obj As ComponentModel.SortDescription, ByVal int0 As Integer) As ControlPropertyConfig
    Try
      Dim cfg As New ControlPropertyConfig
      cfg.FormName = FormName
      cfg.Mode = FormMode
      cfg.ControlIndex1 = int0

      cfg.ControlName = dgrd.Name
      cfg.ControlTypeName = "SortDescription"
      cfg.ControlPropertyName = obj.PropertyName
      cfg.ValueTypeName = CType(obj.Direction, System.ComponentModel.ListSortDirection).GetType.Name
      cfg.SetteiValue = CType(obj.Direction, System.ComponentModel.ListSortDirection)

      Return cfg
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Same as the DataGrid version, for the spread grid's sort list.
  ''' </summary>
  Public Function GetEnumPropertyConfig_GcSpreadSortDescriptions(ByVal FormName As String, ByVal FormMode As String, ByVal dgrd As GrapeCity.Windows.SpreadGrid.GcSpreadGrid, ByVal sgsort As GrapeCity.Windows.SpreadGrid.SpreadSortDescriptionCollection) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)
    For num As Integer = 0 To sgsort.Count - 1
      Dim item = sgsort(num)
      Dim cfg = GetControlPropertyConfig_GcSpreadSortDescription(FormName, FormMode, dgrd, item, num)
      If Not cfg Is Nothing Then collcfg.Add(cfg)
    Next
    Return collcfg.AsEnumerable
  End Function

  ''' <summary>
  ''' The type name "SpreadSortDescription", with ControlPropertyName set to the column name, is
  ''' what GcSpreadGridPropertySet reads back.
  ''' </summary>
  Public Function GetControlPropertyConfig_GcSpreadSortDescription(ByVal FormName As String, ByVal FormMode As String, ByVal dgrd As GrapeCity.Windows.SpreadGrid.GcSpreadGrid, ByVal obj As GrapeCity.Windows.SpreadGrid.SpreadSortDescription, ByVal int0 As Integer) As ControlPropertyConfig
    Try
      Dim cfg As New ControlPropertyConfig
      cfg.FormName = FormName
      cfg.Mode = FormMode
      cfg.ControlIndex1 = int0

      cfg.ControlName = CType(dgrd, FrameworkElement).Name
      cfg.ControlTypeName = "SpreadSortDescription"
      cfg.ControlPropertyName = obj.ColumnName
      cfg.ValueTypeName = CType(obj.Direction, System.ComponentModel.ListSortDirection).GetType.Name
      cfg.SetteiValue = CType(obj.Direction, System.ComponentModel.ListSortDirection)

      Return cfg
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Builds the result by chaining Union calls, which are deferred and drop entries that compare
  ''' equal under ControlPropertyConfig's equality. Sort entries come first, then the frozen-column
  ''' count under type "gcspreadgrid", then each column's entries. Sort entries appear only when not
  ''' suppressed and some column has a SortDirection.
  ''' </summary>
  Public Function GetEnumControlPropertyConfig_GCSpread(ByVal FormName As String, ByVal FormMode As String, ByVal gcspread As GrapeCity.Windows.SpreadGrid.GcSpreadGrid, ByVal DataGridSortNotSave As Boolean) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)
    Dim collretu As IEnumerable(Of ControlPropertyConfig)
    Dim dicprop As New Dictionary(Of String, DependencyProperty)

    Try
      collretu = collcfg.AsEnumerable

      'ソートの直列化をとめた場合、生成する設定の中からソートを省く
      If Not DataGridSortNotSave Then
        'ソート
        If gcspread.Columns.Count(Function(a) a.SortDirection.HasValue = True) > 0 Then
          Dim spreadsorts = gcspread.SortDescriptions
          collretu = collretu.Union(GetEnumPropertyConfig_GcSpreadSortDescriptions(FormName, FormMode, gcspread, spreadsorts))
        End If
      End If

      '列固定数
      dicprop.Add("FrozenColumnCount", GrapeCity.Windows.SpreadGrid.GcSpreadGrid.FrozenColumnCountProperty)
      collretu = collretu.Union(Me.GetEnumControlPropertyConfigSub(FormName, FormMode, gcspread, "gcspreadgrid", dicprop))
      ' Columns are numbered by their current position, which becomes the saved index used by the
      ' drag-order restore.
      For num As Integer = 0 To gcspread.ColumnCount - 1
        Dim clm = gcspread.Columns(num)
        collretu = collretu.Union(Me.GetEnumControlPropertyConfig_GcSpreadColumn(FormName, FormMode, CType(gcspread, FrameworkElement).Name, clm, num, DataGridSortNotSave))
      Next

    Catch ex As Exception
      Throw
    End Try

    Return collretu
  End Function

  ''' <summary>
  ''' One width entry per ColumnDefinition (ControlIndex1 = column, ControlIndex2 = -1) and one
  ''' height entry per RowDefinition (ControlIndex1 = -1, ControlIndex2 = row). Example: 2 columns
  ''' and 3 rows give (0,-1), (1,-1), (-1,0), (-1,1), (-1,2); a splitter outside a Grid yields none.
  ''' </summary>
  Public Function GetEnumControlPropertyConfig_GridSplitter(ByVal FormName As String, ByVal FormMode As String, ByVal objGridSplitter As GridSplitter) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)
    Dim pGrid As Grid = TryCast(objGridSplitter.Parent, Grid)

    If pGrid Is Nothing Then Return collcfg.AsEnumerable
    Dim intColumnCnt As Integer = 0
    For Each item As ColumnDefinition In pGrid.ColumnDefinitions
      Dim cfgWidth As New ControlPropertyConfig
      cfgWidth.FormName = FormName
      cfgWidth.Mode = FormMode

      cfgWidth.ControlName = objGridSplitter.Name
      ' Width entries carry the lowercase type name while height entries keep its original case;
      ' neither matches a dispatcher case, so both are applied only by GridSplitterPropertySet.
      cfgWidth.ControlTypeName = objGridSplitter.GetType.Name.ToLower
      cfgWidth.ControlIndex1 = intColumnCnt
      cfgWidth.ControlIndex2 = -1
      cfgWidth.ControlPropertyName = "width"
      cfgWidth.ValueTypeName = item.Width.GetType.Name.ToLower
      ' GridLength.ToString yields text such as "Auto", "1*" or "150" that GridLengthConverter
      ' reads back on restore.
      cfgWidth.SetteiValue = CType(item.Width, System.Windows.GridLength).ToString
      collcfg.Add(cfgWidth)

      intColumnCnt += 1
    Next

    ' The counter is reset and reused for rows.
    intColumnCnt = 0
    For Each item In pGrid.RowDefinitions
      Dim cfgHeight As New ControlPropertyConfig
      cfgHeight.FormName = FormName
      cfgHeight.Mode = FormMode

      cfgHeight.ControlName = objGridSplitter.Name
      cfgHeight.ControlTypeName = objGridSplitter.GetType.Name
      cfgHeight.ControlIndex1 = -1
      cfgHeight.ControlIndex2 = intColumnCnt
      cfgHeight.ControlPropertyName = "height"
      cfgHeight.ValueTypeName = CType(item.Height, System.Windows.GridLength).GetType.Name
      cfgHeight.SetteiValue = CType(item.Height, System.Windows.GridLength).ToString
      collcfg.Add(cfgHeight)

      intColumnCnt += 1
    Next

    Return collcfg.AsEnumerable

  End Function

  Public Function GetEnumControlPropertyConfig_ColumnDefinition(ByVal FormName As String, ByVal FormMode As String, ByVal grdclmn As ColumnDefinition) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)

    ' Returns no entries for a blank FormName or a Nothing definition; otherwise a single width
    ' entry keyed by the definition's Name, which GridColumnDefinitionPropertySet matches.
    If String.IsNullOrWhiteSpace(FormName) OrElse grdclmn Is Nothing Then Return collcfg.AsEnumerable

    Dim cfgWidth As New ControlPropertyConfig
    cfgWidth.FormName = FormName
    cfgWidth.Mode = FormMode

    cfgWidth.ControlName = grdclmn.Name
    cfgWidth.ControlTypeName = grdclmn.GetType.Name.ToLower
    cfgWidth.ControlIndex1 = 0
    cfgWidth.ControlIndex2 = 0
    cfgWidth.ControlPropertyName = "width"
    cfgWidth.ValueTypeName = grdclmn.Width.GetType.Name.ToLower
    cfgWidth.SetteiValue = grdclmn.Width.ToString
    collcfg.Add(cfgWidth)

    Return collcfg.AsEnumerable
  End Function

  Public Function GetEnumControlPropertyConfig_RowDefinition(ByVal FormName As String, ByVal FormMode As String, ByVal grdrow As RowDefinition) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)

    ' Row counterpart: one height entry keyed by the row's Name, typed "RowDefinition", which the
    ' dispatcher lowercases to reach RowDefinitionPropertySet.
    If String.IsNullOrWhiteSpace(FormName) OrElse grdrow Is Nothing Then Return collcfg.AsEnumerable

    Dim cfgHeight As New ControlPropertyConfig
    cfgHeight.FormName = FormName
    cfgHeight.Mode = FormMode

    cfgHeight.ControlName = grdrow.Name
    cfgHeight.ControlTypeName = grdrow.GetType.Name
    cfgHeight.ControlIndex1 = 0
    cfgHeight.ControlIndex2 = 0
    cfgHeight.ControlPropertyName = "height"
    cfgHeight.ValueTypeName = grdrow.Height.GetType.Name
    cfgHeight.SetteiValue = grdrow.Height.ToString
    collcfg.Add(cfgHeight)

    Return collcfg.AsEnumerable
  End Function

  ''' <summary>指定されたオブジェクトの学習設定を列挙します。</summary>
  ''' <param name="FormName">フォーム名を指定してください。</param>
  ''' <param name="FormMode">フォームのモードを指定してください。</param>
  ''' <param name="obj">取得したい設定のオブジェクトを指定してください。</param>
  ''' <param name="DataGridSortNotSave">指定されたDatagridのソートの設定を保存しない場合、Trueを指定してください</param>
  Public Function GetEnumControlPropertyConfig(ByVal FormName As String, ByVal FormMode As String, ByVal obj As Object, ByVal DataGridSortNotSave As Boolean) As IEnumerable(Of ControlPropertyConfig)
    '列の学習情報は通常列単位で渡されるが、DatagridそのものをObjectとして渡されれば列も扱う
    Dim collcfg As IEnumerable(Of ControlPropertyConfig)
    ' Maps each saved key to the dependency property read from the control; the keys are the
    ' strings the per-type setters switch on.
    Dim dicprop As New Dictionary(Of String, DependencyProperty) 'プロパティー名・プロパティー
    Select Case True
      Case TypeOf obj Is Window
        dicprop.Add("width", FrameworkElement.WidthProperty)
        dicprop.Add("height", FrameworkElement.HeightProperty)
        dicprop.Add("left", Window.LeftProperty)
        dicprop.Add("top", Window.TopProperty)
        dicprop.Add("windowstate", Window.WindowStateProperty)
        ' Window entries take FormName as ControlName in GetEnumControlPropertyConfigSub, matching
        ' the lookup in WindowPropertySet.
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "window", dicprop)
      Case TypeOf obj Is TextBox
        dicprop.Add("visibility", TextBox.VisibilityProperty)
        dicprop.Add("text", TextBox.TextProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "textbox", dicprop)
      Case TypeOf obj Is TextBlock
        dicprop.Add("visibility", TextBlock.VisibilityProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "textblock", dicprop)
      Case TypeOf obj Is CheckBox
        dicprop.Add("visibility", CheckBox.VisibilityProperty)
        dicprop.Add("ischeked", CheckBox.IsCheckedProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "checkbox", dicprop)
      ' CheckBox is tested before ToggleButton because CheckBox derives from ToggleButton; the
      ' type name passed here decides which setter the dispatcher calls later.
      Case TypeOf obj Is Primitives.ToggleButton
        dicprop.Add("visibility", CheckBox.VisibilityProperty)
        dicprop.Add("ischeked", CheckBox.IsCheckedProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "togglebutton", dicprop)
      Case TypeOf obj Is Expander
        dicprop.Add("visibility", Expander.VisibilityProperty)
        dicprop.Add("isexpanded", Expander.IsExpandedProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "expander", dicprop)
      Case TypeOf obj Is ComboBox
        dicprop.Add("visibility", ComboBox.VisibilityProperty)
        dicprop.Add("text", ComboBox.TextProperty)
        dicprop.Add("selectedindex", ComboBox.SelectedIndexProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "combobox", dicprop)
      Case TypeOf obj Is DatePicker
        dicprop.Add("visibility", DatePicker.VisibilityProperty)
        dicprop.Add("selecteddate", DatePicker.SelectedDateProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "datepicker", dicprop)
      Case TypeOf obj Is DataGrid
        '列の学習設定は通常の学習設定と同じように値を取得する
        '(Window->DataGrid->Columnの親子関係になっている為)
        Dim dg = CType(obj, DataGrid)
        ' Starts empty and grows through Union. Sort entries need DataGridSortNotSave False and at
        ' least one named column with a SortDirection. The frozen count is stored under type
        ' "datagrid", which the dispatcher skips and DataGridPropertySet reads.
        collcfg = New List(Of ControlPropertyConfig)().AsEnumerable
        'ソートの直列化をとめた場合、生成する設定の中からソートを省く
        If Not DataGridSortNotSave Then
          'ソート
          If dg.Columns.Where(Function(a) a.SortDirection.HasValue = True).Where(Function(a) Not String.IsNullOrWhiteSpace(DataGridColumnUI.GetColumnName(a))).Count > 0 Then
            Dim dgsorts = dg.Items.SortDescriptions
            collcfg = collcfg.Union(GetEnumPropertyConfig_SortDescriptions(FormName, FormMode, dg, dgsorts))
          End If
        End If

        '列固定数
        dicprop.Add("FrozenColumnCount", DataGrid.FrozenColumnCountProperty)
        collcfg = collcfg.Union(Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "datagrid", dicprop))
        ' Columns go through the three-argument overload, which passes False, so each named
        ' column's sortdirection entry is produced regardless of DataGridSortNotSave.
        For Each clm In dg.Columns
          collcfg = collcfg.Union(Me.GetEnumControlPropertyConfig(FormName, FormMode, CType(clm, Object)))
        Next

      Case TypeOf obj Is GrapeCity.Windows.SpreadGrid.GcSpreadGrid
        Dim spreadgrid = CType(obj, GrapeCity.Windows.SpreadGrid.GcSpreadGrid)
        collcfg = GetEnumControlPropertyConfig_GCSpread(FormName, FormMode, spreadgrid, DataGridSortNotSave)

      Case TypeOf obj Is DataGridColumn
        '列単独の指定の場合
        With dicprop
          .Add("visibility", DataGridColumn.VisibilityProperty)
          ' width is read from ActualWidth, so the rendered width is stored even for auto or star
          ' columns.
          .Add("width", DataGridColumn.ActualWidthProperty)
          .Add("displayindex", DataGridColumn.DisplayIndexProperty)
          If Not DataGridSortNotSave Then
            .Add("sortdirection", DataGridColumn.SortDirectionProperty)
          End If
        End With

        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "datagridcolumn", dicprop)
      Case TypeOf obj Is Grid
        dicprop.Add("visibility", FrameworkElement.VisibilityProperty)
        ' Grid width is likewise read from ActualWidth.
        dicprop.Add("width", FrameworkElement.ActualWidthProperty)
        collcfg = Me.GetEnumControlPropertyConfigSub(FormName, FormMode, obj, "grid", dicprop)
      Case TypeOf obj Is GridSplitter
        collcfg = GetEnumControlPropertyConfig_GridSplitter(FormName, FormMode, obj)

      Case TypeOf obj Is ColumnDefinition
        collcfg = GetEnumControlPropertyConfig_ColumnDefinition(FormName, FormMode, obj)

      Case TypeOf obj Is RowDefinition
        collcfg = GetEnumControlPropertyConfig_RowDefinition(FormName, FormMode, obj)

      Case Else
        ' Any other type yields no entries, so ConfigAdd adds nothing for it.
        collcfg = New List(Of ControlPropertyConfig)
    End Select

    Return collcfg
  End Function
  Public Function GetEnumControlPropertyConfig(ByVal FormName As String, ByVal FormMode As String, ByVal obj As Object) As IEnumerable(Of ControlPropertyConfig)
    Return Me.GetEnumControlPropertyConfig(FormName, FormMode, obj, False)
  End Function

  Public Function GetEnumControlPropertyConfigSub(ByVal FormName As String, ByVal FormMode As String, ByVal obj As Object, ByVal ControlType As String, ByVal dicProperty As Dictionary(Of String, DependencyProperty)) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)

    Dim strControlName As String
    Select Case True
      Case TypeOf obj Is DataGridColumn
        strControlName = DataGridColumnUI.GetColumnName(CType(obj, DataGridColumn))
        If String.IsNullOrEmpty(strControlName) Then
          ' An unnamed DataGridColumn jumps to the end and yields no entries, so it is neither
          ' saved nor restored.
          GoTo OBJ_EMPTY
        End If
      Case TypeOf obj Is Window
        ' GetControlName, used by ConfigClear_Control, uses the window's own Name when it is set,
        ' whereas entries here always carry FormName.
        strControlName = FormName '通常フォーム名とウインドウ名が一致するため
      Case Else
        ' Late-bound Name; an unnamed element gets an empty ControlName, which ControlPropertySet
        ' and PanelPropertySet never look up because they skip empty names.
        strControlName = obj.Name
    End Select


    ' One entry per dictionary pair. Example: a TextBox named "txtA" with keys visibility and text
    ' yields two "textbox" entries under "txtA". Each holds the current value from GetValue and
    ' the property type's name.
    For Each dp In dicProperty
      Dim cfg As New ControlPropertyConfig
      cfg.FormName = FormName
      cfg.Mode = FormMode

      cfg.ControlName = strControlName
      cfg.ControlTypeName = ControlType
      cfg.ControlPropertyName = dp.Key
      cfg.ValueTypeName = dp.Value.PropertyType.Name
      cfg.SetteiValue = obj.GetValue(dp.Value)

      collcfg.Add(cfg)
    Next
OBJ_EMPTY:
    Return collcfg.AsEnumerable
  End Function

  Public Function GetEnumControlPropertyConfig_GcSpreadColumn(ByVal FormName As String, ByVal FormMode As String, ByVal SpreadGridName As String, ByVal sgclmn As GrapeCity.Windows.SpreadGrid.Column, ByVal ColumnIndex As Integer, ByVal DataGridSortNotSave As Boolean) As IEnumerable(Of ControlPropertyConfig)
    Dim collcfg As New List(Of ControlPropertyConfig)
    Dim cfg As New ControlPropertyConfig
    Dim conName As String = sgclmn.Name
    ' A column without a Name yields no entries.
    If String.IsNullOrWhiteSpace(conName) Then
      GoTo OBJ_EMPTY
    End If

    ' The grid's name is prefixed only when it is not blank; otherwise the key is the bare column
    ' name.
    If Not String.IsNullOrWhiteSpace(SpreadGridName) Then
      conName = SpreadGridName & "_[Column]_" & conName
    End If

    cfg.FormName = FormName
    cfg.Mode = FormMode
    cfg.ControlName = conName
    cfg.ControlTypeName = "GcSpreadGridColumn".ToLower
    cfg.ControlPropertyName = "IsVisible".ToLower
    cfg.ControlIndex1 = ColumnIndex
    cfg.ValueTypeName = sgclmn.IsVisible.GetType.Name
    cfg.SetteiValue = sgclmn.IsVisible.ToString
    collcfg.Add(cfg)

    collcfg.Add(New ControlPropertyConfig With {.FormName = FormName, .Mode = FormMode, .ControlName = conName, .ControlTypeName = "GcSpreadGridColumn".ToLower, _
                                                 .ControlIndex1 = ColumnIndex, .ControlPropertyName = "Width".ToLower, .ValueTypeName = sgclmn.Width.GetType.Name, .SetteiValue = sgclmn.Width})
    ' The index entry stores the position passed in as both ControlIndex1 and SetteiValue; the
    ' drag-order restore moves the column to ControlIndex1.
    collcfg.Add(New ControlPropertyConfig With {.FormName = FormName, .Mode = FormMode, .ControlName = conName, .ControlTypeName = "GcSpreadGridColumn".ToLower, _
                                                 .ControlIndex1 = ColumnIndex, .ControlPropertyName = "Index".ToLower, .ValueTypeName = sgclmn.Index.GetType.Name, .SetteiValue = ColumnIndex})

    ' When sort is not suppressed, SetteiValue holds the direction as an integer, or an empty
    ' string for a column with no SortDirection.
    If Not DataGridSortNotSave Then
      cfg = New ControlPropertyConfig With {.FormName = FormName, .Mode = FormMode, .ControlName = conName, .ControlTypeName = "GcSpreadGridColumn".ToLower, _
                                                 .ControlIndex1 = ColumnIndex, .ValueTypeName = "Boolean", .ControlPropertyName = "SortDirection".ToLower}
      If sgclmn.SortDirection.HasValue = True Then
        cfg.SetteiValue = CType(sgclmn.SortDirection.Value, Integer)
      Else
        cfg.SetteiValue = ""
      End If
      collcfg.Add(cfg)
    End If

OBJ_EMPTY:
    Return collcfg.AsEnumerable
  End Function
End Class
