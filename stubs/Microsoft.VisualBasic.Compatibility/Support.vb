' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.Support (callers write VB6.Format, VB6.TwipsToPixelsX, ...):
' VB6's Format (with VB6 date tokens and Japanese eras), twips and pixels, font changes and ShowForm.
Imports System.Text

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ''' <summary>Twips per pixel at the 96 dpi of the screens the forms were laid out on.</summary>
        Private Const TwipsPerPixel As Single = 15

        ''' <summary>Japanese eras from their first day: VB6 writes g as the letter, gg as the first kanji, ggg as the name.</summary>
        Private ReadOnly Eras As (Start As Date, Letter As String, Name As String)() = {
            (#9/8/1868#, "M", "明治"), (#7/30/1912#, "T", "大正"), (#12/25/1926#, "S", "昭和"),
            (#1/8/1989#, "H", "平成"), (#5/1/2019#, "R", "令和")}

        ''' <summary>VB6 Format: numbers take .NET's custom numeric styles, dates VB6's own tokens.</summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Expression Is Nothing OrElse IsDBNull(Expression) Then Return ""
            If Style = "" Then Return Strings.Format(Expression)
            Dim value As Object = Expression
            If TypeOf value Is String Then
                If IsNumeric(value) Then
                    value = CDbl(value)
                ElseIf IsDate(value) Then
                    value = CDate(value)
                End If
            End If
            ' Named styles such as "Long Date" are read letter by letter as tokens here, not as
            ' VB6's named date formats.
            If TypeOf value Is Date Then Return FormatDate(CDate(value), Style)
            Return Strings.Format(value, Style)
        End Function

        Private Function FormatDate(ByVal d As Date, ByVal Style As String) As String
            Dim sb As New StringBuilder
            Dim afterHour As Boolean = False
            Dim i As Integer = 0
            While i < Style.Length
                Dim c As Char = Char.ToLowerInvariant(Style(i))
                Dim n As Integer = 1
                While i + n < Style.Length AndAlso Char.ToLowerInvariant(Style(i + n)) = c
                    n += 1
                End While
                Select Case c
                    Case "y"c
                        ' A lone y gives the two-digit year here, whereas VB6 Format gives the day
                        ' of the year.
                        sb.Append(If(n >= 3, d.Year.ToString("0000"), (d.Year Mod 100).ToString("00")))
                    Case "m"c
                        If afterHour AndAlso n <= 2 Then
                            sb.Append(d.Minute.ToString(New String("0"c, n)))
                        Else
                            sb.Append(d.ToString(If(n = 1, "%M", New String("M"c, Math.Min(n, 4)))))
                        End If
                    Case "d"c
                        sb.Append(d.ToString(If(n = 1, "%d", New String("d"c, Math.Min(n, 4)))))
                    Case "h"c
                        sb.Append(d.Hour.ToString(New String("0"c, Math.Min(n, 2))))
                    Case "n"c
                        sb.Append(d.Minute.ToString(New String("0"c, Math.Min(n, 2))))
                    Case "s"c
                        sb.Append(d.Second.ToString(New String("0"c, Math.Min(n, 2))))
                    Case "g"c, "e"c
                        Dim era = Eras.Last(Function(x) x.Start <= d.Date)
                        If c = "e"c Then
                            sb.Append((d.Year - era.Start.Year + 1).ToString(New String("0"c, Math.Min(n, 2))))
                        Else
                            sb.Append(If(n = 1, era.Letter, If(n = 2, era.Name.Substring(0, 1), era.Name)))
                        End If
                    ' Letters such as w and q are copied as they stand, whereas VB6 Format gives
                    ' the weekday and the quarter.
                    Case Else
                        sb.Append(Style, i, n)
                End Select
                If c >= "a"c AndAlso c <= "z"c Then afterHour = (c = "h"c)
                i += n
            End While
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Always 15 twips to a pixel, which assumes 96 dpi; the library's conversion uses the
        ''' screen's actual dpi.
        ''' </summary>
        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixel
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel
        End Function

        Public Function FontChangeName(ByVal CurrentFont As Font, ByVal Name As String) As Font
            Return New Font(Name, CurrentFont.Size, CurrentFont.Style, CurrentFont.Unit)
        End Function

        Public Function FontChangeSize(ByVal CurrentFont As Font, ByVal Size As Single) As Font
            Return New Font(CurrentFont.FontFamily, Size, CurrentFont.Style, CurrentFont.Unit)
        End Function

        Public Function FontChangeBold(ByVal CurrentFont As Font, ByVal Bold As Boolean) As Font
            Return FontChangeStyle(CurrentFont, FontStyle.Bold, Bold)
        End Function

        Public Function FontChangeItalic(ByVal CurrentFont As Font, ByVal Italic As Boolean) As Font
            Return FontChangeStyle(CurrentFont, FontStyle.Italic, Italic)
        End Function

        Private Function FontChangeStyle(ByVal CurrentFont As Font, ByVal Flag As FontStyle, ByVal IsOn As Boolean) As Font
            Return New Font(CurrentFont, If(IsOn, CurrentFont.Style Or Flag, CurrentFont.Style And Not Flag))
        End Function

        ''' <summary>VB6 Show: Modal 1 shows the form as a dialog of OwnerForm, 0 shows it modeless.</summary>
        Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As Form = Nothing)
            If Modal = 1 Then
                Form.ShowDialog(OwnerForm)
            Else
                Form.Show(OwnerForm)
            End If
        End Sub

    End Module

End Namespace
