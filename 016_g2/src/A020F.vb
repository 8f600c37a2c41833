' Fills an About dialog from the assembly information and from shared program-wide values such as
' user name, product ID, protector type and ID, district, template and option codes and Excel
' version. All of these are built into one multi-line description text. Clicking the logo when the
' value-8 flag of Pro_Mode is set runs a test pass of the Operation module against a record number
' the user types in, then shows the selected ID.
Option Strict On
Option Explicit On 

Imports System.IO
Imports System.Data.OleDb

''' <summary>
''' SDI1 バージョン情報ダイアログ クラス
''' </summary>
Public NotInheritable Class A020F

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub A020F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' コントロールに表示する情報をアプリケーションの「アセンブリ情報」から設定します。
        Dim applicationTitle As String
        ' An empty assembly title falls back to the assembly name without its extension, so the
        ' caption still names the program.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("バージョン情報 {0}", applicationTitle)
        Me.LabelProductName.Text = String.Format("製品名 {0}", My.Application.Info.ProductName.ToString)
        Me.LabelVersion.Text = String.Format("バージョン {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = String.Format("著作権 {0}", My.Application.Info.Copyright.ToString)
        Me.LabelCompanyName.Text = String.Format("会社名 {0}", My.Application.Info.CompanyName.ToString)
        Dim description As String = My.Application.Info.Description

        ' Each extra line is appended after a CRLF, so the assembly description stays as the first
        ' line even when it is empty.
        description = description & vbCrLf & String.Format("データバージョン {0}", Database_version)                'データバージョン
        description = description & vbCrLf & String.Format("ユーザー名 {0}", User_Name)                           '情報：ユーザー名
        description = description & vbCrLf & String.Format("プロダクトID {0}", User_Code.ToString)                            '保護識別子(プロダクトID)
        ' Choose is 1-based: Protect_Type 1 gives HASP and 4 gives FeliCa. A value outside 1 to 4
        ' makes Choose return Nothing, which String.Format shows as empty text.
        description = description & vbCrLf & String.Format("プロテクタ種類 {0}", Choose(Protect_Type, "HASP", "Sentinel", "Sentinel Net", "FeliCa")) 'プロテクタ種類      ''V3.0.0.7
        description = description & vbCrLf & String.Format("プロテクタID {0}", Pro_Code.ToString)                 'プロテクタID
        description = description & vbCrLf & String.Format("区分 {0}", Pro_Kubu.ToString)                          '区分
        ' The district goes in parentheses with the classification written right after it on the
        ' same line.
        description = description & vbCrLf & String.Format("地区 ({0}) ", Database_District) & String.Format("{0}", User_Classification)  '地区
        ' The template and option arrays may never have been allocated, and UBound would throw on
        ' a Nothing array, so each is checked first. Each element adds one line showing its lngDat
        ' value.
        If IsNothing(pro_temp) = False Then
            For ii As Integer = 0 To UBound(pro_temp)
                description = description & vbCrLf & String.Format("テンプレート {0}", pro_temp(ii).lngDat.ToString)
            Next
        End If
        If IsNothing(pro_option) = False Then
            For ii As Integer = 0 To UBound(pro_option)
                description = description & vbCrLf & String.Format("オプション {0}", pro_option(ii).lngDat.ToString)
            Next
        End If

        description = description & vbCrLf & String.Format("エクセルバージョン {0}", Excel_Version.ToString) 'Excelバージョン
        Me.TextBoxDescription.Text = description
    End Sub
    ''' <summary>
    ''' ボタンクリックのイベント処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' ロゴクリックのイベント処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub LogoPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoPictureBox.Click
        Dim obj As Operation                    '代理処理モジュール   'V1.3.3

        ' Without the value-8 flag the click does nothing.
        If (Pro_Mode And 8) <> 0 Then 'test
            Dim cnnString As String = ""
            Dim objCnnString As New OleDbConnectionStringBuilder
            obj = New Operation                                                 '代理処理モジュール       'V1.3.3
            '
            objCnnString.ConnectionString = My.Settings.databaseConnectionString
            obj.DataSouce = objCnnString.DataSource
            'データ取得
            Dim intNo As Integer
            ' A cancelled or non-numeric entry fails TryParse and ends the handler before
            ' Initialize is called. The box starts with 1.
            If Integer.TryParse(InputBox("工事書類 Noを入力してください。", "No", "1"), intNo) = False Then Exit Sub
            obj.lngUID = intNo
            obj.DataPath = "c:\テスト"
            ' EndProcess runs after every successful Initialize, whether or not DataSelect(-1)
            ' succeeded. The ID is shown only when DataSelect returns True.
            If obj.Initialize = True Then
                If obj.DataSelect(-1) = True Then
                    MessageBox.Show(obj.SelectedID, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Call obj.EndProcess()            '代理処理モジュール終了処理        'V1.3.3
            End If
            obj = Nothing
        End If

    End Sub
End Class
