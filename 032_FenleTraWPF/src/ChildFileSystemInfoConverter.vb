' Turns a bound DirectoryInfo into an array of its immediate subdirectories for a one-way WPF
' binding. Hidden folders are dropped unless the ConverterParameter converts to True. Input that
' is not a DirectoryInfo yields Nothing, and a folder that does not exist yields an empty array.
Option Strict On
Option Explicit On
Imports System
Imports System.Globalization
Imports System.IO
Imports System.Windows.Data
''' <summary>
''' 子フォルダ取得コンバータ
''' </summary>
Public Class ChildFileSystemInfoConverter
    Implements IValueConverter
    ''' <summary>
    ''' 実際の変換処理
    ''' </summary>
    ''' <param name="value">変換するオブジェクト(フォルダ情報)</param>
    ''' <param name="targetType">変換後の型</param>
    ''' <param name="parameter">パラメータ(Trueの場合は隠しフォルダも含める)</param>
    ''' <param name="culture">カルチャー(使用していません)</param>
    ''' <returns>変換後のオブジェクト</returns>
    ''' <remarks>
    ''' 指定されたフォルダパスから子フォルダを取得して、変換後のオブジェクトを取得します
    ''' </remarks>
    Public Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        ' ディレクトリ情報以外の場合はなにもしない
        If (TypeOf (value) IsNot DirectoryInfo) Then
            ' Returning Nothing rather than an empty array lets the binding tell "no valid folder
            ' bound" apart from "folder has no children".
            Return Nothing
        End If
        Dim path As DirectoryInfo = DirectCast(value, DirectoryInfo)
        ' ディレクトリが存在しない場合は空の一覧を返す
        If Not path.Exists Then
            ' An empty array here means a folder removed after it was bound still shows an empty
            ' list instead of failing in GetFileSystemInfos.
            Return New FileSystemInfo() {}
        End If
        ' GetFileSystemInfos returns files and folders together, so the filters below must remove
        ' the files; nothing in this method catches exceptions from this call, such as access
        ' being denied.
        Dim subPaths() As FileSystemInfo = path.GetFileSystemInfos()
        ' CBool accepts a Boolean or the string "True"/"False" written in XAML; a value it cannot
        ' convert throws InvalidCastException.
        If parameter IsNot Nothing AndAlso CBool(parameter) Then
            ' Keeps an entry when its Directory bit is set; for example, Directory|Hidden
            ' (16+2=18) And Directory gives 16, so hidden folders stay in this branch.
            Return subPaths.Where(Function(a) (a.Attributes And FileAttributes.Directory) = FileAttributes.Directory).ToArray
        Else
            ' Also requires the Hidden bit to be clear, so 18 is rejected here while a plain
            ' folder (16) is kept.
            Return subPaths.Where(Function(a) (a.Attributes And FileAttributes.Directory) = FileAttributes.Directory And Not ((a.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden)).ToArray
        End If
    End Function
    ''' <summary>
    ''' 逆変換(実装されていないので例外をスロー)
    ''' </summary>
    ''' <param name="value">値</param>
    ''' <param name="targetType">変換後の型</param>
    ''' <param name="parameter">パラメータ</param>
    ''' <param name="culture">カルチャー</param>
    ''' <returns>変換後のオブジェクト</returns>
    ''' <remarks>
    ''' このコンバータは一方通行にしか変換しないので、このメソッドは常に例外をスローします。
    ''' </remarks>
    Public Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
