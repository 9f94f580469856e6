''' <summary>
''' Downloads one http or https address to one local file on a background thread. Pause keeps
''' the partial file and Resume carries on from its length with a Range request; Cancel removes
''' it. The events are raised on the download's own thread.
''' </summary>
Public Class HttpDownloadClient

    Public Event StatusChanged(ByVal status As HttpDownloadClientStatus)
    Public Event ProgressChanged(ByVal saved As Long, ByVal total As Long)
    ''' <summary>
    ''' The download stopped on an error (a bad address, an answer such as 404, a refused
    ''' connection); the client is Idle again.
    ''' </summary>
    Public Event Failed(ByVal message As String)

    Private ReadOnly address As String
    Private ReadOnly fileName As String
    Private ReadOnly gate As New Object
    Private request As HttpWebRequest
    Private running As Boolean
    Private _status As HttpDownloadClientStatus = HttpDownloadClientStatus.Idle
    Private _bytesSaved As Long
    Private _totalBytes As Long = -1

    Public Sub New(ByVal address As String, ByVal fileName As String)
        Me.address = address
        Me.fileName = fileName
    End Sub

    Public ReadOnly Property Status() As HttpDownloadClientStatus
        Get
            Return _status
        End Get
    End Property

    Public ReadOnly Property BytesSaved() As Long
        Get
            Return _bytesSaved
        End Get
    End Property

    ''' <summary>
    ''' The whole file's size, or -1 while the server has not told it.
    ''' </summary>
    Public ReadOnly Property TotalBytes() As Long
        Get
            Return _totalBytes
        End Get
    End Property

    ''' <summary>
    ''' Starts an Idle client (a new one, or one that failed) afresh, replacing any file already
    ''' at the save-to path.
    ''' </summary>
    Public Sub Start()
        Run(False)
    End Sub

    Public Sub Pause()
        Move(HttpDownloadClientStatus.Pausing, HttpDownloadClientStatus.Checked, HttpDownloadClientStatus.Downloading)
    End Sub

    Public Sub [Resume]()
        If _status = HttpDownloadClientStatus.Paused Then Run(True)
    End Sub

    ''' <summary>
    ''' Stops a running download, or ends a paused one at once, and removes the partial file.
    ''' </summary>
    Public Sub Cancel()
        If Move(HttpDownloadClientStatus.Canceling, HttpDownloadClientStatus.Paused) Then
            Finish()
        Else
            Move(HttpDownloadClientStatus.Canceling, HttpDownloadClientStatus.Checked, HttpDownloadClientStatus.Downloading, HttpDownloadClientStatus.Pausing)
        End If
    End Sub

    ''' <summary>
    ''' Starts the download's thread, unless one is running already.
    ''' </summary>
    Private Sub Run(ByVal carryOn As Boolean)
        SyncLock gate
            If running Then Return
            running = True
        End SyncLock
        Dim worker As New Thread(Sub() Download(carryOn)) With {.IsBackground = True}
        worker.Start()
    End Sub

    ''' <summary>
    ''' Sets the status to [to] when it is one of from, and reports the change.
    ''' </summary>
    Private Function Move(ByVal [to] As HttpDownloadClientStatus, ByVal ParamArray from() As HttpDownloadClientStatus) As Boolean
        SyncLock gate
            If Array.IndexOf(from, _status) < 0 Then Return False
            _status = [to]
            If ([to] = HttpDownloadClientStatus.Pausing OrElse [to] = HttpDownloadClientStatus.Canceling) AndAlso request IsNot Nothing Then
                request.Abort()
            End If
            RaiseEvent StatusChanged([to])
        End SyncLock
        Return True
    End Function

    Private Function Stopping() As Boolean
        Return _status = HttpDownloadClientStatus.Pausing OrElse _status = HttpDownloadClientStatus.Canceling
    End Function

    Private Sub Download(ByVal carryOn As Boolean)
        Try
            Dim target As Uri = Nothing
            If Not Uri.TryCreate(address, UriKind.Absolute, target) OrElse (target.Scheme <> Uri.UriSchemeHttp AndAlso target.Scheme <> Uri.UriSchemeHttps) Then
                Throw New ArgumentException("""" & address & """ is not an http or https address.")
            End If
            Dim saved As Long = 0
            If carryOn AndAlso File.Exists(fileName) Then saved = New FileInfo(fileName).Length
            SyncLock gate
                request = CType(WebRequest.Create(target), HttpWebRequest)
                If saved > 0 Then request.AddRange(saved)
            End SyncLock
            Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                ' A server that ignores the Range sends the whole file again.
                If response.StatusCode <> HttpStatusCode.PartialContent Then saved = 0
                _bytesSaved = saved
                _totalBytes = If(response.ContentLength < 0, -1, saved + response.ContentLength)
                ' A Pause or Cancel that came meanwhile leaves the file as it is.
                If Move(HttpDownloadClientStatus.Checked, HttpDownloadClientStatus.Idle, HttpDownloadClientStatus.Paused) AndAlso Move(HttpDownloadClientStatus.Downloading, HttpDownloadClientStatus.Checked) Then
                    RaiseEvent ProgressChanged(saved, _totalBytes)
                    Using input As Stream = response.GetResponseStream(), output As New FileStream(fileName, If(saved > 0, FileMode.Append, FileMode.Create), FileAccess.Write)
                        Dim buffer(8191) As Byte
                        Dim reported = Environment.TickCount
                        Do While _status = HttpDownloadClientStatus.Downloading
                            Dim count = input.Read(buffer, 0, buffer.Length)
                            If count = 0 Then Exit Do
                            output.Write(buffer, 0, count)
                            saved += count
                            _bytesSaved = saved
                            If Environment.TickCount - reported > 100 OrElse saved = _totalBytes Then
                                reported = Environment.TickCount
                                RaiseEvent ProgressChanged(saved, _totalBytes)
                            End If
                        Loop
                    End Using
                End If
            End Using
            If _status = HttpDownloadClientStatus.Downloading AndAlso _totalBytes >= 0 AndAlso saved <> _totalBytes Then
                Throw New IOException("The connection closed after " & saved & " of " & _totalBytes & " bytes.")
            End If
            Finish()
        Catch ex As Exception
            If Stopping() Then
                ' Aborting the request, to pause or cancel, ends a read with an error.
                Finish()
            Else
                SyncLock gate
                    _status = HttpDownloadClientStatus.Idle
                End SyncLock
                RaiseEvent StatusChanged(HttpDownloadClientStatus.Idle)
                RaiseEvent Failed(ex.Message)
            End If
        Finally
            running = False
        End Try
    End Sub

    ''' <summary>
    ''' Ends the download in the state its status asks for.
    ''' </summary>
    Private Sub Finish()
        If Move(HttpDownloadClientStatus.Paused, HttpDownloadClientStatus.Pausing) Then Return
        If _status = HttpDownloadClientStatus.Canceling Then
            Try
                File.Delete(fileName)
            Catch ex As Exception
                RaiseEvent Failed(ex.Message)
            End Try
            _bytesSaved = 0
            Move(HttpDownloadClientStatus.Canceled, HttpDownloadClientStatus.Canceling)
        Else
            Move(HttpDownloadClientStatus.Completed, HttpDownloadClientStatus.Downloading)
        End If
    End Sub
End Class
