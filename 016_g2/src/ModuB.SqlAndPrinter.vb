' Builds and reads per-table column lists kept in the registry, trims text to a length limit,
' moves the apparent focus between tab-page controls, and prepares printer settings through a
' print dialog. SQL_SET must run before SQL_SELECT_FROM. SQL_SET stores a comma-separated field
' list under the sql registry key for each s_ or t_ table that has none yet, and SQL_SELECT_FROM
' turns that value back into a SELECT statement. Got_Focus_VSViewPort keeps shared state in
' TabControl2.Tag, which holds the Tag of the control that last had focus. Set_Printer calls
' Get_Printer first and returns the dialog choices through its ByRef arguments.
Imports ADODB
Imports ADOX
Imports DSOFramer
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Scripting
Imports System.Drawing.Printing
Imports Excel = Microsoft.Office.Interop.Excel
Imports g2.ADODB_Processing

Partial Module ModuB

#Region "データーベース"
    ''' <summary>
    ''' SQLテーブルデフォーム設定
    ''' </summary>
    Public Function SQL_SET() As Boolean
        ' The catalog reads the schema of the database named by the ADODB_ConnectionClass setting,
        ' and the recordset wrapper opens data through the same setting.
        Dim mcatPrc As New Catalog
        Dim mtblPrc As New Table
        Dim mrstPrc As New ADODB_Processing.Recordset
        Dim mrstSet(0) As ADODB.Recordset
        Dim fldSet As ADODB.Field
        Dim strSQL As String
        Dim strStr As String
        Dim strMsg As String
        Dim lngErl As Integer

        ' ｶﾀﾛｸﾞｵﾌﾞｼﾞｪｸﾄに接続するﾃﾞｰﾀﾍﾞｰｽを設定
        mcatPrc.let_ActiveConnection(My.Settings.ADODB_ConnectionClass)

        ' 接続したﾃﾞｰﾀﾍﾞｰｽ内のﾃｰﾌﾞﾙの数だけﾙｰﾌﾟ
        For Each mtblPrc In mcatPrc.Tables
            ' ﾃｰﾌﾞﾙﾀｲﾌﾟがﾃｰﾌﾞﾙ(View を除く)のとき
            If mtblPrc.Type = "TABLE" Then
                ' Only tables whose names begin with s_ or t_ are recorded; any other prefix falls
                ' through the Select with no action.
                Select Case Left(mtblPrc.Name, 2)
                    Case "s_", "t_"
                        ' sql ユーザーﾃｰﾌﾞﾙ設定
                        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\sql", mtblPrc.Name, Nothing) = Nothing Then
                            ' sqlﾃｰﾌﾞﾙ設定
                            strSQL = "SELECT * FROM " & mtblPrc.Name
                            ' The registry value is written only when it is missing, so a table
                            ' already recorded keeps its old column list even if its columns
                            ' change. SELECT * is opened only to read the field names. If the open
                            ' fails, the wrapper's Exception text is logged and the whole run
                            ' stops with False, leaving later tables unrecorded.
                            If mrstPrc.Open(My.Settings.ADODB_ConnectionClass, mrstSet(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    strSQL = ""
                                    ' Each name gets a leading comma, so fields ID and NAME give
                                    ' ",ID,NAME" and Substring(1) turns that into "ID,NAME". A
                                    ' table with no fields leaves an empty string, and
                                    ' Substring(1) then throws; the Catch logs this and returns
                                    ' False.
                                    For Each fldSet In mrstSet(0).Fields
                                        strSQL = strSQL & "," & fldSet.Name
                                    Next
                                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\sql", mtblPrc.Name, strSQL.Substring(1))
                                Catch ex As Exception
                                    GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ' Finally closes the recordset on the success path and also on
                                    ' the early Return False from the Catch.
                                    mrstPrc.Close(mrstSet(0))
                                End Try
                            Else
                                GlobB.Log(2, mrstPrc.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                End Select
            End If
        Next

        ' True means every s_ or t_ table either already had a registry value or was recorded in
        ' this pass.
        Return True

    End Function
    ''' <summary>
    ''' select文を返す
    ''' </summary>
    ''' <param name="strTbl">ﾃｰﾌﾞﾙ名</param>
    Public Function SQL_SELECT_FROM(ByRef strTbl As String) As String
        Dim strSQL As String
        Dim strFld As String
        ' Reads the list stored by SQL_SET. For table t_a with the value "ID,NAME", the result is
        ' "SELECT ID,NAME FROM t_a". With no stored value strFld is Nothing, and the concatenation
        ' gives "SELECT  FROM t_a".
        strFld = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\sql", strTbl, Nothing)
        strSQL = "SELECT " & strFld & " FROM " & strTbl
        Return strSQL
    End Function

#End Region

#Region "データーボックス"

    ''' <summary>
    ''' Returns strTxt cut to at most intLen characters and sets lngErc to -1 when anything was cut;
    ''' otherwise lngErc keeps the value passed in.
    ''' </summary>
    Function Lenstr(ByVal strTxt As String, ByRef intLen As Short, Optional ByRef lngErc As Integer = 0, Optional ByRef intDsp As Short = 0, Optional ByRef strMsg As String = "") As String
        Dim strBuf As String

        strBuf = strTxt
        ' Removes one character from the end on each pass, so "ABCDE" with intLen 3 becomes "ABC"
        ' after two passes.
        Do While Len(strBuf) > intLen
            strBuf = Microsoft.VisualBasic.Left(strBuf, Len(strBuf) - 1)
            lngErc = -1
        Loop
        Lenstr = strBuf
        ' And is bitwise here: with lngErc at -1 all bits are set, so the message shows whenever
        ' intDsp is nonzero. strMsg should hold the item name, gets the suffix appended, and the
        ' caller sees the changed text through ByRef.
        If lngErc And intDsp Then
            strMsg = strMsg & "は " & intLen & "桁を超えています。"
            Beep()
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Function

    ''' <summary>
    ''' The control whose Tag was saved in TabControl2.Tag is handed to Lost_Focus, then Con's Tag
    ''' is saved in its place and Con is handed to Got_Focus.
    ''' </summary>
    Sub Got_Focus_VSViewPort(ByRef frm As Object, ByRef Con As Control)
        Dim Par As Control_Parameter
        Dim bytTab As Short
        Dim bytCnt As Short

        '+++++++++++++++++++++++++++++++++++++++++++++
        '   見かけ上にフォーカスを表示
        '---------------------------------------------
        ' FUNCTION 呼び出し
        '   Call Got_focus_VSViewPort(Me,Me.ActiveControl)
        ' FORM Module
        '   frmAcbChk_Changeを参照
        '+++++++++++++++++++++++++++++++++++++++++++++

        Par = New Control_Parameter

        ' An empty Tag means no control has been recorded yet, so nothing is released. A negative
        ' Tag is made positive before it is used as the index for ControlArray_Get.
        If Len(frm.TabControl2.Tag) <> 0 Then
            bytTab = CType(frm.TabControl2.Tag, Int16)
            If bytTab < 0 Then
                bytTab = Math.Abs(bytTab)
            End If
            '   TAG(項目一覧)から値取得
            frm.ControlArray_Get(bytTab, Par)

            ' Par.intTab selects the tab page, and the control is found by a name built from
            ' Par.strCon plus the index; for example "imtext" and 5 give "imtext5".
            bytCnt = Par.intTab
            Select Case Par.strCon
                ' Command buttons and check boxes get no Lost_Focus call, and neither do the
                ' imdate_imtime, imtime and ole_command kinds below.
                Case "command", "checkbox"
                Case "combo"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), ComboBox))
                Case "combo_edit"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), ComboBox))
                Case "datacombo"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), ComboBox))
                Case "imdate"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), DateTimePicker))
                Case "imdate_imtime"
                Case "immask"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), MaskedTextBox))
                Case "imnumber"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), NumericUpDown))
                Case "imtext"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), TextBox))
                Case "imtext_command"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), TextBox))
                Case "imtext_multi"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), TextBox))
                Case "imtext_multi_command"
                    '   Tabにてコントロール検索
                    Lost_Focus(CType(frm.TabControl2.TabPages(bytCnt).Controls(Par.strCon & CType(bytTab, String)), TextBox))
                Case "imtime"
                Case "ole_command"
            End Select
        End If
        ' The Tag is saved before Got_Focus so the next call can find this control, and this
        ' happens even when the old Tag was empty.
        frm.TabControl2.Tag = Con.Tag
        ' Check boxes are recorded in the Tag but are not passed to Got_Focus.
        If TypeOf (Con) Is CheckBox Then
        Else
            Got_Focus(Con)
        End If
    End Sub

#End Region

#Region "プリンター関連"
    ''' <summary>
    ''' Shows the print dialog preset with Printer_Name, the given page range and the copy count. On
    ''' OK the chosen values are written back through the ByRef arguments and True is returned;
    ''' Cancel, no installed printer or an error returns False.
    ''' </summary>
    Public Function Set_Printer(ByRef intMode As Short _
        , ByRef intFrPg As Short _
        , ByRef intToPg As Short _
        , ByRef intCopy As Short _
        ) As Boolean
        'set printer to default
        Set_Printer = False
        If Get_Printer() = False Then Exit Function

        Dim prtDoc As New PrintDocument
        Dim dlgPrn = My.Forms.N100F.PrintDialog1
        With dlgPrn
            .AllowSomePages = True
            .ShowHelp = True

            .Document = prtDoc

            .PrinterSettings.PrinterName = Printer_Name
            .PrinterSettings.FromPage = intFrPg
            .PrinterSettings.ToPage = intToPg
            .PrinterSettings.Copies = intCopy
            Try
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Printer_Name = prtDoc.PrinterSettings.PrinterName
                    intFrPg = prtDoc.PrinterSettings.FromPage
                    ' A zero from the dialog is replaced by a usable default: first page 1, last
                    ' page 32767 (the Short maximum) and one copy.
                    If intFrPg = 0 Then
                        intFrPg = 1
                    End If
                    intToPg = prtDoc.PrinterSettings.ToPage
                    If intToPg = 0 Then
                        intToPg = 32767 ' MAX_SHORT
                    End If
                    intCopy = prtDoc.PrinterSettings.Copies
                    If intCopy = 0 Then
                        intCopy = 1
                    End If
                Else
                    Exit Function
                End If
            Catch ex As Exception
                ' Errors here are logged and shown to the user, and the function returns False.
                GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                Beep()
                MessageBox.Show(ex.Message & "　ﾌﾟﾘﾝﾀｰ設定できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            Finally
            End Try
        End With
        dlgPrn = Nothing

        Return True

    End Function

    ''' <summary>
    ''' Returns False with a message when no printer is installed or reading the default page
    ''' settings fails. Otherwise it stores the default printer's resolution in mprnQua and returns
    ''' True.
    ''' </summary>
    Public Function Get_Printer() As Boolean
        Get_Printer = False
        Try
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                Beep()
                MessageBox.Show("プリンターの設定を確認してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            Dim prtDoc As New PrintDocument
            mprnQua = prtDoc.DefaultPageSettings.PrinterResolution
            Return True

        Catch ex As Exception
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            Beep()
            MessageBox.Show("プリンターの設定が不正です。" & vbCr & vbCr & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function

        End Try

    End Function
#End Region


End Module
