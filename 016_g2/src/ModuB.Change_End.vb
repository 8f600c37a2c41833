' Provides shared helpers: marking matching tab-page records as ended, reading protection-key
' words into global codes and keys, reading one text value from a control table, and a combo-box
' item type. Change_End walks the form's TabPageArray by copying each entry into a local, editing
' it and writing it back by index. Hasp_Get fills module-level values only after all four words
' read successfully. Get_Control opens a read-only forward-only recordset and always closes it in
' Finally.
Imports ADODB

Partial Module ModuB

    '****************************************************
    '*　機能：TabPageArrayのTabPage＿Parameterを確定する
    '*
    '*
    '*　戻値：正常="True"   エラー="False"
    '****************************************************
    Public Function Change_End(ByRef frm As Object, ByRef intTool As Short, ByRef lngUID As Integer, Optional ByRef lngMID As Integer = 0) As Boolean

        ' One local is reused for every index; each pass refills it through TabPageArray_Get
        ' before testing, so no values carry over between entries.
        Dim objTabPage_Parameter As New ModuB.TabPage_Parameter
        ' Only lngMID chooses the branch; the matching itself compares against the form's intTool,
        ' lngUID and lngMID, not the passed arguments.
        If lngMID = 0 Then
            'TabPage_Parameter.lngMID未使用
            For i = 0 To frm.TabPageArray_Count - 2
                frm.TabPageArray_Get(i, objTabPage_Parameter)
                ' Entries already ended (intEnd not 0) are skipped, so repeated calls leave them
                ' as they are.
                If (objTabPage_Parameter.intTool = frm.intTool And objTabPage_Parameter.lngUID = frm.lngUID) AndAlso objTabPage_Parameter.intEnd = 0 Then
                    objTabPage_Parameter.intEnd = 1
                    ' The change exists only in the local until it is stored back at the same
                    ' index.
                    frm.TabPageArray_Set(i, objTabPage_Parameter)
                End If
            Next
        Else
            'TabPage_Parameter.lngMID使用ありの場合
            For i = 0 To frm.TabPageArray_Count - 2
                frm.TabPageArray_Get(i, objTabPage_Parameter)
                If (objTabPage_Parameter.intTool = frm.intTool And objTabPage_Parameter.lngUID = frm.lngUID And objTabPage_Parameter.lngMID = frm.lngMID) AndAlso objTabPage_Parameter.intEnd = 0 Then
                    objTabPage_Parameter.intEnd = 1
                    frm.TabPageArray_Set(i, objTabPage_Parameter)
                End If
            Next
        End If
        ' No branch returns False, so callers always see success.
        Return True
    End Function

    '****************************************************
    '*　機能：validateIAirで確認したHaspのintProコードからPro_Codeを取得する
    '*
    '*●intPro　プロテクトコード
    '*
    '*　戻値：正常="True"   エラー="False"
    '****************************************************
    Public Function Hasp_Get(ByVal intPro As Integer) As Boolean
        Dim intRec As Integer   'Word番号
        Dim strKey As String    'キー
        Dim strRet As String
        Dim strMsg As String
        Dim strRet2 As String   '4byte変換後
        Dim i As Short          'Word分ループ4Word=8byte
        Dim x As Exception

        strMsg = "当社サポート担当までご連絡ください。"
        strKey = ""
        strRet = ""
        strRet2 = ""

        Try
            'Web予約用プロテクトキー読み込み
            For i = 0 To 3
                ' Each code owns four consecutive words; for example intPro = 13 reads words 48 to
                ' 51.
                intRec = (intPro - 1) * 4 + i
                If g2.Protect.skhasp4.ReadWord(strKey, intRec, strRet) Then
                    ' Left-padding with four zeros and keeping the last four characters makes each
                    ' word exactly four characters, so strRet2 ends up 16 characters long.
                    strRet = "0000" & strRet
                    strRet2 = strRet2 & Right(strRet, 4)
                Else
                    Beep()
                    MessageBox.Show(strKey & " 起動できません。" & strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' A failed read on any word stops before the Select, leaving earlier global
                    ' values unchanged.
                    Return False
                End If
            Next

            Select Case intPro

                Case Is = -1
                    '基本情報管理プロテクトキー
                    '------------------------------------------------------------
                Case Is = 13
                    'BW、CSVデータバックアップ用
                    Pro_Code = CLng("&H" & Mid(strRet2, 1, 6))
                    ' Characters 7-8, 9-10 and 11-12 become the three two-character keys;
                    ' characters 13-16 are not used.
                    Encryption_key0 = Mid(strRet2, 7, 2)
                    Encryption_key1 = Mid(strRet2, 9, 2)
                    Encryption_key2 = Mid(strRet2, 11, 2)
                    '------------------------------------------------------------
                Case Is = 14
                    'Yuimexユーザーバックアップ
                    User_ID = CLng("&H" & Mid(strRet2, 1, 6))
                    ' Characters 7 to 12 are parsed as hex, the same way as the first six for
                    ' User_ID.
                    User_Password = CLng("&H" & Mid(strRet2, 7, 6))
                    '------------------------------------------------------------
            End Select
        Catch x
            Beep()
            MessageBox.Show(x.Message & " 起動できません。" & strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return True
    End Function

    '****************************************************
    '*　機能：データベースコントロールデータを取得する
    '*
    '*●bytKub 消費税区分
    '*　戻り値：型を返す
    '****************************************************
    Public Function Get_Control(ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer) As String
        Dim clsClass As New ADODB_Processing.Recordset
        Dim rst(0) As ADODB.Recordset
        Dim strSQL As String            'ＳＱＬ文
        Dim strMsg As String            'エラーメッセージ
        Dim strRes As String = ""       '処理結果
        Dim x As Exception              'エラーの場合

        strSQL = SQL_SELECT_FROM("s_0001") & _
                 " WHERE tin000 = " & bytKub & _
                 " AND int000 = " & lngTbl & _
                 " AND int001 = " & lngRec & _
                 " AND int002 = " & lngFie
        'データー参照
        If clsClass.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' Only the first row is read; with no row, or on an exception, the result stays an
                ' empty string.
                If Not rst(0).BOF And Not rst(0).EOF Then
                    If Not IsDBNull(rst(0).Fields("vch020").Value) Then
                        ' Null is turned into an empty string, so callers cannot tell a null field
                        ' from a missing row.
                        strRes = Trim(rst(0).Fields("vch020").Value)
                    Else
                        strRes = ""
                    End If
                End If
            Catch x
                'エラーログ書き込み
                GlobB.Log(1, x.Message, EventLogEntryType.Error)
            Finally
                'テーブルを閉じる
                clsClass.Close(rst(0))
            End Try
        Else
            'エラーログ書き込み
            GlobB.Log(2, clsClass.Exception, EventLogEntryType.Warning)
        End If

        '処理結果を返す
        Return strRes
    End Function

    '以下追加部品 1.0.0.1 新つかみ

    Public Structure ComboItem
        Public Text As String
        Public Number As Integer

        ''' <summary>
        ''' A ComboBox shows each item through ToString, so the list displays Text while Number
        ''' travels with the item.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Text
        End Function

        Public Sub New(ByVal vText As String, ByVal vNumber As Integer)
            Text = vText
            Number = vNumber
        End Sub
    End Structure

End Module
