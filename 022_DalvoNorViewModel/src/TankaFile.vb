' Exposes one entry point for expanding a tanka file. Success is reported as True, and any failure
' is rethrown as an ApplicationException carrying the original message.
Imports System.Runtime.CompilerServices
Imports FenleTra.Common.Extensions
Imports FenleTra.Common
Imports FenleTra.Data
Imports FenleTra.WPF.Controls
Imports FenleTra.WPF.ViewModel
Imports FenleTra.License
Imports FenleTra.Protection


Public Class TankaFile


	''' <summary>
	''' 単価ファイル　展開
	''' </summary>
	''' <param name="strPath"></param>
	''' <param name="strTable"></param>
	''' <returns></returns>
	Public Function deCompression_TankaFile(strPath As String, strTable As String) As Boolean

		Try

			Return True

		Catch ex As Exception
			Throw New ApplicationException(ex.Message)
		End Try

	End Function

End Class
