Imports System.IO
Imports System.Net
Imports FenleTra.WPF.Net

Public Class DownLoadTests
    ''' <summary>Serves the files on 127.0.0.1, honouring "Range: bytes=N-" with 206.</summary>
    Private Shared Function StartServer(files As Dictionary(Of String, Byte()), ByRef baseUrl As String) As HttpListener
        Dim port = New Random().Next(20000, 40000)
        baseUrl = "http://127.0.0.1:" & port & "/"
        Dim listener As New HttpListener
        listener.Prefixes.Add(baseUrl)
        listener.Start()
        ' The loop runs on a pool thread; stopping the listener makes GetContext throw, which ends
        ' the loop.
        Threading.Tasks.Task.Run(Sub()
                                     While listener.IsListening
                                         Dim ctx As HttpListenerContext
                                         Try
                                             ctx = listener.GetContext()
                                         Catch ex As Exception
                                             Exit While
                                         End Try
                                         ' The request path without its leading slash is the
                                         ' dictionary key; a name that is not in the dictionary
                                         ' throws inside the task.
                                         Dim data = files(ctx.Request.Url.AbsolutePath.TrimStart("/"c))
                                         Dim offset = 0
                                         Dim range = ctx.Request.Headers("Range")
                                         If range IsNot Nothing Then
                                             ' Only the bytes=N- form is parsed: an offset of
                                             ' 20000 sends the remaining 30000 of half.bin's 50000
                                             ' bytes with status 206.
                                             offset = CInt(range.Substring("bytes=".Length).TrimEnd("-"c))
                                             ctx.Response.StatusCode = 206
                                         End If
                                         ctx.Response.ContentLength64 = data.Length - offset
                                         ctx.Response.OutputStream.Write(data, offset, data.Length - offset)
                                         ctx.Response.Close()
                                     End While
                                 End Sub)
        Return listener
    End Function

    <Fact>
    Public Sub ListIsCheckedAgainstTheSavedOneAndTheRestIsDownloadedOrResumed()
        Dim dir = Path.Combine(Path.GetTempPath(), "dl_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Dim files As New Dictionary(Of String, Byte()) From {
            {"done.bin", Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray},
            {"half.bin", Enumerable.Range(0, 50000).Select(Function(i) CByte(i Mod 241)).ToArray},
            {"new.bin", Enumerable.Range(0, 20000).Select(Function(i) CByte(i Mod 239)).ToArray},
            {"changed.bin", Enumerable.Range(0, 10000).Select(Function(i) CByte(i Mod 233)).ToArray}}
        Dim baseUrl As String = Nothing
        Dim listener = StartServer(files, baseUrl)
        Try
            Dim product = "DownLoadTest_" & Guid.NewGuid.ToString("N")
            Dim list = files.Select(Function(f) New DownLoadData With {.uri = baseUrl & f.Key, .destPath = Path.Combine(dir, f.Key),
                                                                      .version = "1", .TotalBytesToReceive = f.Value.Length}).ToList
            ' The last run saved all three, finished done.bin and stopped half.bin at 20000 bytes;
            ' changed.bin has a new version since, and its old file of 777 bytes is on disk.
            Dim saved = list.Take(2).ToList
            ' The saved entry for changed.bin has version 1 and 777 bytes, while the current list
            ' has version 2 and 10000 bytes.
            saved.Add(New DownLoadData With {.uri = list(3).uri, .destPath = list(3).destPath, .version = "1", .TotalBytesToReceive = 777})
            list(3).version = "2"
            Call New FenleTra.Common.Xml.SkXmlSerializer("DownLoadData", product, "").Save(saved)
            File.WriteAllBytes(list(0).destPath, files("done.bin"))
            File.WriteAllBytes(list(1).destPath, files("half.bin").Take(20000).ToArray)
            ' New Byte(776) has an upper bound of 776, so 777 bytes are written.
            File.WriteAllBytes(list(3).destPath, New Byte(776) {})

            ' all keeps a reference to every entry, because the check below removes finished ones
            ' from list.
            Dim all = list.ToList
            Dim dl As New DownLoad(2)
            ' done.bin leaves the list; half.bin goes on from the bytes on disk, changed.bin downloads anew.
            Assert.Equal(3, dl.checkTotalBytesToReceive(list, product, ""))
            Assert.DoesNotContain(all(0), list)
            ' Resuming starts after the 20000 bytes already on disk.
            Assert.Equal(20000, all(1).BytesReceivedResumeOnly)

            dl.DownloadAsync()
            Dim waited = Stopwatch.StartNew
            ' Polls every 50 ms for at most 30 seconds; after a timeout the byte comparison below
            ' reports the failure.
            While all.Any(Function(d) Not d.flgComplate) AndAlso waited.Elapsed.TotalSeconds < 30
                Threading.Thread.Sleep(50)
            End While

            For Each f In files
                Assert.Equal(f.Value, File.ReadAllBytes(Path.Combine(dir, f.Key)))
            Next
            ' The percentage counts the resumed bytes too, so half.bin reports 100 once all 50000
            ' bytes are present.
            Assert.Equal(100, all(1).ProgressPercentage_ResumeInclude)
            dl.saveDownLoadList(product, "")
            Dim message As String = Nothing
            ' If the check fails, message carries the reason into the assert output.
            Assert.True(dl.FileListExistsCheck(True, all, product, "", message), message)
        Finally
            listener.Stop()
        End Try
    End Sub
End Class
