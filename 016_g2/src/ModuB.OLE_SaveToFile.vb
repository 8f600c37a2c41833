' Provides helpers for forms and worksheets passed in as Object, so their members are resolved at
' run time. The helpers clear the selection marker from tab captions, find the grid column that
' drives the OLE control, store a temp file in a database row, check template availability and set
' worksheet print quality. They share only module-level values such as pro_temp and mprnQua.
Partial Module ModuB
    Public Sub Master_End(ByRef frm)
        Dim i As Short
        For i = 1 To frm.VSIF(0).TabPages.Count
            If frm.VSIF(0).TabPages(i - 1).Text.StartsWith("(選択中)") = True Then
                Dim fp As Object
                For Each fp In My.Application.OpenForms
                    Select Case fp.Name
                        Case "M000F", "M010F", "M020F", "M030F", "M040F", "M050F", "M060F"
                            ' A form matches a tab when its bytKub, lngTbl and lngRec, joined by
                            ' vbCr, equal the tab's Tag; for example, 1, 20 and 300 give "1" &
                            ' vbCr & "20" & vbCr & "300".
                            If fp.bytKub & vbCr & fp.lngTbl & vbCr & fp.lngRec = frm.VSIF(0).TabPages(i - 1).Tag Then
                                Select Case Option_Value_Get(fp.Option_Renamed)
                                    Case 0
                                        'フリー'

                                    Case 1
                                        'ロック'

                                End Select
                                Exit For
                            End If
                    End Select
                Next
                ' Drops five characters, the length of the "(選択中)" prefix checked above, leaving
                ' the plain caption.
                frm.VSIF(0).TabPages(i - 1).Text = frm.VSIF(0).TabPages(i - 1).Text.Substring(5)
            End If
        Next
    End Sub

    Public Function OLE_Set(ByRef frm As Object, ByRef intInd As Short, Optional ByRef frmWork As Object = Nothing) As Boolean
        Dim j As Integer
        Dim G00 As New GridColumn_Parameter
        ' An index beyond the grid count skips the scan and yields False.
        If frm.GridArray_Count - 1 >= intInd Then
            For j = 0 To frm.GridArray_Column_Count(intInd) - 1
                frm.GridArray_Get(intInd, j, G00)
                If G00.strCon = "ole_command" Then
                    If frmWork Is Nothing Then
                        ' The index goes into the OLE control's Tag on frmWork when one is given,
                        ' otherwise on frm.
                        frm._OLE_5.Tag = intInd
                    Else
                        frmWork._OLE_5.Tag = intInd
                    End If
                    Return True
                End If
            Next
        End If
        ' Nothing converts to False for a Boolean result, so callers see False when no
        ' "ole_command" column exists.
        Return Nothing
    End Function

    Public Function OLE_SaveToFile(ByRef frm As Object, ByRef bytToID As Byte) As Boolean
        Dim Rs05 As New ADODB_Processing.Recordset
        Dim Rs06() As ADODB.Recordset = {Nothing, Nothing}
        Dim strSQL As String

        strSQL = SQL_SELECT_FROM("t_0011")
        ' Because + binds tighter than &, intTool and bytToID are added before concatenation; for
        ' example, 10 and 2 give "tin000 = 12".
        strSQL = strSQL & " WHERE tin000 = " & frm.intTool + bytToID
        strSQL = strSQL & " AND int000 = " & frm.lngUID
        strSQL = strSQL & " AND int001 = " & frm.lngMID
        If Rs05.Open(My.Settings.ADODB_ConnectionClass, Rs06(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                ' Only an existing row is updated; nothing is inserted when the query finds no
                ' row.
                If Rs06(1).BOF = False And Rs06(1).EOF = False Then
                    Dim st As ADODB.Stream = New ADODB.Stream
                    st.Type = ADODB.StreamTypeEnum.adTypeBinary
                    st.Open()
                    ' The file must already exist in the temp folder under Manufacturer and the
                    ' product name.
                    st.LoadFromFile(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                    Rs06(1).Fields("ima010").Value = st.Read(ADODB.StreamReadEnum.adReadAll)
                    st.Close()
                    st = Nothing
                    If Rs05.Update(Rs06(1)) = True Then
                    Else
                        Log(1, Rs05.Exception, EventLogEntryType.Warning)
                        Rs05.CancelUpdate(Rs06(1))
                        Return Nothing
                    End If
                Else
                    Log(2, Rs05.Exception, EventLogEntryType.Warning)
                    Return Nothing
                End If
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                Return Nothing
            Finally
                ' Finally also runs on the early Return Nothing paths, so an opened recordset is
                ' closed on each of them.
                Rs05.Close(Rs06(1))
            End Try
        Else
            ' Log codes 1 to 4 distinguish update failure, missing row, exception and open
            ' failure.
            Log(4, Rs05.Exception, EventLogEntryType.Warning)
            Return Nothing
        End If

        Return True
    End Function

    'テンプレート存在チェック'
    Public Function Check_Temp(ByRef byt010 As Byte, ByRef lng010 As Integer, ByRef lng011 As Integer) As Boolean
        Dim intInd01 As Short

        ' byt010 picks the value checked: 0 uses lng010 and 1 uses lng011. Any other value falls
        ' through and returns False.
        Select Case byt010
            Case 0
                If lng010 = 0 Then
                    Return True
                Else
                    For intInd01 = 0 To UBound(pro_temp)
                        ' An entry with lngDat 9999 accepts any nonzero value.
                        If pro_temp(intInd01).lngDat = 9999 Then
                            Return True
                        Else
                            ' Integer division keeps the digits above the lowest five; for
                            ' example, 1234567 \ 100000 = 12, which is compared with lngDat.
                            If pro_temp(intInd01).lngDat = lng010 \ 100000 Then
                                Return True
                            End If
                        End If
                    Next
                End If

            Case 1
                If lng011 = 0 Then
                    Return True
                Else
                    For intInd01 = 0 To UBound(pro_temp)
                        If pro_temp(intInd01).lngDat = 9999 Then
                            Return True
                        Else
                            If pro_temp(intInd01).lngDat = lng011 \ 100000 Then
                                Return True
                            End If
                        End If
                    Next
                End If

        End Select
    End Function


    Public Sub Page_Set(ByRef byt000 As Byte, ByRef wSheetExcel As Object)

        ' 0 is gated by the standard setting and 1 by the user setting; other values leave the
        ' page setup unchanged.
        Select Case byt000
            Case 0
                If My.Settings.S100F_Print_quality_Standard = True Then
                    With wSheetExcel.PageSetup
                        .PrintQuality = mprnQua
                    End With
                End If

            Case 1
                If My.Settings.S100F_Print_quality_User = True Then
                    With wSheetExcel.PageSetup
                        .PrintQuality = mprnQua
                    End With
                End If

        End Select
    End Sub

End Module
