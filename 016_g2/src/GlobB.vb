' Holds program-wide settings values (database, district, version, manufacturer, system and
' printer) and two helpers: a numbered warning message box and an Application event log writer
' that tags each entry with its caller's method name.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module GlobB

    Public Const Database_system As Integer = 5
    Public Data_Update_100 As Integer

    Public Database_District As Short
    Public Database_version As String

    'システム企画連携用
    Public Manufacturer As String = "CalvaNor"
    Public System_Id As String = ""
    Public Printer_Name As String

    Public Sub ErM(ByRef Txt As String, ByRef No As Short)
        ' Str gives non-negative numbers a leading space, so No 3 with "x" shows " 3x".
        MessageBox.Show(VB.Str(No) & Txt, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    '******************* Log **************************
    '   機能説明 :  イベントログへの書き込みを行う
    '              Sourceに呼出を行ったイベント名の上位を入力する
    '               (呼び出しもとが不明な場合、GetCaller関数を使用すること)
    '   　パラメータ説明 :  strLog イベントログへ書き込む内容
    '**************************************************
    Public Function Log(ByRef intNo As Integer, ByRef strLog As String, Optional ByRef intType As EventLogEntryType = EventLogEntryType.Error) As Boolean
        Try
            Using evl As New EventLog("Application", System.Environment.MachineName, My.Settings.project_id)
            ' StackFrame(1) is Log's caller, so a call from Save with 3 and "fail" writes
            ' "Save_3_fail", also using 3 as the event ID.
            evl.WriteEntry(New StackFrame(1).GetMethod().Name + "_" + intNo.ToString + "_" + strLog, intType, intNo)
            End Using
        Catch ex As System.ComponentModel.Win32Exception
            ' Any failure, such as an unregistered source, returns False and skips the console
            ' line.
            Return False
        Catch ex As Exception
            Return False
        End Try
        Console.WriteLine(New StackFrame(1).GetMethod().Name + "_" + intNo.ToString + "_" + strLog)
        Return True


    End Function

End Module
