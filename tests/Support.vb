''' <summary>
''' Drives the program's windows from a test: pumps the window messages, answers the next window
''' that opens, and starts each test on a fresh main window with default settings.
''' </summary>
Public Module Ui

    Public Const Hidden = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Windows left open when the run ends are disposed here, on the tests' own thread: left to
    ''' the finalizer, Mono's toolbar combo box throws while the test domain unloads.
    ''' </summary>
    Sub New()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() CloseAll()
    End Sub

    Private pending As System.Windows.Forms.Timer

    Private Sub CloseAll()
        For Each open As System.Windows.Forms.Form In Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList()
            open.Dispose()
        Next
    End Sub

    Public Function Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not done()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Closes every open window, starts My.Settings as at the program's first start (the tests' own
    ''' settings file removed: Mono's Reset saves the defaults, which are then no longer defaults) and
    ''' shows the default instance of Form, as the application framework does, once its first tab is there.
    ''' </summary>
    Public Function MainWindow() As Form
        ' An answer that a failed test left waiting must not answer this test's windows.
        If pending IsNot Nothing Then pending.Stop()
        CloseAll()
        For Each saved In Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)).GetFiles("user.config", SearchOption.AllDirectories)
            If saved.FullName.Contains("WindowsApplication2.Tests") Then saved.Delete()
        Next
        Global.WindowsApplication2.My.Settings.Reload()
        Dim main = Global.WindowsApplication2.My.MyProject.Forms.Form
        main.Show()
        Pump(Function() main.TabControl1.TabPages.Count = 1)
        Return main
    End Function

    Public Function Browser(ByVal main As Form) As WebBrowser
        Return CType(main.TabControl1.SelectedTab.Controls(0), WebBrowser)
    End Function

    ''' <summary>
    ''' Runs answer, from a timer on this thread, on the next window that opens while the caller's
    ''' modal dialog or message box holds the thread.
    ''' </summary>
    Public Sub OnNextWindow(ByVal answer As Action(Of System.Windows.Forms.Form))
        Dim before As New HashSet(Of System.Windows.Forms.Form)(Application.OpenForms.Cast(Of System.Windows.Forms.Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        pending = timer
        AddHandler timer.Tick, Sub()
                                   Dim opened = Application.OpenForms.Cast(Of System.Windows.Forms.Form).FirstOrDefault(Function(f) f.Visible AndAlso Not before.Contains(f))
                                   If opened IsNot Nothing Then
                                       timer.Stop()
                                       answer(opened)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Public Function Click(ByVal window As Window, ByVal button As String) As Button
        Dim found = window.Controls.OfType(Of Button)().First(Function(b) b.Text = button)
        found.PerformClick()
        Return found
    End Function

    Public Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Hidden).GetValue(owner)
    End Function

    ''' <summary>Answers Mono's file dialog: the file name goes into its editable combo box.</summary>
    Public Sub Choose(ByVal file As String, ByVal button As String)
        Ui.OnNextWindow(Sub(dialog)
                            ' Mono's dialog lists its folder on a thread, which fails if the dialog closes first.
                            Dim folder = Field(dialog.Controls.OfType(Of ListView)().Single(), "vfs")
                            Ui.Pump(Function() Not If(CType(Field(folder, "worker"), Threading.Thread)?.IsAlive, False))
                            dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                            Click(dialog, button)
                        End Sub)
    End Sub
End Module

''' <summary>
''' Serves fixed bodies from 127.0.0.1 on a free port, honouring a Range request; any other path
''' answers 404. Delay slows each 1 KB written, for a download that has to be caught mid-way.
''' </summary>
Public Class PageServer
    Implements IDisposable

    Private ReadOnly listener As New HttpListener
    Public ReadOnly Bodies As New Dictionary(Of String, Byte())
    Public ReadOnly Root As String
    Public Delay As Integer

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Root = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        listener.Prefixes.Add(Root)
        listener.Start()
        Dim serving As New Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Public Function Page(ByVal path As String, ByVal title As String, ByVal body As String) As String
        Bodies("/" & path) = Text.Encoding.UTF8.GetBytes("<html><head><title>" & title & "</title></head><body>" & body & "</body></html>")
        Return Root & path
    End Function

    Private Sub Serve()
        While listener.IsListening
            Try
                Dim context = listener.GetContext()
                ThreadPool.QueueUserWorkItem(Sub() Answer(context))
            Catch ex As Exception
                Return
            End Try
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim response = context.Response
        Try
            Dim body As Byte() = Nothing
            If Not Bodies.TryGetValue(context.Request.Url.AbsolutePath, body) Then
                response.StatusCode = 404
                response.Close()
                Return
            End If
            Dim start = 0
            Dim range = context.Request.Headers("Range")
            If range IsNot Nothing Then
                start = Integer.Parse(range.Substring("bytes=".Length).Split("-"c)(0))
                response.StatusCode = 206
                response.AddHeader("Content-Range", String.Format("bytes {0}-{1}/{2}", start, body.Length - 1, body.Length))
            End If
            response.ContentType = If(context.Request.Url.AbsolutePath.EndsWith(".html"), "text/html; charset=utf-8", "application/octet-stream")
            response.ContentLength64 = body.Length - start
            For offset = start To body.Length - 1 Step 1024
                response.OutputStream.Write(body, offset, Math.Min(1024, body.Length - offset))
                If Delay > 0 Then Thread.Sleep(Delay)
            Next
            response.Close()
        Catch ex As Exception
            ' The client went away, as a paused or cancelled download does.
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
