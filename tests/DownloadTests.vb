''' <summary>
''' Tests the HTTP download client and the downloader window against a local PageServer. Serve
''' registers a random body under a name and returns its address, and TempFile picks a fresh path
''' that does not exist yet. The tests start a download and then wait with Ui.Pump, which processes
''' window messages until a condition holds. Pump returns False after ten seconds, so a stalled
''' download fails its Assert.True instead of hanging. Each test ends by checking the saved bytes
''' against the served body, or by checking that no file was left.
''' </summary>
Public Class DownloadTests

    Private Shared Function Serve(ByVal server As PageServer, ByVal name As String, ByVal size As Integer) As String
        ' A VB array bound is the last index, so size - 1 gives exactly size bytes; 100000 gives
        ' indices 0 to 99999.
        Dim body(size - 1) As Byte
        ' Seeding Random with the size makes the body the same on every run for a given size.
        Call New Random(size).NextBytes(body)
        ' The key starts with a slash because PageServer looks bodies up by the request's
        ' AbsolutePath.
        server.Bodies("/" & name) = body
        Return server.Root & name
    End Function

    Private Shared Function TempFile() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bin")
    End Function

    <Fact>
    Public Sub DownloadSavesTheServedBytesAndFailuresEndInAnError()
        Using server As New PageServer
            Dim file = TempFile()
            Dim client As New HttpDownloadClient(Serve(server, "a.bin", 100000), file)
            Dim statuses As New List(Of HttpDownloadClientStatus)
            AddHandler client.StatusChanged, Sub(status) statuses.Add(status)
            client.Start()
            Assert.True(Ui.Pump(Function() statuses.Contains(HttpDownloadClientStatus.Completed)))
            Assert.Equal(server.Bodies("/a.bin"), IO.File.ReadAllBytes(file))
            ' Comparing the whole list shows that exactly these three statuses, in this order,
            ' came before Completed.
            Assert.Equal({HttpDownloadClientStatus.Checked, HttpDownloadClientStatus.Downloading, HttpDownloadClientStatus.Completed}, statuses.ToArray())
            IO.File.Delete(file)

            ' A 404, a refused connection and an address that is no http address.
            For Each address In {server.Root & "missing.bin", "http://127.0.0.1:1/a.bin", "no address"}
                Dim failure As String = Nothing
                Dim failing As New HttpDownloadClient(address, file)
                AddHandler failing.Failed, Sub(message) failure = message
                failing.Start()
                ' The address is the assertion's message, so a timeout names the failing case.
                Assert.True(Ui.Pump(Function() failure IsNot Nothing), address)
                Assert.Equal(HttpDownloadClientStatus.Idle, failing.Status)
                ' The path was deleted above, so this shows that a failed download creates no
                ' file.
                Assert.False(IO.File.Exists(file))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PauseThenResumeGivesTheSameFileAndCancelRemovesIt()
        ' At 5 ms per 1 KB, the 400000-byte body takes about 391 chunks, near two seconds, which
        ' leaves room to pause it mid-way.
        Using server As New PageServer With {.Delay = 5}
            Dim file = TempFile()
            Dim client As New HttpDownloadClient(Serve(server, "b.bin", 400000), file)
            Dim body = server.Bodies("/b.bin")
            client.Start()
            Assert.True(Ui.Pump(Function() client.BytesSaved > 50000))
            client.Pause()
            Assert.True(Ui.Pump(Function() client.Status = HttpDownloadClientStatus.Paused))
            Dim part = IO.File.ReadAllBytes(file)
            ' The range of 1 to Length - 1 proves that the pause left a truly partial file.
            Assert.InRange(part.Length, 1, body.Length - 1)
            Assert.Equal(body.Take(part.Length), part)
            ' A marked first byte survives only when Resume carries on from the partial file.
            part(0) = part(0) Xor CByte(255)
            IO.File.WriteAllBytes(file, part)
            ' With the delay removed, the rest of the body arrives quickly once resumed.
            server.Delay = 0
            client.Resume()
            Assert.True(Ui.Pump(Function() client.Status = HttpDownloadClientStatus.Completed))
            Dim whole = IO.File.ReadAllBytes(file)
            Assert.Equal(part(0), whole(0))
            whole(0) = body(0)
            ' Apart from the marked byte, the joined file must equal the body.
            Assert.Equal(body, whole)

            ' The delay is restored so the cancel can also land mid-way.
            server.Delay = 5
            Dim canceled As New HttpDownloadClient(server.Root & "b.bin", file)
            canceled.Start()
            Assert.True(Ui.Pump(Function() canceled.BytesSaved > 50000))
            canceled.Cancel()
            Assert.True(Ui.Pump(Function() canceled.Status = HttpDownloadClientStatus.Canceled))
            ' Cancel deletes the partial file it had written.
            Assert.False(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub DownloaderWindowNeedsAnAddressThenDownloadsFromItsButtons()
        Using server As New PageServer
            Dim address = Serve(server, "c.bin", 50000)
            Ui.MainWindow().ToolStripButton8.PerformClick()
            Dim window = Global.WindowsApplication2.My.MyProject.Forms.downman
            Assert.True(window.Visible)
            Dim file = TempFile()
            window.SaveToBox.Text = file
            window.DownloadButton.PerformClick()
            ' The condition is never true, so this only pumps messages for one second and ignores
            ' the result.
            Ui.Pump(Function() False, 1)
            Assert.Equal("Enter an address to download.", window.StatusLabel.Text)
            Assert.False(IO.File.Exists(file))

            window.AddressBox.Text = address
            window.DownloadButton.PerformClick()
            Assert.True(Ui.Pump(Function() window.StatusLabel.Text.StartsWith("Completed")))
            ' N0 uses the current culture's group separator, for example 50,000 in en-US.
            Assert.EndsWith(" of " & 50000.ToString("N0") & " bytes", window.StatusLabel.Text)
            Assert.Equal(100, window.ProgressBar1.Value)
            Assert.Equal(server.Bodies("/c.bin"), IO.File.ReadAllBytes(file))
            IO.File.Delete(file)
        End Using
    End Sub
End Class
