''' <summary>
''' Checks that a freshly reset main window opens with one tab holding a WebBrowser, and checks its
''' title.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithOneTabHoldingItsBrowser()
        Dim main = Ui.MainWindow()
        Assert.Equal(1, main.TabControl1.TabPages.Count)
        Assert.IsType(Of WebBrowser)(main.TabControl1.TabPages(0).Controls(0))
        Assert.Equal("Dalvanex Browser 5.0", main.Text)
    End Sub
End Class
