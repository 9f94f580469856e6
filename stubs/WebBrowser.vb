''' <summary>
''' A stand-in for the browser engine, which can't be had here (Mono's WebBrowser has none): it loads
''' the page itself (http and https, a file, about:blank) in the background and shows its plain text
''' in a read-only text box. Built only away from Windows, where the real control stays; it has only
''' the members the program calls.
''' </summary>
Public Class WebBrowser
    Inherits Control

    Public Event ProgressChanged As WebBrowserProgressChangedEventHandler
    Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler

    Private ReadOnly box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical,
                                              .Dock = DockStyle.Fill, .BackColor = SystemColors.Window}
    Private ReadOnly baseSize As Single
    Private shown As Page
    Private status As String = ""
    Private commands As PageDocument
    Private ReadOnly pages As New List(Of String)
    Private current As Integer = -1
    ' Numbers the loads: only the latest one's progress and page are shown.
    Private loads As Integer
    Private printed As Integer
    Private ReadOnly queued As New Queue(Of Action)

    ''' <summary>What a load gives: the page, or the page that says why it could not be shown.</summary>
    Private Class Page
        Public Address As Uri
        Public Title As String = ""
        Public Source As String = ""
        Public Text As String = ""
        Public Type As String = "text/html"
        Public Size As Long
        Public Status As String = "Done"
    End Class

    Public Sub New()
        Controls.Add(box)
        baseSize = box.Font.Size
    End Sub

    ''' <summary>
    ''' Mono's multiline TextBox goes back to the height last set on it, not the one docking gave it,
    ''' when its handle is made or its font changes (a new tab, a zoom): so the height is set too.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        box.Height = ClientSize.Height
    End Sub

    Protected Overrides ReadOnly Property DefaultSize As Size
        Get
            Return New Size(100, 100)
        End Get
    End Property

    Public ReadOnly Property Url As Uri
        Get
            Return shown?.Address
        End Get
    End Property

    Public ReadOnly Property DocumentTitle As String
        Get
            Return If(shown?.Title, "")
        End Get
    End Property

    Public ReadOnly Property DocumentText As String
        Get
            Return If(shown?.Source, "")
        End Get
    End Property

    ''' <summary>"Done" once a page has loaded, the error's message after a failure.</summary>
    Public ReadOnly Property StatusText As String
        Get
            Return status
        End Get
    End Property

    ''' <summary>Nothing before the first load, as with the real control.</summary>
    Public ReadOnly Property Document As PageDocument
        Get
            Return commands
        End Get
    End Property

    Public ReadOnly Property ActiveXInstance As Object
        Get
            Return New Engine(Me)
        End Get
    End Property

    Public Sub Navigate(ByVal address As String)
        If String.IsNullOrEmpty(address) Then
            address = "about:blank"
        ElseIf Path.IsPathRooted(address) Then
            address = New Uri(Path.GetFullPath(address)).AbsoluteUri
        ElseIf Not Regex.IsMatch(address, "^[a-z][a-z0-9+.-]*:(?!\d)", RegexOptions.IgnoreCase) Then
            ' No scheme (a port's colon is not one): the real control takes it as a web address.
            address = "http://" & address
        End If
        Load(address, True)
    End Sub

    Public Sub Navigate(ByVal address As Uri)
        Load(address.AbsoluteUri, True)
    End Sub

    Public Function GoBack() As Boolean
        If current <= 0 Then Return False
        current -= 1
        Load(pages(current), False)
        Return True
    End Function

    Public Function GoForward() As Boolean
        If current >= pages.Count - 1 Then Return False
        current += 1
        Load(pages(current), False)
        Return True
    End Function

    ''' <summary>
    ''' Shadows, not Overrides: Mono's Control calls Refresh to repaint (as when a dialog disables the
    ''' window), which must not load the page again.
    ''' </summary>
    Public Shadows Sub Refresh()
        If current >= 0 Then Load(pages(current), False)
    End Sub

    ''' <summary>The host browser's home page, which Internet Explorer keeps in the registry.</summary>
    Public Sub GoHome()
        Dim home = TryCast(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "Start Page", Nothing), String)
        Navigate(If(String.IsNullOrEmpty(home), "about:blank", home))
    End Sub

    Public Sub ShowPrintDialog()
        Using document As New PrintDocument With {.DocumentName = DocumentTitle}, dialog As New PrintDialog With {.Document = document}
            AddHandler document.PrintPage, AddressOf PrintPage
            printed = 0
            If dialog.ShowDialog() <> DialogResult.OK Then Return
            Try
                document.Print()
            Catch ex As InvalidPrinterException
                MessageBox.Show(ex.Message, "Print page")
            End Try
        End Using
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim rest = box.Text.Substring(printed)
        Dim fitted, lines As Integer
        e.Graphics.MeasureString(rest, box.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, fitted, lines)
        e.Graphics.DrawString(rest.Substring(0, fitted), box.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        printed += fitted
        e.HasMorePages = fitted > 0 AndAlso printed < box.Text.Length
    End Sub

    Public Sub ShowSaveAsDialog()
        Using dialog As New SaveFileDialog With {.Filter = "Web page (*.html)|*.html;*.htm|All files (*.*)|*.*"}
            If dialog.ShowDialog() = DialogResult.OK Then File.WriteAllText(dialog.FileName, DocumentText)
        End Using
    End Sub

    Public Sub ShowPropertiesDialog()
        MessageBox.Show(String.Format("Title: {1}{0}Address: {2}{0}Type: {3}{0}Size: {4} bytes", vbCrLf,
                                      DocumentTitle, Url, shown?.Type, If(shown?.Size, 0)), "Properties")
    End Sub

    ''' <summary>The host's menu is the page's: it takes the place of the text box's own.</summary>
    Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
        MyBase.OnContextMenuStripChanged(e)
        box.ContextMenuStrip = ContextMenuStrip
        If ContextMenuStrip IsNot Nothing Then box.ContextMenu = Nothing
    End Sub

    ''' <summary>Loads in the background; progress and the page come back on the form's thread.</summary>
    Private Sub Load(ByVal address As String, ByVal remember As Boolean)
        loads += 1
        Dim number = loads
        status = "Opening " & address
        If Not IsHandleCreated Then CreateHandle()
        ThreadPool.QueueUserWorkItem(
            Sub()
                Dim result As Page
                Try
                    result = Fetch(New Uri(address), Sub(done, total) Post(
                        Sub() If number = loads Then RaiseEvent ProgressChanged(Me, New WebBrowserProgressChangedEventArgs(done, total))))
                Catch ex As Exception
                    result = Failed(address, ex)
                End Try
                Post(Sub() Display(result, number, remember))
            End Sub)
    End Sub

    ''' <summary>
    ''' Queues action for the form's thread. Mono does not always run BeginInvoke's calls in the order
    ''' they were made, so each call runs whatever is queued, in order.
    ''' </summary>
    Private Sub Post(ByVal action As Action)
        SyncLock queued
            queued.Enqueue(action)
        End SyncLock
        Try
            BeginInvoke(New Action(AddressOf RunQueued))
        Catch ex As InvalidOperationException
            ' The browser was closed meanwhile: there is nothing left to show the page on.
        End Try
    End Sub

    Private Sub RunQueued()
        Do
            Dim action As Action
            SyncLock queued
                If queued.Count = 0 Then Return
                action = queued.Dequeue()
            End SyncLock
            action()
        Loop
    End Sub

    Private Sub Display(ByVal result As Page, ByVal number As Integer, ByVal remember As Boolean)
        If number <> loads Then Return
        If remember Then
            pages.RemoveRange(current + 1, pages.Count - current - 1)
            pages.Add(result.Address.AbsoluteUri)
            current = pages.Count - 1
        End If
        shown = result
        status = result.Status
        box.Text = result.Text
        If commands Is Nothing Then commands = New PageDocument(box)
        RaiseEvent DocumentCompleted(Me, New WebBrowserDocumentCompletedEventArgs(result.Address))
    End Sub

    Private Shared Function Fetch(ByVal address As Uri, ByVal progress As Action(Of Long, Long)) As Page
        Select Case address.Scheme
            Case "about"
                Return New Page With {.Address = address}
            Case "file"
                Dim file = address.LocalPath
                If file.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase) Then
                    Dim text = PdfText(file)
                    Return New Page With {.Address = address, .Title = Path.GetFileName(file), .Source = text, .Text = text,
                                          .Type = "application/pdf", .Size = New FileInfo(file).Length}
                End If
                Dim bytes = IO.File.ReadAllBytes(file)
                progress(bytes.Length, bytes.Length)
                Dim html = Regex.IsMatch(file, "\.html?$", RegexOptions.IgnoreCase)
                Return Made(address, Encoding.UTF8.GetString(bytes), If(html, "text/html", "text/plain"), bytes.Length)
            Case "http", "https"
                Using response = WebRequest.Create(address).GetResponse(), stream = response.GetResponseStream(), bytes As New MemoryStream
                    Dim chunk(8191) As Byte
                    Dim count = stream.Read(chunk, 0, chunk.Length)
                    While count > 0
                        bytes.Write(chunk, 0, count)
                        progress(bytes.Length, Math.Max(response.ContentLength, bytes.Length))
                        count = stream.Read(chunk, 0, chunk.Length)
                    End While
                    Dim charset = Regex.Match(response.ContentType, "charset=""?([\w-]+)", RegexOptions.IgnoreCase)
                    Dim decoder = If(charset.Success, Encoding.GetEncoding(charset.Groups(1).Value), Encoding.UTF8)
                    Return Made(response.ResponseUri, decoder.GetString(bytes.ToArray()), response.ContentType, bytes.Length)
                End Using
            Case Else
                Throw New NotSupportedException("This browser can't open " & address.Scheme & ": addresses.")
        End Select
    End Function

    Private Shared Function Made(ByVal address As Uri, ByVal source As String, ByVal type As String, ByVal size As Long) As Page
        Dim result As New Page With {.Address = address, .Source = source, .Type = type, .Size = size,
                                     .Text = Regex.Replace(source, "\r?\n", vbCrLf)}
        If type.Contains("html") Then
            result.Title = Plain(Regex.Match(source, "<title[^>]*>(.*?)</title>", RegexOptions.Singleline Or RegexOptions.IgnoreCase).Groups(1).Value)
            Dim text = Regex.Replace(source, "<(script|style|head)\b.*?</\1\s*>|<!--.*?-->", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            text = Regex.Replace(text, "\s+", " ")
            text = Regex.Replace(text, "<(br|/?(p|div|li|tr|h\d|ul|ol|table|pre|blockquote))\b[^>]*>", vbLf, RegexOptions.IgnoreCase)
            text = Regex.Replace(text, "<[^>]*>", "")
            result.Text = String.Join(vbCrLf, text.Split(ChrW(10)).Select(AddressOf Plain).Where(Function(line) line <> ""))
        End If
        Return result
    End Function

    Private Shared Function Plain(ByVal html As String) As String
        Return Regex.Replace(WebUtility.HtmlDecode(html), "\s+", " ").Trim()
    End Function

    Private Shared Function Failed(ByVal address As String, ByVal ex As Exception) As Page
        Dim source = "<html><head><title>This page can't be displayed</title></head><body><p>" & WebUtility.HtmlEncode(address) &
                     " could not be shown:</p><p>" & WebUtility.HtmlEncode(ex.Message) & "</p></body></html>"
        Dim tried As Uri = Nothing
        If Not Uri.TryCreate(address, UriKind.Absolute, tried) Then tried = New Uri("about:blank")
        Dim result = Made(tried, source, "text/html", source.Length)
        result.Status = ex.Message
        Return result
    End Function

    ''' <summary>Debian's pdftotext (poppler-utils) gives a PDF file's text.</summary>
    Private Shared Function PdfText(ByVal file As String) As String
        Dim start As New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False,
            .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = Encoding.UTF8}
        Using run = Process.Start(start)
            Dim text = run.StandardOutput.ReadToEnd()
            Dim errors = run.StandardError.ReadToEnd()
            run.WaitForExit()
            If run.ExitCode <> 0 Then Throw New IOException("pdftotext could not read the file: " & errors.Trim())
            Return Regex.Replace(text, "\r?\n|\f", vbCrLf)
        End Using
    End Function

    Private Sub Zoom(ByVal percent As Integer)
        box.Font = New Font(box.Font.FontFamily, baseSize * percent / 100, box.Font.Style)
    End Sub

    ''' <summary>What Document gives: the page's editing commands, on the text that shows it.</summary>
    Public Class PageDocument
        Private ReadOnly box As TextBox

        Friend Sub New(ByVal box As TextBox)
            Me.box = box
        End Sub

        Public Sub ExecCommand(ByVal command As String, ByVal showUI As Boolean, ByVal value As Object)
            Select Case command.ToLowerInvariant()
                Case "cut", "copy"
                    ' A page's text can't be cut away: Cut copies, as on any read-only page.
                    box.Copy()
                Case "paste"
                    ' A page takes no text, so pasting leaves it as it is.
                Case "selectall"
                    box.SelectAll()
            End Select
        End Sub
    End Class

    ''' <summary>What ActiveXInstance gives: ExecWB, for the optical zoom (63) alone.</summary>
    Public Class Engine
        Private ReadOnly browser As WebBrowser

        Friend Sub New(ByVal browser As WebBrowser)
            Me.browser = browser
        End Sub

        Public Sub ExecWB(ByVal command As Integer, ByVal options As Integer, ByVal input As Object, ByVal output As Object)
            If command <> 63 Then Throw New NotSupportedException("ExecWB " & command & " is not supported here.")
            browser.Zoom(CInt(input))
        End Sub
    End Class
End Class
