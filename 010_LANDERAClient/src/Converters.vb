' WPF value converters for a data grid whose rows carry Row_PDFFile objects. A shared helper pulls
' the row object out of a DataGridRow or DataGridCell, and the brush converter uses its 権限 flag to
' pick a white or gray background. Two converters map a Boolean to either an empty string or the
' "表示権限がありません" text, and to Collapsed or Visible. The content converter takes a WrapPanel whose
' second and third children are TextBlocks holding a comma-separated page list and a path, and
' appends one hyperlink label per entry. Each Convert shows any exception in a message box.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Documents
Imports System.Windows.Media
Imports LANDERA.Common

Public Class HK_Client_Converters


    ''' <summary>
    ''' Tries DataGridRow first, then DataGridCell, and returns the DataContext of whichever matched
    ''' as the Row_PDFFile result; any other value, including Nothing, yields Nothing.
    ''' </summary>
    Public Shared Function getRowData(ByVal value As Object) As Common.Row_PDFFile
        Dim dr As DataGridRow = TryCast(value, DataGridRow)
        If dr Is Nothing Then
            Dim cell As DataGridCell = TryCast(value, DataGridCell)
            If cell Is Nothing Then
                Return Nothing
            End If
            Return cell.DataContext
        End If

        Return dr.DataContext


    End Function

End Class

Public Class ValueToBrushConverter
    Implements IValueConverter
    Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert
        Try
            Dim drow As Common.Row_PDFFile = HK_Client_Converters.getRowData(value)
            ' A value that is neither a row nor a cell gets white, the same as a row whose 権限 is
            ' True; only a row with 権限 False turns gray.
            If drow Is Nothing Then
                Return Media.Brushes.White
            End If
            If drow.権限 Then
                Return Media.Brushes.White
            Else
                Return Media.Brushes.Gray
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack

    End Function
End Class

Public Class 金入りの列ValueConverter

    Implements IValueConverter

    Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert
        Try


            ' The comparison with True is late-bound on Object, so True gives an empty string and
            ' False gives the message text.
            If value = True Then
                Return ""
            End If
            Return "表示権限がありません"



        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack

    End Function
End Class
Public Class 金入りの列VisibleConverter

    Implements IValueConverter

    Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert
        Try


            ' Mirrors the text converter's test: True collapses the element and False makes it
            ' visible.
            If value = True Then
                Return Visibility.Collapsed
            End If
            Return Visibility.Visible



        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack

    End Function
End Class
Public Class 金入りの列ContentConverter
    Implements IValueConverter

    Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert
        Try
            ' The bound value must be the WrapPanel itself; when its DataContext is Nothing an
            ' empty string is returned before any child is read.
            Dim wpl As WrapPanel = TryCast(value, WrapPanel)
            Dim wp As WrapPanel = GetElement(Of WrapPanel)(wpl)
            If wpl.DataContext Is Nothing Then
                Return ""
            Else
            End If
            Dim types As String = "金入り"
            ' Children(1) must be the TextBlock with the page list and Children(2) the one with
            ' the link path; labels added below go after them, so these indexes stay fixed.
            Dim wp0 As Controls.TextBlock = wpl.Children(1)
            Dim path As Controls.TextBlock = wpl.Children(2)
            Dim es As String() = wp0.Text.Split(",")
            For Each e As String In es
                Dim l As New Controls.Label
                Dim pnum As Integer = 1

                Dim stpnum As String = ""
                ' TryParse sets pnum to 0 when parsing fails. Traced: "3" shows "P3" with Tag 3;
                ' "abc" shows "abc" and gets 0, which the check below turns into 1; "0" shows "P0"
                ' with Tag 1.
                If Integer.TryParse(e, pnum) Then
                    stpnum = "P" + e
                Else
                    stpnum = e
                End If

                If pnum = 0 Then
                    pnum = 1
                End If
                Dim rn As New Run(stpnum)
                rn.FontSize = 13
                ' path.Text must be an absolute URI, or the Uri constructor throws and the
                ' remaining entries are skipped via the catch. The page number travels in Tag, not
                ' in the URI.
                Dim HL As Hyperlink = New Hyperlink(rn) With {.NavigateUri = New Uri(path.Text), .Tag = pnum}
                l.Content = HL
                l.Margin = New Thickness(1, 0, 0, 0)
                l.Padding = New Thickness(1)
                wpl.Children.Add(l)


            Next

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack

    End Function


    ''' <summary>
    ''' Returns the reference when it is already a T; otherwise it tries each child index through
    ''' GetChildElement and stops at the first match.
    ''' </summary>
    Private Shared Function GetElement(Of T As FrameworkElement)(reference As DependencyObject) As T
        If TypeOf reference Is T Then Return DirectCast(reference, T)
        Dim element As DependencyObject = Nothing
        Dim ccount As Integer = VisualTreeHelper.GetChildrenCount(reference)
        For i As Integer = 0 To ccount
            element = GetChildElement(Of T)(reference, i)
            If element IsNot Nothing Then Exit For
        Next
        Return DirectCast(element, T)
    End Function

    ''' <summary>
    ''' Depth-first search: returns the child when it is a T, otherwise recurses into that child's
    ''' own children in index order.
    ''' </summary>
    Private Shared Function GetChildElement(Of T As FrameworkElement)(reference As DependencyObject, childIdx As Integer) As T
        Dim child As DependencyObject = VisualTreeHelper.GetChild(reference, childIdx)
        If child Is Nothing Then Return Nothing
        If TypeOf child Is T Then Return DirectCast(child, T)
        Dim element As DependencyObject = reference
        Dim ccount As Integer = VisualTreeHelper.GetChildrenCount(child)
        For i As Integer = 0 To ccount
            element = GetChildElement(Of T)(child, i)
            If element IsNot Nothing Then Exit For

        Next
        Return DirectCast(element, T)

    End Function
End Class
