' Lays an overlay bitmap onto a background bitmap pixel by pixel, treating opaque 192,192,192
' pixels in the overlay as see-through.
Imports System.Drawing

Public Class VB6Image

    Public Shared Function OverlayImgs(ByVal BackgroundImg As Bitmap, ByVal OverlayImg As Bitmap) As Bitmap

        Dim intWidth As Integer
        Dim intHeight As Integer
        Dim pixel As Color
        Dim bmp As Bitmap = New Bitmap(16, 16)

        Using g As Graphics = Graphics.FromImage(bmp)

            ' Every background pixel is made fully opaque in place, so BackgroundImg itself is
            ' changed and is the Bitmap that gets returned.
            For intWidth = 0 To BackgroundImg.Width - 1
                For intHeight = 0 To BackgroundImg.Height - 1
                    pixel = BackgroundImg.GetPixel(intWidth, intHeight)
                    pixel = Color.FromArgb(255, pixel.R, pixel.G, pixel.B)
                    BackgroundImg.SetPixel(intWidth, intHeight, pixel)
                Next
            Next

            ' Overlay pixels are written at the same coordinates, so an overlay larger than the
            ' background makes SetPixel throw.
            For intWidth = 0 To OverlayImg.Width - 1
                For intHeight = 0 To OverlayImg.Height - 1
                    pixel = OverlayImg.GetPixel(intWidth, intHeight)

                    pixel = Color.FromArgb(255, pixel.R, pixel.G, pixel.B)

                    If pixel <> Color.FromArgb(255, 192, 192, 192) Then
                        BackgroundImg.SetPixel(intWidth, intHeight, pixel)
                    End If
                Next
            Next

        End Using
        bmp.Dispose()

        Return BackgroundImg
    End Function

End Class
