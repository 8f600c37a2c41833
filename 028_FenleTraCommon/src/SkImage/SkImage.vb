Namespace SkImage
''' <summary>
''' Fills image lists (or a key → image dictionary) with the images the tree, menu and FX screens
''' name. The pictures themselves are not in the repository: each key gets a blank image of the
''' list's size.
''' </summary>
Public Class SkImage
    Public Sub GetImage_TreeView(ByVal images As Object)
        AddImages(images, "folderclose", "FolderOpen_lightgreen", "Photo", "PhotoSelected", "Image", "SelecttedImage")
    End Sub

    Public Sub GetImage_ContextMenu(ByVal images As Object)
        AddImages(images, "FolderOpen", "meisaihyoji", "kaimeisaizennhyouj", "kugirinashi", "oyakaiso", "fullpath", "copy")
    End Sub

    Public Sub GetImage_FX(ByVal images As Object)
        AddImages(images, "ZoomIn", "ZoomOut", "Kaiten90", "Kaiten180", "Kaiten270", "motosize", "nofile")
    End Sub

    Private Sub AddImages(ByVal images As Object, ByVal ParamArray keys As String())
        For Each key In keys
            Dim imageList = TryCast(images, ImageList)
            If imageList IsNot Nothing Then
                imageList.Images.Add(key, New Bitmap(imageList.ImageSize.Width, imageList.ImageSize.Height))
            Else
                images(key) = New Bitmap(32, 32)
            End If
        Next
    End Sub
End Class
End Namespace
