' Two one-way converters for file list columns. FileDirectoryNameConverter gives the display name
' of a path or FileSystemInfo, showing the Documents and Desktop folders under Japanese labels.
' FileAttributesConverter gives a Japanese kind label, built from the hidden flag plus folder or
' file. When a full FileSystemInfo is available, it also covers shortcuts and drive roots.
Imports System.Globalization
Imports System.IO
Imports System.Windows.Data

Public Class FileDirectoryNameConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        If value Is Nothing Then
            Return ""
        ElseIf TypeOf value Is FileSystemInfo Then
            Dim fileinfo As FileSystemInfo = CType(value, FileSystemInfo)
            If fileinfo.FullName = My.Computer.FileSystem.SpecialDirectories.MyDocuments Then
                Return "マイ ドキュメント"
            ElseIf fileinfo.FullName = My.Computer.FileSystem.SpecialDirectories.Desktop Then
                Return "デスクトップ"
            Else
                Return fileinfo.Name
            End If
        ElseIf TypeOf value Is String Then
            If value = My.Computer.FileSystem.SpecialDirectories.MyDocuments Then
                Return "マイ ドキュメント"
            ElseIf value = My.Computer.FileSystem.SpecialDirectories.Desktop Then
                Return "デスクトップ"
            Else
                ' For a plain path string only the last segment is shown, so "C:\Work\a.txt" gives
                ' "a.txt".
                Return System.IO.Path.GetFileName(CStr(value))
            End If
        Else
            Return ""
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class

Public Class FileAttributesConverter
    Implements IValueConverter

    ''' <summary>
    ''' Accepts either a FileSystemInfo, which allows the shortcut and drive checks, or bare
    ''' FileAttributes, which only allows hidden plus folder or file. Anything else, Nothing
    ''' included, gives an empty string.
    ''' </summary>
    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        If TypeOf value Is FileSystemInfo Then
            Return Get種類(CType(value, FileSystemInfo))
        ElseIf TypeOf value Is FileAttributes Then
            Return Get種類(CType(value, FileAttributes))
        Else
            Return ""
        End If
    End Function

    Private Function Get種類(filesysinfo As FileSystemInfo) As String
        Dim 種類 As String

        ' The hidden prefix survives only in the &= branches below; the shortcut and drive-root
        ' branches assign, and so they drop it.
        If (filesysinfo.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
            種類 = "隠し"
        Else
            種類 = ""
        End If

        ' The extension is compared case-insensitively, so "A.LNK" also counts as a shortcut, and
        ' this test runs before the directory test.
        If String.Equals(filesysinfo.Extension, ".lnk", StringComparison.OrdinalIgnoreCase) Then
            種類 = "ショートカット"
        ElseIf (filesysinfo.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
            Dim dir As DirectoryInfo
            If TypeOf filesysinfo Is DirectoryInfo Then
                dir = CType(filesysinfo, DirectoryInfo)
            Else
                dir = New DirectoryInfo(filesysinfo.FullName)
            End If
            ' A directory without a parent is a root. A UNC root starting with \\ is a shared
            ' folder; otherwise the root name, such as "C:\", is opened as a drive to read its
            ' type.
            If dir.Parent Is Nothing Then
                If dir.FullName.StartsWith("\\") Then
                    種類 = "共有フォルダ"
                Else
                    Dim dinfo As New DriveInfo(dir.Name)
                    Select Case dinfo.DriveType
                        Case DriveType.CDRom
                            種類 = "ＣＤドライブ"
                        Case DriveType.Fixed
                            種類 = "ローカルディスク"
                        Case DriveType.Network
                            種類 = "ネットワークドライブ"
                        Case DriveType.Ram
                            種類 = "ＲＡＭディスク"
                        Case DriveType.Removable
                            種類 = "リムーバブルデバイス"
                        Case DriveType.Unknown
                            種類 = "不明"
                        ' The only DriveType member not listed above is NoRootDirectory.
                        Case Else
                            種類 = "ルート・ディレクトリがない"
                    End Select
                End If
            Else
                種類 &= "フォルダ"
            End If
        Else
            種類 &= "ファイル"
        End If

        ' For example, a hidden ordinary folder yields "隠しフォルダ" and a visible file yields "ファイル".
        Return 種類
    End Function

    ''' <summary>
    ''' Same labelling from attributes alone; with no path there is no shortcut or drive test.
    ''' </summary>
    Private Function Get種類(attributes As FileAttributes) As String
        Dim 種類 As String

        If (attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
            種類 = "隠し"
        Else
            種類 = ""
        End If
        If (attributes And FileAttributes.Directory) = FileAttributes.Directory Then
            種類 &= "フォルダ"
        Else
            種類 &= "ファイル"
        End If

        Return 種類
    End Function


    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
