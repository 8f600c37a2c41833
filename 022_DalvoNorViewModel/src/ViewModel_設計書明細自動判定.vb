' Configures a settings view model for the design-document detail auto-judgment group. It sets the
' inherited group name and supplies a one-entry template list. That entry uses the same values as
' the stack-up condition view model's entry, including its description text.
Imports GrapeCity.Windows.SpreadGrid
Imports DalvoNor.Model

''' <summary>
''' [MVVMのView_Model]全体を制御 
''' </summary>
''' <remarks></remarks>
Public Class ViewModel_設計書明細自動判定
	Inherits ViewModel_施工パッケージ設定

#Region "設定移動作成用定数定義"

	Sub New()
		MyBase.New()
		Me._設定グループ名 = "設計書明細自動判定設定"
	End Sub
#End Region

	''' <summary>
	''' Builds a new list on each call.
	''' </summary>
	Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
		Dim clsList As New List(Of SetteiTemplate)
		Try
#Region "機能使用設定"
			clsList.Add(New SetteiTemplate With {.名称_ID = "機能使用設定", .名称 = "機能使用設定", .設定Type = "group", .設定値Item = "", .初期値 = "", .説明 = "積み上げ単価表に関して機能を使用するかどうかを設定します。", .分類１ = "機能使用設定", .表示区分 = Row_SetteiBase_表示モード.基本設定})
#End Region

		Catch ex As Exception
			' Any failure while building the list reaches the caller unchanged.
			Throw
		End Try

		Return clsList
	End Function

End Class
