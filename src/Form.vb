' Runs a tabbed web browser window in which each tab page holds a single docked WebBrowser, and
' nearly every handler acts on whichever browser is Controls(0) of the selected tab. Tabs are
' built the same way at load and from the new-tab items. Each tab wires Loading to progress and
' Done to page completion, so the status bar, address box and window title follow the pages.
' Visited addresses and bookmarks go into My.Settings collections, which are written to disk on
' close, on Exit, and right after bookmarking or changing the home page. Full-screen mode is
' tracked by the full flag, which the menu item and a status-bar label switch back together.
Partial Public Class Form
    ''' <summary>
    ''' The class-level tab and brws are hidden by same-named locals in Form_Load and the new-tab
    ''' handlers, so these fields are never the ones placed on a tab.
    ''' </summary>
    Dim brws As New WebBrowser
    Dim MyUserAgent As String = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 6.1; Trident/6.0; K-Browser 4.8.1)"
    Public WithEvents wb As WebBrowser
    Dim isUserAgentSet As Boolean
    ''' <summary>
    ''' Captured once, when the form instance is created, and not updated afterwards.
    ''' </summary>
    Dim rightNow As Date = Date.Now
    Dim tab As New TabPage
    ''' <summary>
    ''' Command id that ZoomPercent_Click passes to the ActiveX browser's ExecWB to set the page
    ''' zoom.
    ''' </summary>
    Private Enum Exec
        OLECMDID_OPTICAL_ZOOM = 63 ' (&H3F)
    End Enum
    ''' <summary>
    ''' With no explicit values the members are numbered from 0 in declaration order, so
    ''' DONTPROMPTUSER is 2; reordering them would change the option ExecWB receives.
    ''' </summary>
    Private Enum ExecOpt
        OLECMDEXECOPT_DODEFAULT
        OLECMDEXECOPT_PROMPTUSER
        OLECMDEXECOPT_DONTPROMPTUSER
        OLECMDEXECOPT_SHOWHELP
    End Enum

    ''' <summary>
    ''' History added in Done and in the address box reaches disk here, or on Exit, which saves it
    ''' itself since it skips this.
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.Save()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An exception anywhere in the tab setup is swallowed. The form stays open with whatever
        ' tabs were added before the failure, and the second block below still runs.
        Try
            Dim tab As New TabPage
            Dim brws As New WebBrowser

            brws.Dock = DockStyle.Fill
            ' Placeholder caption; Done replaces it with the page title once the first document
            ' completes.
            tab.Text = "tab"
            tab.Controls.Add(brws)
            Me.TabControl1.TabPages.Add(tab)
            ' The new page must be selected before the next lines run. They reach brws only
            ' through SelectedTab.Controls(0), which is brws because it is the first and only
            ' control added to the page.
            Me.TabControl1.SelectedTab = tab
            ' Handlers are attached before Navigate is called, so the very first page load already
            ' drives the progress bar and Done.
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ProgressChanged, AddressOf Loading
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentCompleted, AddressOf Done
            ' New tabs open My.Settings.Home, the value the change-home-page items edit, not the
            ' system home page that GoHome uses.
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.Home)
        Catch ex As Exception
        End Try
        ' This block works on wb, not on the tab browser created above. An exception at any step
        ' skips the remaining steps, so the History list entry is added only if every earlier line
        ' succeeded.
        Try
            wb.Navigate(Me.ToolStripComboBox1.Text)
            ' Unlike Done, this records the address without waiting for the page to finish, and
            ' saves it at once.
            My.Settings.History.Add(wb.Url.ToString)
            My.Settings.Save()
            AddHandler wb.ProgressChanged, AddressOf Loading
            History.ListBox1.Items.Add(Me.ToolStripComboBox1.Text)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Shared by every tab's browser. The loaded tab (sender) gets its title, history entry and
    ''' context menu; the address box, window title and status bar show whichever tab is selected.
    ''' DocumentCompleted can fire more than once per page, once per frame, and each firing runs all
    ''' of this.
    ''' </summary>
    Private Sub Done(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        Try
            Me.ToolStripComboBox1.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString
            CType(sender, WebBrowser).Parent.Text = CType(sender, WebBrowser).DocumentTitle
            Me.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentTitle + " | Dalvanex Browser 5.0 "
            ' For a blank page the page-title prefix is dropped and the caption is just the
            ' browser's name.
            If Me.ToolStripComboBox1.Text = "about:blank" Then
                Me.Text = "Dalvanex Browser 5.0"
            End If
            Me.ToolStripStatusLabel1.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).StatusText
            ' Completion resets the shared progress bar to empty, whichever tab finished.
            Me.ToolStripProgressBar1.Value = 0
            ' An entry is recorded only when the sender's status text is exactly "Done". Entries
            ' are not checked for duplicates, so each qualifying firing, including reloads, adds
            ' another copy.
            If CType(sender, WebBrowser).StatusText = "Done" Then
                My.Settings.History.Add(CType(sender, WebBrowser).Url.ToString)
            End If
            ' Set on every completion rather than at tab creation, so a tab's right-click menu
            ' becomes ContextMenuStrip1 only after its first document finishes.
            CType(sender, WebBrowser).ContextMenuStrip = ContextMenuStrip1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoBack()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Removing the page takes its child browser off the form with it; the other close-tab
        ' handlers repeat this same line.
        TabControl1.Controls.Remove(Me.TabControl1.SelectedTab)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Switching tabs hides the panel that a click in the address box shows.
        Panel1.Hide()

    End Sub

    Private Sub Button6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Show()
    End Sub

 

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The picture shortcuts each send one fixed address to the selected tab's browser; the Button
    ''' handlers further down load the same addresses.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.facebook.com/")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.youtube.com/?gl=IN&tab=w1")
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://twitter.com/")
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://plus.google.com/u/0/getstarted?fww=1")
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://mail.google.com/mail/#inbox")
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.yahoomail.com/")
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://login.live.com/login.srf?wa=wsignin1.0&rpsnv=12&ct=1388326940&rver=6.4.6456.0&wp=MBI&wreply=http:%2F%2Fmail.live.com%2Fdefault.aspx&lc=1033&id=64855&mkt=en-us&cbcxt=mai&snsc=1")
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.flickr.com/")
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.google.co.in/")
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://203.0.113.10:8080")
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Show()
        ' Opens the about box non-modally, so this window stays usable while it is open.
        AboutBox1.Show()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub


    ''' <summary>
    ''' wb is created here but never put on a tab; the tab handlers use the browser in the selected
    ''' tab, while Form_Load uses wb.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Assigned here so wb already exists when Form_Load uses it: Load is raised only when the
        ' form is first shown, after the constructor has returned.
        wb = New WebBrowser
        isUserAgentSet = False
    End Sub

    

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' cmd's start command launches osk as its own process, and Shell returns without waiting
        ' for it.
        Shell("cmd.exe /c start osk")
    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Sends the typed text to the selected browser as is, with no scheme added and no
            ' history entry.
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(ToolStripComboBox1.Text)

        End If

    End Sub

    Private Sub ComboBox1_RegionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' GoBack's Boolean result is ignored, so with no earlier page the click does nothing.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoBack()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        ' GoHome opens the home page from the system Internet settings, which is not
        ' My.Settings.Home, the page that new tabs open.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoHome()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Reloads the selected tab only; other tabs keep their current pages.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Refresh()
        Me.Visible = True
    End Sub
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoHome()
        Me.Visible = True

    End Sub

    Private Sub PageInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the browser's page properties dialog for the selected tab.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPropertiesDialog()
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as Form_Load and the other new-tab handlers; a change to tab setup has to be
    ''' made in every copy.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            Dim tab As New TabPage
            Dim brws As New WebBrowser

            brws.Dock = DockStyle.Fill
            tab.Text = "tab"
            tab.Controls.Add(brws)
            Me.TabControl1.TabPages.Add(tab)
            Me.TabControl1.SelectedTab = tab
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ProgressChanged, AddressOf Loading
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentCompleted, AddressOf Done
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.Home)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem.Click
        Try
            Dim tab As New TabPage
            Dim brws As New WebBrowser

            brws.Dock = DockStyle.Fill
            tab.Text = "tab"
            tab.Controls.Add(brws)
            Me.TabControl1.TabPages.Add(tab)
            Me.TabControl1.SelectedTab = tab
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ProgressChanged, AddressOf Loading
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentCompleted, AddressOf Done
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.Home)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTabToolStripMenuItem.Click
        TabControl1.Controls.Remove(Me.TabControl1.SelectedTab)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TabControl1.Controls.Remove(Me.TabControl1.SelectedTab)
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' These buttons load the same fixed addresses as the picture shortcuts above.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.facebook.com/")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.youtube.com/?gl=IN&tab=w1")
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://twitter.com/")
    End Sub

    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://plus.google.com/u/0/getstarted?fww=1")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://mail.google.com/mail/#inbox")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.yahoomail.com/")
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Shell("cmd.exe /c start osk")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://login.live.com/login.srf?wa=wsignin1.0&rpsnv=12&ct=1388326940&rver=6.4.6456.0&wp=MBI&wreply=http:%2F%2Fmail.live.com%2Fdefault.aspx&lc=1033&id=64855&mkt=en-us&cbcxt=mai&snsc=1")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.flickr.com/")
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.google.co.in/")
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' The target comes from the RvrLogin setting, so it can change without rebuilding.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.RvrLogin)
    End Sub

    Private Sub Form_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        ' Hovering over the form itself closes the panel and the page-source box that the address
        ' box and view-source items open.
        Panel1.Hide()
        RichTextBox1.Hide()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' Opens the download window non-modally here, while its menu item opens the same window
        ' with ShowDialog.
        downman.Show()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Opens a command prompt window; Shell returns immediately.
        Shell("cmd.exe")
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' The status bar's Zoom items, each zooming the selected tab by the percent it shows.
    ''' </summary>
    Private Sub ZoomPercent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click, ToolStripMenuItem4.Click, ToolStripMenuItem3.Click, ToolStripMenuItem2.Click
        ' Val reads the leading number of the clicked item's text, so "150%" becomes 150 and zooms
        ' to 150 percent, while text with no leading number gives 0. sender.Text and ExecWB are
        ' resolved late-bound at run time, because sender and ActiveXInstance are typed as Object.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, CInt(Val(sender.Text)), Nothing)
    End Sub

    Private Sub ToolStripButton1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.MouseHover

    End Sub

    Private Sub ChangeThemeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form2.Show()
    End Sub

    Private Sub DalvanexDownloaderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("This Feature will be available in the next version", +Me.Text = "Dalvanex Browser 5.0")
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ' As with GoBack, GoForward's result is ignored when there is no later page.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoForward()
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Try
            ' Saved at once, so the bookmark is on disk even if the process later ends without
            ' FormClosed. If the tab has no Url yet, the exception is caught before anything is
            ' added or shown.
            My.Settings.Bookmarks.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString)
            My.Settings.Save()
            MsgBox(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString + " Has Been Bookmarked!", , "Dalvanex Browser 5.0 ")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        TabControl1.Controls.Remove(Me.TabControl1.SelectedTab)
    End Sub

    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        ' The fixed path is checked first, so a missing program gives a message instead of the
        ' FileNotFoundException that Shell raises for a file it cannot find.
        Dim file As New System.IO.FileInfo("C:\Program Files\Skype\Phone\Skype.exe")
        If (file.Exists) Then
            Shell("C:\Program Files\Skype\Phone\Skype.exe")
        Else
            MessageBox.Show("Skype is not installed in your computer.")

        End If
    End Sub

    Private Sub PrintPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPageToolStripMenuItem.Click
        ' Shows the print dialog for the selected tab's page; printing happens only if the user
        ' confirms it there.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPrintDialog()
    End Sub

    Private Sub PackPageIntoFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PackPageIntoFileToolStripMenuItem.Click
        ' The browser's own Save As dialog writes the page to a file the user chooses.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowSaveAsDialog()
    End Sub

    Private Sub DalvanexDesktopWidgetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("This Feature will be available in the next version", +Me.Text = "Dalvanex Browser 5.0")
    End Sub

    Private Sub ZoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageZoomToolStripMenuItem.Click
        MsgBox("This Feature will be available in the next version", , "Dalvanex Browser 5.0")
    End Sub

    Private Sub ToolStripComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click
        ' Each click records the current box text in My.Settings.History, even when it is empty or
        ' already present.
        Panel1.Show()
        My.Settings.History.Add(Me.ToolStripComboBox1.Text)
        ' Only this one exact address loads on a click; any other text waits for Enter or
        ' ToolStripButton6.
        If (Me.ToolStripComboBox1.Text = "https://www.facebook.com/ExamplePage") Then
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.facebook.com/ExamplePage")
        End If
    End Sub
    ''' <summary>
    ''' End stops the process at once without raising FormClosed, so My.Settings is saved here first.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        My.Settings.Save()
        End
    End Sub

    Private Sub ToolStripComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripComboBox1.KeyDown
        ' Ctrl+Enter also has KeyCode Enter, so this branch runs for it too, before the next one.
        If (e.KeyCode = Keys.Enter) Then
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(Me.ToolStripComboBox1.Text)

            ' Goes to the History window's list only, not to My.Settings.History.
            History.ListBox1.Items.Add(Me.ToolStripComboBox1.Text)
        End If

        If (e.KeyData = Keys.Control + Keys.Enter) Then
            If (Not Me.ToolStripComboBox1.Text.StartsWith("http://")) Then
                CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://" + Me.ToolStripComboBox1.Text)
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form2.Show()

    End Sub

    Private Sub ChangeHomePageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim inp = InputBox("Please Enter Home Page URL", "Dalvanex Browser 5.0", My.Settings.Home)
        ' Cancel gives an empty string, which leaves the home page as it was.
        If inp = "" Then Return
        ' Tabs opened from now on read the new value; Save keeps it for later runs.
        My.Settings.Home = inp
        My.Settings.Save()
    End Sub

    Private Sub ViewPageSourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows whatever RichTextBox1 last held; only the other view-source item loads the current
        ' page's text into it first.
        RichTextBox1.Show()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    Private Sub NewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click
        ' Opens a separate instance of this form with its own tabs; both windows share the same
        ' My.Settings values.
        Dim f As New Form
        f.Show()
    End Sub

    Private Sub BookmarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarksToolStripMenuItem.Click
        ' Modal: this window waits until the bookmarks window is closed.
        Bookmarks.ShowDialog()
    End Sub

    Private Sub HistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryToolStripMenuItem.Click
        History.ShowDialog()
    End Sub

    Public Event FileDownload As EventHandler

    Public WithEvents oDoc As HtmlDocument

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' The command acts on the current selection in the selected tab's document.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Document.ExecCommand("Cut", False, Microsoft.VisualBasic.VariantType.Null)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Document.ExecCommand("copy", False, Microsoft.VisualBasic.VariantType.Null)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Document.ExecCommand("paste", False, Microsoft.VisualBasic.VariantType.Null)
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Document.ExecCommand("SelectAll", False, Microsoft.VisualBasic.VariantType.Null)
    End Sub

    Private Sub NewTabToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem1.Click
        Try
            Dim tab As New TabPage
            Dim brws As New WebBrowser

            brws.Dock = DockStyle.Fill
            tab.Text = "tab"
            tab.Controls.Add(brws)
            Me.TabControl1.TabPages.Add(tab)
            Me.TabControl1.SelectedTab = tab
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ProgressChanged, AddressOf Loading
            AddHandler CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentCompleted, AddressOf Done
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(My.Settings.Home)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Loading(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        Try
            ' Maximum is set before Value, so the new value is checked against the new range. A
            ' value outside 0 to Maximum makes the setter throw, and the Catch leaves the bar as
            ' it was.
            Me.ToolStripProgressBar1.Maximum = e.MaximumProgress
            ' Progress from any tab, not just the selected one, moves the shared bar.
            Me.ToolStripProgressBar1.Value = e.CurrentProgress
            Me.ToolStripStatusLabel1.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).StatusText
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseTabToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTabToolStripMenuItem1.Click
        TabControl1.Controls.Remove(Me.TabControl1.SelectedTab)
    End Sub

    Private Sub ChangeThemeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeThemeToolStripMenuItem1.Click
        Form2.Show()
    End Sub

    Private Sub InternetSettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetSettingsToolStripMenuItem1.Click
        ' Opens the system Internet Options panel, whose settings the WebBrowser control shares.
        Shell("rundll32.exe shell32.dll,Control_RunDLL inetcpl.cpl,,0", AppWinStyle.NormalFocus)
    End Sub

    Private Sub DalvanexDownloaderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DalvanexDownloaderToolStripMenuItem1.Click
        ' Modal here, unlike ToolStripButton8, which opens the same window with Show.
        downman.ShowDialog()
    End Sub

    Private Sub PageInfoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageInfoToolStripMenuItem1.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPropertiesDialog()
    End Sub

    Private Sub ViewPageSourceToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewPageSourceToolStripMenuItem1.Click
        ' Copies the selected page's HTML text into the box before showing it.
        RichTextBox1.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentText
        RichTextBox1.Show()
    End Sub

    Private Sub ChangeHomePageToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeHomePageToolStripMenuItem1.Click
        Dim inp = InputBox("Please Enter Home Page URL", "Dalvanex Browser 5.0", My.Settings.Home)
        ' Cancel gives an empty string, which leaves the home page as it was.
        If inp = "" Then Return
        My.Settings.Home = inp
        My.Settings.Save()
    End Sub

    Private Sub Navigate(ByVal address As String)
        If String.IsNullOrEmpty(address) Then
            Return
        End If

        If address.Equals("about:blank") Then
            Return
        End If

        ' And evaluates both StartsWith calls, which is harmless here because address is known to
        ' be non-empty by this point.
        If Not address.StartsWith("http://") And Not address.StartsWith("https://") Then
            address = "http://" & address
        End If

        Try
            ' Only UriFormatException is caught: text that still does not parse as a URI after the
            ' prefix is dropped silently, while other exceptions reach the caller.
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(New Uri(address))
        Catch ex As UriFormatException
        End Try
    End Sub

    Private Sub TakeScreenshotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TakeScreenshotToolStripMenuItem.Click

        Dim page = CType(TabControl1.SelectedTab.Controls(0), WebBrowser)
        ' CopyFromScreen copies the screen pixels at the browser's position, so any window
        ' covering it appears in the image too. Using disposes the bitmap and graphics once the
        ' file is written.
        Using bmp As New Bitmap(page.ClientSize.Width, page.ClientSize.Height), g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(page.PointToScreen(New Point(0, 0)), New Point(0, 0), page.ClientSize)
            ' The path is fixed, so each screenshot replaces the previous one.
            bmp.Save("c:\screenshot.jpg")
        End Using
        System.Windows.Forms.MessageBox.Show("Screen Shot Saved! in C:/", "Save the current screen")

    End Sub

    Private Sub ToolStripDropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click


    End Sub

    Private Sub OpenAPdfFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenAPdfFileToolStripMenuItem.Click

        Dim ofd As New OpenFileDialog()
        ' Cleared first so that an empty name after the dialog means the user cancelled; the
        ' DialogResult itself is not checked.
        ofd.FileName = ""
        ofd.Filter = "PDF Files(*.pdf)|*.pdf|All Files(*.*)|*.*"
        ofd.ShowDialog()
        If ofd.FileName <> "" Then
            ' A local file path is loaded into the selected browser like any other address.
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(ofd.FileName)
        End If

    End Sub
    Private Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndIntertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Boolean
    Private Declare Function GetSystemMetrics Lib "user32.dll" (ByVal Which As Integer) As Integer
    Private Sub Form_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If (e.KeyCode = Keys.F6) Then
            ' F6 moves the keyboard focus to the address box.
            ToolStripComboBox1.Focus()
        End If


    End Sub

    ''' <summary>
    ''' The only record of full-screen state. FullScreenToolStripMenuItem_Click and
    ''' ToolStripStatusLabel3_Click each update it together with the label and the menu check mark.
    ''' </summary>
    Public full As Boolean = False

    Private Sub FullScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click
        If (full = True) Then
            NormalMode()
            full = False
            ToolStripStatusLabel3.Visible = False
            FullScreenToolStripMenuItem.Checked = False
        Else
            FullScreen()
            full = True
            ' The label is the way back out while the title bar is hidden, since full-screen mode
            ' removes the border.
            ToolStripStatusLabel3.Visible = True
            FullScreenToolStripMenuItem.Checked = True

        End If
    End Sub

    Public Sub NormalMode()
        ' Undoes each of FullScreen's three settings.
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.TopMost = False
    End Sub

    Private Sub FullScreen()
        Me.WindowState = FormWindowState.Maximized
        ' With no border and TopMost set, the maximized window shows no title bar and stays above
        ' other windows.
        Me.FormBorderStyle = FormBorderStyle.None
        Me.TopMost = True
    End Sub


    Private Sub LargerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick

    End Sub

    Private Sub ToolStripStatusLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel3.Click
        ' Same steps as the leaving branch of FullScreenToolStripMenuItem_Click, kept in step so
        ' the flag, label and check mark agree.
        NormalMode()
        full = False
        ToolStripStatusLabel3.Visible = False
        FullScreenToolStripMenuItem.Checked = False
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Loads the box text unchanged, with no history entry, unlike Enter, which also adds the
        ' text to the History list.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(Me.ToolStripComboBox1.Text)
    End Sub

End Class
