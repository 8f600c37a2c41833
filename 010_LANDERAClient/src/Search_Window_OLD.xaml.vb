Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Documents
Imports System.Windows.Media
Imports System.Windows.Threading
Imports System.Xml
Imports GrapeCity.Windows.SpreadGrid
Imports LANDERA.Common

Partial Public Class Search_Window_OLD

    ''' <summary>
    ''' Set once by the constructor and passed to DownLoad_SecurityPDF.run as the target directory
    ''' whenever a PDF cell is clicked.
    ''' </summary>
    Private _destDirectory As String = ""
    ''' <summary>
    ''' Maps a DataGrid1 row index to its row container. DataGrid1_LoadingRow fills it, and the
    ''' search handler and Button展開_Click read it to reach cells by index. A row loaded again at the
    ''' same index replaces the earlier entry.
    ''' </summary>
    Private rowContainer As New Dictionary(Of Integer, DataGridRow)

    Sub New(ByVal destDirectory As String)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _destDirectory = destDirectory
        ' Opens the window on the tab at index 1, which is the second tab.
        Tab1.SelectedIndex = 1

    End Sub

    Private Sub Button_Search_Click(sender As Object, e As RoutedEventArgs) Handles Button_Search.Click
        Try
            ' Applied to column index 2 of GcSpreadGrid1 before every search, so that column uses
            ' the Always merge policy for the new data.
            GcSpreadGrid1.Columns(2).MergePolicy = MergePolicy.Always
            Dim arr As New List(Of Row_PDFFile)
            ' Only the search text is percent-escaped. The issuer's displayed Content and the two
            ' date combos' SelectedValue are appended to the query as they are.
            Using reader As XmlReader = XmlReader.Create("http://localhost:59732/WebService1.asmx/GetXmlDocument?searchWord=" & Uri.EscapeDataString(TextBox_SearchText.Text) & "&haccyusya=" & ComboBox_発注者.SelectedItem.Content & "&単価適用日_開始=" & ComboBox_単価適用日_開始.SelectedValue & "&単価適用日_終了=" & ComboBox_単価適用日_終了.SelectedValue)
                ' Moves the reader to the first PDFFile_Model element, so any nodes before it are
                ' never parsed.
                reader.ReadToFollowing("PDFFile_Model")
                Dim pdfFile As New Row_PDFFile

                ' Each recognised child element fills one field of the current record from its
                ' text content; other element names are ignored.
                While reader.Read
                    Select Case reader.NodeType
                        Case XmlNodeType.Element
                            '　要素

                            Select Case reader.LocalName
                                Case "フルパス"
                                    pdfFile.フルパス = reader.ReadString()
                                Case "ファイル名"
                                    pdfFile.ファイル名 = reader.ReadString()
                                Case "url"
                                    pdfFile.url = reader.ReadString()
                                Case "ページ番号"
                                    pdfFile.ページ番号 = reader.ReadString()
                            End Select

                        ' Any end tag that Read reaches closes the current record. The record is
                        ' kept only when ファイル名 was filled, and a fresh Row_PDFFile is started
                        ' either way.
                        Case XmlNodeType.EndElement
                            '　終了要素
                            If String.IsNullOrEmpty(pdfFile.ファイル名) = False Then arr.Add(pdfFile)
                            pdfFile = New Row_PDFFile
                    End Select
                End While
            End Using

            ' When at least one record was collected, the last one is dropped before binding.
            If arr.Count > 0 Then arr.Remove(arr.Last)
            ' The same list instance becomes the source of both grids, so they show identical
            ' rows.
            GcSpreadGrid1.ItemsSource = arr
            DataGrid1.ItemsSource = arr

            ' Queued at Loaded priority so it runs after the pending layout work, by the time the
            ' grid has created its rows and LoadingRow has registered them in rowContainer.
            Me.Dispatcher.BeginInvoke(New Action(Sub()
                                                     Try
                                                         For Each i In rowContainer
                                                             ' Takes the cell content of DataGrid1's third column
                                                             ' for the registered row and skips rows whose cell
                                                             ' is not realised.
                                                             Dim purpose = DataGrid1.Columns(2).GetCellContent(i.Value)
                                                             If purpose Is Nothing Then Continue For

                                                             Dim spWrapPanel = GetElement(Of WrapPanel)(purpose)
                                                             ' Finds the bound item by the row's current index
                                                             ' rather than from the row's DataContext.
                                                             Dim item = TryCast(DataGrid1.ItemsSource.Cast(Of Object)().ElementAtOrDefault(i.Value.GetIndex()), Row_PDFFile)
                                                             If item IsNot Nothing Then
                                                                 ' ページ番号 is split on commas, and each part becomes
                                                                 ' one label. For example, "3,7" yields links "3P"
                                                                 ' and "7P", both navigating to the same item.url.
                                                                 For Each JJJ In item.ページ番号.Split(","c)
                                                                     Dim lbl As New Label()
                                                                     Dim runframe As New Run(JJJ & "P")
                                                                     runframe.FontSize = 13
                                                                     Dim hyperlink As New Hyperlink(runframe)
                                                                     AddHandler hyperlink.Click, AddressOf Hyperlink_Click
                                                                     hyperlink.NavigateUri = New Uri(item.url)
                                                                     lbl.Content = hyperlink

                                                                     lbl.Margin = New Thickness(3, 0, 0, 0)
                                                                     spWrapPanel.Children.Add(lbl)
                                                                 Next
                                                             End If


                                                         Next
                                                     Catch ex As Exception
                                                         ' Any exception shown here also ends the loop, so
                                                         ' later rows get no page links.
                                                         MessageBox.Show(ex.Message)
                                                     End Try
                                                 End Sub), DispatcherPriority.Loaded)

        Catch ex As Exception
            ' Request or parse errors end the search before the grids are rebound, so both grids
            ' keep their previous rows.
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub SSCell_Hyperlink_Click(sender As Object, e As RoutedEventArgs)
    End Sub

    ''' <summary>
    ''' Attached to every page link built after a search. It only casts the event source to
    ''' Hyperlink, and a source of another type would throw InvalidCastException.
    ''' </summary>
    Private Sub Hyperlink_Click(sender As Object, e As RoutedEventArgs)

        Dim ORG = DirectCast(e.OriginalSource, Documents.Hyperlink)
    End Sub

    Private Sub DG_Hyperlink_Click(sender As Object, e As RoutedEventArgs)

        Dim ORG = DirectCast(e.OriginalSource, Documents.Hyperlink)
    End Sub

    ''' <summary>
    ''' 作成時にコンテナに格納しておく
    ''' ※行を展開する時使用
    ''' </summary>
    Private Sub DataGrid1_LoadingRow(sender As Object, e As DataGridRowEventArgs)
        Try
            ' Stores the row under its current index, overwriting any row previously stored there.
            rowContainer(e.Row.GetIndex()) = e.Row
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button展開_Click(sender As Object, e As RoutedEventArgs)
        Try
            ' Looks up the selected row by SelectedIndex. A selection with no registered row
            ' throws KeyNotFoundException, which the Catch shows as a message.
            Dim purpose = DataGrid1.Columns(0).GetCellContent(rowContainer(DataGrid1.SelectedIndex))
            If purpose Is Nothing Then Exit Sub

            ' Finds the first Grid inside the first column's cell. The first StackPanel child of
            ' that Grid is the detail area that gets toggled.
            Dim spWrapPanel = GetElement(Of Grid)(purpose)
            For Each JJJ In spWrapPanel.Children
                If TypeOf (JJJ) Is StackPanel Then
                    Dim 詳細 = DirectCast(JJJ, StackPanel)
                    ' The button's own caption holds the toggle state: "展開" shows the details and
                    ' switches the caption to "閉じる", and any other caption collapses them and
                    ' restores "展開".
                    If sender.Content = "展開" Then
                        sender.Content = "閉じる"
                        詳細.Visibility = Visibility.Visible
                    Else
                        sender.Content = "展開"
                        詳細.Visibility = Visibility.Collapsed
                    End If
                    Exit For
                End If
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub GcSpreadGrid1_Base_Click(sender As Object, e As RoutedEventArgs)
        Try
            ' Only clicks in columns 4 and 5 act; every other column is ignored.
            Select Case GcSpreadGrid1.ActiveColumnIndex
                Case 4, 5
                    If GcSpreadGrid1.Item(GcSpreadGrid1.ActiveRowIndex, "url").Value Is Nothing Then Exit Sub
                    Dim URL = GcSpreadGrid1.Item(GcSpreadGrid1.ActiveRowIndex, "url").Value.ToString
                    ' Only the exact suffixes ".pdf" and ".PDF" take the PDF route, so a
                    ' mixed-case ending such as ".Pdf" goes to Process.Start instead.
                    If URL.EndsWith(".pdf") Or URL.EndsWith(".PDF") Then
                        If GcSpreadGrid1.ActiveColumnIndex = 5 Then
                            ' Column 5 opens the sibling document by replacing "/金抜_" with "/金入_"
                            ' in the path. A URL without that segment is left unchanged.
                            URL = URL.Replace("/金抜_", "/金入_")
                        End If
                        Dim page As Integer = 1
                        ' Only column 4 uses the row's PageNumber, and only when it is numeric.
                        ' Column 5, or a missing or non-numeric page, opens page 1.
                        If GcSpreadGrid1.ActiveColumnIndex = 4 AndAlso GcSpreadGrid1.Item(GcSpreadGrid1.ActiveRowIndex, "PageNumber").Value IsNot Nothing AndAlso IsNumeric(GcSpreadGrid1.Item(GcSpreadGrid1.ActiveRowIndex, "PageNumber").Value) Then
                            page = GcSpreadGrid1.Item(GcSpreadGrid1.ActiveRowIndex, "PageNumber").Value
                        End If
                        With New DownLoad_SecurityPDF()
                            .run(URL, _destDirectory, page, False)
                        End With
                    Else
                        ' Non-PDF URLs are passed to the shell, which opens them with the
                        ' associated handler.
                        Process.Start(URL)
                    End If

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub Button_社内_Click(sender As Object, e As RoutedEventArgs) Handles Button_社内.Click
        Try
            Dim arr As New List(Of Row_PDFFile)
            ' Searches the local index folder with the text typed on the in-house tab. The new
            ' list replaces the empty one created above.
            arr = New sin_search With {._探三郎indexPath = "C:\LANDERA\sin3rou_index"}.sin_search_HKWeb(TextBox_SearchText_社内.Text, "金入り", "")
            GcSpreadGrid_社内.ItemsSource = arr
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Depth-first search that returns the reference itself if it is already a T. Otherwise it
    ''' returns the first T found under its children, in visual-tree order, or Nothing when there is
    ''' none.
    ''' </summary>
    Private Shared Function GetElement(Of T As FrameworkElement)(ByVal reference As DependencyObject) As T
        If TypeOf (reference) Is T Then
            Return DirectCast(reference, T)
        Else
            Dim element As DependencyObject = Nothing
            For i As Integer = 0 To VisualTreeHelper.GetChildrenCount(reference) - 1
                Dim child As DependencyObject = GetChildElement(Of T)(reference, i)
                If child IsNot Nothing Then
                    element = child
                    Exit For
                End If
            Next
            Return DirectCast(element, T)
        End If
    End Function

    ''' <summary>
    ''' Recursive step of GetElement. It checks one child, then descends through that child's own
    ''' children until a T is found.
    ''' </summary>
    Private Shared Function GetChildElement(Of T As FrameworkElement)(ByVal reference As DependencyObject, ByVal childIdx As Integer) As T
        Dim child = VisualTreeHelper.GetChild(reference, childIdx)
        If child Is Nothing Then
            Return Nothing
        End If
        If TypeOf child Is T Then
            Return DirectCast(child, T)
        Else
            Dim element As DependencyObject = Nothing
            For i As Integer = 0 To VisualTreeHelper.GetChildrenCount(child) - 1
                element = GetChildElement(Of T)(child, i)
                If element IsNot Nothing Then
                    Exit For
                End If
            Next
            Return DirectCast(element, T)
        End If
    End Function



    Private Sub Button_Click(sender As Object, e As RoutedEventArgs)
    End Sub

    Private Sub Hyperlink_Click_1(sender As Object, e As RoutedEventArgs)

    End Sub

    Private Sub ComboBox_発注者_SelectionChanged(sender As Object, e As Controls.SelectionChangedEventArgs)
        Try
            Dim arr As New List(Of String)
            ' Fetches the file properties for the currently selected issuer. Like the search URL,
            ' the issuer text is appended without escaping.
            Using reader As XmlReader = XmlReader.Create("http://localhost:59732/WebService1.asmx/GetListFileProperty?haccyuusya=" & ComboBox_発注者.SelectedItem.Content)

                reader.ReadToFollowing("ファイル属性")

                Do While reader.Read

                    Select Case reader.NodeType
                        Case XmlNodeType.Element
                            '　要素

                            Select Case reader.LocalName
                                ' Each 単価適用日 element adds one date string, in document order.
                                Case "単価適用日"
                                    arr.Add(reader.ReadString())
                            End Select

                        Case XmlNodeType.EndElement
                            '　終了要素

                    End Select
                Loop
            End Using

            ' The last collected date is removed before binding. The same list then feeds both the
            ' start and end combos, so they always offer identical choices.
            arr.Remove(arr.Last)
            ComboBox_単価適用日_開始.ItemsSource = arr
            ComboBox_単価適用日_終了.ItemsSource = arr

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
