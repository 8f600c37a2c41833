Namespace Diagnostics
Public Class Process
    ''' <summary>
    ''' 32 ビットプロセスの上限（2GB）までに lngBytes の空きがあるか。無い時は strMessage を表示して False
    ''' </summary>
    Public Function checkCurrentProcessMemorFree32(ByVal lngBytes As Long, ByVal strMessage As String) As Boolean
        ' 2147483648 is 2 GiB; with a 1.5 GiB working set, 512 MiB is free, so a request of 600
        ' MiB shows the message and returns False.
        If 2147483648L - System.Diagnostics.Process.GetCurrentProcess().WorkingSet64 >= lngBytes Then Return True
        MessageBox.Show(strMessage, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return False
    End Function

    Public Shared Sub ReleaseMemory()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' The second collection reclaims objects whose finalizers ran during the wait.
        GC.Collect()
    End Sub

    ''' <summary>
    ''' strExePath のプログラムが実行中か。他のユーザーのプロセスを調べられない時は例外になる
    ''' </summary>
    Public Function During_execution(ByVal strExePath As String) As Boolean
        ' Processes are found by file name without extension and then matched on the full path,
        ' ignoring case, so a same-named program in another folder does not count.
        For Each p In System.Diagnostics.Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(strExePath))
            If String.Equals(p.MainModule.FileName, strExePath, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
End Class
End Namespace
