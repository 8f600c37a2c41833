' TEMPORARY debug watcher (not to be kept)
Public Module Dbg
    Private started As Boolean
    Public Sub Watch()
        If started Then Return
        started = True
        Dim t As New Threading.Thread(Sub()
            Do
                Threading.Thread.Sleep(6000)
                Try
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        If f.Modal Then
                            Dim txt = String.Join(" | ", f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f))))
                            IO.File.AppendAllText("/tmp/g2dbg/modal.txt", "MODAL " & f.GetType().Name & " [" & f.Text & "] " & txt & vbLf & Environment.StackTrace & vbLf)
                            f.BeginInvoke(New MethodInvoker(Sub() f.Close()))
                        End If
                    Next
                Catch ex As Exception
                End Try
            Loop
        End Sub)
        t.IsBackground = True : t.Start()
    End Sub
End Module
