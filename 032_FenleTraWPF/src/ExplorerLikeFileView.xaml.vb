' Code-behind for a WPF user control that shows an explorer-like view: a folder tree, a path text
' box and a file list, all served by a view model held in the control's resources under the key
' "vmFiles". Every member that needs the view model looks it up there, and it does nothing or
' returns an empty default when the lookup fails. Double-clicks on list items open folders or
' folder shortcuts, and on any other file they raise SelectFileDoubleClick. Column header clicks
' sort the list's default collection view. The same click attaches a PropertyChanged handler that
' reapplies the last sort when the listing changes, and Unloaded detaches that handler. When
' EnableFileDragDrop is True, dragging from the list starts a file drop of the selected paths,
' measured from the point recorded on left button down.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Input
Imports System.Windows.Media
Imports FenleTra

Partial Public Class ExplorerLikeFileView
    Inherits UserControl

    ''' <summary>
    ''' Builds the XAML layout first, then sets the auto-property's backing field so that dragging
    ''' files out of the list starts disabled.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、InitializeComponent() メソッド内で必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _EnableFileDragDrop = False
    End Sub
    ''' <summary>
    ''' フォルダ上へボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_UpPath_Click(ByVal sender As System.Object, ByVal e As RoutedEventArgs) Handles Button_UpPath.Click
        Dim vm As ViewModel_ExplorerLikeFileView
        ' TryCast gives Nothing when the resource is absent or of another type, so the button then
        ' does nothing.
        vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
        If Not vm Is Nothing Then
            vm.UpMoveDirectoryPath()
        End If
    End Sub
    ''' <summary>
    ''' ファイルダブルクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Event SelectFileDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Input.MouseButtonEventArgs)
    ''' <summary>
    ''' ファイルをドラッグアンドドロップすることで、他のアプリケーション、エクスプローラーに選択したファイルをコピーする（許可、拒否する）
    ''' </summary>
    ''' <value>既定値は、False</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property EnableFileDragDrop As Boolean

    ''' <summary>
    ''' Pointer position captured on left button down in the list. MouseMove compares against it to
    ''' decide whether a drag has begun, and it is reset to (0,0) after a drag that produced an
    ''' effect.
    ''' </summary>
    Private _mousemovestart As Point

    ''' <summary>
    ''' Starts a file drag only when enabled, the left button is held and the pointer has moved past
    ''' the system drag distance on either axis since the press.
    ''' </summary>
    Private Sub ListView_Files_MouseMove(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles ListView_Files.MouseMove
        Dim ogSs As DependencyObject = TryCast(e.OriginalSource, DependencyObject)

        If Me.EnableFileDragDrop = False Then
            Exit Sub
        End If

        Dim moveTo As Point
        moveTo = e.GetPosition(Nothing)

        Try
            Dim diff As Vector = Me._mousemovestart - moveTo
            ' Suppose both system distances were 4: a press at (100,50) and a move to (103,52)
            ' stays within both, so no drag starts. A move to (106,52) exceeds the horizontal
            ' distance and continues.
            If e.LeftButton <> MouseButtonState.Pressed OrElse (
                    Math.Abs(diff.X) <= SystemParameters.MinimumHorizontalDragDistance AndAlso
                    Math.Abs(diff.Y) <= SystemParameters.MinimumVerticalDragDistance
                    ) Then
                Exit Sub
            End If

            ' Walks up from the hit element to the nearest ListViewItem ancestor. The hit element
            ' itself is never tested, because the loop steps before it checks. A drag that begins
            ' outside any item reaches the top of the tree and starts nothing.
            Do
                ogSs = VisualTreeHelper.GetParent(ogSs)
            Loop Until TypeOf ogSs Is ListViewItem OrElse ogSs Is Nothing

            If TypeOf ogSs Is ListViewItem Then
                ' The payload holds the full paths of every selected item, not only the item under
                ' the pointer. A selected item that is not a FileSystemInfo makes Cast throw,
                ' which the Catch below reports.
                Dim dataObj As New DataObject(DataFormats.FileDrop, ListView_Files.SelectedItems.Cast(Of IO.FileSystemInfo).Select(Function(a As IO.FileSystemInfo) a.FullName).ToArray)
                ' ファイルをドラッグアンドドロップ
                If DragDrop.DoDragDrop(ogSs, dataObj, DragDropEffects.Move Or DragDropEffects.Copy) Then
                    Me._mousemovestart = New Point
                End If
            End If
        Catch ex As Exception
            ' Any failure during the drag, including the cast above, is shown to the user rather
            ' than propagated.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Generic form of the same upward walk: returns the first visual ancestor of type T, or
    ''' Nothing when the top of the tree is reached, again skipping the starting element.
    ''' </summary>
    Private Function GetDependencyObject(Of T As DependencyObject)(originsouce As Object) As T
        Dim parent = TryCast(originsouce, DependencyObject)
        Do
            parent = VisualTreeHelper.GetParent(parent)
        Loop Until TypeOf parent Is T OrElse parent Is Nothing
        Return parent
    End Function
    ''' <summary>
    ''' Thrown by GetShortCutLnkDirectoryPath when a shortcut has no target path. The double-click
    ''' handler catches it separately to show its message under the caption "確認".
    ''' </summary>
    Public Class LinkPathNullException
        Inherits Exception
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>
    ''' Chooses one outcome per double-click: a folder navigates into itself, a .lnk whose target is
    ''' a folder navigates there, and any other file raises SelectFileDoubleClick. Clicks outside an
    ''' item, or with no view model, do nothing.
    ''' </summary>
    Private Sub ListView_Files_PreviewMouseDoubleClick(ByVal sender As Object, ByVal e As MouseButtonEventArgs) Handles ListView_Files.PreviewMouseDoubleClick
        Dim ogSs As DependencyObject = TryCast(e.OriginalSource, DependencyObject)
        Dim listviewitem As ListViewItem
        Dim fileSystemInfo As IO.FileSystemInfo
        Dim vm As ViewModel_ExplorerLikeFileView

        vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)

        Try
            If ogSs Is Nothing Then
                Exit Sub
            End If

            If vm Is Nothing Then
                Exit Sub
            End If

            listviewitem = Me.GetDependencyObject(Of ListViewItem)(ogSs)

            If listviewitem Is Nothing Then
                Exit Sub
            End If

            ' Each ListViewItem's DataContext is the bound list entry, so a folder arrives as a
            ' DirectoryInfo and a file as a FileInfo.
            fileSystemInfo = TryCast(listviewitem.DataContext, FileSystemInfo)
            If fileSystemInfo IsNot Nothing Then

                ' Tests the Directory bit, so a folder that also carries other flags, such as
                ' Hidden, still counts as a folder.
                If (fileSystemInfo.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
                    vm.CurrentDirectoryPath = fileSystemInfo.FullName
                Else
                    ' The extension is lowered before comparison, so "Docs.LNK" is also treated as
                    ' a shortcut.
                    If fileSystemInfo.Extension IsNot Nothing AndAlso fileSystemInfo.Extension.ToLower = ".lnk" Then
                        Dim shortCutDirectoryPath As String
                        shortCutDirectoryPath = GetShortCutLnkDirectoryPath(fileSystemInfo.FullName)

                        ' An empty result means the shortcut points at a file, so the double-click
                        ' then neither navigates nor raises the event.
                        If Not String.IsNullOrEmpty(shortCutDirectoryPath) Then
                            vm.CurrentDirectoryPath = shortCutDirectoryPath
                        End If
                    Else
                        ' Subscribers receive this control as sender, plus the original mouse
                        ' arguments.
                        RaiseEvent SelectFileDoubleClick(Me, e)
                    End If
                End If

            End If
        Catch ex As LinkPathNullException
            MessageBox.Show(ex.Message, "確認")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Preview runs before the ListView changes its selection, so the recorded point is the exact
    ''' press position used by MouseMove.
    ''' </summary>
    Private Sub ListView_Files_PreviewMouseLeftButtonDown(ByVal sender As Object, ByVal e As MouseButtonEventArgs) Handles ListView_Files.PreviewMouseLeftButtonDown
        Me._mousemovestart = e.GetPosition(Nothing)
    End Sub

    ''' <summary>
    ''' Sort state shared by the header click handler and the PropertyChanged handler. The header is
    ''' needed both to toggle direction and to move the arrow template.
    ''' </summary>
    Private _lastHeaderClicked As GridViewColumnHeader = Nothing
    Private _lastDirection As System.ComponentModel.ListSortDirection = ListSortDirection.Ascending
    ''' <summary>
    ''' Listviewのグリットヘッダークリックイベント（キー設定を行うファイルリストの表示順のソートする）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ListView_Files_GridViewColumnHeader_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)
        Dim FileSystemReader As ViewModel_ExplorerLikeFileView
        Dim headerClicked As GridViewColumnHeader
        headerClicked = TryCast(e.OriginalSource, GridViewColumnHeader)
        ' The Padding header fills the empty space to the right of the last column and has no
        ' column to sort, so clicks there are ignored.
        If Not headerClicked Is Nothing AndAlso Not headerClicked.Role = GridViewColumnHeaderRole.Padding Then
            Dim direction As ListSortDirection
            ' A new header always starts ascending, and a repeated click on the same header
            ' toggles: clicking 名前 three times gives ascending, descending, ascending.
            If Not headerClicked Is _lastHeaderClicked Then
                direction = ListSortDirection.Ascending
            ElseIf _lastDirection = ListSortDirection.Ascending Then
                direction = ListSortDirection.Descending
            Else
                direction = ListSortDirection.Ascending
            End If

            Dim header As String = TryCast(headerClicked.Column.Header, String)
            Dim sortBy As String

            ' サイズ and 更新日 pass the property path of their column's DisplayMemberBinding to Sort.
            ' Any other header text leaves the method early, which also skips the handler hookup
            ' below.
            Select Case header
                Case "名前"
                    sortBy = "名前"
                Case "種類"
                    sortBy = "種類"
                Case "サイズ", "更新日"
                    sortBy = TryCast(headerClicked.Column.DisplayMemberBinding, Binding).Path.Path
                Case Else
                    Exit Sub
            End Select

            Sort(sortBy, direction)

            If direction = ListSortDirection.Ascending Then
                ' The arrow templates come from this control's resources. If a key is missing,
                ' TryCast leaves the header without a template.
                headerClicked.Column.HeaderTemplate = TryCast(Resources("HeaderTemplateArrowUp"), DataTemplate)
            Else
                headerClicked.Column.HeaderTemplate = TryCast(Resources("HeaderTemplateArrowDown"), DataTemplate)
            End If

            ' Remove arrow from previously sorted header
            If Not _lastHeaderClicked Is Nothing AndAlso _lastHeaderClicked IsNot headerClicked Then
                _lastHeaderClicked.Column.HeaderTemplate = Nothing
            End If

            _lastHeaderClicked = headerClicked
            _lastDirection = direction
        End If

        ' Removing before adding keeps exactly one subscription, however many times headers are
        ' clicked.
        FileSystemReader = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
        If Not FileSystemReader Is Nothing Then
            RemoveHandler FileSystemReader.PropertyChanged, AddressOf ViewModel_Explorer_PropertyChanged
            AddHandler FileSystemReader.PropertyChanged, AddressOf ViewModel_Explorer_PropertyChanged
        End If
    End Sub
    ''' <summary>
    ''' グリッドのソート
    ''' </summary>
    ''' <param name="sortBy">ソートするプロパティ名</param>
    ''' <param name="direction">昇順か、降順か</param>
    ''' <remarks></remarks>
    Private Sub Sort(ByVal sortBy As String, ByVal direction As ListSortDirection)
        ' Rebuilds the sort on the default view of the list's ItemsSource. Attributes is the
        ' primary key for name, type and LastWriteTime, so folders and files stay grouped.
        Dim headerSortDescription As SortDescription
        Dim dataView As System.ComponentModel.ICollectionView = CollectionViewSource.GetDefaultView(ListView_Files.ItemsSource)
        ' A blank key leaves the current sort in place.
        If String.IsNullOrWhiteSpace(sortBy) Then
        Else
            dataView.SortDescriptions.Clear()
            ' FileAttributes sorts by its numeric value. A folder with only Directory (16) comes
            ' before a file with only Archive (32) in ascending order, and after it in descending
            ' order, since both keys share one direction.
            headerSortDescription = New SortDescription("Attributes", direction)

            Select Case sortBy
                Case "名前"
                    sortBy = "Name"
                    Dim secondarySort As New SortDescription(sortBy, direction)
                    dataView.SortDescriptions.Add(headerSortDescription)
                    dataView.SortDescriptions.Add(secondarySort)
                Case "種類"
                    sortBy = "Attributes"
                    dataView.SortDescriptions.Add(headerSortDescription)
                Case "LastWriteTime"
                    Dim dateModifiedSortDescription = New SortDescription(sortBy, direction)
                    dataView.SortDescriptions.Add(headerSortDescription)
                    dataView.SortDescriptions.Add(dateModifiedSortDescription)
                ' Any other property, such as the size column's path, is sorted alone, without
                ' grouping by attributes.
                Case Else
                    Dim secondarySort As New SortDescription(sortBy, direction)
                    dataView.SortDescriptions.Add(secondarySort)
            End Select

            ' Refresh re-evaluates the view so the new sort descriptions show at once.
            dataView.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' TreeView_DirectoryでPC名を選択され、txtPcNames.を取得されていた場合に、取得を終了する
    ''' </summary>
    Public Sub CancelGetNetworkPC()
        Dim vm As ViewModel_ExplorerLikeFileView
        vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
        Try
            If vm IsNot Nothing Then
                vm.CancelGetNetworkpc()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 表示する拡張子のフルスペル（例「.vb」）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>入力のない場合は、すべてのファイルが表示される
    ''' 複数ある場合は、拡張子に「;」を付ける　例：「.dll;.exe」
    ''' NullOrEmptryを設定した場合、全てのファイル情報を取得します。</remarks>
    Public Property Filter拡張子 As String
        Get
            ' The getter yields "" and the setter is ignored when the view model cannot be found.
            Dim vm As ViewModel_ExplorerLikeFileView
            vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
            If vm Is Nothing Then
                Return ""
            Else
                Return vm.Filter拡張子
            End If
        End Get
        Set(value As String)
            Dim vm As ViewModel_ExplorerLikeFileView
            vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
            If vm IsNot Nothing Then
                vm.Filter拡張子 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reapplies the last clicked column and direction when the view model reports
    ''' CurrentDirectoryFileInfos changed, without toggling the direction. Before any header has
    ''' been clicked, it does nothing.
    ''' </summary>
    Private Sub ViewModel_Explorer_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        If e.PropertyName = "CurrentDirectoryFileInfos" Then
            If _lastHeaderClicked IsNot Nothing Then
                Dim sortBy As String
                Dim header As String = TryCast(_lastHeaderClicked.Column.Header, String)
                Select Case header
                    Case "名前"
                        sortBy = "名前"
                    Case "種類"
                        sortBy = "種類"
                    Case "サイズ", "更新日"
                        sortBy = TryCast(_lastHeaderClicked.Column.DisplayMemberBinding, Binding).Path.Path
                    Case Else
                        Exit Sub
                End Select

                Sort(sortBy, _lastDirection)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Detaches the PropertyChanged handler. The next valid header click attaches it again.
    ''' </summary>
    Private Sub ExplorerLikeFileView_Unloaded(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Unloaded
        Dim vm As ViewModel_ExplorerLikeFileView
        vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
        If vm IsNot Nothing Then
            RemoveHandler vm.PropertyChanged, AddressOf ViewModel_Explorer_PropertyChanged
        End If
    End Sub

    Private Sub ExplorerLikeFileView_PreviewDragEnter(sender As Object, e As DragEventArgs) Handles Me.PreviewDragEnter

    End Sub

    Private Sub ExplorerLikeFileView_PreviewDragLeave(sender As Object, e As DragEventArgs) Handles Me.PreviewDragLeave

    End Sub

    Private Sub ExplorerLikeFileView_PreviewDragOver(sender As Object, e As DragEventArgs) Handles Me.PreviewDragOver

    End Sub

    ''' <summary>
    ''' Marking the tunnelling preview as handled keeps drops on this control from reaching the
    ''' normal Drop handlers of its elements.
    ''' </summary>
    Private Sub ExplorerLikeFileView_PreviewDrop(sender As Object, e As DragEventArgs) Handles Me.PreviewDrop

        e.Handled = True
    End Sub
    ''' <summary>
    ''' ショートカットのパスからリンク先のフォルダパスを返す。リンク先がフォルダでない場合は、String.Emptyを返します
    ''' </summary>
    ''' <param name="strPath">ショートカットパス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetShortCutLnkDirectoryPath(ByVal strPath As String) As String
        Dim objShell = Nothing
        Dim objShortCut = Nothing
        Dim mershal As New FenleTra.Common.Runtime.Mershal
        Try
            objShell = CreateObject("WScript.Shell")
            objShortCut = objShell.CreateShortcut(strPath)
            Dim strShortCutPath As String = objShortCut.TargetPath
            If String.IsNullOrWhiteSpace(strShortCutPath) Then
                mershal.ReleaseComObject(objShortCut)
                Throw New LinkPathNullException(
                    "ショートカット「" & strPath & "」のリンク先に移動できません。" & vbCrLf &
                    "ショートカットのリンク先がネットワークドライブのルートの場合、ネットワークドライブ内のフォルダを指定してください。")
            Else
                Dim fileinfo As New IO.FileInfo(strShortCutPath)
                If (fileinfo.Attributes And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
                    Return strShortCutPath
                Else
                    Return ""
                End If
            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged, so the caller's handlers decide how it is
            ' shown.
            Throw
        Finally
            mershal.ReleaseComObject(objShortCut)
            mershal.ReleaseComObject(objShell)
        End Try
    End Function

    ''' <summary>
    ''' Commits the typed path to its bound source explicitly on Enter without modifiers. Enter
    ''' combined with Shift, Ctrl or Alt commits nothing here.
    ''' </summary>
    Private Sub TextBox_DirectoryPath_KeyDown(sender As Object, e As System.Windows.Input.KeyEventArgs) Handles TextBox_DirectoryPath.KeyDown
        Try
            If e.KeyboardDevice.Modifiers = ModifierKeys.None Then
                If e.Key = Key.Enter Then
                    TextBox_DirectoryPath.GetBindingExpression(TextBox.TextProperty).UpdateSource()
                ElseIf e.Key = Key.Return Then
                    TextBox_DirectoryPath.GetBindingExpression(TextBox.TextProperty).UpdateSource()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A DomainPCInfo selection asks the view model for that PC's shares, and a DirectoryInfo
    ''' selection makes it the current folder. Selections of any other type are ignored.
    ''' </summary>
    Private Sub TreeView_Directory_SelectedItemChanged(sender As Object, e As RoutedPropertyChangedEventArgs(Of Object)) Handles TreeView_Directory.SelectedItemChanged
        Dim vm As ViewModel_ExplorerLikeFileView
        vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)

        If e.NewValue IsNot Nothing Then
            If TypeOf (e.NewValue) Is FenleTra.WPF.skNetworkPC.DomainPCInfo Then
                vm.ChangeShareDirectory(DirectCast((e.NewValue), skNetworkPC.DomainPCInfo))
            ElseIf TypeOf (e.NewValue) Is DirectoryInfo Then
                Dim tmp As IO.DirectoryInfo = TryCast(e.NewValue, DirectoryInfo)
                If tmp IsNot Nothing Then
                    vm.CurrentDirectoryInfo = tmp
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' 選択されたすべてのアイテム（ファイル及びフォルダ）の情報を取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SelectFileSystemInfos As FileSystemInfo()
        Get
            ' No selection gives Nothing rather than an empty array, so callers must check for
            ' Nothing.
            If ListView_Files.SelectedItem Is Nothing Then
                Return Nothing
            Else
                Return ListView_Files.SelectedItems.Cast(Of FileSystemInfo).ToArray
            End If
        End Get
    End Property
    ''' <summary>
    ''' 選択されたすべてのアイテム（ファイル及びフォルダ）の情報を取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns>リストにアイテムが表示されておらず、ディレクトリが選択された場合、そのディレクトリのファイル情報</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SelectFileSystemInfosWithTreeView As FileSystemInfo()
        Get
            ' When nothing is selected in the list but a folder is selected in the tree, returns
            ' every list entry. Like GetDisplyedFileInfos, it enumerates ItemsSource itself, so
            ' the order is the source order and not the sorted view's order.
            If ListView_Files.SelectedItem Is Nothing Then
                If Me.TreeView_Directory.SelectedItem IsNot Nothing AndAlso TypeOf (Me.TreeView_Directory.SelectedItem) Is DirectoryInfo Then
                    Return ListView_Files.ItemsSource.Cast(Of FileSystemInfo).ToArray
                Else
                    Return Nothing
                End If

            Else
                Return ListView_Files.SelectedItems.Cast(Of FileSystemInfo).ToArray
            End If
        End Get
    End Property
    ''' <summary>
    ''' 表示しているファイル情報をすべて取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDisplyedFileInfos() As FileSystemInfo()
        ' Returns the entries in ItemsSource order, not in the order the sorted view shows them.
        ' When no source is bound, it returns Nothing.
        If ListView_Files.ItemsSource Is Nothing Then
            Return Nothing
        Else
            Return ListView_Files.ItemsSource.Cast(Of FileSystemInfo).ToArray
        End If
    End Function
    ''' <summary>
    ''' 最初に表示するファイルリストのフォルダパスをセットするプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property InitialDirectoryPath As String
        Get
            ' The getter returns the view model's current path, so after the user navigates it no
            ' longer equals the value that was set.
            Dim vm As ViewModel_ExplorerLikeFileView
            vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
            If vm Is Nothing Then
                Return ""
            Else
                Return vm.CurrentDirectoryPath
            End If
        End Get
        Set(value As String)
            Dim vm As ViewModel_ExplorerLikeFileView
            vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
            If vm IsNot Nothing Then
                vm.CurrentDirectoryPath = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing asks the view model to build its own icon dictionary, and a dictionary is handed to
    ''' it as supplied. Without a view model, the call does nothing.
    ''' </summary>
    Public Sub SetIconImageSource(ByVal newFileIconImageList As Dictionary(Of String, ImageSource))
        Dim vm As ViewModel_ExplorerLikeFileView
        vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
        If vm Is Nothing Then
            Exit Sub
        End If
        If newFileIconImageList Is Nothing Then
            vm.CreatFileIconImageList()
        Else
            vm.SetFileIconImageList(newFileIconImageList)
        End If

    End Sub

    ''' <summary>
    ''' Returns the view model's current icon dictionary, or Nothing when the view model is not
    ''' found.
    ''' </summary>
    Public Function GetIconImageSource() As Dictionary(Of String, ImageSource)
        Dim vm As ViewModel_ExplorerLikeFileView
        vm = TryCast(Me.Resources("vmFiles"), ViewModel_ExplorerLikeFileView)
        If vm Is Nothing Then
            Return Nothing
        Else
            Return vm.FileIconImageList
        End If
    End Function
End Class
