''' <summary>
''' Reads a GI design document (設計書) and its estimate (積算) from a GI .mdb file.
''' </summary>
Public Class DataOperator_GI
    Inherits DataOperator
    ''' <summary>
    ''' Holds the same object as clsDataManager, set in New, but typed as DataManager_GI so GI-only
    ''' members can be reached without a cast.
    ''' </summary>
    Protected clsDataManager_GI As DataManager_GI

    Public Sub New()
        MyBase.New
        Me.str_SystemID = "GI"
        Me.clsDataManager = New DataManager_GI
        clsDataManager_GI = clsDataManager
        ' This is a semicolon-terminated key list, the form KeysExistCheck takes. Both keys are
        ' ones DictionaryValueTypeCheck requires to be String.
        Me.str_KomokuKeys = "データベースパス;XMLタイプ;"
        ' AppVersionGet reads its Version value from this same registry key.
        Me._strSetUpRegistryPath = "HKEY_CURRENT_USER\Software\VB and VBA Program Settings\ct\setup"
        Me._strSetUpRegistryKey = "path"
    End Sub

    ''' <summary>GI製品Version: the version the GI program stores beside its install path.</summary>
    Public Function AppVersionGet() As String
        ' When Version is missing, GetValue hands back the default "", so the caller gets an empty
        ' string rather than an error.
        Return CStr(My.Computer.Registry.GetValue(_strSetUpRegistryPath, "Version", ""))
    End Function

    Protected Overrides Function DictionaryValueTypeCheck(dic As System.Collections.Generic.Dictionary(Of String, Object)) As Boolean
        Try
            Dim str As String
            str = "パラメータ：{0}の型が一致しません。{0}は{1}型です。"
            ' Only the listed keys are checked, and any other key passes. The first mismatch
            ' throws into the Catch, which logs the warning to both logs and returns False. For
            ' example, 工事No boxed as a Long fails because TypeOf needs an exact Int32, and a
            ' Nothing value fails every check.
            For Each pair As System.Collections.Generic.KeyValuePair(Of String, Object) In dic
                Select Case pair.Key
                    Case "データベースパス", "XMLタイプ"
                        If Not TypeOf pair.Value Is String Then Throw New System.Exception(String.Format(str, pair.Key, "String"))
                    Case "工事No", "積算No", "指定階層"
                        If Not TypeOf pair.Value Is System.Int32 Then Throw New System.Exception(String.Format(str, pair.Key, "Integer"))
                    Case "作成日"
                        If Not TypeOf pair.Value Is System.DateTime Then Throw New System.Exception(String.Format(str, pair.Key, "Date"))
                    Case "特別単価表", "経費明細"
                        If Not TypeOf pair.Value Is System.Boolean Then Throw New System.Exception(String.Format(str, pair.Key, "Boolean"))
                End Select
            Next
        Catch ex As Exception
            myEventlog.WriteEntry("[FXパラメータ設定エラー]" & ex.Message, EventLogEntryType.Warning)
            myFilelog.Append("[FXパラメータ設定エラー]" & ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
        Return True
    End Function

    Protected Overrides Function InstallCheck(ByRef strDataBasePath As String) As Boolean
        ' strDataBasePath is not used here, and the result comes only from ApplicationSetUpState.
        Return ApplicationSetUpState()
    End Function

    Protected Overrides Function DataSourceSet(strDataBasePath As String) As Boolean
        Try
            ' Only Data Source is replaced, so the provider and the rest of the stored string stay
            ' as they are. For Data Source=C:\a.mdb and a path of D:\b.mdb, the saved string
            ' points to D:\b.mdb. Save runs in Finally even when the error is rethrown.
            Dim clsDBPathGet As New System.Data.OleDb.OleDbConnectionStringBuilder()
            clsDBPathGet.ConnectionString = My.Settings.DatabaseConnectionString_GI
            clsDBPathGet.DataSource = strDataBasePath
            My.Settings.DatabaseConnectionString_GI = clsDBPathGet.ConnectionString
        Catch ex As Exception
            Throw
        Finally
            My.Settings.Save()
        End Try
        Return True
    End Function

    Protected Overrides Function DataRead(ByRef ds As System.Data.DataSet, dicPara As System.Collections.Generic.Dictionary(Of String, Object)) As Boolean
        ' DataRead, DataReadCheck and DataSelectRead all forward to the DataManager_GI created in
        ' New.
        Return clsDataManager.DataRead(ds, dicPara)
    End Function

    Protected Overrides Function DataReadCheck(dic As System.Collections.Generic.Dictionary(Of String, Object)) As Boolean
        Return clsDataManager.DataReadCheck(dic)
    End Function

    Protected Overrides Function DataSelectRead(ByRef ds As System.Data.DataSet) As Boolean
        Return clsDataManager.DataSelectRead(ds)
    End Function

    Protected Overrides Function DataSelect(ByRef strDataBasePath As String, ByRef dicPara As Generic.Dictionary(Of String, Object)) As Boolean
        Dim clsSelect As New DataSelect_GI
        ' The path is put into dicPara so DataSelect_GI can skip its file dialog, and an empty
        ' path makes it open one. After a success the path is read back, because the user may have
        ' switched to another .mdb.
        fxDic.ValueSet(dicPara, "データベースパス", strDataBasePath)
        If Not clsSelect.DataSelect(dicPara) Then Return False
        strDataBasePath = CStr(fxDic.ValueGet(dicPara, "データベースパス", GetType(String), ""))
        Return True
    End Function
End Class
