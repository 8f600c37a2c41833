' Collects helpers for fonts, "name=value;" setting strings, the hardware protection key, Excel
' shapes and windows, and process lookup. Protect picks a detection path and records it in
' g2.Protect.Protect_Type. Sentinel_Get then reads key memory through the g2.Protect.sksuperpro
' object that Protect initialised. It stores the words in module fields and caches them in the
' registry when SP_ServerName is 3 or more. Server_Get reads those registry values back into the
' same fields. Get_Data and Put_Data match a name the same way, either at the very start of the
' string or right after a ';'.
Option Strict Off
Option Explicit On

Imports FenleTra.Common
Imports FenleTra.Win
Imports Microsoft.Office.Interop

Partial Module ModuB

    ''' <summary>
    ''' Builds the label style from two flags, so both, either or neither of Bold and Italic can
    ''' apply. Regular is zero, so OR-ing it in changes nothing. A Short equals True only when it is
    ''' -1, so any other value such as 1 counts as off.
    ''' </summary>
    Public Sub Font_Set(ByRef frm As Object, ByRef intBol As Short, ByRef intIta As Short, ByRef strNam As String, ByRef intSiz As Short)

        Dim bolBol As FontStyle
        Dim bolIta As FontStyle

        Try

            If intBol = True Then
                bolBol = FontStyle.Bold
            Else
                bolBol = FontStyle.Regular
            End If

            If intIta = True Then
                bolIta = FontStyle.Italic
            Else
                bolIta = FontStyle.Regular
            End If

            frm.Label(0).Font = New Font(strNam, intSiz, bolBol Or bolIta)

        Catch Exc As Exception

            ' The label is left unchanged on failure. Instead, the ByRef arguments are overwritten
            ' with the saved default font, so the caller receives usable values. Bold and Italic
            ' become -1 or 0, and Size is rounded into a Short.
            GlobB.Log(1, Exc.Message, EventLogEntryType.Error)

            'デフォルト
            intBol = My.Settings.S100F_Font_Control.Bold
            intIta = My.Settings.S100F_Font_Control.Italic
            strNam = My.Settings.S100F_Font_Control.Name
            intSiz = My.Settings.S100F_Font_Control.Size

        End Try

    End Sub

    ''' <summary>
    ''' Returns the text between "name=" and the next ';', or "" when the name is absent or its
    ''' value has no closing ';'. Example: "a=1;bc=22;" with "bc" fails the start test, finds ";bc="
    ''' at 4, keeps "22;" from position 8 and returns "22".
    ''' </summary>
    Public Function Get_Data(ByRef strData As String, ByRef strName As String) As String

        Dim strDat As String


        strDat = strData
        ' The name must sit at position 1 or follow a ';'. This keeps "bc" from matching inside
        ' "abc=".
        If InStr(strDat, strName & "=") = 1 Then
            strDat = Mid(strDat, InStr(strDat, strName & "=") + Len(strName & "="))
            If InStr(strDat, ";") <> 0 Then
                Get_Data = Left(strDat, InStr(strDat, ";") - 1)
                Exit Function
            End If
        ElseIf InStr(strDat, ";" & strName & "=") > 0 Then
            strDat = Mid(strDat, InStr(strDat, ";" & strName & "=") + Len(";" & strName & "="))
            If InStr(strDat, ";") <> 0 Then
                Get_Data = Left(strDat, InStr(strDat, ";") - 1)
                Exit Function
            End If
        End If

        Get_Data = ""

    End Function

    ''' <summary>
    ''' Replaces a value, or appends "name=value;" when the name is missing. An empty strSett
    ''' removes the whole entry together with its ';'. Example: "a=1;bc=22;", "bc", "5" keeps the
    ''' head "a=1;bc=" and the tail ";", giving "a=1;bc=5;". The same call with "" keeps the head
    ''' "a=1;", drops the tail and gives "a=1;".
    ''' </summary>
    Public Function Put_Data(ByRef strData As String, ByRef strName As String, ByRef strSett As String) As String

        Dim strDat As String
        Dim strHea As String
        Dim strTai As String


        strDat = strData
        If InStr(strDat, strName & "=") = 1 Then
            If Len(strSett) = 0 Then
                ' For removal the head is empty. The tail then starts after the ';', so nothing of
                ' the first entry remains.
                strHea = ""
            Else
                strHea = Left(strDat, InStr(strDat, strName & "=") + Len(strName & "=") - 1)
            End If
            strDat = Mid(strDat, InStr(strDat, strName & "=") + Len(strName & "="))
            ' The nonzero position returned by InStr converts to True, so this only tests whether
            ' a ';' follows the value.
            If InStr(strDat, ";") Then
                If Len(strSett) = 0 Then
                    strTai = Mid(strDat, InStr(strDat, ";") + 1)
                Else
                    strTai = Mid(strDat, InStr(strDat, ";"))
                End If
                Put_Data = strHea & strSett & strTai
            Else
                ' With no closing ';', the old value is taken to run to the end of the string, and
                ' a terminator is added.
                Put_Data = strHea & strSett & ";"
            End If
        ElseIf InStr(strDat, ";" & strName & "=") > 0 Then
            If Len(strSett) = 0 Then
                ' For removal the head stops just after the ';' that precedes the name.
                strHea = Left(strDat, InStr(strDat, ";" & strName & "="))
            Else
                strHea = Left(strDat, InStr(strDat, ";" & strName & "=") + Len(";" & strName & "=") - 1)
            End If
            strDat = Mid(strDat, InStr(strDat, ";" & strName & "=") + Len(";" & strName & "="))
            If InStr(strDat, ";") Then
                If Len(strSett) = 0 Then
                    strTai = Mid(strDat, InStr(strDat, ";") + 1)
                Else
                    strTai = Mid(strDat, InStr(strDat, ";"))
                End If
                Put_Data = strHea & strSett & strTai
            Else
                Put_Data = strHea & strSett & ";"
            End If
        Else
            If Len(strDat) = 0 Then
                If Len(strSett) = 0 Then
                Else
                    Put_Data = strName & "=" & strSett & ";"
                    Exit Function
                End If
            ElseIf Microsoft.VisualBasic.Right(strDat, 1) = ";" Then
                If Len(strSett) = 0 Then
                Else
                    Put_Data = strDat & strName & "=" & strSett & ";"
                    Exit Function
                End If
            Else
                If Len(strSett) = 0 Then
                Else
                    Put_Data = strDat & ";" & strName & "=" & strSett & ";"
                    Exit Function
                End If
            End If
            ' Asking to remove a name that is not present returns "", not the input string.
            Put_Data = ""

        End If

    End Function

    ''' <summary>
    ''' Tries up to three detection attempts in order, each only while Protect_Type is still 0. The
    ''' skhasp4 status check gives 1. The superpro key with server name 0, and then with server name
    ''' 3, each give 2. If none succeeds it beeps, shows the last error text and returns False.
    ''' </summary>
    Public Function Protect() As Boolean

        Dim strErr As String


        strErr = ""
        Try

            Dim Eng_Clas As New SkSecurity.SkSimple3Des("skhasp4")

            'デコード（パスワード）でコードにする(動きのあるキー)
            Dim pass1 As String = Eng_Clas.DecryptData("")
            Dim pass2 As String = Eng_Clas.DecryptData("")

            With g2.Protect.skhasp4
                .passw1 = pass1
                .passw2 = pass2
                If .GetStatus(strErr) = True Then
                    g2.Protect.Protect_Type = 1
                End If
            End With

        Catch Exc As Exception

            ' Exceptions are turned into strErr, so the message at the end explains the most
            ' recent failure.
            strErr = Exc.Message

        End Try

        If g2.Protect.Protect_Type = 0 Then

            '＜スーパープロ・ドングル＞
            Try

                With g2.Protect.sksuperpro
                    .SP_SUBLICENSEADDRESS = "36"
                    .SP_ServerName = 0
                    If .Initialize(strErr) = True Then
                        g2.Protect.Protect_Type = 2
                    End If
                End With

            Catch Exc As Exception

                strErr = Exc.Message

            End Try

        End If

        If g2.Protect.Protect_Type = 0 Then

            '＜スーパープロ・ドングル＞
            Try

                With g2.Protect.sksuperpro
                    ' Only the server name changes. The sublicense address set by the previous
                    ' attempt stays in place. Sentinel_Get writes the registry only when this
                    ' later value of 3 or more is in effect.
                    .SP_ServerName = 3
                    If .Initialize(strErr) = True Then
                        g2.Protect.Protect_Type = 2
                    End If
                End With

            Catch Exc As Exception

                strErr = Exc.Message

            End Try

        End If

        If g2.Protect.Protect_Type = 0 Then

            Beep()

            MessageBox.Show(strErr, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Reads three memory words and keeps the last four characters of each after padding with
    ''' "0000". This builds a 12-character hex string; a shorter word is zero-padded and a longer
    ''' one is truncated. Addresses are 12, 29 and 46 for -1, 16, 32 and 48 for 0, and 17, 33 and 49
    ''' for 1.
    ''' </summary>
    Public Function Sentinel_Get(ByVal intPro As Integer) As Boolean

        Dim strData As String
        Dim strAddress As String
        Dim strErr As String
        Dim strKey As String
        Dim i As Short
        Dim lngAddress As Integer


        ' Common closing text appended to every failure message below.
        strKey = "当社サポート担当までご連絡ください。"
        strErr = ""
        strData = ""
        strAddress = ""

        Try

            For i = 0 To 2

                If intPro = -1 Then
                    lngAddress = i * 16 + (i + 12)
                Else
                    lngAddress = (i + 1) * 16 + intPro
                End If

                ' A single failed read stops the loop and returns False, so partly read values are
                ' never stored.
                If g2.Protect.sksuperpro.Read(strErr, lngAddress, strData) = True Then
                    strData = "0000" & strData
                    strAddress = strAddress & strData.Substring(strData.Length - 4)
                Else
                    Beep()
                    MessageBox.Show(strErr & " 起動できません。" & strKey, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

            Next

            Select Case intPro
                ' For -1 the reads only prove the key can be read; no field is set.
                Case -1
                    Exit Select
                Case 0
                    ' Example: "00AB12345678" gives Pro_Code = &H00AB12, and the keys "34", "56"
                    ' and "78". Text that is not hex makes CLng throw, which the Catch reports.
                    Pro_Code = CLng("&H" & Mid(strAddress, 1, 6))
                    Encryption_key0 = Mid(strAddress, 7, 2)
                    Encryption_key1 = Mid(strAddress, 9, 2)
                    Encryption_key2 = Mid(strAddress, 11, 2)
                    Exit Select
                Case 1
                    User_ID = CLng("&H" & Mid(strAddress, 1, 6))
                    User_Password = CLng("&H" & Mid(strAddress, 7, 6))
                    Exit Select
            End Select

            ' Caches the decoded values under HKEY_LOCAL_MACHINE, in a path built from
            ' Manufacturer, the product name and System_Id. Server_Get reads them back from there.
            ' A failed registry write also ends in the Catch and returns False.
            If g2.Protect.sksuperpro.SP_ServerName >= 3 Then

                Select Case intPro
                    Case -1
                        Exit Select
                    Case 0
                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "pro_code", Pro_Code.ToString)
                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "encryption_key0", Encryption_key0)
                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "encryption_key1", Encryption_key1)
                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "encryption_key2", Encryption_key2)
                        Exit Select
                    Case 1
                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "user_id", User_ID.ToString)
                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "user_pass", User_Password.ToString)
                        Exit Select
                End Select

            End If

        Catch Exc As Exception

            Beep()
            MessageBox.Show(Exc.Message & " 起動できません。" & strKey, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Restores the fields that Sentinel_Get cached in the registry, using the same path and value
    ''' names. No path reaches a Return, so the Boolean result is always its default False.
    ''' </summary>
    Public Function Server_Get(ByVal intPro As Integer) As Boolean

        Dim strData As String

#Disable Warning BC42353 ' 関数 'Server_Get' は、すべてのコード パスに値を返すとは限りません。値を返さないコード パスがある場合、実行時に 'Nothing' という既定値が返されます。この問題を解決するには、関数 'Server_Get' の定義を変更していずれかの値を常に返すようにします。
        Select Case intPro

            Case -1

            Case 0

                ' GetValue yields Nothing when the value is missing. The IsNumeric check then
                ' leaves the previous Pro_Code in place.
                strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "pro_code", Nothing)
                If IsNumeric(strData) = True Then
                    Pro_Code = CLng(strData)
                End If

                strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "encryption_key0", Nothing)
                ' The encryption keys are copied without any check, so a missing value sets them
                ' to Nothing.
                Encryption_key0 = strData

                strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "encryption_key1", Nothing)
                Encryption_key1 = strData

                strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "encryption_key2", Nothing)
                Encryption_key2 = strData

            Case 1

                strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "user_id", Nothing)
                If IsNumeric(strData) = True Then
                    User_ID = CLng(strData)
                End If

                strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\protect", "user_pass", Nothing)
                If IsNumeric(strData) = True Then
                    User_Password = CLng(strData)
                End If

                Exit Select

        End Select

    End Function
#Enable Warning BC42353 ' 関数 'Server_Get' は、すべてのコード パスに値を返すとは限りません。値を返さないコード パスがある場合、実行時に 'Nothing' という既定値が返されます。この問題を解決するには、関数 'Server_Get' の定義を変更していずれかの値を常に返すようにします。

    ''' <summary>
    ''' Scans from the last shape down and returns the highest index whose Type equals intType.
    ''' Example: types 1, 13, 1 with intType 13 gives 2. When nothing matches it returns Count,
    ''' which is the last shape, or 0 for a sheet with no shapes.
    ''' </summary>
    Public Function GetShapesIndex(ByVal intType As Short, ByRef wSheetExcel As Object) As Integer

        Dim i As Integer
        Dim intIdx As Integer

        intIdx = wSheetExcel.Shapes.Count

        For i = wSheetExcel.Shapes.Count To 1 Step -1
            If wSheetExcel.Shapes(i).Type = intType Then
                intIdx = i
                Exit For
            End If
        Next i

        Return intIdx

    End Function

    ''' <summary>
    ''' Matches substrings of both the process name and the main window title. Both tests are
    ''' evaluated because And does not short-circuit. With no match the loop ends and the default
    ''' False is returned.
    ''' </summary>
    Public Function Get_Process(ByVal strName As String, ByVal strTitle As String) As Boolean

        Dim app As Process                                              'Process
        Dim ary() As Process                                            'Process

        ary = Process.GetProcesses()                                    '全プロセスの取得

        For Each app In ary                                             'プロセス数ループ

            'プロセス名 AND タイトル名で判断
            If InStr(app.ProcessName, strName) > 0 And InStr(app.MainWindowTitle, strTitle) > 0 Then

                '発見
                Return True

            End If

        Next                                                            '次ループ

    End Function

    Public Function Template_Create_Object(ByVal appObject As Object) As Boolean

        ' The saved window state is applied first. Position and size are set only when that state
        ' is normal, since minimised or maximised windows keep Excel's own geometry.
        appObject.WindowState = My.Settings.Excel_Template_WindowState

        If appObject.WindowState = Excel.XlWindowState.xlNormal Then

            ' Left and Top both 0 means no position was saved.
            If My.Settings.Excel_Template_Left = 0 And My.Settings.Excel_Template_Top = 0 Then
                'デフォルト位置
                appObject.Left = 0                                              '左取得
                appObject.Top = 0                                               '上取得
                ' Every screen-derived value is scaled by 3/4 before it is given to Excel.
                ' Example: a working area of 1920×1040 gives a width of (1920−140)×0.75 = 1335 and
                ' a height of 780.
                appObject.Width = (SystemInformation.WorkingArea.Width - 140) * (3 / 4)    '幅取得
                appObject.Height = SystemInformation.WorkingArea.Height * (3 / 4)          '丈取得
            Else
                '登録位置
                If Screen_Check(My.Settings.Excel_Template_Left, My.Settings.Excel_Template_Top) = True Then
                    ' Saved values are used only when Screen_Check accepts the saved Left and Top.
                    ' Otherwise the default layout below is applied.
                    appObject.Left = My.Settings.Excel_Template_Left * (3 / 4)                                              '左取得
                    appObject.Top = My.Settings.Excel_Template_Top * (3 / 4)                                               '上取得
                    appObject.Width = My.Settings.Excel_Template_Width * (3 / 4)                                             '幅取得
                    appObject.Height = My.Settings.Excel_Template_Height * (3 / 4)                                           '丈取得
                Else
                    '位置取得
                    appObject.Left = 0                                              '左取得
                    appObject.Top = 0                                               '上取得
                    appObject.Width = (SystemInformation.WorkingArea.Width - 140) * (3 / 4)   '幅取得
                    appObject.Height = SystemInformation.WorkingArea.Height * (3 / 4)         '丈取得
                End If
            End If
        End If

    End Function


    ''' <summary>
    ''' Sets only the width, and only for a window already in the normal state. A saved width of 0
    ''' means use the default: with a 1920 working width, (1920−140)/3×2×0.75 = 890. Nothing is
    ''' assigned to the result, so it is False.
    ''' </summary>
    Public Function Master_Create_Object(ByVal appObject As Object) As Boolean

        If appObject.WindowState = Excel.XlWindowState.xlNormal Then
            If My.Settings.Excel_Master_Width = 0 Then
                '規定値
                appObject.Width = (SystemInformation.WorkingArea.Width - 140) / 3 * 2 * (3 / 4)       '幅取得
            Else
                appObject.Width = My.Settings.Excel_Master_Width * (3 / 4)         '幅取得
            End If
        End If
    End Function
End Module
