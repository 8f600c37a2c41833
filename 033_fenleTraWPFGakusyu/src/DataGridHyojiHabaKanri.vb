' Lets the user adjust column widths and the frozen column count of a WPF DataGrid or a GrapeCity
' GcSpreadGrid through a modal dialog. Each entry method snapshots every column into a
' DataGridHyojiWidth list, with hidden columns kept at width 0 and display number -1. It then
' opens DataGridHyojiHabaView owned by OwnerWindow when one is set. An "ok" result writes the new
' frozen count and widths back by column index, while "reset" reapplies the supplied default
' configuration through ControlConfigManager. The converters at the end return True while a column
' index does not exceed a frozen column count.
Imports System.Windows
Imports ZalneMex

Public Class DataGridHyojiHabaKanri
    ''' <summary>
    ''' Backing field for OwnerWindow; it keeps its value across calls on the same instance, so the
    ''' owner set by one call also applies to later ones.
    ''' </summary>
    Private _OwnerWindow As System.Windows.Window

    Public Sub DataGridHyojiHabaSettei(ByVal FormName As String, ByVal FormMode As String,
                                        ByVal TaisyoDataGrid As System.Windows.Controls.DataGrid, ByVal DefultConfig As IEnumerable(Of ControlPropertyConfig))
        Dim columnssource As ObjectModel.ObservableCollection(Of System.Windows.Controls.DataGridColumn)
        columnssource = TaisyoDataGrid.Columns

        ' intHyojiNo numbers only visible columns from 1. For example, visible, hidden, visible
        ' columns get hyojiNo 1, -1, 2 while ColumnIndex stays 0, 1, 2.
        Dim dghs As New List(Of DataGridHyojiWidth)
        Dim intHyojiNo As Integer = 0
        For i As Integer = 0 To columnssource.Count - 1
            Dim clm As DataGridHyojiWidth = New DataGridHyojiWidth
            Dim gcolumn = columnssource(i)
            If gcolumn.Visibility = Visibility.Visible Then
                intHyojiNo += 1
                clm.ColumnIndex = i
                ' Hyojijun follows the on-screen order (DisplayIndex + 1), while ColumnIndex keeps
                ' the position in Columns that is used to write widths back.
                clm.Hyojijun = gcolumn.DisplayIndex + 1
                clm.ColumnName = DataGridColumnUI.GetColumnName(gcolumn)
                ' Header.ToString requires every column to have a non-Nothing header.
                clm.ColumnHeader = gcolumn.Header.ToString
                ' ActualWidth is the rendered width, so a grid that has not been laid out yet
                ' reports 0 here.
                clm.DisplayWidth = gcolumn.ActualWidth
                clm.IsFrozen = gcolumn.IsFrozen
                clm.hyojiNo = intHyojiNo
                dghs.Add(clm)
            Else
                clm.ColumnIndex = i
                clm.Hyojijun = gcolumn.DisplayIndex + 1
                clm.ColumnName = DataGridColumnUI.GetColumnName(gcolumn)
                clm.ColumnHeader = gcolumn.Header.ToString
                clm.DisplayWidth = 0.0
                clm.IsFrozen = gcolumn.IsFrozen
                clm.hyojiNo = -1
                dghs.Add(clm)
            End If

        Next


        Dim rtn As DataGridHyojiHabaView

        rtn = New DataGridHyojiHabaView(FormName, FormMode, dghs, TaisyoDataGrid.FrozenColumnCount)

        rtn.Title = "表示幅"
        rtn.FontFamily = TaisyoDataGrid.FontFamily
        rtn.FontSize = TaisyoDataGrid.FontSize
        If Not OwnerWindow Is Nothing Then rtn.Owner = OwnerWindow

        ' ShowDialog returns a nullable Boolean; only True proceeds, so a cancelled or closed
        ' dialog leaves the grid unchanged.
        Select Case rtn.ShowDialog
            Case True
                ' ResultMode is compared without regard to case and must not be Nothing.
                Select Case rtn.ResultMode.ToLower
                    Case "ok"
                        With rtn
                            Dim newHabaCollection = .DataGridHyojiHabaSettei
                            Dim newFrozenColumnCount = .SetteiFrozenColumnCount
                            ' The frozen count is set before the widths, and each width is written
                            ' to the column at the snapshot's ColumnIndex as a fixed pixel length,
                            ' replacing any auto or star sizing.
                            TaisyoDataGrid.FrozenColumnCount = newFrozenColumnCount
                            For Each coldp In newHabaCollection
                                TaisyoDataGrid.Columns(coldp.ColumnIndex).Width = New System.Windows.Controls.DataGridLength(coldp.DisplayWidth)
                            Next
                        End With
                    Case "reset"
                        ' Reset works on a list copy of DefultConfig, which must not be Nothing,
                        ' and reapplies the DataGrid settings for this form and mode.
                        Dim cf = New ControlConfigManager With {
                            .configsorce = DefultConfig.ToList
                        }
                        cf.DataGridPropertySet(FormName, FormMode, TaisyoDataGrid)
                    Case Else
                        Return
                End Select

        End Select

    End Sub

    Public Property OwnerWindow As Window
        Get
            Return _OwnerWindow
        End Get
        Set(value As Window)
            _OwnerWindow = value
        End Set
    End Property

    ''' <summary>
    ''' Stores Owner on the instance before delegating, so the dialog is owned by that window in
    ''' this and any later call.
    ''' </summary>
    Public Sub DataGridHyojiHabaSettei(ByVal Owner As Window, ByVal FormName As String, ByVal FormMode As String,
                                        ByVal TaisyoDataGrid As System.Windows.Controls.DataGrid, ByVal DefultConfig As IEnumerable(Of ControlPropertyConfig))
        OwnerWindow = Owner
        DataGridHyojiHabaSettei(FormName, FormMode, TaisyoDataGrid, DefultConfig)
    End Sub
    ''' <summary>
    ''' Same flow as the DataGrid version, adapted to GcSpreadGrid columns, which are indexed in
    ''' collection order, so Hyojijun is simply i + 1.
    ''' </summary>
    Public Sub SpreadGridHyojiHabaSettei(ByVal FormName As String, ByVal FormMode As String,
                                        ByVal TaisyoSpreadGrid As GrapeCity.Windows.SpreadGrid.GcSpreadGrid, ByVal DefultConfig As IEnumerable(Of ControlPropertyConfig))
        Dim columnssource As GrapeCity.Windows.SpreadGrid.ColumnCollection
        columnssource = TaisyoSpreadGrid.Columns

        Dim dghs As New List(Of DataGridHyojiWidth)
        Dim intHyojiNo As Integer = 0
        For i As Integer = 0 To columnssource.Count - 1
            Dim clm As DataGridHyojiWidth = New DataGridHyojiWidth
            Dim gcolumn = columnssource(i)
            If gcolumn.IsVisible Then
                ' A visible column with width 0 is treated as hidden only when CanUserResize is
                ' explicitly False; when CanUserResize is unset, a zero-width column is still
                ' listed as displayed.
                If Not (gcolumn.Width = 0.0 AndAlso gcolumn.CanUserResize.HasValue AndAlso gcolumn.CanUserResize = False) Then
                    intHyojiNo += 1
                    clm.ColumnIndex = i
                    clm.Hyojijun = i + 1
                    clm.ColumnName = gcolumn.Name
                    clm.ColumnHeader = gcolumn.Header
                    clm.DisplayWidth = gcolumn.Width
                    ' Frozen state is derived from position: with FrozenColumnCount 2, columns 0
                    ' and 1 are marked frozen.
                    clm.IsFrozen = i < TaisyoSpreadGrid.FrozenColumnCount
                    clm.hyojiNo = intHyojiNo
                    dghs.Add(clm)
                    ' Skips the hidden-column path below, which is reached by invisible columns
                    ' and by zero-width columns that cannot be resized.
                    Continue For
                End If
            End If
            clm.ColumnIndex = i
            clm.Hyojijun = i + 1
            clm.ColumnName = gcolumn.Name
            clm.ColumnHeader = gcolumn.Header
            clm.DisplayWidth = 0.0
            clm.IsFrozen = i < TaisyoSpreadGrid.FrozenColumnCount
            clm.hyojiNo = -1
            dghs.Add(clm)
        Next


        Dim rtn As DataGridHyojiHabaView

        rtn = New DataGridHyojiHabaView(FormName, FormMode, dghs, TaisyoSpreadGrid.FrozenColumnCount)

        rtn.Title = "表示幅"
        ' Font settings are read through the Control base type so the dialog matches the spread
        ' grid's font.
        rtn.FontFamily = DirectCast(TaisyoSpreadGrid, System.Windows.Controls.Control).FontFamily
        rtn.FontSize = DirectCast(TaisyoSpreadGrid, System.Windows.Controls.Control).FontSize
        If Not OwnerWindow Is Nothing Then rtn.Owner = OwnerWindow

        Select Case rtn.ShowDialog
            Case True
                Select Case rtn.ResultMode.ToLower
                    Case "ok"
                        With rtn
                            Dim newHabaCollection = .DataGridHyojiHabaSettei
                            Dim newFrozenColumnCount = .SetteiFrozenColumnCount
                            TaisyoSpreadGrid.FrozenColumnCount = newFrozenColumnCount
                            For Each coldp In newHabaCollection
                                ' Spread column widths take the Double directly rather than a
                                ' DataGridLength.
                                TaisyoSpreadGrid.Columns(coldp.ColumnIndex).Width = coldp.DisplayWidth
                            Next
                        End With
                    Case "reset"
                        Dim cf = New ControlConfigManager With {
                            .configsorce = DefultConfig.ToList
                        }
                        cf.GcSpreadGridPropertySet(FormName, FormMode, TaisyoSpreadGrid)
                    Case Else
                        Return
                End Select

        End Select

    End Sub

End Class
''' <summary>
''' Returns True when the bound column index is at most the frozen count from the parameter, which
''' may be a DataGridSonotaSettei or a number; any other parameter throws ArgumentException. With
''' count 2, index 2 gives True and 3 gives False, and an index that cannot be parsed counts as 0.
''' ConvertBack throws, so only one-way bindings can use it.
''' </summary>
Public Class ColumnIndexLessThanFrozenColumnConverter : Implements System.Windows.Data.IValueConverter
    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        Dim rtn As Object
        Dim intFrozenColumnCount As Integer = 0
        If TypeOf parameter Is DataGridSonotaSettei Then
            intFrozenColumnCount = DirectCast(parameter, DataGridSonotaSettei).FrozenColumnCount
        ElseIf IsNumeric(parameter) Then
            intFrozenColumnCount = parameter
        Else
            Throw New ArgumentException
        End If
        Dim intColumnIndex As Integer
        If Not Integer.TryParse(value, intColumnIndex) Then
            intColumnIndex = 0
        End If
        If intFrozenColumnCount < intColumnIndex Then
            rtn = False
        Else
            rtn = True
        End If
        Return rtn
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function
End Class

''' <summary>
''' Multi-binding form of the same comparison: values(0) is the column index and values(1) must be a
''' DataGridSonotaSettei supplying the frozen count.
''' </summary>
Public Class FrozenColumnCompareConverter : Implements System.Windows.Data.IMultiValueConverter
    Public Function Convert(values() As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements System.Windows.Data.IMultiValueConverter.Convert
        Dim rtn As Object
        Dim intColumnIndex As Integer
        If Not Integer.TryParse(values(0), intColumnIndex) Then
            intColumnIndex = 0
        End If
        If DirectCast(values(1), DataGridSonotaSettei).FrozenColumnCount < intColumnIndex Then
            rtn = False
        Else
            rtn = True
        End If
        Return rtn
    End Function
    Public Function ConvertBack(value As Object, targetTypes() As Type, parameter As Object, culture As Globalization.CultureInfo) As Object() Implements System.Windows.Data.IMultiValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function
End Class
''' <summary>
''' Same comparison with the roles swapped: the bound value supplies the frozen count, as settings
''' or a number, and the converter parameter supplies the column index.
''' </summary>
Public Class SonotaSettiFrozenColumnConverter : Implements System.Windows.Data.IValueConverter
    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        Dim rtn As Object
        Dim intFrozenColumnCount As Integer = 0
        If TypeOf value Is DataGridSonotaSettei Then
            intFrozenColumnCount = DirectCast(value, DataGridSonotaSettei).FrozenColumnCount
        ElseIf IsNumeric(value) Then
            intFrozenColumnCount = value
        Else
            Throw New ArgumentException
        End If
        Dim intColumnIndex As Integer
        If Not Integer.TryParse(parameter, intColumnIndex) Then
            intColumnIndex = 0
        End If
        If intFrozenColumnCount < intColumnIndex Then
            rtn = False
        Else
            rtn = True
        End If
        Return rtn
    End Function
    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function
End Class
