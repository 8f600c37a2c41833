' Multi-binding form of the child-folder lookup: values(0) is the DirectoryInfo and values(1) is
' the include-hidden flag, so both can be bound. Unlike the single-value converter, errors while
' enumerating or filtering are caught and turned into Nothing. A missing folder still gives an
' empty array, and ConvertBack always throws.
Option Strict On
Option Explicit On
Imports System
Imports System.Globalization
Imports System.IO
Imports System.Windows.Data
''' <summary>
''' 子フォルダ取得コンバータ
''' </summary>
Public Class ChildFileSystemInfoMultiValueConverter
    Implements IMultiValueConverter
    ''' <summary>
    ''' 実際の変換処理
    ''' </summary>
    ''' <param name="value">
    ''' value(0)変換するオブジェクト(フォルダ情報)
    ''' value(1)Trueの場合は隠しフォルダも含める
    ''' </param>
    ''' <param name="targetType">変換後の型</param>
    ''' <param name="parameter">パラメータ(使用していません)</param>
    ''' <param name="culture">カルチャー(使用していません)</param>
    ''' <returns>変換後のオブジェクト</returns>
    ''' <remarks>
    ''' 指定されたフォルダパスから子フォルダを取得して、変換後のオブジェクトを取得します
    ''' </remarks>
    Public Function Convert(ByVal value() As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IMultiValueConverter.Convert
        ' ディレクトリ情報以外の場合はなにもしない
        If (TypeOf (value(0)) IsNot DirectoryInfo) Then
            ' values must hold at least one element; values(1) is read only after this check and
            ' the existence check pass.
            Return Nothing
        End If
        Dim path As DirectoryInfo = DirectCast(value(0), DirectoryInfo)
        ' ディレクトリが存在しない場合は空の一覧を返す
        If Not path.Exists Then
            ' An empty array, not Nothing, for a missing folder, so the target shows an empty
            ' list.
            Return New FileSystemInfo() {}
        End If
        Try

            ' The enumeration and the Where/ToArray below sit inside the Try, so access errors
            ' raised while reading entries or their attributes are caught too.
            Dim subPaths() As FileSystemInfo = path.GetFileSystemInfos()

            ' A Nothing flag counts as False, so hidden folders are excluded by default; a
            ' non-convertible value throws inside the Try and ends in Nothing.
            If value(1) IsNot Nothing AndAlso CBool(value(1)) Then
                Return subPaths.Where(Function(a) (a.Attributes And FileAttributes.Directory) = FileAttributes.Directory).ToArray
            Else
                Return subPaths.Where(Function(a) (a.Attributes And FileAttributes.Directory) = FileAttributes.Directory And Not ((a.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden)).ToArray
            End If
        Catch ex As Exception
            ' Any failure gives Nothing, the same result as wrong input, so the bound list shows
            ' nothing instead of partial results.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' 逆変換(実装されていないので例外をスロー)
    ''' </summary>
    ''' <param name="value">値</param>
    ''' <param name="targetTypes">変換後の型</param>
    ''' <param name="parameter">パラメータ</param>
    ''' <param name="culture">カルチャー</param>
    ''' <returns>変換後のオブジェクト</returns>
    ''' <remarks>
    ''' このコンバータは一方通行にしか変換しないので、このメソッドは常に例外をスローします。
    ''' </remarks>
    Public Function ConvertBack(ByVal value As Object, ByVal targetTypes() As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object() Implements System.Windows.Data.IMultiValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
