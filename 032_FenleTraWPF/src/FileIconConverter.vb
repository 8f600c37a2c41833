' Supplies WPF images of the shell icons for files and folders, fetched through SHGetFileInfo and
' turned into a BitmapSource. The binding parameter can be a Dictionary(Of String, ImageSource) or
' a ViewModel_ExplorerLikeFileView. In that case Convert first derives a kind key from the value,
' such as a lowercase extension, a drive path or a shortcut target. It then reuses or fills that
' shared dictionary, so items of the same kind share one image. Without such a parameter each call
' fetches the icon directly, and any exception inside Convert yields Nothing.
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Data
Imports System.Windows.Interop
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports FenleTra.Common.Runtime

Public Class FileIconConverter
    Implements IValueConverter

    'シェルのAPIの設定
    Private Const SHGFI_ICON As Integer = &H100
    ''' <summary>
    ''' Only SHGFI_ICON is passed; since the large-icon flag is zero, icons come in the default
    ''' large size.
    ''' </summary>
    Private Const SHGFI_LARGEICON As Integer = 0
    Private Const SHGFI_SMALLICON As Integer = &H1

    ''' <summary>
    ''' Mirrors the shell's file-info structure; the Auto charset with fixed 260 and 80 character
    ''' buffers lets the shell write the names in place.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Private Structure SHFILEINFO
        Public hIcon As IntPtr  'アイコン
        Public iIcon As IntPtr  'アイコンのインデックス
        Public dwAttributes As Integer  'ファイルの属性値
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public szDisplayName As String  'ファイル名
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
        Public szTypeName As String 'ファイルの種類
    End Structure

    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" (ByVal pszPath As String, ByVal dwFileAttributes As Integer,
            ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr

    Private Declare Auto Function DeleteObject Lib "gdi32.dll" (ByVal hObject As IntPtr) As Boolean
    Private Declare Auto Function DestroyIcon Lib "user32.dll" (ByVal handle As IntPtr) As Boolean


    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Try
            ' Without a usable cache parameter, the value is taken as a path string and its icon
            ' is fetched uncached.
            If parameter Is Nothing OrElse (Not TypeOf parameter Is Dictionary(Of String, ImageSource) AndAlso Not TypeOf parameter Is ViewModel_ExplorerLikeFileView) Then
                If value Is Nothing OrElse value = "" Then
                    Return Nothing
                Else
                    Return GetFileIcon(CStr(value))
                End If
            End If

            If value Is Nothing Then
                Return Nothing
            End If

            Dim ExtImageList As Dictionary(Of String, ImageSource)
            Dim FileChaIndex As String
            Dim ImageTarget As ImageSource

            '対象Filesystem取得
            Dim TargetFilesysInf As FileSystemInfo
            Dim FileSysPath As String
            If TypeOf value Is FileSystemInfo Then
                TargetFilesysInf = CType(value, FileSystemInfo)
                FileSysPath = TargetFilesysInf.FullName
            ElseIf TypeOf value Is String AndAlso Not String.IsNullOrWhiteSpace(CStr(value)) Then
                ' A path string is wrapped in FileInfo even when it names a folder; its Attributes
                ' still carry the Directory flag, so the folder branch below catches it.
                TargetFilesysInf = New FileInfo(CStr(value))
                FileSysPath = CStr(value)
            Else
                TargetFilesysInf = Nothing
                FileSysPath = Nothing
            End If

            If TargetFilesysInf Is Nothing Then
                FileChaIndex = Nothing
            ElseIf TypeOf TargetFilesysInf Is DirectoryInfo OrElse (TargetFilesysInf.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
                '対象がフォルダの場合
                If FileSysPath IsNot Nothing AndAlso String.Equals(FileSysPath, My.Computer.FileSystem.SpecialDirectories.MyDocuments, StringComparison.OrdinalIgnoreCase) Then
                    FileChaIndex = "マイ ドキュメント"
                ElseIf FileSysPath IsNot Nothing AndAlso String.Equals(FileSysPath, My.Computer.FileSystem.SpecialDirectories.Desktop, StringComparison.OrdinalIgnoreCase) Then
                    FileChaIndex = "デスクトップ"
                Else
                    Dim DirInfo As DirectoryInfo
                    If TypeOf TargetFilesysInf Is DirectoryInfo Then
                        DirInfo = CType(TargetFilesysInf, DirectoryInfo)
                    Else
                        DirInfo = New DirectoryInfo(FileSysPath)
                    End If
                    If DirInfo IsNot Nothing AndAlso DirInfo.Parent Is Nothing Then
                        If DirInfo.FullName.StartsWith("\\") Then
                            FileChaIndex = "共有フォルダ"
                        Else
                            ' A drive root is keyed by its own path, such as "C:\", so each drive
                            ' keeps a separate icon.
                            FileChaIndex = DirInfo.FullName     'ドライブ
                        End If
                    Else
                        FileChaIndex = "フォルダ"
                    End If
                End If
            Else
                ' Lowercasing lets ".TXT" and ".txt" share one entry. A file with no extension is
                ' keyed by its name, such as "Makefile".
                Select Case TargetFilesysInf.Extension.ToLower
                    Case ".lnk", "lnk"
                        FileChaIndex = GetShortCutLnkPath(FileSysPath)
                        ' GetShortCutLnkPath returns Nothing for a target without an extension,
                        ' which lands here as ".lnk_PCDomain".
                        If String.IsNullOrEmpty(FileChaIndex) Then
                            FileChaIndex = ".lnk_PCDomain"
                        End If
                    Case ""
                        FileChaIndex = TargetFilesysInf.Name
                    Case Else
                        FileChaIndex = TargetFilesysInf.Extension.ToLower
                End Select
            End If

            If TypeOf parameter Is ViewModel_ExplorerLikeFileView Then
                With CType(parameter, ViewModel_ExplorerLikeFileView)
                    ExtImageList = .FileIconImageList
                    ' The view model's list is created on first use, so the dictionary exists
                    ' before any lookup.
                    If ExtImageList Is Nothing Then
                        .CreatFileIconImageList()
                        ExtImageList = .FileIconImageList
                    End If
                End With
            Else
                ExtImageList = CType(parameter, Dictionary(Of String, ImageSource))
            End If

            ' An empty key, as for a blank path string, gives no image.
            If String.IsNullOrWhiteSpace(FileChaIndex) Then
                ImageTarget = Nothing
            ElseIf ExtImageList.ContainsKey(FileChaIndex) Then
                ImageTarget = ExtImageList(FileChaIndex)
            Else
                ' On a miss the icon is fetched once and stored. A failed fetch is not stored, so
                ' it is tried again next time.
                ImageTarget = GetFileIcon(FileSysPath)
                If ImageTarget IsNot Nothing Then ExtImageList.Add(FileChaIndex, ImageTarget)
            End If

            Return ImageTarget
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Reads a .lnk file through the late-bound WScript.Shell COM object and returns a cache key
    ''' describing its target. Folder targets share "フォルダショートカット", executables are keyed by file
    ''' name, and other files by extension.
    ''' </summary>
    Private Function GetShortCutLnkPath(strPath As String) As String
        Dim shell As Object
        Dim shLnk As Object
        Dim mw As New Mershal
        Dim outpath As String

        Try
            'WshShell オブジェクトを取得する
            shell = CreateObject("WScript.Shell")

            'ショートカット系オブジェクトの作成
            shLnk = shell.CreateShortcut(strPath)

            'リンク元の取得
            outpath = shLnk.TargetPath
            ' An empty TargetPath gets the fixed key ".lnk_PCDomain".
            If String.IsNullOrWhiteSpace(outpath) Then
                mw.ReleaseComObject(shLnk)
                Return ".lnk_PCDomain"
            Else
                Dim FileInf As New FileInfo(outpath)
                If (FileInf.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
                    Return "フォルダショートカット"
                ElseIf String.IsNullOrEmpty(FileInf.Extension) Then
                    Return Nothing
                Else
                    Dim ext As String = FileInf.Extension.ToLower
                    If ext = ".exe" Then
                        ' A target "C:\Tools\App.EXE" gives ".lnk_app.exe", so each executable has
                        ' its own entry. Other targets share by extension, so "Report.PDF" gives
                        ' ".lnk_.pdf".
                        Return ".lnk_" & FileInf.Name.ToLower
                    Else
                        Return ".lnk_" & FileInf.Extension.ToLower
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            ' The Finally block runs on every exit path, including the Returns above, so the COM
            ' objects are released through mw each time.
            If shLnk IsNot Nothing Then mw.ReleaseComObject(shLnk)
            mw.ReleaseComObject(shell)
        End Try
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Returns the raw shell icon handle as an Integer, or 0 when SHGetFileInfo fails; the icon is
    ''' not destroyed here.
    ''' </summary>
    Private Function GetFileIconHandle(strFilePath As String) As Integer

        'シェルに渡す情報を格納する構造体の生成
        Dim fi As New SHFILEINFO

        ' A non-zero return means the structure was filled; its size is passed so the shell knows
        ' the buffer length.
        If Not SHGetFileInfo(strFilePath, 0, fi, Marshal.SizeOf(fi), SHGFI_ICON).Equals(System.IntPtr.Zero) Then
            Return fi.hIcon.ToInt32
        Else
            Return 0
        End If
    End Function


    Private Function GetFileIcon(strFilePath As String) As ImageSource

        'シェルに渡す情報を格納する構造体の生成
        Dim fi As New SHFILEINFO

        'シェルのAPIを呼ぶ
        If Not SHGetFileInfo(strFilePath, 0, fi, Marshal.SizeOf(fi), SHGFI_ICON).Equals(System.IntPtr.Zero) Then
            'アイコンの取得とウィンドウのプロパティへの設定

            Dim fileIcon As Icon = Icon.FromHandle(fi.hIcon)
            Dim hBmp As IntPtr
            ' The icon goes from Icon to Bitmap to HBITMAP because CreateBitmapSourceFromHBitmap
            ' takes a GDI bitmap handle and copies its pixels, so the handle can be deleted right
            ' after.
            Using iconBmp As Bitmap = fileIcon.ToBitmap()
                hBmp = iconBmp.GetHbitmap()
            End Using
            Dim source = System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(hBmp, IntPtr.Zero, System.Windows.Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions)

            Try
                'GDIリークを起こさないためにこれは必要
                If DeleteObject(hBmp) Then
                    hBmp = Nothing
                Else
                    ' If the GDI bitmap cannot be deleted, no image is returned; the Finally block
                    ' still destroys the shell icon handle.
                    Return Nothing
                End If
            Catch ex As Exception
                Throw
            Finally
                DestroyIcon(fileIcon.Handle)
                fileIcon = Nothing
            End Try

            Return source
        Else
            Return Nothing
        End If
    End Function

End Class
