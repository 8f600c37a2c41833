' Adapts the DataOperator flow to FJ data selected as .csa files, whose tables are read from an
' .mdb stored beside the file. Like the FI variant, it sets the system id, the required keys and a
' data manager in the constructor, delegates reading and the data check to that manager, and shows
' frmTreeviewCals to review the data. DataSelect compares the stored 作成日 with the file's creation
' time as text before keeping a path. DataSourceSet rewrites only the DataSource of the FJ
' connection string in My.Settings, so it must run after the path is final and before any read.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports FenleTra.Common

Public Class DataOperator_FJ
    Inherits DataOperator
    Protected clsDataManager_FJ As New DataManager_FJ()

    Public Sub New()
        ' Must run before DataGet, which reads these three fields.
        str_SystemID = "FJ"
        str_KomokuKeys = "データベースパス;XMLタイプ;"
        clsDataManager = New DataManager_FJ()
    End Sub

    ''' <summary>
    ''' データの読込
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="dicPara"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DataRead(ByRef ds As System.Data.DataSet, ByVal dicPara As Dictionary(Of String, Object)) As Boolean
        'データの読み込み
        Return clsDataManager.DataRead(ds, dicPara)
    End Function

    ''' <summary>
    ''' 読み込んだデータの必要なデータがすべて含まれているかをチェックする
    ''' </summary>
    ''' <param name="dicPara"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DataReadCheck(ByVal dicPara As Dictionary(Of String, Object)) As Boolean
        Return clsDataManager.DataReadCheck(dicPara)
    End Function

    ''' <summary>
    ''' 各工事独自のデータ選択処理
    ''' </summary>
    ''' <param name="strDataBasePath">[in,out]データベースパス</param>
    ''' <param name="dicPara"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DataSelect(ByRef strDataBasePath As String, ByRef dicPara As Dictionary(Of String, Object)) As Boolean

        Try
            Dim str_DBPath As String = strDataBasePath
            ' When 作成日 is missing, 1900-01-01 is used, so an existing file goes to the dialog
            ' unless its creation time formats the same as that default.
            Dim dat_Sakusei As Date = CDate(fxDic.ValueGet(dicPara, "作成日", #1/1/1900#))

            If str_DBPath.Length > 0 AndAlso IO.File.Exists(str_DBPath) Then
                'データベースパスがある場合
                'データベースファイルの作成日が指定作成日時と比較する
                Dim dt_frmDBPath As Date = System.IO.File.GetCreationTime(str_DBPath)

                ' Comparing the default ToString text instead of the Date values drops fractional
                ' seconds, so a stored 12:00:00.3 and a file time of 12:00:00.0 count as the same
                ' file.
                If dat_Sakusei.ToString = dt_frmDBPath.ToString Then
                    'データベースがある場合
                Else
                    'データベースがない場合または違う場合、データベース選択ダイアログを表示する
                    'データベース選択
                    Dim dlg As New System.Windows.Forms.OpenFileDialog
                    ' Only .csa files are offered; the .mdb actually read is derived from this
                    ' path in DataSourceSet.
                    dlg.Filter = "キャルスタジオファイル(*.csa)|*.csa"

                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        str_DBPath = dlg.FileName
                        ' Recording the path and creation time lets the next call with the same
                        ' file skip the dialog.
                        fxDic.ValueSet(dicPara, "データベースパス", str_DBPath) ''dicをセットする
                        fxDic.ValueSet(dicPara, "作成日", IO.File.GetCreationTime(str_DBPath))
                        strDataBasePath = str_DBPath
                    Else
                        ' A cancelled dialog makes DataGet return False.
                        Return False
                    End If
                End If
            Else
                'データベースがない場合、データベース選択ダイアログを表示する
                'データベース選択
                Dim dlg As New System.Windows.Forms.OpenFileDialog
                dlg.Filter = "キャルスタジオファイル(*.csa)|*.csa"
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    str_DBPath = dlg.FileName
                    fxDic.ValueSet(dicPara, "データベースパス", str_DBPath) 'dicをセットする
                    fxDic.ValueSet(dicPara, "作成日", IO.File.GetCreationTime(str_DBPath))
                    strDataBasePath = str_DBPath
                Else
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 工事種別用データ選択・編集
    ''' </summary>
    ''' <param name="ds">[in,out]取得データセット</param>
    ''' <returns>[out]データ選択結果</returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DataSelectSub(ByRef ds As DataSet) As DialogResult

        Dim dlgR As DialogResult
        Dim frmTVC As New frmTreeviewCals()
        '工事種別毎の処理　ＯＫの場合は工事パスをデータベースパスにセットする
        Try
            ' The cast throws InvalidCastException unless DataRead produced a DataSet_FJ; DataGet
            ' logs the exception and rethrows it.
            Dim ds_FJ As DataSet_FJ = CType(ds, DataSet_FJ)
            dlgR = frmTVC.frmTVCals(ds_FJ)
            Select Case dlgR
                Case Windows.Forms.DialogResult.OK
                    ds = ds_FJ
                Case Windows.Forms.DialogResult.Cancel
                    ' Returns the Cancel result, which ends DataGet with False; other results,
                    ' such as Retry, reach the final return unchanged.
                    Return dlgR
                Case Else

            End Select
        Catch ex As Exception
            Throw
        End Try
        Return dlgR
    End Function

    ''' <summary>
    ''' データ選択用画面から呼び出されるデータ取得
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DataSelectRead(ByRef ds As DataSet) As Boolean
        ' Always reports success, so DataSelectGet proceeds once the data source is set.
        Return True
    End Function

    ''' <summary>
    ''' 選択した工事データベースへの接続文字列を設定する
    ''' </summary>
    ''' <param name="strDataBasePath">[in]データベースパス</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' OLEDBプロバイダによる接続
    ''' </remarks>
    Protected Overrides Function DataSourceSet(ByVal strDataBasePath As String) As Boolean
        Try
            ' For a selected file X.csa in folder D, the directory becomes D\ and the base name X,
            ' giving the source D\X.Files\X.mdb below.
            Dim str_DataDirectry As String = Path.GetDirectoryName(strDataBasePath) & "\"
            Dim str_NeedFName As String = Path.GetFileNameWithoutExtension(strDataBasePath)

            'ユーザー設定値のデータベース接続文字列をコピーして、Dataソースのみ変更する
            Dim strBuilder As New System.Data.OleDb.OleDbConnectionStringBuilder
            '接続文字列のコピー　再度変更するため
            strBuilder.ConnectionString = My.Settings.DatabaseConnectionString_FJ

            'データベースソースの指定
            strBuilder.DataSource = str_DataDirectry & str_NeedFName & ".Files\" & str_NeedFName & ".mdb"

            '変更した接続文字列を設定する
            My.Settings.DatabaseConnectionString_FJ = strBuilder.ConnectionString
            Return True
        Catch ex As Exception
            ' Any failure, such as an invalid path reaching the Path methods, is wrapped with this
            ' message and the original kept as the inner exception.
            Throw New Exception("FJ　DBファイル接続設定エラー", ex)
        End Try
    End Function

    ''' <summary>
    ''' DictionaryObjectの中の各パラメータの型の整合性をチェックします。
    ''' </summary>
    ''' <param name="dic">チェック対象のDictionaryObject</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DictionaryValueTypeCheck(ByVal dic As Dictionary(Of String, Object)) As Boolean
        Try
            Dim strTypeErr As String = "パラメータ：{0}の型が一致しません。" & _
                                       "{0}は{1}型です。"
            ' Only these three keys are checked, and only when present; a wrong type is logged and
            ' reported as False.
            For Each kv As KeyValuePair(Of String, Object) In dic
                Select Case kv.Key
                    Case "データベースパス", "XMLタイプ", "パス"
                        If Not (TypeOf kv.Value Is String) Then
                            Throw New Exception(String.Format(strTypeErr, kv.Key, "String"))
                        End If
                End Select
            Next
        Catch ex As Exception
            myEventlog.WriteEntry("[FXパラメータ設定エラー]" & ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append("[FXパラメータ設定エラー]" & ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' アプリケーションがインストールされたかチェックする
    ''' </summary>
    ''' <param name="strDataBasePath">[out]データベースパス</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function InstallCheck(ByRef strDataBasePath As String) As Boolean
        '旧フォーエバーはレジストリ確認等でインストールチェックを行ったが、ＣＳ－Winは必要ないはず
        Return True
    End Function

End Class
