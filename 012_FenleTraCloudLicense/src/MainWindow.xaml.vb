' Provides a test window for a cloud license service. One button looks up protection info for the
' key typed in the text box, and another releases that key's license. Two other buttons run a
' new-user registration through SkCloudProtect. Every WCF call goes through a Service1Client
' created on each click, with a five-minute operation timeout. The key box is filled on load, so
' lookup and release use that value unless the user edits it.
Imports System.ServiceModel
Imports System.Windows

Namespace FenleTra.CloudLicense
Public Class MainWindow
    Private Sub Button1_Click(sender As Object, e As RoutedEventArgs) Handles Button1.Click
        Dim wcfPro As New CloudLicense.ServiceReference_Cloud.Service1Client
        ' Sets the per-call timeout to five minutes (0 hours, 5 minutes, 0 seconds), replacing
        ' WCF's one-minute default for slow service calls.
        wcfPro.InnerChannel.OperationTimeout = New TimeSpan(0, 5, 0)
        'データベースの内容を読み込む
        Dim koyukey As String = Me.TextBox_Koyukey.Text
        Dim ret_proinfo As CloudLicense.ServiceReference_Cloud.ProtectInfo
        ret_proinfo = wcfPro.GetProtectInfoByKoyukey(koyukey)
        ' A Nothing reply means no registration matched the key. A non-empty ErrorMessage reports
        ' a service-side failure; otherwise the ProtectID is shown.
        If ret_proinfo Is Nothing Then
            MessageBox.Show("ユーザー登録されていません。")
        Else
            If String.IsNullOrWhiteSpace(ret_proinfo.ErrorMessage) Then
                MessageBox.Show(ret_proinfo.ProtectID)
            Else
                MessageBox.Show(ret_proinfo.ErrorMessage)
            End If
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As RoutedEventArgs) Handles Button2.Click
        Dim p As New SkCloudProtect
        ' Saving runs only when NewUserToroku returns True.
        If p.NewUserToroku Then
            p.SaveKoyukeyForCloudLicense()
        End If
    End Sub

    Private Sub MainWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        '固有キーの値をセット
        Me.TextBox_Koyukey.Text = "user1234567890samplecorp"
    End Sub

    Private Sub Button3_Click(sender As Object, e As RoutedEventArgs) Handles Button_Releace.Click
        Dim wcfPro As New CloudLicense.ServiceReference_Cloud.Service1Client
        wcfPro.InnerChannel.OperationTimeout = New TimeSpan(0, 5, 0)
        'データベースの内容を読み込む
        'ライセンス開放処理をする
        Dim koyukey As String = Me.TextBox_Koyukey.Text
        ' Unlike the lookup handler, service errors here are caught and their message is shown.
        Try
            ' A nullable result gives three outcomes: Nothing for an unknown key, True when
            ' released, and False when the service declined.
            Dim ret As Boolean?
            ret = wcfPro.ReleaseProtectByKoyukey(koyukey)
            If ret Is Nothing Then
                MessageBox.Show("固有キーが登録されていない。")
                Exit Sub
            End If
            If ret Then
                MessageBox.Show("ライセンス開放しました。")
            Else
                MessageBox.Show("ライセンス開放できませんでした。")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True whether or not the file exists. Throw rethrows unchanged, keeping the original
    ''' stack trace.
    ''' </summary>
    Public Function GetIniFileValue(ByVal strIniFullPath As String) As Boolean
        Try
            If IO.File.Exists(strIniFullPath) Then
                Dim sk As New FenleTra.Common.SkFile.SkFile()
                Dim s_password As String = Nothing
                s_password = sk.IniFile_Get("設定", "レジストリ", "", strIniFullPath)
                '暗号化されていると入っている
                'パスワードは平文で入っている
                If s_password.Length = 0 Then
                Else
                    'パスワードが登録されている
                End If
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Sub Button3_Click_1(sender As Object, e As RoutedEventArgs) Handles Button3.Click
        Dim m_strMessage As New System.Text.StringBuilder
        Dim m_appPath As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ct.ini")
        ' The return value is ignored. Any exception from reading the file escapes this handler.
        GetIniFileValue(m_appPath)
        'パスは使用しない

        '新規登録処理
        Dim p As New SkCloudProtect
        p.EndPointAddressBase = ""
        ' On success, the lines follow the name=value format shown in the comments, for example
        ' Protection_Code=4. Values are read from p after NewUserToroku returns.
        If p.NewUserToroku Then
            'Protection_Code=4
            m_strMessage.Append("Protection_Code")
            m_strMessage.Append("=")
            m_strMessage.AppendLine(p.Protect_Code)
            'Encryption_key0=<ENCRYPTION_KEY>
            m_strMessage.Append("Encryption_key0")
            m_strMessage.Append("=")
            m_strMessage.AppendLine(p.Encryption_key)
            'Protection_Mode=0
            m_strMessage.Append("Protection_Mode")
            m_strMessage.Append("=")
            m_strMessage.AppendLine(CStr(p.Protect_Version))
            '他のプロジェクトで使わない。
            'Protection_Mode=5
            m_strMessage.Append("Protection_Mode")
            m_strMessage.Append("=")
            ' This entry uses the fixed value 5 rather than a property of p.
            m_strMessage.AppendLine(CStr(5))
            'Protection_Use_Mode=0
            m_strMessage.Append("Protection_Use_Mode")
            m_strMessage.Append("=")
            m_strMessage.AppendLine(CStr(p.Protect_Version))
            'Protection_Use_Same=1000
            m_strMessage.Append("Protection_Use_Same")
            m_strMessage.Append("=")
            ' If p.ProtectInfo is Nothing after a successful registration, this line throws.
            m_strMessage.AppendLine(CStr(p.ProtectInfo.MaxLicenseCount))
        Else
            m_strMessage.AppendLine("登録作業を中止しました。")
        End If
        ' Shows either the assembled setting lines or the cancellation notice in a single box.
        MessageBox.Show(m_strMessage.ToString)


    End Sub
End Class
End Namespace
