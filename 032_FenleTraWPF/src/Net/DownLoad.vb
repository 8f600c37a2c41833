' Runs a batch of file downloads on top of DownLoad_Base and keeps a saved XML record of what was
' fetched. checkTotalBytesToReceive compares the requested list with that record and the files on
' disk, and moves finished items into _DownLoadList_Complete. It leaves pending items in
' _DownLoadList, and those with a partial file get a resume offset. DownloadFile starts each
' transfer, and the completion handler marks the item done and chains to downloadNext, or records
' a pause or error. saveDownLoadList writes the pending and complete lists back together, and
' FileListExistsCheck later checks the saved record against file sizes on disk.
Option Strict On
Option Explicit On
Imports System.Net
Imports FenleTra
Imports FenleTra.Common
Namespace Net
Public Class DownLoad
	Inherits DownLoad_Base
	''' <summary>
	''' Filled only by checkTotalBytesToReceive, which clears it first; saveDownLoadList merges it
	''' back in so the saved record keeps finished items.
	''' </summary>
	Public ReadOnly _DownLoadList_Complete As New System.Collections.Generic.List(Of Net.DownLoadData)
	Public Sub New(ByVal connectionCont As Integer)
		_connectionCont = connectionCont
		' This is a process-wide setting, three more than the requested parallel count; for
		' example, 4 connections allow 7 per host.
		ServicePointManager.DefaultConnectionLimit = connectionCont + 3
	End Sub

	''' <summary>
	''' ファイルのダウンロード
	''' </summary>
	''' <param name="wc">ダウンロードに使用するクライアント</param>
	''' <param name="uri">ダウンロードするファイルのURI</param>
	''' <param name="sDownLoadData">ダウンロード情報(保存先パスを含む)</param>
	Protected Overrides Sub DownloadFile(ByRef wc As DownloadFileAsyncExtended, ByVal uri As Uri, ByVal sDownLoadData As DownLoadData)
		' Removing before adding keeps a reused client from holding the handler twice, which would
		' handle each completion twice.
		RemoveHandler wc.DownloadCompleted, AddressOf wc_DownloadFileCompleted
		AddHandler wc.DownloadCompleted, AddressOf wc_DownloadFileCompleted
		' 微妙に高速化のつもり
		wc.ProgressUpdateFrequency = DownloadFileAsyncExtended.UpdateFrequency.Second

		'webClient.DowloadFileAsync()を使用して任意のパスに保存
		If Not IO.Directory.Exists(IO.Path.GetDirectoryName(sDownLoadData.destPath)) Then
			IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sDownLoadData.destPath))
		End If
		' The final argument is True exactly when a file already exists at destPath.
		If IO.File.Exists(sDownLoadData.destPath) Then
			wc.DowloadFileAsync(uri.AbsoluteUri, sDownLoadData.destPath, sDownLoadData, True)
		Else
			wc.DowloadFileAsync(uri.AbsoluteUri, sDownLoadData.destPath, sDownLoadData, False)
		End If
	End Sub
	''' <summary>
	''' ダウンロード完了時に呼ばれる
	''' </summary>
	Private Sub wc_DownloadFileCompleted(ByVal sender As Object, ByVal e As FileDownloadCompletedEventArgs)
		' userToken must be the DownLoadData passed as the token in DownloadFile; any other token
		' gives Nothing here.
		Dim userState As DownLoadData = TryCast(e.userToken, DownLoadData)

		' A cancellation (pause) and a non-blank error message are both treated as a stop.
		If e.Cancelled = True Or ((e.ErrorMessage IsNot Nothing) AndAlso (Not String.IsNullOrWhiteSpace(e.ErrorMessage.Message))) Then
			' キャンセル(一時停止)されたとき

			userState.flgStart = False
			' The bytes received so far, including earlier resumed bytes, become the resume base
			' for the next start.
			userState.BytesReceivedResumeOnly = userState.BytesReceived_ResumeInclude
			userState.flgError = True
		Else
			userState.flgComplate = True
			userState.flgError = False
			' Only a successful finish moves on to the next item; a pause or error leaves the
			' chain stopped until ResumeAsync.
			downloadNext(userState)
		End If
	End Sub
	Public Function ResumeAsync() As Boolean
		' StartTime moves forward by the pause length so elapsed-time figures exclude the pause; a
		' 30-second pause shifts it 30 seconds later.
		Dim SuspendTime As TimeSpan = Now - StopTime
		StartTime += SuspendTime

		For Each sWc In _wcList
			' Only idle clients are resumed, and each item's own StartTime is shifted by its own
			' pause.
			If sWc.IsBusy = False Then
				RemoveHandler sWc.DownloadProgressChanged, AddressOf wc_DownloadProgressChanged
				AddHandler sWc.DownloadProgressChanged, AddressOf wc_DownloadProgressChanged

				Dim peDLData As DownLoadData = TryCast(sWc._userToken, DownLoadData)
				Dim t As TimeSpan = Now - peDLData.StopTime
				peDLData.StartTime += t
				sWc.ResumeAsync()
			End If
		Next

		' The result is always True.
		Return True
	End Function
	''' <summary>
	''' フォルダ内のファイル一覧と前回のファイル一覧を比較して合計サイズを取得
	''' </summary>
	''' <param name="DownLoadList">ダウンロードするファイル一覧</param>
	Public Overrides Function checkTotalBytesToReceive(ByVal DownLoadList As System.Collections.Generic.List(Of Net.DownLoadData), ByVal productName As String, ByVal optionName As String) As Integer
		' The caller's list object is shared, not copied, so the removals below shorten the
		' caller's list too.
		_DownLoadList = DownLoadList
		Dim psDownLoadList As List(Of DownLoadData) = New Xml.SkXmlSerializer("DownLoadData", productName, optionName).Load(Of DownLoadData)()
		Dim FromPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
		For Each ps In _DownLoadList
			Try
				If IO.File.Exists(ps.destPath) Then
					Dim FromFileInfo As IO.FileInfo = New IO.FileInfo(ps.destPath)
					FromFileInfo.Refresh()

					' A match needs the same path, ignoring case, and the same version; otherwise
					' the item is downloaded from the start.
					If psDownLoadList.Where(Function(c) String.Compare(c.destPath, ps.destPath, True) = 0 And c.version = ps.version).Count > 0 Then
						' With the expected size of 1000 and 1000 bytes on disk, the item counts
						' as finished at 100%.
						If ps.TotalBytesToReceive = FromFileInfo.Length Then
							ps.flgStart = True
							ps.flgComplate = True
							ps.DownloadTaisyo = False
							ps.ProgressPercentage_ResumeInclude = 100
						Else
							' A file larger than expected is fetched again; a smaller one resumes,
							' so with 1000 expected and 400 on disk the resume offset is 400.
							If ps.TotalBytesToReceive < FromFileInfo.Length Then
								'実ファイルサイズの方が大きいのでやり直し
								ps.flgComplate = False
								ps.DownloadTaisyo = True
							Else
								ps.BytesReceivedResumeOnly = FromFileInfo.Length
								ps.flgComplate = False
								ps.DownloadTaisyo = True
							End If

						End If
					Else
						ps.flgComplate = False
						ps.DownloadTaisyo = True
					End If
				Else
					ps.flgComplate = False
					ps.DownloadTaisyo = True
				End If
			Catch ex As Exception
				' Any error while checking marks the item incomplete, so it is downloaded again.
				ps.flgStart = False
				ps.flgComplate = False
				ps.DownloadTaisyo = True
			End Try
		Next

		' This query is deferred and runs again on each access, so after each Remove, Temp(0) is
		' the next finished item still in the list.
		Dim Temp = (From peData In _DownLoadList Select peData Where (peData.flgComplate = True))

		_DownLoadList_Complete.Clear()
		' The bound is fixed at the starting count, giving count+1 passes; with 2 finished items,
		' passes 0 and 1 move them, and in pass 2 Temp(0) is Nothing, so nothing is added or
		' removed.
		For sLoop As Integer = 0 To Temp.Count
			If Temp(0) IsNot Nothing Then
				_DownLoadList_Complete.Add(Temp(0))
			End If
			_DownLoadList.Remove(Temp(0))
		Next

		' Returns how many items still need downloading.
		Return _DownLoadList.Count
	End Function
	''' <summary>
	''' フォルダ内のファイル存在チェック
	''' </summary>
	''' <param name="ALL_DLList">ダウンロードするファイル一覧</param>
	Public Function FileListExistsCheck(ByVal HTTPMode As Boolean, ByVal ALL_DLList As List(Of DownLoadData), ByVal productName As String, ByVal optionName As String, ByRef strErrorMessage As String) As Boolean
		Dim ReturnCount As Integer = 0
		strErrorMessage = ""
		Dim DownLoadListTemp As List(Of DownLoadData)
		Dim EverFlg As Boolean
		Try
			' An empty record means nothing was saved before, so no file is checked.
			DownLoadListTemp = New Xml.SkXmlSerializer("DownLoadData", productName, optionName).Load(Of DownLoadData)()
			If DownLoadListTemp.Count = 0 Then
				'ファイルがない(マスターがない)
				EverFlg = False
			Else
				EverFlg = True

				For Each ps In DownLoadListTemp
					EverFlg = True
					If System.IO.File.Exists(ps.destPath) Then
						Dim FromFileInfo As New IO.FileInfo(ps.destPath)

						FromFileInfo.Refresh()
						'ファイルサイズを調べる
						If FromFileInfo.Length <> ps.TotalBytesToReceive Then
							'一致しない
							EverFlg = False
							ReturnCount = 0
							' Only the last mismatch or missing file is kept in strErrorMessage.
							strErrorMessage = "ファイルサイズが不一致。" & vbCrLf & String.Format("ファイル名={0}:検証ファイルサイズ={1}:実ファイルサイズ={2}", ps.destPath, ps.TotalBytesToReceive, FromFileInfo.Length)
						Else
							ReturnCount += 1
						End If
					Else
						ReturnCount = 0
						EverFlg = False
						strErrorMessage = String.Format("ファイル名={0}がありません。", ps.destPath)
					End If

					'一致しない
					If EverFlg = False Then
						'リストにあれば未完了に戻す
						Dim psList = From c In ALL_DLList Where String.Compare(c.destPath, ps.destPath, True) = 0
						' Only the first entry with a matching path, ignoring case, is reset to
						' not started and not complete.
						If psList.Count > 0 Then
							psList.First.flgStart = False
							psList.First.flgComplate = False
						End If
					End If

				Next
			End If
		Catch ex As Exception
			' On an exception the message is passed back, but the result below is still computed
			' from ALL_DLList.
			strErrorMessage = ex.Message
			ReturnCount = -1
			EverFlg = False
		End Try
		' The result depends only on flgComplate in ALL_DLList: True when no entry is incomplete,
		' including an empty list.
		If ALL_DLList.Where(Function(c) c.flgComplate = False).Count > 0 Then
			Return False
		Else
			Return True
		End If
	End Function
	''' <summary>
	''' ダウンロードリストの保存
	''' </summary>
	''' <param name="productName">プロダクト名</param>
	''' <param name="optionName">オプション名</param>
	Public Function saveDownLoadList(ByVal productName As String, ByVal optionName As String) As Boolean
		Dim xml As New Common.Xml.SkXmlSerializer("DownLoadData", productName, optionName)
		'本来すべての情報を記録しておくファイルなのでUnionしておく
		Dim Kekka = (From Data In (_DownLoadList).Union(_DownLoadList_Complete))
		xml.Save(Kekka.ToList)

		Return True
	End Function

	''' <summary>
	''' Every listed file on disk whose size differs from TotalBytesToReceive is deleted, so partial
	''' files are fetched again from zero.
	''' </summary>
	Public Sub FileListSizeCheck_Delete(ByVal ALL_DLlist As List(Of DownLoadData))
		For Each psItem In ALL_DLlist
			If IO.File.Exists(psItem.destPath) Then
				Dim FromFileInfo As New IO.FileInfo(psItem.destPath)

				FromFileInfo.Refresh()
				'ファイルサイズを調べる
				If FromFileInfo.Length <> psItem.TotalBytesToReceive Then
					'一致しない
					Try
						' A failed delete is ignored and the file stays.
						System.IO.File.Delete(psItem.destPath)
					Catch ex As Exception

					End Try

				End If
			End If
		Next

	End Sub
End Class
End Namespace
