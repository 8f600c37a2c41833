' A WPF value converter that passes a bound value's text to CreateBitmapSource and returns the
' result, except when the program kind read at construction is 3 or 9, where it shows a message
' and returns Nothing; converting back always returns Nothing.
Option Explicit On
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data
Public Class ImagePathConverter
    Implements IValueConverter
    Private _intProKubu As Integer
    Public Sub New()
        ' Read once per instance, so later changes to "Program_Kubu" are not seen; a missing
        ' property converts to 0.
        _intProKubu = CType(Application.Current.Properties("Program_Kubu"), Integer)
    End Sub
    Public Function Convert(value As Object, targetType As Type,
                            parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Dim ret As Object
        Dim img As New DalvoNor.WPF.Design.ResourceManager
        Select Case _intProKubu
            ' The message box appears on every Convert call, so each bound item triggers it.
            Case 3, 9
                MessageBox.Show("この機能はEHにたいおうしていません")
                ret = Nothing
            Case Else
                ' value must be non-null here, since ToString is called on it.
                ret = img.CreateBitmapSource(value.ToString)
        End Select
        Return ret
    End Function

    Public Function ConvertBack(value As Object, targetType As Type,
                                parameter As Object, culture As CultureInfo) _
                                As Object Implements IValueConverter.ConvertBack
        Return Nothing
    End Function
End Class
