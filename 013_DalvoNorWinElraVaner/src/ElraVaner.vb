''' <summary>
''' Sends a display request either to the elraVan helper or to a DalvoNor_TalveDex viewer kept in
''' the h2pdf field. ShowPDF creates that viewer the first time it is needed and reuses it on later
''' calls. On each call it passes the viewer the HyojiSettei string, plus a search keyword and a
''' ProKubu value read from that string. ClosedAllPDF works on the same field: it closes one entry
''' named by OpenPDFInfo, or it disposes the whole viewer so the next ShowPDF builds a new one. Both
''' methods return a Boolean and report details through the ByRef OpenPDFInfo and ErrMessage
''' arguments.
''' </summary>
Public Class ElraVaner
    Dim elraVan As New FenleTra.Common.ElraVan
    Dim elraVanWeb As FenleTra.WPF.PDFViewerManeger
    Dim skAHPDFView As FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager
    Dim skpdf As FenleTra.Win.TalveDex
    Dim h2pdf As DalvoNor_TalveDex
    ''' <summary>
    ''' SK_PDFViewerで閲覧
    ''' </summary>
    ''' <param name="FilePath">ファイルパス
    ''' </param>
    ''' <param name="PageNo">開くページ番号
    ''' </param>
    ''' <param name="HyojiSettei">表示設定
    ''' </param>
    Public Function ShowPDF(ByVal FilePath As String, ByVal PageNo As Integer, ByVal HyojiSettei As String, ByRef OpenPDFInfo As String, ByRef ErrMessage As String) As Boolean
        ' This outer Try only rethrows, so any failure outside the inner Try reaches the caller.
        ' For example, a Nothing HyojiSettei fails at the Contains test below.
        Try


            ' The extension is lowercased and tested with Contains, so "Report.XLSX" gives
            ' ".xlsx", which contains ".xls" and goes to elraVan. A Nothing path skips this test
            ' and moves on to the settings check.
            If FilePath IsNot Nothing Then
                '拡張子の判定
                If System.IO.Path.GetExtension(FilePath).ToLower.Contains(".xls") Then
                    'Excelなら、ElraVanerを使う
                    Return elraVan.ShowPDF(FilePath, PageNo, HyojiSettei, OpenPDFInfo, ErrMessage)
                End If
            End If
            ' The marker must have a semicolon on both sides. This check sends a file of any
            ' extension to elraVan.
            If HyojiSettei.Contains(";mode=acrobat;") Then
                Return elraVan.ShowPDF(FilePath, PageNo, HyojiSettei, OpenPDFInfo, ErrMessage)
            End If

            Dim skData As New FenleTra.Common.ObraNex.DalviLin
            Dim PDFKeyWord As String
            If 1 = 1 Then
                '別プロジェクト（H2AHPDF）表示に置き換え
                Try
                    ' The viewer stays in the field after it is created, so later calls reuse it
                    ' until ClosedAllPDF sets the field back to Nothing.
                    If h2pdf Is Nothing Then
                        h2pdf = New DalvoNor_TalveDex
                    End If
                    ' Leading and trailing spaces are removed from the value before it is used as
                    ' the search keyword.
                    PDFKeyWord = skData.PrmGet(HyojiSettei, "PDF検索文字").Trim
                    ' Each call overwrites the settings left on the shared instance by the
                    ' previous call.
                    h2pdf.HyojiSettei = HyojiSettei

                    h2pdf.ProKubun = skData.PrmGet(HyojiSettei, "ProKubu")

                    ' KidoMode is reset to an empty string on every call.
                    h2pdf.KidoMode = ""
                    'AHPDFWebを開く、PDFのキーワード指定：　SKPDFKey:印刷対象  PageNoは無視される
                    Return h2pdf.ShowWebPDFWithKeyWord(FilePath, PageNo, PDFKeyWord, ErrMessage)
                Catch ex As Exception
                    ' Errors here come back as False, with the full exception text (type, message
                    ' and stack trace) in ErrMessage instead of a thrown exception.
                    ErrMessage = ex.ToString
                    Return False
                End Try
            End If

            ''TalveDexで閲覧
            '新AHPDFViewerプロジェクトの時はこっちを使う
            If skAHPDFView Is Nothing Then
                Dim obj = Activator.CreateInstanceFrom(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "AHPDFViewer",
                        "FenleTra.Win.TalveDex.exe"),
                        "FenleTra.Win.TalveDex.AHPDFViewerManager")
                skAHPDFView = obj.Unwrap
                obj = Nothing
                '別プロジェクト（H2AHPDF）表示に置き換え
                skAHPDFView.HyojiSettei = HyojiSettei

                Dim prjKbn As String = skData.PrmGet(HyojiSettei, "ProKubu")
                Try

                    Select Case prjKbn
                        Case ""
                            skAHPDFView.IconImage = Nothing
                        Case "0", "11", "12"
                            skAHPDFView.IconImage = My.Resources.Resources.DobokuMaster_32px
                        Case "3"
                            skAHPDFView.IconImage = My.Resources.Resources.Pyramid_32px
                        Case "6"
                            'EasyZu用区分無効化
                        Case "9"
                            skAHPDFView.IconImage = My.Resources.Resources.PyramidNEO_32px
                        Case "10"
                            skAHPDFView.IconImage = My.Resources.Resources._10_32px
                        Case "13"
                            skAHPDFView.IconImage = My.Resources.Resources.DobokuMaster_32px
                        Case "14"
                            skAHPDFView.IconImage = My.Resources.Resources.KentikuMaster_32px
                        Case "15"
                            skAHPDFView.IconImage = My.Resources.Resources.Pyramid2_32px
                        Case "16"
                            skAHPDFView.IconImage = My.Resources.Resources.DobokuMasterGyoumuItaku_32px
                        Case "17"
                            skAHPDFView.IconImage = My.Resources.Resources.DobokuMaster10_32px
                        Case Else
                            skAHPDFView.IconImage = My.Resources.Resources.DobokuMaster_32px
                    End Select

                Catch ex As Exception

                End Try
            End If
            OpenPDFInfo = ""
            PDFKeyWord = skData.PrmGet(HyojiSettei, "PDF検索文字").Trim
            '複数カンマ区切りの対応は、AHPDFViewerマネージャーで行う
            Return skAHPDFView.ShowWebPDFWithKeyWord(FilePath, PageNo, PDFKeyWord, ErrMessage)
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' 全てのPDFファイルを閉じる
    ''' </summary>
    Public Function ClosedAllPDF(ByRef OpenPDFInfo As String, ByRef ErrMessage As String) As Boolean
        Try
            ' h2pdf is checked first, so when it exists the second branch is not reached in the
            ' same call.
            If h2pdf IsNot Nothing Then
                ''全てのPDFファイルを閉じる
                If OpenPDFInfo = "Quit" OrElse OpenPDFInfo = "Exit" OrElse OpenPDFInfo = "All" Then
                    ' "Quit", "Exit" and "All" must match exactly, case included. Any other value,
                    ' including an empty string, goes to Close as a single entry.
                    h2pdf.Dispose()
                    ' This blocks the calling thread for 500 ms after Dispose and before the field
                    ' is cleared.
                    System.Threading.Thread.Sleep(500)
                    h2pdf = Nothing
                Else
                    h2pdf.Close(OpenPDFInfo)
                End If
                ' OpenPDFInfo is emptied in both branches before True is returned.
                OpenPDFInfo = ""
                Return True
            End If
            If skAHPDFView IsNot Nothing Then
                ''全てのPDFファイルを閉じる
                skAHPDFView.Close()
                OpenPDFInfo = ""
                Return True
            End If

            ' False with ErrMessage untouched means no web viewer is open; documents shown through
            ' elraVan are not closed here.
            Return False
        Catch ex As Exception
            ' Only the exception's Message is stored here, while ShowPDF stores the full ToString
            ' text.
            ErrMessage = ex.Message
            Return False
        End Try
    End Function
End Class
