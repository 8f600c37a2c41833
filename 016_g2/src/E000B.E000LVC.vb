' For each tab page of the given form, adds fixed column headers to the tab's upper and lower list
' views inside its split container. It then reads the user's saved column widths and display order
' from the database and applies them. The first query finds the template for the tool, user and
' tab. The second reads that template's column rows, which are stored with a 1000 offset for the
' upper list. It returns False when the template query cannot open or when an exception occurs,
' and True once all tabs are done.
Partial Module E000B

    ''' <summary>
    ''' frm is late bound. It must expose TabControl1, intTool and lngUID, and each tab n needs
    ''' controls named "SplitContainer&lt;n&gt;", "GistView&lt;n&gt;" and "ListView&lt;n&gt;".
    ''' Columns.Add appends, so a second call adds duplicate headers.
    ''' </summary>
    Public Function E000LVC(ByRef frm As Object) As Boolean

        'ListViewコントロールに列ヘッダーを設定する

        Dim rs As New ADODB_Processing.Recordset
        Dim s As String
        Dim intI As Short
        Dim intJ As Integer
        Dim intK As Short
        Dim lngData As Integer
        Dim lvwFrom As System.Windows.Forms.ListView
        Dim cts As System.Windows.Forms.SplitContainer
        ' rcds(0) holds the template lookup result and rcds(1) the column setting rows. Both are
        ' opened and closed through the shared rs helper.
        Dim rcds(1) As ADODB.Recordset
        Const cHookpoint As Integer = 0

        lvwFrom = Nothing

        ' The tab index is used in the SQL filter (through the page Tag) and to build the control
        ' names.
        For intI = cHookpoint To frm.TabControl1.TabPages.Count - 1

            cts = frm.TabControl1.TabPages(intI).Controls("SplitContainer" & intI.ToString)

            ' Pass 0 handles the upper panel and pass 1 the lower one. The template lookup is
            ' repeated on each pass.
            For intJ = 0 To 1

                'リストビュー
                Select Case intJ
                    Case 0
                        '上側
                        lvwFrom = cts.Panel1.Controls("GistView" & intI.ToString)

                        lvwFrom.AllowColumnReorder = True 'ヘッダをドラッグして移動可能

                        With lvwFrom
                            ' Each column starts at 2000 twips converted to pixels, and any saved
                            ' width replaces this later.
                            .Columns.Add("グループ名称", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("順", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns(1).TextAlign = HorizontalAlignment.Right
                            .Columns.Add("帳票種類", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("種類", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("作成者", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("提出先", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("発行日付", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns(6).TextAlign = HorizontalAlignment.Center
                        End With

                    Case 1
                        '下側
                        lvwFrom = cts.Panel2.Controls("ListView" & intI.ToString)

                        lvwFrom.AllowColumnReorder = True 'ヘッダをドラッグして移動可能

                        With lvwFrom
                            .Columns.Add("名称", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("ページ順", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns(1).TextAlign = HorizontalAlignment.Right
                            .Columns.Add("グループ", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("版", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns(3).TextAlign = HorizontalAlignment.Right
                            .Columns.Add("備考", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("メモ", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("更新日", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns(6).TextAlign = HorizontalAlignment.Center
                            .Columns.Add("テンプレート", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                            .Columns.Add("種類", CInt(Compatibility.VB6.TwipsToPixelsX(2000)))
                        End With
                End Select

                '------------------------------------------
                'ユーザに許可されたすべてのテンプレートを作成

                s = SQL_SELECT_FROM("t_0010")
                ' The tool number is stored offset by 10, so intTool 3 is queried as tin000 = 13.
                s = s & " WHERE tin000 = " & frm.intTool + 10 & " AND int000 = " & frm.lngUID
                s = s & " AND sin002 = -1"
                '対象のタブ
                s = s & " AND sin020 = " & frm.TabControl1.TabPages(intI).Tag

                ' If this open fails, the function returns False at once. Tabs already handled
                ' keep their headers and widths.
                If rs.Open(My.Settings.ADODB_ConnectionClass, rcds(0), s, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                    Try
                        ' With no matching template row, the list views keep their default widths
                        ' and the loop moves on.
                        If rcds(0).BOF = False And rcds(0).EOF = False Then

                            ' Only the first row's int001 is used as the template key for the
                            ' column settings.
                            lngData = rcds(0).Fields("int001").Value

                            '------------------------------------------
                            '列幅を設定

                            s = SQL_SELECT_FROM("t_0012")
                            s = s & " WHERE tin000 = " & frm.intTool + 10 & " AND int000 = " & frm.lngUID
                            s = s & " AND int001 = " & lngData
                            Select Case intJ
                                Case 0
                                    ' Upper list settings are stored as the column index plus
                                    ' 1000. For example, int002 1003 maps to column 3.
                                    s = s & " AND int002 >= 1000"
                                Case 1
                                    s = s & " AND int002 < 1000"
                            End Select

                            s = s & " ORDER BY int002"

                            If rs.Open(My.Settings.ADODB_ConnectionClass, rcds(1), s, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                                Try
                                    If rs.MoveFirst(rcds(1)) Then

                                        Do Until rcds(1).EOF
                                            Select Case intJ
                                                Case 0
                                                    ' A stored number with no matching column makes
                                                    ' Columns(intK) throw. The Catch below logs this and
                                                    ' returns False.
                                                    intK = rcds(1).Fields("int002").Value - 1000
                                                Case 1
                                                    intK = rcds(1).Fields("int002").Value
                                            End Select

                                            ' sin020 is applied directly as the pixel width and
                                            ' sin021 as the column's display position.
                                            lvwFrom.Columns(intK).Width = rcds(1).Fields("sin020").Value
                                            lvwFrom.Columns(intK).DisplayIndex = rcds(1).Fields("sin021").Value

                                            rcds(1).MoveNext()
                                        Loop

                                    End If
                                Catch ex As Exception
                                    GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ' Runs on both normal exit and Return False, so the settings
                                    ' recordset is always released.
                                    rs.Close(rcds(1))
                                End Try
                            Else
                                ' Unlike a failed template query, a failed settings query only
                                ' logs a warning, and processing continues with the default
                                ' widths.
                                GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
                            End If
                        End If
                    Catch ex As Exception
                        GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The template recordset stays open until the nested settings query has
                        ' finished.
                        rs.Close(rcds(0))
                    End Try
                Else
                    GlobB.Log(4, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Next
        Next

        ' Reached only after both list views on every tab have been handled.
        Return True

    End Function

End Module
