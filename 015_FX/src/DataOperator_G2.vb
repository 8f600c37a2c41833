''' <summary>
''' Adapts the shared DataOperator flow to the G2 system. It validates the parameter dictionary,
''' finds the installed database through a registry connection string, and stores a chosen database
''' path in the application settings. It reads data through DataManager_G2 after loading the XML
''' definition named by the "XMLタイプ" parameter. The constructor must run first, because it sets the
''' system ID, the accepted keys and the manager that every read and check delegates to. DataSelect
''' passes the parameters to DataSelect_G2 and, on success, writes the results back into the
''' caller's dictionary for a later read.
''' </summary>
Public Class DataOperator_G2
    Inherits DataOperator

    ''' <summary>
    ''' Holds the same object as the base clsDataManager, typed as DataManager_G2 so that DataRead
    ''' can set XMLTeigi on it.
    ''' </summary>
    Protected clsDataManager_G2 As DataManager_G2

    Public Sub New()
        MyBase.New
        Me.str_SystemID = "G2"
        Me.clsDataManager = New DataManager_G2
        ' Both fields must refer to one instance, because DataReadCheck and DataSelectRead go
        ' through the base field while DataRead uses this one; replacing only one would split
        ' their state.
        clsDataManager_G2 = clsDataManager
        ' Each accepted key is followed by a semicolon, including the last.
        Me.str_KomokuKeys = "データベースパス;XMLタイプ;"
        Me._strSetUpRegistryPath = "HKEY_LOCAL_MACHINE\Software\SystemInnKokusai\書類ﾏｽﾀｰ3"
        Me._strSetUpRegistryKey = "Path"
    End Sub

    ''' <summary>
    ''' データタイプのチェック
    ''' </summary>
    ''' <param name="dic">チェックディクショナリ</param>
    ''' <returns>エラーがある場合False</returns>
    ''' <remarks>基本的な項目のチェックを行う</remarks>
    Protected Overrides Function DictionaryValueTypeCheck(dic As System.Collections.Generic.Dictionary(Of String, Object)) As Boolean
        ' Unknown keys are rejected as well as wrong types, so any new parameter needs its own
        ' Case here. The first failure is written to both logs and becomes False instead of an
        ' exception.
        Try
            Dim str As String
            str = "パラメータ：{0}の型が一致しません。{0}は{1}型です。"
            For Each pair As System.Collections.Generic.KeyValuePair(Of String, Object) In dic

                Select Case pair.Key
                    Case "データベースパス", "XMLタイプ"
                        ' TypeOf is False for Nothing, so a key that is present with a null value
                        ' also fails.
                        If Not TypeOf pair.Value Is String Then Throw New System.Exception(String.Format(str, pair.Key, "String"))
                    Case "工事No"
                        ' Only Int32 passes, so a Long 5 stored under "工事No" is rejected.
                        If Not TypeOf pair.Value Is System.Int32 Then Throw New System.Exception(String.Format(str, pair.Key, "Integer"))
                    Case "作成日"
                        If Not TypeOf pair.Value Is System.DateTime Then Throw New System.Exception(String.Format(str, pair.Key, "Date"))
                    Case "出力先", "選択ID"
                        If Not TypeOf pair.Value Is System.String Then Throw New System.Exception(String.Format(str, pair.Key, "String"))
                    Case Else
                        Throw New System.Exception(String.Format("パラメータ：{0}は使われていません。入力が正しくないかコーディング漏れの可能性があります。", pair.Key))
                End Select
            Next

        Catch ex As Exception
            myEventlog.WriteEntry("[FXパラメータ設定エラー]" & ex.Message, EventLogEntryType.Warning)
            myFilelog.Append("[FXパラメータ設定エラー]" & ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' インストールされているか確認
    ''' </summary>
    ''' <param name="strDataBasePath">GETデータベースのパス</param>
    ''' <returns>インストールされているかどうか</returns>
    ''' <remarks>システムがインストールされていない場合はFalseが返ります</remarks>
    Protected Overrides Function InstallCheck(ByRef strDataBasePath As String) As Boolean
        Try
            ' When the base setup check fails, the registry is never read.
            If Not ApplicationSetUpState() Then
                Return False
            End If
            Dim str接続文字列 As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\SystemInnKokusai\書類ﾏｽﾀｰ3\system", "DatabaseConnectionString", Nothing)
            ' VB string equality treats Nothing and "" as equal, so both a missing value and an
            ' empty value end the check with False.
            If str接続文字列 = Nothing Then Return False
            Dim clsDBPathGet As New System.Data.OleDb.OleDbConnectionStringBuilder()
            clsDBPathGet.ConnectionString = str接続文字列
            ' strDataBasePath is assigned only when the file exists; otherwise the caller's ByRef
            ' value is left unchanged and False is returned.
            If System.IO.File.Exists(clsDBPathGet.DataSource) = True Then
                strDataBasePath = clsDBPathGet.DataSource
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try
        Return False

    End Function

    ''' <summary>
    ''' データベースパスのセット
    ''' </summary>
    Protected Overrides Function DataSourceSet(strDataBasePath As String) As Boolean
        Try
            Dim clsDBPathGet As New System.Data.OleDb.OleDbConnectionStringBuilder()
            clsDBPathGet.ConnectionString = My.Settings.DatabaseConnectionString_G2
            ' Only the Data Source part changes; the provider and other options already in the
            ' stored setting are kept.
            clsDBPathGet.DataSource = strDataBasePath
            My.Settings.DatabaseConnectionString_G2 = clsDBPathGet.ConnectionString
        Catch ex As Exception
            Throw
        Finally
            ' Save is in Finally, so the settings are saved even when building the connection
            ' string throws.
            My.Settings.Save()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' データの読み込み
    ''' </summary>
    ''' <param name="ds">取得したデータセット</param>
    ''' <param name="dicPara">パラメータディクショナリ</param>
    Protected Overrides Function DataRead(ByRef ds As System.Data.DataSet, dicPara As System.Collections.Generic.Dictionary(Of String, Object)) As Boolean
        Try
            Dim clsXMLConverter As New XmlConverter(Me.str_SystemID)
            Dim strXMLType As String
            Dim xDoc As System.Xml.Linq.XDocument

            ' A missing "XMLタイプ" gives "", so the definition name becomes "FX.G2to"; a value of
            ' "ABC" gives "FX.G2toABC".
            strXMLType = fxDic.ValueGet(dicPara, "XMLタイプ", GetType(String), "")
            xDoc = clsXMLConverter.loadXMLDefinition("FX." & str_SystemID & "to" & strXMLType)
            ' XMLTeigi is replaced only when the loaded document has text; otherwise the manager
            ' keeps any definition it already had.
            If xDoc.Document.ToString.Length > 0 Then
                clsDataManager_G2.XMLTeigi = xDoc
            End If
            Return clsDataManager_G2.DataRead(ds, dicPara)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データ読み込み前処理
    ''' </summary>
    Protected Overrides Function DataReadCheck(dic As System.Collections.Generic.Dictionary(Of String, Object)) As Boolean
        Try
            Return clsDataManager.DataReadCheck(dic)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 選択データを取得する
    ''' </summary>
    ''' <param name="ds">取得したデータセット</param>
    ''' <returns>エラー有の場合False</returns>
    Protected Overrides Function DataSelectRead(ByRef ds As System.Data.DataSet) As Boolean
        Try
            If Not clsDataManager.DataSelectRead(ds) Then Return False
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 選択された場合にコールされる
    ''' </summary>
    ''' <param name="strDataBasePath">データベース</param>
    ''' <param name="dicPara">パラメータ</param>
    ''' <returns>エラー有の場合False</returns>
    Protected Overrides Function DataSelect(ByRef strDataBasePath As String, ByRef dicPara As Generic.Dictionary(Of String, Object)) As Boolean
        Try
            Dim clsSelect As New DataSelect_G2
            Dim intKojiNo As Integer
            Dim dtmSakuseibi As DateTime
            Dim strSyutuke As String
            Dim strID As String

            ' Absent keys fall back to 0, 1900-01-01, "" and "-1", and the date default acts as a
            ' marker for "no date".
            intKojiNo = fxDic.ValueGet(dicPara, "工事No", GetType(Integer), 0)
            dtmSakuseibi = fxDic.ValueGet(dicPara, "作成日", GetType(Date), New Date(1900, 1, 1))
            strSyutuke = fxDic.ValueGet(dicPara, "出力先", GetType(String), "")
            strID = fxDic.ValueGet(dicPara, "選択ID", GetType(String), "-1")
            ' Only a True result copies the local values into dicPara; on False the dictionary is
            ' left as it was.
            If clsSelect.DataSelect(strDataBasePath, intKojiNo, dtmSakuseibi, strSyutuke, strID) Then
                fxDic.ValueSet(dicPara, "工事No", intKojiNo)
                ' The date is written only when it differs from the 1900-01-01 marker, so an
                ' unselected date is never stored in the dictionary.
                If dtmSakuseibi <> New Date(1900, 1, 1) Then fxDic.ValueSet(dicPara, "作成日", dtmSakuseibi)
                ' strDataBasePath is ByRef here as well, so the value stored in the dictionary
                ' matches what the caller now holds.
                fxDic.ValueSet(dicPara, "データベースパス", strDataBasePath)
                fxDic.ValueSet(dicPara, "出力先", strSyutuke)
                fxDic.ValueSet(dicPara, "選択ID", strID)
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function


End Class
