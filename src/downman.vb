''' <summary>
''' Drives one HttpDownloadClient from a window. Download builds a new client from the address and
''' save-to boxes, and the Pause, Resume and Cancel buttons call into the current one. The client
''' raises its status, progress and failure events on its own thread, so each handler hands its work
''' to the window's thread. ShowStatus enables just the buttons that the status allows and records
''' that status in shownStatus, which ShowProgress then writes into the label.
''' </summary>
Public Class downman

    Private WithEvents client As HttpDownloadClient
    Private shownStatus As HttpDownloadClientStatus

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Try
            SaveFileDialog1.FileName = IO.Path.GetFileName(New Uri(AddressBox.Text.Trim()).LocalPath)
        Catch ex As UriFormatException
            SaveFileDialog1.FileName = ""
        End Try
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            SaveToBox.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub DownloadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadButton.Click
        If AddressBox.Text.Trim() = "" Then
            StatusLabel.Text = "Enter an address to download."
        ElseIf SaveToBox.Text.Trim() = "" Then
            StatusLabel.Text = "Choose where to save the file."
        Else
            ' Download stays disabled until ShowStatus sees Completed or Canceled or a failure is
            ' reported, so a second client isn't started while this one runs.
            DownloadButton.Enabled = False
            ProgressBar1.Value = 0
            StatusLabel.Text = "Connecting…"
            ' Assigning a WithEvents field moves the Handles clauses to the new client; the old
            ' client's events are no longer handled.
            client = New HttpDownloadClient(AddressBox.Text.Trim(), SaveToBox.Text.Trim())
            client.Start()
        End If
    End Sub

    Private Sub PauseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseButton.Click
        client.Pause()
    End Sub

    Private Sub ResumeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumeButton.Click
        ' The client ignores a call that its status doesn't allow, so Resume does nothing unless
        ' the download is Paused.
        client.Resume()
    End Sub

    Private Sub CancelDownloadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelDownloadButton.Click
        client.Cancel()
    End Sub

    ''' <summary>
    ''' A download still running when the window closes is canceled, as nothing could show it
    ''' any more.
    ''' </summary>
    Private Sub downman_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If client IsNot Nothing Then client.Cancel()
    End Sub

    ' The client raises its events on its own thread; each one is shown on the window's.
    Private Sub client_StatusChanged(ByVal status As HttpDownloadClientStatus) Handles client.StatusChanged
        OnWindowThread(Sub() ShowStatus(status))
    End Sub

    Private Sub client_ProgressChanged(ByVal saved As Long, ByVal total As Long) Handles client.ProgressChanged
        OnWindowThread(Sub() ShowProgress(saved, total))
    End Sub

    Private Sub client_Failed(ByVal message As String) Handles client.Failed
        OnWindowThread(Sub()
                           StatusLabel.Text = "Failed: " & message
                           DownloadButton.Enabled = True
                       End Sub)
    End Sub

    ''' <summary>
    ''' BeginInvoke posts the work without making the download thread wait. Before the window's
    ''' handle exists the update is dropped.
    ''' </summary>
    Private Sub OnWindowThread(ByVal work As MethodInvoker)
        Try
            If IsHandleCreated Then BeginInvoke(work)
        Catch ex As InvalidOperationException
            ' The window closed meanwhile.
        End Try
    End Sub

    Private Sub ShowStatus(ByVal status As HttpDownloadClientStatus)
        shownStatus = status
        ' Only Checked and Downloading count as running, because those are the statuses that Pause
        ' moves from.
        Dim running = status = HttpDownloadClientStatus.Checked OrElse status = HttpDownloadClientStatus.Downloading
        PauseButton.Enabled = running
        ResumeButton.Enabled = status = HttpDownloadClientStatus.Paused
        CancelDownloadButton.Enabled = running OrElse status = HttpDownloadClientStatus.Paused
        ' A failure sets the status back to Idle, which disables Download here; the client_Failed
        ' work, posted after it, enables the button again.
        DownloadButton.Enabled = status = HttpDownloadClientStatus.Completed OrElse status = HttpDownloadClientStatus.Canceled
        ' The client's current counters are read, not values passed with the event, so the label
        ' also refreshes after a status change that carries no numbers.
        ShowProgress(client.BytesSaved, client.TotalBytes)
    End Sub

    Private Sub ShowProgress(ByVal saved As Long, ByVal total As Long)
        ' Long integer division: 3,000 of 12,000 bytes gives 25. An unknown total (-1) or a total
        ' of zero gives 0, and Min keeps the bar at 100 if more bytes arrive than the total said.
        ProgressBar1.Value = If(total > 0, CInt(Math.Min(100, saved * 100 \ total)), 0)
        ' For example, Downloading with 3,000 bytes of an unknown total reads "Downloading: 3,000
        ' bytes"; the digit grouping follows the current culture.
        StatusLabel.Text = shownStatus.ToString() & ": " & saved.ToString("N0") & If(total < 0, "", " of " & total.ToString("N0")) & " bytes"
    End Sub
End Class
