' Adapts the DataOperator flow to FI data, which lives in .cdt files. The constructor sets the
' system id, the required parameter keys and an FI data manager, and reading and the data check
' are delegated to that manager. DataSelect keeps the current path only when the file still exists
' and its creation time equals the stored 作成日; otherwise it asks for a .cdt file and records the
' new path and creation time in the parameters. DataSelectSub shows frmTreeviewCals over the read
' data, and the connection, install and selection-screen reading steps are fixed results.
Option Explicit On
Option Strict On
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports FenleTra.Common

''' <summary>
''' ＦＩの工事固有のDataOperatorクラス
''' </summary>
''' <remarks>
''' <History>
''' </History>
''' </remarks>
Public Class DataOperator_FI
    Inherits DataOperator

    ''' <summary>
    ''' Must run before DataGet, because the base class reads all three of these fields.
    ''' </summary>
    Public Sub New()

        str_SystemID = "FI"
        ' These two keys must be present in the parameters, or DataGet fails with an
        ' ArgumentException.
        str_KomokuKeys = "データベースパス;XMLタイプ;"
        clsDataManager = New DataManager_FI()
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
    ''' 工事種別用データ選択・編集
    ''' </summary>
    ''' <param name="ds">[in,out]取得データセット</param>
    ''' <returns>[out]データ選択結果</returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DataSelectSub(ByRef ds As DataSet) As System.Windows.Forms.DialogResult

        Dim dlgR As System.Windows.Forms.DialogResult
        Dim frmTVC As New frmTreeviewCals()
        '工事種別毎の処理　ＯＫの場合は工事パスをデータベースパスにセットする

        Try
            ' The cast throws InvalidCastException unless DataRead produced a DataSet_FI; DataGet
            ' logs the exception and rethrows it.
            Dim ds_FI As DataSet_FI = CType(ds, DataSet_FI)
            ' The form's result decides the flow in DataGet: OK continues, Cancel stops, and Retry
            ' restarts database selection.
            dlgR = frmTVC.frmTVCals(ds_FI)
            Select Case dlgR
                Case Windows.Forms.DialogResult.OK
                    ds = ds_FI
                Case Windows.Forms.DialogResult.Cancel
                    Return Windows.Forms.DialogResult.Cancel
                ' Results other than OK and Cancel, such as Retry, fall through and are returned
                ' unchanged.
                Case Else

            End Select
        Catch ex As Exception
            Throw
        End Try
        Return dlgR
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
            '工事データベース文字列と日付の状況を調べる
            Dim str_DBPath As String = CStr(fxDic.ValueGet(dicPara, "データベースパス", ""))
            ' The value read from the dictionary is replaced at once, so the check below uses the
            ' path DataGet passed in.
            str_DBPath = strDataBasePath
            ' When 作成日 is missing, 1900-01-01 is used, so an existing file goes to the dialog
            ' unless its creation time equals that default.
            Dim dat_Sakusei As Date = CDate(fxDic.ValueGet(dicPara, "作成日", #1/1/1900#))

            If str_DBPath.Length > 0 AndAlso IO.File.Exists(str_DBPath) Then
                'データベースパスがあり、データベースファイルがある場合、作成日が一致するか調べる
                If dat_Sakusei = IO.File.GetCreationTime(str_DBPath) Then
                    'データベースがある
                Else
                    '違う場合、データベース選択から
                    Dim dlg As New System.Windows.Forms.OpenFileDialog
                    dlg.Filter = "キャルシストファイル(*.cdt)|*.cdt"
                    If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        str_DBPath = dlg.FileName
                        ' Storing both path and creation time lets the next call with the same
                        ' unchanged file pass the check above without a dialog.
                        fxDic.ValueSet(dicPara, "データベースパス", str_DBPath) 'dicをセットする
                        fxDic.ValueSet(dicPara, "作成日", IO.File.GetCreationTime(str_DBPath))
                        strDataBasePath = str_DBPath
                    Else
                        ' A cancelled dialog makes DataGet return False.
                        Return False
                    End If
                End If
            Else
                'データベースパスが空の場合データベース選択から
                Dim dlg As New System.Windows.Forms.OpenFileDialog
                dlg.Filter = "キャルシストファイル(*.cdt)|*.cdt"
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
    ''' データ選択用画面から呼び出されるデータ取得
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function DataSelectRead(ByRef ds As System.Data.DataSet) As Boolean
        ' Nothing converts to False for a Boolean, so DataSelectGet reports a read failure for FI.
        Return Nothing
    End Function

    ''' <summary>
    ''' 選択した工事データベースへの接続文字列を設定する
    ''' </summary>
    ''' <param name="strDataBasePath">[in]データベースパス</param>
    ''' <returns></returns>
    ''' <remarks>
    '''  OLEDBプロバイダによる接続
    ''' </remarks>
    Protected Overrides Function DataSourceSet(ByVal strDataBasePath As String) As Boolean
        ' FI sets no connection string, so DataGet always goes on to the data check.
        Return True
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

            ' Only these three keys are checked, and only when present; other keys may hold any
            ' type.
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
            ' The type error is logged to both logs and reported as False instead of being thrown,
            ' so DataGet ends quietly.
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
