' Builds a form's controls from the layout rows stored in table t_0012 for the form's tool, user
' and the value in lngMID. Each row becomes a Control_Setting, which Pro_Put always stores. When
' intLoad is -1, rows whose intKub is 0 are also placed on a tab page through Load_Control.
' Placing a row also widens that page's scroll extents. For tables 100 to 105, placing it also
' prepares the FpSpread grids through F100Tdb. One recordset is read forward-only and is closed in
' a Finally block on every exit path.
Partial Module F100B
    ''' <summary>
    ''' Returns True when every row is handled, and False on the first query, control or grid
    ''' failure. intGrid is passed ByRef, so when the grids are set up the caller receives 5.
    ''' </summary>
    Public Function F100Set(ByRef frm As Object, ByRef intLoad As Short, ByRef intTab As Short, ByRef intInd As Short, ByRef intGrid As Short) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim rsArray(0) As ADODB.Recordset
        Dim intCmd As Short
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim bolSta As Boolean
        Dim grdThis As FarPoint.Win.Spread.FpSpread
        Dim strFil As String = ""
        Dim strSQL As String
        Dim udtTab As ModuB.TabPage_Parameter = New ModuB.TabPage_Parameter
        intCmd = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID
        ' tin000 is the tool number offset by 20, so intTool 3 selects rows with tin000 = 23.
        ' ORDER BY int013 fixes the order in which controls are stored and placed.
        strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & CStr(intCmd + 20) & " AND int000 = " & CStr(lngUID) _
            & " AND int001 = " & CStr(lngMID) & " ORDER BY int013"
        ' A False result means the query failed, and the Else branch logs rs.Exception.
        bolSta = rs.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1)
        If bolSta = True Then
            Try
                If rs.MoveFirst(rsArray(0)) = True Then
                    ' The loop ends when the cursor reaches either BOF or EOF, so an empty result
                    ' set does no work.
                    Do Until rsArray(0).BOF = True Or rsArray(0).EOF = True
                        ' The value from int002 is the serial passed to Pro_Put to identify this
                        ' control's setting.
                        Dim sinSer As Integer = CInt(rsArray(0).Fields("int002").Value)
                        Dim udtSet As Control_Setting = New Control_Setting
                        udtSet.strTxt = rsArray(0).Fields("vch010").Value
                        udtSet.bytKub = CByte(rsArray(0).Fields("tin010").Value)
                        udtSet.lngTbl = CLng(rsArray(0).Fields("int010").Value)
                        udtSet.lngRec = CLng(rsArray(0).Fields("int011").Value)
                        udtSet.lngFie = CLng(rsArray(0).Fields("int012").Value)
                        udtSet.intPag = CInt(rsArray(0).Fields("sin010").Value)
                        udtSet.intKub = CInt(rsArray(0).Fields("sin011").Value)
                        ' Bold and italic are kept as separate FontStyle values, each Regular when
                        ' its flag is not True.
                        If rsArray(0).Fields("sin020").Value = True Then
                            udtSet.intBol = FontStyle.Bold
                        Else
                            udtSet.intBol = FontStyle.Regular
                        End If
                        If rsArray(0).Fields("sin021").Value = True Then
                            udtSet.intIta = FontStyle.Italic
                        Else
                            udtSet.intIta = FontStyle.Regular
                        End If
                        udtSet.strNam = rsArray(0).Fields("vch022").Value
                        udtSet.intSiz = CInt(rsArray(0).Fields("sin023").Value)
                        udtSet.lngLef = CLng(rsArray(0).Fields("int020").Value)
                        udtSet.lngTop = CLng(rsArray(0).Fields("int021").Value)
                        udtSet.lngWid = CLng(rsArray(0).Fields("int022").Value)
                        udtSet.lngHei = CLng(rsArray(0).Fields("int023").Value)
                        ' Every row is stored here, whatever its intKub or the intLoad mode.
                        Pro_Put(intCmd, CByte(20), lngUID, lngMID, sinSer, udtSet)
                        ' Only rows with intKub 0 reach the form. The intLoad 0 branch below
                        ' matches the same tables but performs no actions.
                        If udtSet.intKub = 0 Then
                            Select Case intLoad
                                Case -1
                                    ' intPag is 1-based and relative to intTab, so intTab 2 and
                                    ' intPag 3 address tab page 4.
                                    frm.TabPageArray_Get(intTab + (udtSet.intPag - 1), udtTab)
                                    ' The page extents only grow. With lngLef 100, lngWid 50 and a
                                    ' current lngHor of 120, lngHor becomes 150. A stored value of
                                    ' 200 would stay unchanged.
                                    If udtTab.lngHor < (udtSet.lngLef + udtSet.lngWid) Then
                                        udtTab.lngHor = CInt(udtSet.lngLef + udtSet.lngWid)
                                    End If
                                    If udtTab.lngVer < (udtSet.lngTop + udtSet.lngHei) Then
                                        udtTab.lngVer = CInt(udtSet.lngTop + udtSet.lngHei)
                                    End If
                                    ' The modified extents take effect only after they are written
                                    ' back here.
                                    frm.TabPageArray_Set(intTab + (udtSet.intPag - 1), udtTab)
                                    ' A False result returns early. The Finally block still closes
                                    ' the recordset.
                                    If Load_Control(frm, CShort(intTab + (udtSet.intPag - 1)), intInd, intCmd, lngUID, lngMID, udtSet) = True Then
                                    Else
                                        Return False
                                    End If
                                    Select Case udtSet.lngTbl
                                        Case 10 'POP
                                        Case 100 To 105 '発生源 番号記号 付着物 排ガス 浮遊粒子状物質 グラフ
                                            ' The grids are set up only while GridArray_Count is
                                            ' 1. Each grid's Tag records its number before F100Tdb
                                            ' receives it.
                                            If frm.GridArray_Count - 1 = 0 Then
                                                intGrid = 1
                                                grdThis = frm.FpSpread1
                                                grdThis.Tag = intGrid
                                                ' Grids 1 and 4 get two column header rows, and only
                                                ' grid 1 gets the p03 context menu.
                                                grdThis.Sheets(0).ColumnHeaderRowCount = 2
                                                grdThis.ContextMenuStrip = N100F.p03
                                                ' strFil is always the empty string here.
                                                If F100Tdb(frm, grdThis, intGrid, intCmd, lngUID, strFil, udtSet) = True Then
                                                Else
                                                    Return False
                                                End If
                                                intGrid = 2
                                                grdThis = frm.FpSpread2
                                                grdThis.Tag = intGrid
                                                If F100Tdb(frm, grdThis, intGrid, intCmd, lngUID, strFil, udtSet) = True Then
                                                Else
                                                    Return False
                                                End If
                                                intGrid = 3
                                                grdThis = frm.FpSpread3
                                                grdThis.Tag = intGrid
                                                If F100Tdb(frm, grdThis, intGrid, intCmd, lngUID, strFil, udtSet) = True Then
                                                Else
                                                    Return False
                                                End If
                                                ' Grid 4 is only tagged and given its header rows in
                                                ' this function. No F100Tdb call is made for it.
                                                intGrid = 4
                                                grdThis = frm.FpSpread4
                                                grdThis.Tag = intGrid
                                                grdThis.Sheets(0).ColumnHeaderRowCount = 2
                                                intGrid = 5
                                                grdThis = frm.FpSpread5
                                                grdThis.Tag = intGrid
                                                If F100Tdb(frm, grdThis, intGrid, intCmd, lngUID, strFil, udtSet) = True Then
                                                Else
                                                    Return False
                                                End If
                                            End If
                                    End Select
                                Case 0
                                    Select Case udtSet.lngTbl
                                        Case 10 'POP
                                        Case 100 To 105 '発生源 番号記号 付着物 排ガス 浮遊粒子状物質 グラフ
                                            If frm.GridArray_Count - 1 = 0 Then
                                            End If
                                    End Select
                            End Select
                        End If
                        rsArray(0).MoveNext()
                    Loop
                End If
            Catch exc As Exception
                ' Any exception is logged at level 1 and ends the method with False.
                Log(1, exc.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' The Finally block runs on every return inside the Try, including the early False
                ' returns.
                rs.Close(rsArray(0))
            End Try
        Else
            Log(2, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' This line is reached after all rows are processed, or when the query returned no rows.
        Return True
    End Function
End Module
