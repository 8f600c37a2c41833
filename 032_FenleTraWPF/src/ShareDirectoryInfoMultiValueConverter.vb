' Lists the network shares of a bound DomainPCInfo, with values(1) choosing between a live query
' and a cache of share names. When values(1) is True, NetShare.GetSharesFromHost is called and the
' names are stored in _ShareDirectory under the host path. When it is False, only that cache is
' read and the network is never queried. A cached host therefore needs an earlier True conversion
' on the same converter instance, and until then it gives an empty array. Bad input and query
' failures give Nothing, and ConvertBack always throws.
Option Strict On
Option Explicit On
Imports FenleTra.WPF.skNetworkPC
Imports System.Windows.Data

''' <summary>
''' 共有フォルダ取得コンバータ
''' </summary>
Public Class ShareDirectoryInfoMultiValueConverter
    Implements IMultiValueConverter

    ''' <summary>
    ''' NetWorkの一旦見た取得済みホスト一覧を保持しておく。
    ''' </summary>
    Private _ShareDirectory As System.Collections.Generic.Dictionary(Of String, Generic.List(Of String))

    ''' <summary>
    ''' 実際の変換処理
    ''' </summary>
    ''' <param name="values">
    ''' variables(0)オブジェクト(PC情報)
    ''' variables(1)オブジェクト(Bool)
    ''' </param>
    ''' <remarks>
    ''' 指定されたホスト  と キャッシュモードからいらいされたものをコレクションにして返す
    ''' </remarks>
    Public Function Convert(values() As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements IMultiValueConverter.Convert

        ' Fewer than two values, or a non-Boolean flag such as DependencyProperty.UnsetValue,
        ' gives Nothing before values(0) is looked at.
        If values.Length < 2 OrElse (TypeOf (values(1)) IsNot Boolean) Then
            Return Nothing
        End If

        ' False means cache only: a host not yet cached, or a value that is not a DomainPCInfo,
        ' gives an empty array, not Nothing.
        If Not CBool(values(1)) Then
            Dim List As New System.Collections.Generic.List(Of System.IO.DirectoryInfo)

            If TypeOf (values(0)) Is DomainPCInfo Then
                Dim PathInfo As DomainPCInfo = DirectCast(values(0), DomainPCInfo)
                If _ShareDirectory IsNot Nothing AndAlso _ShareDirectory.ContainsKey(PathInfo.Path) Then
                    For Each sName In _ShareDirectory.Item(PathInfo.Path)
                        ' Exists is checked again on every cache read, so a share that has since
                        ' gone away drops out even though its name stays cached.
                        Dim checkInfo As New IO.DirectoryInfo(PathInfo.Path & "\" & sName)
                        If checkInfo.Exists Then
                            List.Add(checkInfo)
                        End If
                    Next
                End If
            End If
            Return List.ToArray
        Else
            ' PC情報以外の場合はなにもしない
            If (values(0) Is Nothing) OrElse (TypeOf (values(0)) IsNot DomainPCInfo) Then
                ' This Nothing check only matters on the live branch; the cache branch simply
                ' returns an empty array for the same input.
                Return Nothing
            End If

            Dim PathInfo As DomainPCInfo = DirectCast(values(0), DomainPCInfo)
            Dim ShareFolders As New System.Collections.Generic.List(Of System.IO.DirectoryInfo)


            Try ' 共有を問い合わせしている先のPCが既にオフラインだった場合、以後ずっとハングアップしてしまう
                ' The full name list is cached as returned, before filtering, so a later cache
                ' read checks every share again.
                Dim aList = NetShare.GetSharesFromHost(PathInfo.Path)
                For Each sName In aList
                    Dim checkInfo As New IO.DirectoryInfo(PathInfo.Path & "\" & sName)
                    If checkInfo.Exists Then
                        ShareFolders.Add(checkInfo)
                    End If
                Next

                'ないものに追加してもよい。が数が多いと
                If _ShareDirectory Is Nothing Then
                    _ShareDirectory = New System.Collections.Generic.Dictionary(Of String, Generic.List(Of String))
                End If
                ' The first query for a host adds its entry, and later queries replace it, so the
                ' cache holds the most recent list.
                If Not _ShareDirectory.ContainsKey(PathInfo.Path) Then
                    _ShareDirectory.Add(PathInfo.Path, aList)
                Else
                    ' The old list is emptied before the new one is stored under the same key.
                    _ShareDirectory.Item(PathInfo.Path).Clear()
                    _ShareDirectory.Item(PathInfo.Path) = Nothing
                    _ShareDirectory.Item(PathInfo.Path) = aList
                End If
            Catch ex As Exception
                ' A failed query returns Nothing and leaves any earlier cached names for that host
                ' in place.
                Return Nothing
            End Try
            ' The live branch returns only the shares that passed the Exists check.
            Return ShareFolders.ToArray
        End If




    End Function

    ''' <summary>
    ''' 逆変換(実装されていないので例外をスロー)
    ''' </summary>
    ''' <param name="value">値</param>
    ''' <param name="targetTypes">変換後の型郡</param>
    ''' <param name="parameter">パラメータ</param>
    ''' <param name="culture">カルチャー</param>
    ''' <returns>変換後のオブジェクト型郡</returns>
    ''' <remarks>
    ''' このコンバータは一方通行にしか変換しないので、このメソッドは常に例外をスローします。
    ''' </remarks>
    Public Function ConvertBack(value As Object, targetTypes() As Type, parameter As Object, culture As Globalization.CultureInfo) As Object() Implements IMultiValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
