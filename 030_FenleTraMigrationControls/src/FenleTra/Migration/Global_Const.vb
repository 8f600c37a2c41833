Imports FenleTra.Migration.Controls
Imports System.Windows.Forms
Imports System

Namespace Global.FenleTra.Migration
	'IS FOR VB6  IS KO VB.NET ME SAME VESION NE USE KKRNA

	Public Class Global_Const
		''' <summary>
		''' Fixed at 15 twips per pixel whatever the screen DPI, so 1500 twips are 100 pixels.
		''' </summary>
		Public Const Twip_To_Pixcel As Integer = 15
	End Class
End Namespace
