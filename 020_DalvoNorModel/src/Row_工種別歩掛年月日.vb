' Extends the dated row with work-type fields and change notification. The auto-properties raise
' no event themselves, so bindings see a change only after RefreshProperty is called with that
' property's name. ToStringBuilderData formats the ID and the inherited date into one tagged line.
Imports System.Globalization
Imports System.ComponentModel
Public Class Row_工種別歩掛年月日
	Inherits Row_歩掛年月日
	Implements INotifyPropertyChanged

	Public Property 工種 As String
	Public Property 工種ID As String
	Public Property 歩掛開始年月 As Date
	Public Property 歩掛終了年月 As Date
	Public Property 主たる工種 As Boolean

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' プロパティの変更通知
	''' </summary>
	''' <param name="PropertyName">プロパティ名</param>
	Public Sub RefreshProperty(PropertyName As String)
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(PropertyName))
	End Sub
	''' <summary>
	''' Mark#Ver1 XMLにする場合はこれでBuildDataを作る
	''' </summary>
	Public Function ToStringBuilderData() As String
		Dim ci = New CultureInfo("ja-JP")
		' Sets the Gregorian calendar explicitly, so yyyy always renders as a Western four-digit
		' year.
		ci.DateTimeFormat.Calendar = New GregorianCalendar()
		Return String.Format("歩掛[key]{0}[歩掛年月日]{1}[開始年月日][終了年月日][備考]", 工種ID, 歩掛年月日.ToString("yyyy/MM/dd", ci))
	End Function
End Class
