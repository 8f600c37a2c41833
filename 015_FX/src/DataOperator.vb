' Defines the abstract base that fetches construction data from a file-based database and returns
' it as XML, leaving each construction type to supply its own file selection, connection setting
' and reading. The main DataGet validates the parameter dictionary, lets the subclass pick and
' confirm a database path, sets the data source, and repeats selection until the data manager
' reports the requested data exists. It then reads a DataSet, lets the subclass review it (Retry
' restarts from path selection), and converts it with XmlConverter. The other DataGet overloads
' convert a VB6 Scripting.Dictionary in and out and turn the XDocument into XmlDocument or MSXML
' form through a temporary file. Subclass constructors must set str_SystemID, str_KomokuKeys and
' clsDataManager before any call.
Option Strict On
Option Explicit On
Imports System.Xml
Imports System.Xml.Linq
Imports Scripting

    ''' <summary>
    ''' データオペレータクラス
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
Public MustInherit Class DataOperator
    Public Const ClassId As String = "06589509-67b8-470d-9923-b00dfe14af8c"
    Public Const InterfaceId As String = "ba629657-fd64-44bb-8108-e8a45b8a019d"
    Public Const EventsId As String = "d858e502-a85e-432a-bd21-159a611481ba"

    ''' <summary>
    ''' Set by each subclass constructor; passed to XmlConverter and shown in the
    ''' ApplicationSetUpState error message.
    ''' </summary>
    Protected str_SystemID As String
    Protected str_DataBasePath As String
    Protected int_DataID As Integer
    Protected dat_DataSakusei As Date
    Protected int_SekisanID As Integer

    ''' <summary>
    ''' Field is shadowed by the local of the same name in the Scripting.Dictionary overloads, which
    ''' do not touch it.
    ''' </summary>
    Protected dicPrm As Dictionary(Of String, Object)
    ''' <summary>
    ''' Assigned by the subclass constructor; DataGet calls DataReadCheck on it directly, so it must
    ''' be non-null before DataGet runs.
    ''' </summary>
    Protected clsDataManager As DataManager
    Protected fxDic As New FenleTra.Common.Dictionary
    ''' <summary>
    ''' Required parameter keys as a semicolon-separated list (subclasses use "データベースパス;XMLタイプ;"),
    ''' checked by DictionaryKeyExistCheck at the start of DataGet.
    ''' </summary>
    Protected str_KomokuKeys As String

    ''' <summary>
    ''' Holds the last result of ApplicationSetUpState; the registry path and key below must both be
    ''' non-empty before that method is called.
    ''' </summary>
    Protected _blnAppSetUpState As Boolean
    Protected _strSetUpRegistryPath As String
    Protected _strSetUpRegistryKey As String

    ''' <summary>
    ''' DataGet and the subclasses' parameter type checks write the same warning text to both this
    ''' event log and the file log.
    ''' </summary>
    Protected myEventlog As New FenleTra.Common.SkLog.SKEventLog
    Protected myFilelog As New FenleTra.Common.SkLog.SKFileLog
#Region " データの取得  "

    ''' <summary>
    ''' XML形式の工事データを取得する
    ''' </summary>
    ''' <param name="xmlD">[out]XML形式の工事データ</param>
    ''' <param name="gdicPrm">[in,out]Dictionary形式のパラメータ</param>
    ''' <returns>[out]成否</returns>
    ''' <remarks>
    ''' </remarks>
    Public Overridable Function DataGet(ByRef xmlD As XDocument, ByVal gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Any exception from the steps below, including those thrown by subclass overrides, is
        ' logged to both logs and then rethrown unchanged.
        Try
            'パラメータのキーチェック
            If Not DictionaryKeyExistCheck(gdicPrm, str_KomokuKeys) Then
                ' DictionaryKeyExistCheck throws on missing keys instead of returning False, so a
                ' missing key surfaces as an ArgumentException through the Catch below.
                Return False
            End If
            ' Subclass type checks log and return False when a known key holds a value of the
            ' wrong type, ending DataGet without a message box.
            If Not DictionaryValueTypeCheck(gdicPrm) Then Return False

            'データベースパラメータがない場合はデータベース選択実行---↓
            Dim str_DBPath As String = CStr(fxDic.ValueGet(gdicPrm, "データベースパス", GetType(String), ""))
        ' Re-entry point for a Retry from DataSelectSub, reached with the path already cleared.
        lbl_DBSelect:
            ' Or evaluates both sides, which is harmless here because File.Exists returns False
            ' for an empty path.
            If str_DBPath = "" Or Not IO.File.Exists(str_DBPath) Then
                str_DBPath = ""
                ' InstallCheck may write a path through its ByRef argument; only that output is
                ' used here, not its Boolean result.
                InstallCheck(str_DBPath)

                '工事種別毎の処理
                If Not DataSelect(str_DBPath, gdicPrm) Then
                    Return False
                End If
            Else
                ' An existing file still goes through DataSelect, which may replace the path, for
                ' example when its creation time no longer matches the stored 作成日.
                If Not DataSelect(str_DBPath, gdicPrm) Then
                    Return False
                End If
            End If
            'データベースパラメータがない場合はデータベース選択実行---↑

            'データソースの設定
            If Not DataSourceSet(str_DBPath) Then
                Beep()
                MessageBox.Show("データベース接続文字列に、データベースの場所を指定できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            'データベースに接続してデータを読み込む
            If Not clsDataManager.DataReadCheck(gdicPrm) Then
                '指定されたデータがない場合
                Beep()
                MessageBox.Show("指定されたデータがありません、再度データ選択してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Repeats selection and data source setting until the data manager finds the
                ' requested data; the only other exits are DataSelect returning False or
                ' DataSourceSet failing.
                Do
                    If Not DataSelect(str_DBPath, gdicPrm) Then
                        Return False
                    End If
                    'データソースの設定
                    If Not DataSourceSet(str_DBPath) Then
                        Beep()
                        MessageBox.Show("データベース接続文字列に、データベースの場所を指定できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                Loop Until clsDataManager.DataReadCheck(gdicPrm)
            End If

            ' Passed ByRef, so DataRead may replace this instance with a subclass-specific
            ' DataSet.
            Dim ds As New DataSet
            If Not DataRead(ds, gdicPrm) Then
                Beep()
                MessageBox.Show("データの読み込みができませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' The base version returns OK without showing anything; subclasses show a review form
            ' and may return Retry to restart selection.
            Dim dlgR As DialogResult = DataSelectSub(ds) '再度データを取得する場合はRetuen

            ' OK continues to XML conversion; Retry clears the path and jumps back to lbl_DBSelect
            ' so the whole selection starts again; Cancel and any other result end with False and
            ' no message.
            Select Case dlgR
                Case Windows.Forms.DialogResult.OK, Windows.Forms.DialogResult.Retry
                    If dlgR = Windows.Forms.DialogResult.Retry Then
                        str_DBPath = ""    '変数のクリア
                        GoTo lbl_DBSelect
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    Return False
                Case Else
                    Return False
            End Select

            'XML変換
            Dim cx As New XmlConverter(str_SystemID)
            If Not cx.DataToXML(xmlD, ds, gdicPrm) Then
                Beep()
                MessageBox.Show("データのＸＭＬ変換ができませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Log first, then rethrow with Throw so the caller still receives the original
            ' exception and stack trace.
            myEventlog.WriteEntry("[データ取得エラー]" & ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append("[データ取得エラー]" & ex.Message, EventLogEntryType.Warning, 1)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' XML形式の工事データを取得する
    ''' </summary>
    ''' <param name="xmlD">[out]XML形式の工事データ(Linq型)</param>
    ''' <param name="sdicPrm">[in,out]Scripting.Dictionary形式のパラメータ(VB6用)</param>
    ''' <returns>[out]成否</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function DataGet(ByRef xmlD As XDocument, ByRef sdicPrm As Scripting.Dictionary) As Boolean
        Try
            ' The conversion builds a new generic dictionary, so DataGet's changes reach the
            ' caller only through the copy-back below.
            Dim dicPrm As Dictionary(Of String, Object) = fxDic.ConvertFromScriptingDictionary(sdicPrm) 'DictionaryからNETジェネリックのDictionaryへ変換

            'データ取得
            If DataGet(xmlD, dicPrm) Then
                ' Replaces the caller's ByRef dictionary with a newly converted one, carrying
                ' values such as the newly selected path and 作成日 back to the VB6 side; on failure
                ' the caller's dictionary is left as it was.
                sdicPrm = fxDic.ConvertToScriptingDictionary(dicPrm) 'NETジェネリックDictionaryからScripting.Dictionaryへ変換
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' __CPRのために機能追加-----↓
    ''' </summary>
    ''' <param name="xmlD"></param>
    ''' <param name="sdicPrm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DataGet(ByRef xmlD As XmlDocument, ByRef sdicPrm As Scripting.Dictionary) As Boolean
        ' Filled by the XDocument overload, then converted only when that call succeeds; on
        ' failure xmlD is not assigned.
        Dim xd As New XDocument
        Try
            Dim dicPrm As Dictionary(Of String, Object) = fxDic.ConvertFromScriptingDictionary(sdicPrm) 'DictionaryからNETジェネリックのDictionaryへ変換
            If DataGet(xd, dicPrm) Then
                sdicPrm = fxDic.ConvertToScriptingDictionary(dicPrm) 'NETジェネリックDictionaryからScripting.Dictionaryへ変換
                xmlD = XDocToXmlDoc(xd)
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same flow as the XmlDocument overload, but returns an MSXML2.DOMDocument for VB6 callers.
    ''' </summary>
    Public Function DataGetVB6(ByRef xmlD As MSXML2.DOMDocument, ByRef sdicPrm As Scripting.Dictionary) As Boolean
        Dim xd As New XDocument
        Dim XmlD2 = New XmlDocument
        Try
            Dim dicPrm As Dictionary(Of String, Object) = fxDic.ConvertFromScriptingDictionary(sdicPrm) 'DictionaryからNETジェネリックのDictionaryへ変換
            If DataGet(xd, dicPrm) Then
                sdicPrm = fxDic.ConvertToScriptingDictionary(dicPrm) 'NETジェネリックDictionaryからScripting.Dictionaryへ変換
                ' Conversion goes through a temporary file, just as in XDocToXmlDoc.
                xmlD = XDocToMSXMLDOMD(xd)
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try

        'データ取得
        Return True
    End Function

    ''' <summary>
    ''' XDocumentをXmlDocument型に変換する
    ''' </summary>
    ''' <param name="xdoc">変換元XDocument</param>
    ''' <returns>変換後XmlDocument</returns>
    ''' <remarks>
    ''' VB6用のもの
    ''' </remarks>
    Protected Function XDocToXmlDoc(ByVal xdoc As XDocument) As XmlDocument
        ' Conversion works by saving the XDocument to a temporary file and loading that file into
        ' the new document.
        Dim rx As New XmlDocument

        'XDocを一旦テンポラリfileに保存する
        Dim tempPath As String = ""
        Try
            ' GetTempFileName creates an empty file, which Save then overwrites.
            tempPath = System.IO.Path.GetTempFileName
            xdoc.Save(tempPath)
            rx.Load(tempPath)
        Catch ex As Exception
            ' Any failure while saving or loading is wrapped with this message, with the original
            ' kept as the inner exception.
            Throw New Exception("XDocumnet変換エラー", ex)
        Finally
            ' The temporary file is deleted whether or not the conversion succeeded.
            If tempPath.Length > 0 Then
                If System.IO.File.Exists(tempPath) Then
                    System.IO.File.Delete(tempPath)
                End If
            End If
        End Try

        Return rx

    End Function

    ''' <summary>
    ''' XDocumentをXmlDocument型に変換する
    ''' </summary>
    ''' <param name="xdoc">変換元XDocument</param>
    ''' <returns>変換後XmlDocument</returns>
    ''' <remarks>
    ''' VB6用のもの
    ''' </remarks>
    Protected Function XDocToMSXMLDOMD(ByVal xdoc As XDocument) As MSXML2.DOMDocument
        Dim rx As New MSXML2.DOMDocument
        ' Synchronous loading makes load finish reading the file before the Finally block deletes
        ' it.
        rx.async = False

        'XDocを一旦テンポラリfileに保存する
        Dim tempPath As String = ""
        Try
            tempPath = System.IO.Path.GetTempFileName
            xdoc.Save(tempPath)
            rx.load(tempPath)
        Catch ex As Exception
            Throw New Exception("XDocumnet変換エラー", ex)
        Finally
            If tempPath.Length > 0 Then
                If System.IO.File.Exists(tempPath) Then
                    System.IO.File.Delete(tempPath)
                End If
            End If
        End Try
        Return rx

    End Function

#End Region

#Region " データの検証  "

    ''' <summary>
    ''' 必要なパラメータがあるかどうかをチェック
    ''' </summary>
    ''' <param name="dic"></param>
    ''' <param name="strCheckKeys"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overridable Function DictionaryKeyExistCheck(ByVal dic As Dictionary(Of String, Object), _
                                                           ByVal strCheckKeys As String) As Boolean
        '引数のチェック
        Dim strMsg As String = ""
        Try
            ' KeysExistCheck fills strMsg with the missing items, and the thrown message lists
            ' them; the method never returns False itself.
            If Not fxDic.KeysExistCheck(dic, strCheckKeys, strMsg) Then
                Throw New ArgumentException("工事データを取得するためのパラメータ項目が不足しています。" & _
                                            "不足パラメータ項目：" & strMsg)
            End If
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' DictionaryObjectの中の各パラメータの型の整合性をチェックします。
    ''' </summary>
    ''' <param name="dic">チェック対象のDictionaryObject</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected MustOverride Function DictionaryValueTypeCheck(ByVal dic As Dictionary(Of String, Object)) As Boolean

    ''' <summary>
    ''' アプリケーションがインストールされたかチェックする
    ''' </summary>
    ''' <param name="strDataBasePath">[out]データベースパス</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected MustOverride Function InstallCheck(ByRef strDataBasePath As String) As Boolean

    ''' <summary>
    ''' 選択した工事データベースへの接続文字列を設定する
    ''' </summary>
    ''' <param name="strDataBasePath">[in]データベースパス</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected MustOverride Function DataSourceSet(ByVal strDataBasePath As String) As Boolean

    ''' <summary>
    ''' データの読込
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="dicPara"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected MustOverride Function DataRead(ByRef ds As DataSet, ByVal dicPara As Dictionary(Of String, Object)) As Boolean

    ''' <summary>
    ''' 読み込んだデータの必要なデータがすべて含まれているかをチェックする
    ''' </summary>
    ''' <param name="dicPara"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected MustOverride Function DataReadCheck(ByVal dicPara As Dictionary(Of String, Object)) As Boolean

#End Region

#Region " データの選択  "

    ''' <summary>
    ''' データ選択用画面から呼び出されるデータ取得
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Protected MustOverride Function DataSelectRead(ByRef ds As DataSet) As Boolean

    ''' <summary>
    ''' データ選択用画面からのデータ取得
    ''' </summary>
    ''' <param name="ds">[in,out]取得データセット</param>
    ''' <param name="strDataBasePath">[in]データベースパス</param>
    ''' <returns>[out]成否</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function DataSelectGet(ByRef ds As DataSet, ByVal strDataBasePath As String) As Boolean
        ' Separate entry point for a data selection screen: it sets the data source from the given
        ' path and then reads through DataSelectRead, showing a message and returning False if
        ' either step fails.
        Try
            'データソースの設定
            If Not DataSourceSet(strDataBasePath) Then
                Beep()
                MessageBox.Show("データベース接続文字列に、データベースの場所を指定できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            'データの読込
            If Not DataSelectRead(ds) Then
                Beep()
                MessageBox.Show("データの読み込みができませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

#End Region

#Region " 各工事用処理  "

    ''' <summary>
    ''' 各工事独自のデータ選択処理
    ''' </summary>
    ''' <param name="strDataBasePath">[in,out]データベースパス</param>
    ''' <param name="dicPara">[in,out]対象工事に必要なパラメータが入ったDictionary</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' 各工事に応じて処理を実装する
    ''' </remarks>
    Protected MustOverride Function DataSelect(ByRef strDataBasePath As String, ByRef dicPara As Dictionary(Of String, Object)) As Boolean


    ''' <summary>
    ''' 工事種別毎のデータ選択・編集処理
    ''' </summary>
    ''' <param name="ds">[in,out]取得データセット</param>
    ''' <returns>[out]データ選択結果</returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overridable Function DataSelectSub(ByRef ds As DataSet) As DialogResult
        ' Default review step accepts the read data unchanged, so DataGet goes straight to XML
        ' conversion.
        Return Windows.Forms.DialogResult.OK
    End Function

#End Region

    ''' <summary>
    ''' アプリケーションのセットアップ状況を確認する
    ''' </summary>
    ''' <returns>[out]セットアップ済みならTrue、未ならFalse</returns>
    ''' <remarks>
    ''' セットアップ状況確認用のレジストリキーがなければFalseを返す（Dummy値を設定）
    ''' </remarks>
    Public Overridable Function ApplicationSetUpState() As Boolean
        Try
            '-->2013/8/28 レジストリパラメータ未設定時、処理中断
            If String.IsNullOrEmpty(_strSetUpRegistryPath) OrElse String.IsNullOrEmpty(_strSetUpRegistryKey) Then
                Throw New ArgumentException(String.Format("プロジェクトID：{0}のレジストリ情報のキーが設定されていません", str_SystemID))
            End If
            '<--2013/8/28

            Dim strRtnV As String = CStr(My.Computer.Registry.GetValue(_strSetUpRegistryPath, _strSetUpRegistryKey, Nothing))

            ' In VB a string compared with Nothing is also equal when it is empty, so an empty
            ' registry value likewise counts as not installed.
            If strRtnV = Nothing Then
                '値がなければインストール無しと判断する
                _blnAppSetUpState = False
            ElseIf System.IO.Directory.Exists(strRtnV) Then
                _blnAppSetUpState = True
            ElseIf System.IO.File.Exists(strRtnV) Then
                _blnAppSetUpState = True
            Else
                _blnAppSetUpState = False
            End If
            ' The result is also kept in _blnAppSetUpState for later reads.
            Return _blnAppSetUpState

        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
