Imports System.Windows.Threading
Imports DalvoNor.Model
Imports GrapeCity.Windows.SpreadGrid
Imports FenleTra.Common.CommonUtility
Imports System.Drawing.Imaging
Imports Microsoft.Web.WebView2.Core

Partial Public Class MainWindow
	Public Sub New()

		' この呼出しはデザイナーで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
		Dim comLine As String = Environment.CommandLine
		' Only the first argument after the program path is checked; the animation opens only when it
		' contains 画像認識.
		If Environment.GetCommandLineArgs().Length > 1 Then
			If Environment.GetCommandLineArgs()(1).Contains("画像認識") Then
				Dim pAni As View_ProgressAnime_画像認識 = New View_ProgressAnime_画像認識
				pAni.Show()
			End If
		End If

	End Sub
End Class
