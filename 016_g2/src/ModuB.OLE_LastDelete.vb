' Opens a workbook from the manufacturer and product folder under the temp path through Excel
' automation, deletes its last worksheet when there is more than one, makes each sheet visible
' with A1 selected, activates the first sheet and saves. Cleanup runs in the order workbook,
' Workbooks collection, Excel application. Each step logs under its own code and releases its COM
' object. OLE_Msg builds a help text about importing a file by double-click, the right-click menu,
' and Excel's picture insertion.
Option Strict Off
Option Explicit On
Partial Module ModuB
	
	Public Sub OLE_LastDelete(ByRef frm As Object)


		Dim Excel As Object
		Dim xlBooks As Object
		Dim xlBook As Object
		Dim xlSheet As Object
		Dim DispAlerts As Short


		Dim i As Integer

		Excel = CreateObject("Excel.Application")
		Try
		xlBooks = Excel.Workbooks

		xlBook = xlBooks.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)

		'Excel アプリケーションの DisplayAlerts プロパティの値を設定
		DispAlerts = xlBook.Application.DisplayAlerts
		' Stops Excel from showing a confirmation prompt when the sheet below is deleted.
		xlBook.Application.DisplayAlerts = False

		If Not xlBook Is Nothing Then
			xlBook.Windows(1).Visible = True

			If xlBook.Worksheets.Count Then

				If xlBook.Worksheets.Count > 1 Then
					xlSheet = xlBook.Worksheets(xlBook.Worksheets.Count)
					xlSheet.Delete()
				End If
				' Walks the sheets from last to first using the 1-based index i+1, so three sheets
				' are visited as 3, 2, 1. Select(True) replaces the current selection on each one.
				For i = xlBook.WorkSheets.Count - 1 To 0 Step -1
					xlBook.Sheets(i + 1).Visible = True
					xlBook.Sheets(i + 1).Select(True)
					xlBook.Sheets(i + 1).Range("A1").Select()
				Next i
				xlBook.Sheets(1).Select(True)
				xlBook.Save()
			End If
		End If
		'Excel アプリケーションの DisplayAlerts プロパティの値を元に戻す
		xlBook.Application.DisplayAlerts = DispAlerts
		Finally

		' Close(False) discards unsaved changes, and the release sits in Finally so the reference
		' is freed even when Close throws.
		If Not xlBook Is Nothing Then
			Try
				xlBook.Close(False)
			Catch ex As Exception
				Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
			Finally
				MRComObject(xlBook)
			End Try
		End If
		If Not xlBooks Is Nothing Then
			Try
				xlBooks.Close()
			Catch ex As Exception
				Call GlobB.Log(2, ex.Message, EventLogEntryType.Error)
			Finally
				MRComObject(xlBooks)
			End Try
		End If
		If Not Excel Is Nothing Then
			Try
				Excel.Quit()
			Catch ex As Exception
				Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
			Finally
				MRComObject(Excel)
			End Try
		End If
		End Try
	End Sub

    Public Function OLE_Msg() As String
        Dim buf As String
        buf = vbCr & "　マウスのダブルクリックで"
        buf = buf & vbCr & "　取り込むファイルを指定して"
        buf = buf & vbCr & "　作成する事ができます。"
        buf = buf & vbCr & vbCr & "　また"
        buf = buf & vbCr & "　マウスの右クリックで"
        buf = buf & vbCr & "　ポップアップメニューを表示して"
        buf = buf & vbCr & "　選択する事ができます。"
        buf = buf & vbCr & vbCr
        buf = buf & vbCr & "　追記）ファイル指定をキャンセルした場合でも"
        buf = buf & vbCr & "　エクセルの編集で"
        buf = buf & vbCr & "　「挿入」-「図」-「ファイルから」を"
        buf = buf & vbCr & "　実行して作成できます。"
        OLE_Msg = buf
    End Function
End Module
