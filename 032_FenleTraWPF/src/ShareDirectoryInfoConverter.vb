' Turns a bound DomainPCInfo into an array of DirectoryInfo, one for each network share on that
' host that can be reached. The host is queried through NetShare.GetSharesFromHost on every
' conversion, with no caching. A null or wrong-typed value and any failure during the query both
' yield Nothing, and ConvertBack always throws.
Option Strict On
Option Explicit On
Imports FenleTra.WPF.skNetworkPC
Imports System.Windows.Data

''' <summary>
''' 共有フォルダ一覧取得
''' </summary>
Public Class ShareDirectoryInfoConverter
	Implements IValueConverter
	''' <summary>
	''' 実際の変換処理
	''' </summary>
	''' <param name="value">変換するオブジェクト(PC情報)</param>
	''' <param name="targetType">変換後の型</param>
	''' <param name="parameter">パラメータ(使用していません)</param>
	''' <param name="culture">カルチャー(使用していません)</param>
	''' <returns>変換後のオブジェクト</returns>
	''' <remarks>
	''' 指定されたPCから共有フォルダを取得して、変換後のオブジェクトを取得します
	''' </remarks>
	Public Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert

		' PC情報以外の場合はなにもしない
		If (value Is Nothing) OrElse (TypeOf (value) IsNot DomainPCInfo) Then
			' A Nothing value fails the TypeOf test as well, so both cases return Nothing here.
			Return Nothing
		End If

		Dim PathInfo As DomainPCInfo = DirectCast(value, DomainPCInfo)
		Dim ShareFolders As New System.Collections.Generic.List(Of System.IO.DirectoryInfo)


		Try	'共有を問い合わせしている先のPCが既にオフラインだった場合、以後ずっとハングアップしてしまう
			For Each sName In NetShare.GetSharesFromHost(PathInfo.Path)
				' The share path is the host path joined to the share name; if Path were "\\PC1"
				' and the share "Docs", this gives "\\PC1\Docs".
				Dim checkInfo As New IO.DirectoryInfo(PathInfo.Path & "\" & sName)
				' Exists is False for shares that cannot be reached or read, so those are dropped
				' instead of failing the whole list.
				If checkInfo.Exists Then
					ShareFolders.Add(checkInfo)
				End If
			Next
		Catch ex As Exception
			' Any failure gives Nothing, so the view shows no shares instead of a partial list.
			Return Nothing
		End Try

		Return ShareFolders.ToArray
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
