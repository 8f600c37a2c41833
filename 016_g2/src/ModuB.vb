' Prepares the application at start-up and holds shared state for other modules: Excel window and
' version details, values read from a config XML, protection settings and user data.
' Application_Initialize runs the start-up steps in a fixed order. It refuses to start while an
' Excel process exists, samples Excel through a temporary instance, ensures registry values and
' folders, runs one-time settings migration steps, reads the config file, then calls Protect and
' the key check chosen by Protect_Type. Each failing step returns False before later steps run.
' Font_Size and GetAllControls are a separate pair that applies one font to every nested control,
' and Option Strict Off lets the Excel calls on an Object variable bind at run time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Imports System.Xml
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop

Partial Module ModuB

    Public LoadArray() As Load_Parameter '各システムのプログラムPath

    '環境設定
    Public ItemArray() As Item_Parameter '項目表示幅
    Public PropertyArray() As Property_Parameter '項目表示・非表示
    Public AllProArray() As AllPro_Parameter 'システム特殊処理
    Public BarArray() As Bar_Parameter 'ツールバー設定
    Public LinkArray() As Link_Parameter

    'Exle情報
    Public Excel_Version As Double       'エクセルのバージョン番号
    ''' <summary>
    ''' Holds DisplayFormulaBar as read from the temporary Excel instance before
    ''' Application_Initialize switches the bar off there.
    ''' </summary>
    Public Excel_DisplayFormulaBar As Boolean
    ''' <summary>
    ''' Read on every start; the four position and size fields below are refreshed only when this is
    ''' -4143, the normal-window case tested in Application_Initialize, and otherwise keep their
    ''' earlier values.
    ''' </summary>
    Public Excel_WindowState As Long                               'エクセルの表示状態(0:通常 -4140:最小化 -4137:最大化)
    Public Excel_Left As Long                                      '表示位置(左)
    Public Excel_Top As Long                                       '表示位置(上)
    Public Excel_Width As Long                                     '表示幅
    Public Excel_Height As Long                                    '表示高さ

    'プロテクト情報
    Public Special_operation As String
    ''' <summary>
    ''' Filled from the text of the int000 element in the config XML; text that is not an integer
    ''' throws out of Application_Initialize.
    ''' </summary>
    Public Pro_Code As Integer              '業者コード設定
    Public Pro_Version As Short            'プロテクトバージョン
    Public Pro_Mode As Short               'ソフト(0:e-個人積算 1:e-Career 2:e-PPM)
    Public Pro_Kubu As Short               '内容(0:ノーマル版 1:サービス版 2:販売店版 3:使用期間版)
    Public Pro_Use_Rights As Boolean       '権利が有効ならTrue、期間が終了ならFalse
    '暗号キー
    Public Encryption_key0 As String
    Public Encryption_key1 As String
    Public Encryption_key2 As String

    '入力パスワード
    Public User_ID As Integer
    Public User_Password As Integer
    Public User_Code As Integer
    Public User_Name As String
    Public User_Classification As String
    ''' <summary>
    ''' 各システムの動作回数用配列
    ''' </summary>
    ''' <remarks></remarks>
    Public pro_temp() As Pro_Temp_Parameter
    '各システムの設定用配列
    Public pro_option() As Pro_Option_Parameter

    '======================================================================================================
    '   プロテクトライブラリ用
    '======================================================================================================
    Private Pro As ProTec
    Private mprnQua As Object

#Region " FileExist"
    ''' <summary>
    ''' File.Exists already returns False for a missing or empty path; anything that still throws is
    ''' passed to Log at level 1 and also yields False, so callers only ever get a Boolean.
    ''' </summary>
    Public Function FileExist(ByRef FileName As String) As Boolean
        Try
            Return System.IO.File.Exists(FileName)
        Catch expt As Exception
            Log(1, expt.Message)
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' 選択したフォーム内のすべてのコントロールのフォントを設定する
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub Font_Size(ByRef frm As Object)

        ' The list holds only the descendants of frm, not frm itself, so the form keeps its own
        ' font; frm must be a Control or this cast throws.
        Dim controlarry() As Windows.Forms.Control = g2.GetAllControls(CType(frm, Windows.Forms.Control))

        Dim childCont As Windows.Forms.Control
        For Each childCont In controlarry

            ' Every control gets the same font object from settings, whatever font it had before.
            childCont.Font = My.Settings.S100F_Font_Control

        Next childCont
    End Sub
    ''' <summary>
    ''' 指定されたControl内のコントロールをすべて取得する
    ''' </summary>
    ''' <param name="top">基点となるコントロール</param>
    ''' <returns>取得されたコントロールのコレクション</returns>
    Public Function GetAllControls(ByVal top As Windows.Forms.Control) As _
            Windows.Forms.Control()
        Dim al As New System.Collections.ArrayList()
        Dim c As Windows.Forms.Control

        ' Pre-order walk: each direct child is added, then its whole subtree, before the next
        ' sibling. For a form holding a Panel with a Button inside, plus a Label, the result is
        ' Panel, Button, Label; a control with no children yields an empty array.
        For Each c In top.Controls
            '自分自身を追加
            al.Add(c)
            '子要素にも再帰的に調べる
            al.AddRange(g2.GetAllControls(c))
        Next c

        Dim mi As Windows.Forms.Control()
        ' Passing the element type makes ToArray return a typed Control array rather than
        ' Object(), matching the declared return type.
        mi = CType(al.ToArray(GetType(Windows.Forms.Control)), Windows.Forms.Control())
        Return mi
    End Function

#Region " Application_Initialize"
    Public Function Application_Initialize() As Boolean

        ' Checked before any registry or file work: any process named Excel, even a hidden or hung
        ' one, stops start-up with False.
        If Process.GetProcessesByName("Excel").Length >= 1 Then
            Dim strmsg As String = "エクセルが起動しています。" & ControlChars.CrLf
            strmsg = strmsg & "このシステムではエクセルを同時に使用できません。エクセルを終了してからシステムを起動してください。" & ControlChars.CrLf
            strmsg = strmsg & "注意）エクセルを起動していないのに、このメッセージが表示される場合、エクセルを異常終了している可能性があります。" & ControlChars.CrLf
            strmsg = strmsg & "エクセルを１度起動して正常終了するか、タスクマネージャーを起動して、「EXCEL.EXE」のプロセスを終了してください。"
            MessageBox.Show(strmsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Application_Initialize = False
            Exit Function
        End If

        'Exceのバージョンを取得
        Dim e_xcel As Object = Nothing
        Try
            ' The instance is started only to read its window state, geometry, formula-bar setting
            ' and version into the module fields; the Finally below quits and releases it whether
            ' or not these reads succeed.
            e_xcel = CreateObject("Excel.Application")
            '通常表示
            'Windows10でエクセルが表示されたままの場合（ウィンドウ、最大化、最小化）
            Excel_WindowState = e_xcel.WindowState 'MEMO:取得するようにしました。
            ' Position and size are read only in the normal-window state; when minimized or
            ' maximized the fields keep their previous values.
            If e_xcel.WindowState = -4143 Then 'ウィンドウの場合というかノーマルの場合（最小化、最大化）
                Excel_Left = e_xcel.Left()                                  '表示位置(左)
                Excel_Height = e_xcel.Height()                              '表示高さ
                Excel_Top = e_xcel.Top()                                    '表示位置(上)
                Excel_Width = e_xcel.Width()                                '表示幅
            End If
            '数式バーを表示しない
            Excel_DisplayFormulaBar = e_xcel.DisplayFormulaBar
            ' The bar is switched off only after its old setting has been stored in
            ' Excel_DisplayFormulaBar.
            e_xcel.DisplayFormulaBar = False
            '今のエクセルのバージョン
            Excel_Version = e_xcel.Version
        Catch expt As Exception
            ' If Excel cannot be created or a property read fails, the message goes to Log and
            ' start-up continues; Excel_Version then keeps what it held, 0 on a fresh start.
            Log(1, expt.Message)
        Finally
            If Not e_xcel Is Nothing Then
                Try
                    e_xcel.Quit()
                Catch ex As Exception
                    Log(2, ex.Message)
                Finally
                    ' MRComObject sits in the inner Finally so the COM reference is handed to it
                    ' even when Quit throws.
                    MRComObject(e_xcel)
                End Try
            End If
        End Try

        'ケンセツ側のシステムが入っているPCも考慮

        Dim data_system As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id, "DataSystem", Nothing)
        ' In VB a String compared = Nothing is also true for an empty string, so both a missing
        ' and an empty DataSystem value are reset to "0" and written back.
        If data_system = Nothing Then
            data_system = "0"
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id, "DataSystem", data_system)
        End If

        '初回実行時
        If My.Settings.UpdateRequired Then 'MEMO:初回起動の設定がTrueの時(初回も含む)
            Dim pat As String
            ' Upgrade carries setting values forward from the previous application version;
            ' clearing UpdateRequired right after it means this block runs once per new settings
            ' version.
            My.Settings.Upgrade()
            My.Settings.UpdateRequired = False
            'MEMO:データフォルダ新設定パスが設定されているかチェック
            pat = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id, "DataPath", Nothing)
            ' A missing or empty DataPath defaults to
            ' CommonApplicationData\Manufacturer\ProductName\, and a backup subfolder is created
            ' under that location.
            If pat = Nothing Then 'MEMO:データフォルダ新設定パスに情報がなかったとき
                pat = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName & "\"
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id, "DataPath", pat)
                If Not System.IO.Directory.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName & "\backup") Then
                    My.Computer.FileSystem.CreateDirectory(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName & "\backup")
                End If
            End If

            ' Migration steps run from the stored DataSystem level up to 5, so an older install
            ' gets every later step. Example: "0" runs cases 0 to 5, calling
            ' Application_Initialize_02, _03 and _05; a stored "3" runs only _03 and _05; "5" runs
            ' _05 again. A non-numeric stored value makes the CType throw.
            For i As Integer = CType(data_system, Integer) To 5 '最新のシステム時は「5」を設定してください。

                Select Case i
                    Case 0

                    Case 1

                    Case 2
                        If Application_Initialize_02() Then

                        End If

                    Case 3
                        If Application_Initialize_03() Then

                        End If

                    Case 4

                    Case 5
                        If Application_Initialize_05() Then

                        End If

                End Select

            Next

            ' Level 5 is written after the loop, so the next upgrade starts from the newest step
            ' instead of repeating older ones.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id, "DataSystem", CStr(5))
        End If

        'テンポラリのマニュファクチャラープロダクトのフォルダーが消された時の対応
        If Not System.IO.Directory.Exists(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName) Then
            My.Computer.FileSystem.CreateDirectory(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName)
        End If

        ' This folder and the temp folder above are checked on every start, not only after an
        ' upgrade, and created when absent.
        If Not System.IO.Directory.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName) Then
            My.Computer.FileSystem.CreateDirectory(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName)
        End If

        Dim str_config As String = ""

        'atena030 ここから
        Dim file_config As String = System.IO.Directory.GetCurrentDirectory() & "\" & My.Settings.project_id & "config.xml"

        ' The config file is project_id followed by config.xml in the current working directory,
        ' which need not be the executable's folder; if it is absent, every config-driven field
        ' keeps its prior value.
        If FileExist(file_config) Then

            'System.XmlReader設定時にCheckCharacters = Trueにしてください  

            Dim sw As New System.IO.StringWriter

            Try
                Dim xtr As New XmlTextReader(file_config)
                ' With no resolver the reader does not fetch external DTDs or entities that the
                ' file references.
                xtr.XmlResolver = Nothing

                Try
                    ' XMLファイルの終わりまで読み込む
                    While xtr.Read
                        ' ノードの種類で判断
                        Select Case xtr.NodeType
                            Case XmlNodeType.Element
                                ' Each element name is remembered so that the Text node following
                                ' it can be routed; for example <int000>12</int000> sets Pro_Code
                                ' to 12.
                                str_config = xtr.Name
                                ' 要素の属性をすべて読み込む
                                If xtr.MoveToFirstAttribute Then
                                    Do
                                    Loop While xtr.MoveToNextAttribute
                                End If

                            Case XmlNodeType.Text

                                ' Text is matched against the most recent element name, so only
                                ' elements with direct text take effect; unknown names are ignored
                                ' and a repeated element overwrites the earlier value.
                                Select Case str_config
                                    Case "int000"   '業者コード設定
                                        Pro_Code = CType(xtr.Value, Integer)
                                    Case "vch000"   '業者コード設定aaliases名
                                        System_Id = xtr.Value
                                    Case "vch010"   '特殊処理
                                        Special_operation = xtr.Value
                                        '積算より4

                                        If Len(Get_Data(Special_operation, "積算より4")) <> 0 Then
                                            If Get_Data(Special_operation, "積算より4") <> "101" Then
                                                Application_Msg("「主要工事数量」の「積算より」読み込みの設定が不正です。 [" & Get_Data(Special_operation, "積算より4") & "]")
                                                Dim 置き換え前の文字列 = xtr.Value
                                                Dim 置き換え後の文字列 = "4"
                                                Special_operation = Put_Data(置き換え前の文字列, "積算より4", 置き換え後の文字列)
                                            End If
                                        End If

                                    Case "sin000"       'プロテク種類
                                        ' sin000, sin001 and vch011 are set on sksuperpro here,
                                        ' before Protect and the key checks run; a value that is
                                        ' not a valid Short throws a cast exception that the
                                        ' XmlException handler below does not catch.
                                        sksuperpro.SP_Protocol = CType(xtr.Value, Short)
                                    Case "sin001"       'プロテク場所
                                        sksuperpro.SP_ServerName = CType(xtr.Value, Short)
                                    Case "vch011"   'セットプロファイデバイス
                                        sksuperpro.SP_IPAddress = xtr.Value
                                    Case Else

                                End Select
                            Case XmlNodeType.CDATA
                                ' CDATA
                            Case XmlNodeType.EntityReference
                                ' 実体参照
                            Case XmlNodeType.Entity
                                ' 実体宣言
                            Case XmlNodeType.ProcessingInstruction
                                ' 処理命令
                            Case XmlNodeType.Comment
                                ' コメント
                            Case XmlNodeType.Document
                                ' ドキュメントの開始
                            Case XmlNodeType.DocumentType
                                'DTD宣言
                            Case XmlNodeType.DocumentFragment
                                ' ドキュメントフラグメント
                            Case XmlNodeType.Notation
                                ' 表記
                            Case XmlNodeType.Whitespace
                                ' 空白文字
                            Case XmlNodeType.SignificantWhitespace
                                ' 有効な空白文字
                            Case XmlNodeType.EndElement
                                ' 終了マークアップ
                        End Select
                    End While

                Catch ex As XmlException
                    ' Only malformed XML is caught, logged at level 3, and values read before the
                    ' error are kept; any other exception leaves Application_Initialize after the
                    ' Finally blocks close the reader and the writer.
                    Log(3, ex.Message)
                Finally
                    xtr.Close()
                End Try
            Finally
                sw.Close()
            End Try

        End If
        'atena030 ここまで

        If Protect() = False Then
            ' Protect runs only after the config values are loaded, and must succeed before any
            ' key check.
            Application_Initialize = False
            Exit Function
        End If

        ' -----------------------------------------------------------------------
        ' プロテクトキーの認証
        ' -----------------------------------------------------------------------

        Select Case Protect_Type 'atena034 ソースの整理
            ' Case 1 (Hasp_Get) and cases 2 and 3 (Sentinel_Get) share one pattern: a first key
            ' call, Protect_File returning -1, then a second key call; the first failure returns
            ' False.
            Case 1
                If Hasp_Get(13) = False Then
                    Return False
                End If
                If Protect_File() <> -1 Then
                    Return False
                End If
                If Hasp_Get(14) = False Then
                    Return False
                End If
            Case 2
                If Sentinel_Get(0) = False Then
                    ' Only case 2 calls ReleaseLicense on each failure path; case 3 returns
                    ' without it.
                    sksuperpro.ReleaseLicense("", 0, 0)
                    Return False
                End If
                If Protect_File() <> -1 Then
                    sksuperpro.ReleaseLicense("", 0, 0)
                    Return False
                End If
                If Sentinel_Get(1) = False Then
                    sksuperpro.ReleaseLicense("", 0, 0)
                    Return False
                End If
            Case 3
                If Sentinel_Get(0) = False Then
                    Return False
                End If
                If Protect_File() <> -1 Then
                    Return False
                End If
                If Sentinel_Get(1) = False Then
                    Return False
                End If
            ' Case 4 and any Protect_Type not listed skip the key check and fall through to True.
            Case 4  'atena003 ハードプロテクトのない（ファイルチェックのみ）プロテクト
        End Select

        Application_Initialize = True
    End Function

    '初回実行時
    Public Function Application_Initialize_02() As Boolean

        ' These five column-layout settings are set to Nothing, discarding whatever value the
        ' upgraded settings carried for them.
        My.Settings.M000F_FpSpread_Columns = Nothing '受注台帳
        My.Settings.M010F_FpSpread_Columns = Nothing '受注台帳
        My.Settings.M020F_FpSpread_Columns = Nothing '客先台帳
        My.Settings.M040F_FpSpread_Columns = Nothing '受発注台帳
        My.Settings.M050F_FpSpread_Columns = Nothing '受発注台帳

        Dim 内訳書 As System.Xml.XmlDocument = My.Settings.E310F_FpSpread_Columns
        If IsNothing(内訳書) = True Then

        Else
            ' Only the first top-level node named E310F is processed; the outer loop exits after
            ' it.
            For Each サブフォルダ変更査定書等 As Xml.XmlNode In 内訳書.ChildNodes
                If サブフォルダ変更査定書等.Name = "E310F" Then
                    For Each 変更理由書等 As Xml.XmlNode In サブフォルダ変更査定書等.ChildNodes
                        ' RemoveChild changes the ChildNodes collection being enumerated, so each
                        ' search stops right after its removal; only the first node with that name
                        ' is removed, and a missing name changes nothing.
                        If 変更理由書等.Name = "Spread-0-40-100401000" Then
                            サブフォルダ変更査定書等.RemoveChild(変更理由書等)
                            Exit For
                        End If
                    Next

                    For Each 実行予算書訳書 As Xml.XmlNode In サブフォルダ変更査定書等.ChildNodes
                        If 実行予算書訳書.Name = "Spread-0-40-103701000" Then
                            サブフォルダ変更査定書等.RemoveChild(実行予算書訳書)
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        End If


        ' Always returns True; a Nothing setting simply skips the edit.
        Return True
    End Function

    Public Function Application_Initialize_03() As Boolean

        'ドキュメント管理
        Dim document As System.Xml.XmlDocument = My.Settings.O000F_ListView_Columns
        If IsNothing(document) = True Then

        Else
            ' Same removal pattern as Application_Initialize_02, applied to ListView-0 and
            ' ListView-1 under the O000F node of the O000F_ListView_Columns setting.
            For Each サブフォルダ変更査定書等 As Xml.XmlNode In document.ChildNodes
                If サブフォルダ変更査定書等.Name = "O000F" Then
                    For Each 変更理由書等 As Xml.XmlNode In サブフォルダ変更査定書等.ChildNodes
                        If 変更理由書等.Name = "ListView-0" Then
                            サブフォルダ変更査定書等.RemoveChild(変更理由書等)
                            Exit For
                        End If
                    Next

                    For Each 実行予算書訳書 As Xml.XmlNode In サブフォルダ変更査定書等.ChildNodes
                        If 実行予算書訳書.Name = "ListView-1" Then
                            サブフォルダ変更査定書等.RemoveChild(実行予算書訳書)
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        End If

        Dim 内訳書 As System.Xml.XmlDocument = My.Settings.E310F_FpSpread_Columns
        If IsNothing(内訳書) = True Then

        Else
            ' Then one more Spread entry is removed from the E310F layout, using the same
            ' first-match-and-exit search.
            For Each サブフォルダ変更査定書等 As Xml.XmlNode In 内訳書.ChildNodes
                If サブフォルダ変更査定書等.Name = "E310F" Then
                    For Each 実行予算書訳書 As Xml.XmlNode In サブフォルダ変更査定書等.ChildNodes
                        If 実行予算書訳書.Name = "Spread-0-40-104001000" Then '機器構成等
                            サブフォルダ変更査定書等.RemoveChild(実行予算書訳書)
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        End If


        Return True
    End Function

    ''' <summary>
    ''' Latest migration step; the loop's upper bound 5 and the DataSystem value written after the
    ''' loop both refer to it, so adding a step means raising both together.
    ''' </summary>
    Public Function Application_Initialize_05() As Boolean

        Dim 内訳書 As System.Xml.XmlDocument = My.Settings.E310F_FpSpread_Columns
        If IsNothing(内訳書) = True Then

        Else
            For Each サブフォルダ変更査定書等 As Xml.XmlNode In 内訳書.ChildNodes
                If サブフォルダ変更査定書等.Name = "E310F" Then
                    For Each 実行予算書訳書 As Xml.XmlNode In サブフォルダ変更査定書等.ChildNodes
                        ' Removes only the first Spread-0-40-102501000 child; Exit For follows the
                        ' removal for the same reason as in the earlier steps.
                        If 実行予算書訳書.Name = "Spread-0-40-102501000" Then '機器構成等
                            サブフォルダ変更査定書等.RemoveChild(実行予算書訳書)
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        End If


        Return True
    End Function
#End Region

End Module
