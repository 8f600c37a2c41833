' Geometry helpers for measuring text and for centring a window on its owner across several
' monitors. GetOwnerCenter turns an owner's bounds into a centre point.
' GetWindowLocationForOwnwerCenter turns that point and the window's size into a top-left
' position, held to the left and top edges of the working area of the screen that contains the
' point. Monitors are found through Windows Forms Screen.AllScreens.
Imports System.Windows.Media
Imports System.Windows
Imports System.Windows.Forms

Namespace Windows
Public Class ExSize

    Public Function MeasureString(ByVal text As String, ByVal fontSize As Double, ByVal typeFace As String) As Size
        ' The result is the size of the text laid out left to right in the current culture, using
        ' the given font family name and size; the brush colour has no effect on the size.
        Dim ft As FormattedText = New FormattedText(text, System.Globalization.CultureInfo.CurrentCulture, System.Windows.FlowDirection.LeftToRight, New System.Windows.Media.Typeface(typeFace), fontSize, System.Windows.Media.Brushes.White)
        Return New System.Windows.Size(ft.Width, ft.Height)
    End Function

    Public Shared Function GetOwnerCenter(ByVal OwnerLeft As Double, ByVal OwnerTop As Double, ByVal OwnerWidth As Double, ByVal OwnerHeight As Double) As Point
        Dim rtnPoint As Point = New Point(0, 0)
        Dim screens As Screen() = Screen.AllScreens
        Dim formFound As Boolean = False
        Dim CentY As Double
        Dim CentX As Double

        ' The first pass looks for the screen whose working area contains the owner's top-left
        ' corner, with edges counted as inside. On that screen, a non-positive owner width or
        ' height falls back to the screen's own centre on that axis.
        For Each currentScreen As Screen In screens
            If currentScreen.WorkingArea.Left <= OwnerLeft _
               AndAlso currentScreen.WorkingArea.Right >= OwnerLeft _
               AndAlso currentScreen.WorkingArea.Top <= OwnerTop _
               AndAlso currentScreen.WorkingArea.Bottom >= OwnerTop Then
                formFound = True

                If OwnerHeight <= 0 Then
                    rtnPoint.Y = currentScreen.WorkingArea.Top + (currentScreen.WorkingArea.Height / 2)
                Else
                    rtnPoint.Y = OwnerTop + (OwnerHeight / 2)
                End If
                If OwnerWidth <= 0 Then
                    rtnPoint.X = currentScreen.WorkingArea.Left + (currentScreen.WorkingArea.Width / 2)
                Else
                    rtnPoint.X = OwnerLeft + (OwnerWidth / 2)
                End If
                Exit For
            End If
        Next

        If Not formFound Then
            ' When the corner lies on no screen, the owner's centre is tested instead. For
            ' example, an owner at (-50,100) of size 200x100 gives a centre of (50,150), which a
            ' screen starting at x=0 contains.
            CentY = OwnerTop + (OwnerHeight / 2)
            CentX = OwnerLeft + (OwnerWidth / 2)
            For Each currentScreen As Screen In screens
                If currentScreen.WorkingArea.Left <= CentX _
                   AndAlso currentScreen.WorkingArea.Right >= CentX _
                   AndAlso currentScreen.WorkingArea.Top <= CentY _
                   AndAlso currentScreen.WorkingArea.Bottom >= CentY Then
                    formFound = True

                    If OwnerHeight <= 0 Then
                        rtnPoint.Y = currentScreen.WorkingArea.Top + (currentScreen.WorkingArea.Height / 2)
                    Else
                        rtnPoint.Y = OwnerTop + (OwnerHeight / 2)
                    End If
                    If OwnerWidth <= 0 Then
                        rtnPoint.X = currentScreen.WorkingArea.Left + (currentScreen.WorkingArea.Width / 2)
                    Else
                        rtnPoint.X = OwnerLeft + (OwnerWidth / 2)
                    End If
                    Exit For
                End If
            Next
        End If

        ' If neither pass finds a screen, the result stays at (0,0).
        Return rtnPoint

    End Function

    Public Shared Function GetWindowLocationForOwnwerCenter(ByVal CenterLeft As Double, ByVal CenterTop As Double, ByVal WindowWidth As Double, ByVal WindowHeight As Double) As Point
        Dim location As Point
        Dim screens As Screen() = Screen.AllScreens
        For Each currentScreen As Screen In screens
            If currentScreen.WorkingArea.Left <= CenterLeft _
               AndAlso currentScreen.WorkingArea.Right >= CenterLeft _
               AndAlso currentScreen.WorkingArea.Top <= CenterTop _
               AndAlso currentScreen.WorkingArea.Bottom >= CenterTop Then

                ' Example: a centre of (800,450) and a 400x300 window give (600,300). A result
                ' left of or above the working area is pulled back to that edge, but the right and
                ' bottom edges are not checked.
                location.X = CenterLeft - (WindowWidth / 2)
                If location.X < currentScreen.WorkingArea.Left Then location.X = currentScreen.WorkingArea.Left
                location.Y = CenterTop - (WindowHeight / 2)
                If location.Y < currentScreen.WorkingArea.Top Then location.Y = currentScreen.WorkingArea.Top
                Exit For
            End If
        Next
        ' If no screen contains the centre, location keeps its default of (0,0).
        Return location
    End Function

End Class
End Namespace
