''' <summary>
''' The main window's jobs, driven through its own controls, on pages that the stand-in browser
''' engine (stubs/WebBrowser.vb) loads from a PageServer on 127.0.0.1.
''' </summary>
Public Class BrowsingTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own server and main window.
    ''' </summary>
    Private ReadOnly server As New PageServer
    Private ReadOnly main As Form = Ui.MainWindow()

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Dispose()
    End Sub

    ''' <summary>
    ''' The program's My.Settings, reached by its full name from the test assembly.
    ''' </summary>
    Private Shared ReadOnly Property Settings As Global.WindowsApplication2.My.MySettings
        Get
            Return Global.WindowsApplication2.My.Settings
        End Get
    End Property

    Private ReadOnly Property PageText As String
        Get
            ' The WebBrowser adds its read-only text box as its first child control, so this is
            ' the text the page shows.
            Return Ui.Browser(main).Controls(0).Text
        End Get
    End Property

    ''' <summary>Does what a person does, then waits until the selected tab shows address.</summary>
    Private Sub Shows(ByVal address As String, Optional ByVal action As Action = Nothing)
        action?.Invoke()
        ' Url is Nothing until a first load is displayed, so ?. keeps the check false instead of
        ' throwing.
        Assert.True(Ui.Pump(Function() Ui.Browser(main).Url?.ToString() = address), "the tab never showed " & address)
    End Sub

    Private Sub Enter(ByVal address As String)
        main.ToolStripComboBox1.Text = address
        ' OnKeyDown is protected, so it is raised through reflection on the inner ComboBox as if
        ' Enter were pressed.
        GetType(Control).GetMethod("OnKeyDown", Ui.Hidden).Invoke(main.ToolStripComboBox1.ComboBox, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub TypedAddressesLoadWithEnterAndGoAndTheWindowShowsThePage()
        ' The title holds an entity and the body holds a script, which checks that the shown title
        ' is decoded and the script's text is left out.
        Dim alpha = server.Page("a.html", "Alpha &amp; co", "<p>Hello <b>world</b></p><script>hidden()</script>")
        Dim beta = server.Page("b.html", "Beta", "<p>Second</p>")
        Shows(alpha, Sub() Enter(alpha))
        ' The <b> tags are stripped and the script removed, which leaves "Hello world".
        Assert.Equal("Hello world", PageText)
        Assert.Equal("Alpha & co", main.TabControl1.SelectedTab.Text)
        ' A page's caption ends in a space, unlike the blank page's caption checked below.
        Assert.Equal("Alpha & co | Dalvanex Browser 5.0 ", main.Text)
        Assert.Equal("Done", main.ToolStripStatusLabel1.Text)
        ' Progress is reported with a total of at least the bytes read, so the bar's Maximum
        ' matches the body's byte length.
        Assert.Equal(server.Bodies("/a.html").Length, main.ToolStripProgressBar1.Maximum)
        Assert.Equal(0, main.ToolStripProgressBar1.Value)
        ' A typed address that loads is recorded in the saved history.
        Assert.Contains(alpha, Settings.History.Cast(Of String))

        ' Without a scheme the address is taken as http, as by the real control.
        main.ToolStripComboBox1.Text = beta.Substring("http://".Length)
        Shows(beta, Sub() main.ToolStripButton6.PerformClick())
        Assert.Equal(beta, main.ToolStripComboBox1.Text)
        Assert.Equal("Beta", main.TabControl1.SelectedTab.Text)

        Shows("about:blank", Sub() Enter("about:blank"))
        Assert.Equal("Dalvanex Browser 5.0", main.Text)
        ' about:blank yields a page with no text.
        Assert.Equal("", PageText)
    End Sub

    <Fact>
    Public Sub BackForwardRefreshAndHomeMoveThroughTheTabsPages()
        Dim alpha = server.Page("a.html", "Alpha", "<p>First</p>")
        Dim beta = server.Page("b.html", "Beta", "<p>Second</p>")
        Dim start = server.Page("home.html", "Start", "<p>Start page</p>")
        Shows(alpha, Sub() Enter(alpha))
        Shows(beta, Sub() Enter(beta))
        ' Back (ToolStripButton1) and Forward (ToolStripButton11) move through the tab's list
        ' without adding to it, so Forward reaches b.html again.
        Shows(alpha, Sub() main.ToolStripButton1.PerformClick())
        Shows(beta, Sub() main.ToolStripButton11.PerformClick())
        ' The page changes on the server before Refresh, so "Changed" appears only if Refresh
        ' fetches the page again rather than showing the copy already loaded.
        server.Page("b.html", "Beta", "<p>Changed</p>")
        main.ToolStripButton3.PerformClick()
        Assert.True(Ui.Pump(Function() PageText = "Changed"))

        ' Home reads the Start Page value under this key. Once the value is deleted, Home goes to
        ' about:blank.
        Dim ie = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\Main")
        ie.SetValue("Start Page", start)
        Shows(start, Sub() main.ToolStripButton2.PerformClick())
        ie.DeleteValue("Start Page")
        Shows("about:blank", Sub() main.ToolStripButton2.PerformClick())
    End Sub

    <Fact>
    Public Sub BookmarkAddsTheLoadedPageSavesAndSaysSoAndTheSettingsComeBackAfterReload()
        ' Said is armed before the clicks, so a message box would be answered and captured; here
        ' none should appear.
        Dim message = Said()
        ' A new tab whose home page has not arrived yet (this thread shows it only once it pumps
        ' messages) has no page: nothing is bookmarked.
        Dim page = server.Page("mark.html", "Mark", "<p>Keep me</p>")
        Settings.Home = page
        main.ToolStripButton4.PerformClick()
        main.ToolStripButton10.PerformClick()
        Assert.Empty(Settings.Bookmarks)
        Assert.Null(message())

        ' With no action, this only waits for the new tab's home page to arrive.
        Shows(page)
        main.ToolStripButton10.PerformClick()
        Assert.Equal(page & " Has Been Bookmarked!", message())
        ' What was saved comes back at the next start: the bookmark, the history, Home as it was set
        ' and RvrLogin still at its default.
        Settings.Reload()
        ' Reload reads back what was saved. An array of one bookmark also shows that the earlier
        ' click on an empty tab added nothing.
        Assert.Equal({page}, Settings.Bookmarks.Cast(Of String))
        Assert.Contains(page, Settings.History.Cast(Of String))
        Assert.Equal(page, Settings.Home)
        Assert.Equal(Settings.Properties("RvrLogin").DefaultValue, Settings.RvrLogin)
    End Sub

    <Fact>
    Public Sub NewTabsOpenOnTheHomePageChosenInSettingsAndTabsClose()
        Dim home = server.Page("home.html", "Home", "<p>Welcome</p>")
        ' The next window is the home page prompt. Single also asserts that it has exactly one
        ' text box, which gets the address before OK.
        Ui.OnNextWindow(Sub(box)
                            box.Controls.OfType(Of TextBox)().Single().Text = home
                            Ui.Click(box, "OK")
                        End Sub)
        main.ChangeHomePageToolStripMenuItem1.PerformClick()
        Assert.Equal(home, Settings.Home)
        ' Cancel must leave Home as it was.
        Ui.OnNextWindow(Sub(box) Ui.Click(box, "Cancel"))
        main.ChangeHomePageToolStripMenuItem1.PerformClick()
        Assert.Equal(home, Settings.Home)

        ' The toolbar button and the two menu items each add one tab that opens on Home.
        For Each opener As ToolStripItem In {main.ToolStripButton4, main.NewTabToolStripMenuItem, main.NewTabToolStripMenuItem1}
            Dim count = main.TabControl1.TabCount
            Shows(home, Sub() opener.PerformClick())
            Assert.Equal(count + 1, main.TabControl1.TabCount)
            Assert.Equal("Welcome", PageText)
        Next
        main.ToolStripButton5.PerformClick()
        main.CloseTabToolStripMenuItem1.PerformClick()
        ' The window starts with one tab and gains three above; the two close commands remove one
        ' each, which leaves 2.
        Assert.Equal(2, main.TabControl1.TabCount)

        main.NewWindowToolStripMenuItem.PerformClick()
        ' Single also asserts that exactly one window other than main is open.
        Dim second = Application.OpenForms.OfType(Of Form)().Single(Function(f) f IsNot main)
        Assert.True(Ui.Pump(Function() second.TabControl1.TabCount = 1 AndAlso second.ToolStripComboBox1.Text = home))
    End Sub

    <Fact>
    Public Sub QuickLinksShowAndOutsideSitesFailWithAPageSayingWhy()
        ' Clicking the address box shows the quick-links panel.
        main.ToolStripComboBox1.PerformClick()
        Assert.True(main.Panel1.Visible)
        ' The quick link points outside the local server, and the test expects that load to fail.
        ' The failure page keeps the tried address as its Url, so Shows still matches it.
        Shows("https://www.facebook.com/", Sub() main.Button1.PerformClick())
        Assert.NotEqual("Done", main.ToolStripStatusLabel1.Text)
        ' The status bar carries the error message, which the failure page repeats in its text.
        Assert.Contains(main.ToolStripStatusLabel1.Text, PageText)
        Assert.StartsWith("https://www.facebook.com/ could not be shown:", PageText)
        Assert.Equal("This page can't be displayed", main.TabControl1.SelectedTab.Text)
        ' A load that failed is kept out of the history.
        Assert.DoesNotContain("https://www.facebook.com/", Settings.History.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ContextMenuCopiesAndSelectsThePageTextWhichStaysReadOnly()
        Dim page = server.Page("a.html", "A", "<p>Some words</p>")
        Shows(page, Sub() Enter(page))
        Dim box = CType(Ui.Browser(main).Controls(0), TextBox)
        ' Setting ContextMenuStrip on the browser passes it on to the text box and clears the text
        ' box's own ContextMenu.
        Assert.Same(main.ContextMenuStrip1, box.ContextMenuStrip)
        Assert.Null(box.ContextMenu)
        main.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal("Some words", box.SelectedText)
        ' The clipboard is reset before each command, so a copy left over from an earlier step
        ' can't pass the check.
        Clipboard.SetText("before")
        main.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("Some words", Clipboard.GetText())
        Clipboard.SetText("before")
        main.CutToolStripMenuItem.PerformClick()
        ' Cut only copies, because the page text is read-only.
        Assert.Equal("Some words", Clipboard.GetText())
        Clipboard.SetText("pasted")
        main.PasteToolStripMenuItem.PerformClick()
        ' Paste leaves the page text unchanged.
        Assert.Equal("Some words", box.Text)
    End Sub

    <Fact>
    Public Sub PageInfoPrintAndPackPageIntoFileWorkOnThePage()
        Dim page = server.Page("a.html", "Info", "<p>Printed words</p>")
        Shows(page, Sub() Enter(page))
        Dim message = Said()
        main.PageInfoToolStripMenuItem1.PerformClick()
        ' Type is the server's Content-Type as sent, and Size is the body's byte count.
        Assert.Equal(String.Format("Title: Info{0}Address: {1}{0}Type: text/html; charset=utf-8{0}Size: {2} bytes",
                                   vbCrLf, page, server.Bodies("/a.html").Length), message())

        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".html")
        Ui.Choose(file, "Save")
        main.PackPageIntoFileToolStripMenuItem.PerformClick()
        ' The saved file must equal the server's bytes, so Save writes the page source, not the
        ' shown text.
        Assert.Equal(server.Bodies("/a.html"), IO.File.ReadAllBytes(file))
        IO.File.Delete(file)

        ' No printer here: the page is printed onto a picture instead, and the dialog cancelled.
        Dim sheet As New Bitmap(300, 100)
        Ui.OnNextWindow(Sub(dialog)
                            Dim document = CType(Ui.Field(dialog, "owner"), PrintDialog).Document
                            Using g = Graphics.FromImage(sheet)
                                g.Clear(Color.White)
                                ' The margins are 10,10 with a size of 280 by 80, inside a 300 by
                                ' 100 sheet.
                                Dim sheetPage As New PrintPageEventArgs(g, New Rectangle(10, 10, 280, 80), New Rectangle(0, 0, 300, 100), Nothing)
                                ' OnPrintPage is protected; invoking it raises PrintPage on the
                                ' document, which draws the page text onto the bitmap.
                                GetType(PrintDocument).GetMethod("OnPrintPage", Ui.Hidden).Invoke(document, {sheetPage})
                            End Using
                            Ui.Click(dialog, "Cancel")
                        End Sub)
        main.PrintPageToolStripMenuItem.PerformClick()
        ' Counts the dark pixels. Between 50 and 3,000 of the 30,000 means some text was drawn
        ' without the sheet being filled.
        Dim inked = Enumerable.Range(0, 300 * 100).Count(Function(i) sheet.GetPixel(i Mod 300, i \ 300).GetBrightness() < 0.5)
        Assert.InRange(inked, 50, 3000)
    End Sub

    <Fact>
    Public Sub OpenAPdfFileShowsItsText()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".pdf")
        ' The content stream draws one line of text; the Length entry below is this string's
        ' character count.
        Dim text = "BT /F1 12 Tf 10 20 Td (Hello from a PDF) Tj ET"
        IO.File.WriteAllText(file, "%PDF-1.4" & vbLf & "1 0 obj<</Type/Catalog/Pages 2 0 R>>endobj 2 0 obj<</Type/Pages/Kids[3 0 R]/Count 1>>endobj " &
            "3 0 obj<</Type/Page/Parent 2 0 R/MediaBox[0 0 300 50]/Contents 4 0 R/Resources<</Font<</F1<</Type/Font/Subtype/Type1/BaseFont/Helvetica>>>>>>>>endobj " &
            "4 0 obj<</Length " & text.Length & ">>stream" & vbLf & text & vbLf & "endstream endobj trailer<</Root 1 0 R>>" & vbLf & "%%EOF" & vbLf)
        Ui.Choose(file, "Open")
        Shows(New Uri(file).AbsoluteUri, Sub() main.OpenAPdfFileToolStripMenuItem.PerformClick())
        ' Trim drops the line breaks around the extracted text.
        Assert.Equal("Hello from a PDF", PageText.Trim())
        Assert.Equal(Path.GetFileName(file), main.TabControl1.SelectedTab.Text)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub FullScreenComesAndGoesAndF6PutsTheCursorInTheAddressBox()
        main.FullScreenToolStripMenuItem.PerformClick()
        ' Without a window manager (Xvfb) the window can't be maximized, so WindowState isn't checked.
        Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
        ' ToolStripStatusLabel3 is the way back out of full screen and is visible only while the
        ' window is in it.
        Assert.True(main.TopMost AndAlso main.ToolStripStatusLabel3.Visible)
        main.ToolStripStatusLabel3.PerformClick()
        Assert.Equal(FormBorderStyle.Sizable, main.FormBorderStyle)
        Assert.False(main.TopMost OrElse main.ToolStripStatusLabel3.Visible)

        Dim page = Ui.Browser(main).Controls(0)
        page.Focus()
        Assert.False(main.ToolStripComboBox1.Focused)
        ' F6 comes up on the page, as a key arrives: WM_KEYUP to the control that has the focus.
        GetType(Control).GetMethod("WndProc", Ui.Hidden).Invoke(page, {Message.Create(page.Handle, &H101, New IntPtr(Keys.F6), IntPtr.Zero)})
        ' The focus change is waited for rather than checked at once.
        Assert.True(Ui.Pump(Function() main.ToolStripComboBox1.Focused))
    End Sub

    ''' <summary>Answers the next message box with OK and gives what it said.</summary>
    Private Shared Function Said() As Func(Of String)
        Dim text As String = Nothing
        Ui.OnNextWindow(Sub(box)
                            text = CStr(Ui.Field(box, "msgbox_text"))
                            Ui.Click(box, "OK")
                        End Sub)
        ' The function gives the text captured when the box appeared, or Nothing if no box
        ' appeared.
        Return Function() text
    End Function

    ''' <summary>Opens History or Bookmarks from the menu and gives the list it showed.</summary>
    Private Function Listed(ByVal opener As ToolStripItem, Optional ByVal pick As String = Nothing) As String()
        Dim items As String() = Nothing
        Ui.OnNextWindow(Sub(window)
                            Dim list = window.Controls.OfType(Of ListBox)().Single()
                            items = list.Items.Cast(Of String)().ToArray()
                            ' With pick given, the item is selected and a double-click is raised,
                            ' which navigates the selected tab and closes the list window.
                            If pick Is Nothing Then
                                window.Close()
                            Else
                                list.SelectedItem = pick
                                GetType(Control).GetMethod("OnDoubleClick", Ui.Hidden).Invoke(list, {EventArgs.Empty})
                            End If
                        End Sub)
        opener.PerformClick()
        Return items
    End Function

    <Fact>
    Public Sub HistoryListsTypedAndLoadedPagesOnceAndOpensTheOneDoubleClicked()
        Dim alpha = server.Page("a.html", "Alpha", "<p>First</p>")
        Dim beta = server.Page("b.html", "Beta", "<p>Second</p>")
        Shows(alpha, Sub() Enter(alpha))
        main.ToolStripComboBox1.Text = beta
        Shows(beta, Sub() main.ToolStripButton6.PerformClick())
        ' Each entry must appear once, both on the first opening and on the second, which adds
        ' only saved pages the list does not hold yet.
        For Each opening In {1, 2}
            Dim items = Listed(main.HistoryToolStripMenuItem)
            Assert.Equal(1, items.Count(Function(item) item = alpha))
            Assert.Equal(1, items.Count(Function(item) item = beta))
        Next
        ' The Listed call is the action: double-clicking alpha in History makes the tab show it.
        Shows(alpha, Sub() Listed(main.HistoryToolStripMenuItem, alpha))
        Assert.Equal("First", PageText)
    End Sub

    <Fact>
    Public Sub BookmarksListsTheBookmarkedPagesAndOpensTheOneDoubleClicked()
        Dim page = server.Page("mark.html", "Mark", "<p>Kept</p>")
        ' Before anything is bookmarked, the list is empty.
        Assert.Empty(Listed(main.BookmarksToolStripMenuItem))
        Shows(page, Sub() Enter(page))
        ' Said answers the confirmation box that the bookmark click brings up.
        Said()
        main.ToolStripButton10.PerformClick()
        ' Moving to a blank page first means the later double-click has to navigate for Shows to
        ' succeed.
        Shows("about:blank", Sub() Enter("about:blank"))
        Dim items As String() = Nothing
        Shows(page, Sub() items = Listed(main.BookmarksToolStripMenuItem, page))
        Assert.Equal({page}, items)
    End Sub

    <Fact>
    Public Sub ViewPageSourceShowsTheSelectedTabsSource()
        Dim page = server.Page("a.html", "Source", "<p>Shown</p>")
        Shows(page, Sub() Enter(page))
        main.ViewPageSourceToolStripMenuItem1.PerformClick()
        Assert.True(main.RichTextBox1.Visible)
        ' The source view holds the raw body, tags included, not the text the page shows.
        Assert.Equal(System.Text.Encoding.UTF8.GetString(server.Bodies("/a.html")), main.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub ScreenshotTakesTheSelectedTabsPage()
        Dim page = server.Page("a.html", "Shot", "<p>Pictured</p>")
        Shows(page, Sub() Enter(page))
        ' The path is fixed by the program, as the message checked below says.
        Dim shot = "c:\screenshot.jpg"
        IO.File.Delete(shot)
        ' Each new window opens further down and right; this one must lie within the screen.
        main.Location = New Point(0, 0)
        Ui.Pump(Function() False, 1)
        Dim size = Ui.Browser(main).ClientSize
        Dim message = Said()
        main.TakeScreenshotToolStripMenuItem.PerformClick()
        Assert.Equal("Screen Shot Saved! in C:/", message())
        Using picture As New Bitmap(shot)
            ' The picture is exactly the size of the browser's client area.
            Assert.Equal(size, picture.Size)
        End Using
        IO.File.Delete(shot)
    End Sub

    <Fact>
    Public Sub CloseTabClosesOneTab()
        main.ToolStripButton4.PerformClick()
        main.ToolStripButton4.PerformClick()
        main.CloseTabToolStripMenuItem.PerformClick()
        ' Two new tabs make three; closing one leaves two.
        Assert.Equal(2, main.TabControl1.TabCount)
    End Sub

    <Fact>
    Public Sub ZoomItemsScaleTheSelectedPageAndPageZoomIsNotThereYet()
        Dim box = Ui.Browser(main).Controls(0)
        Dim size = box.Font.Size
        ' Val reads the leading number of each item's text; a text of 150% gives 150, so a
        ' 10-point font should become 15.
        For Each zoom In {main.ToolStripMenuItem5, main.ToolStripMenuItem4, main.ToolStripMenuItem2, main.ToolStripMenuItem3}
            zoom.PerformClick()
            ' The last argument compares the sizes to one decimal place.
            Assert.Equal(size * Val(zoom.Text) / 100, box.Font.Size, 1)
        Next
        Dim message = Said()
        main.PageZoomToolStripMenuItem.PerformClick()
        ' Page zoom only reports that it isn't available yet.
        Assert.Equal("This Feature will be available in the next version", message())
    End Sub

    <Fact>
    Public Sub RvrLoginGoesToTheAddressInSettings()
        ' The button must go to whatever address RvrLogin holds, set here to a local page.
        Settings.RvrLogin = server.Page("rvr.html", "RVR", "<p>Log in</p>")
        main.ToolStripComboBox1.PerformClick()
        Shows(Settings.RvrLogin, Sub() main.Button15.PerformClick())
    End Sub
End Class
