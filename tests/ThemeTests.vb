''' <summary>
''' Tests the about box and the theme windows by clicking their buttons on the program's default
''' form instances. When a button opens a modal dialog, Ui.OnNextWindow or Ui.Choose is armed first,
''' because the click does not return until a timer answers the dialog. The results are read from
''' the main window's and the theme window's BackColor and BackgroundImage.
''' </summary>
Public Class ThemeTests

    ''' <summary>
    ''' My.Forms returns the same default instance on each access, so these are the windows the
    ''' program itself updates.
    ''' </summary>
    Private Shared Function Forms() As Global.WindowsApplication2.My.MyProject.MyForms
        Return Global.WindowsApplication2.My.MyProject.Forms
    End Function

    <Fact>
    Public Sub AboutBoxShowsTheProgramsFactsAndOkClosesIt()
        Dim main = Ui.MainWindow()
        main.Button17.PerformClick()
        ' Single also asserts that exactly one about box is open.
        Dim about = Application.OpenForms.OfType(Of AboutBox1).Single()
        Assert.Equal("Dalvanex Browser 5.0", about.LabelProductName.Text)
        Assert.Equal("Version 5.0.0.0", about.LabelVersion.Text)
        Assert.Equal("Dalvanex Group of Companies", about.LabelCompanyName.Text)
        Assert.Equal("Dalvanex Group of Companies", about.LabelCopyright.Text)
        Assert.Contains("tabbed web browser", about.TextBoxDescription.Text)
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub SelectYourColorColoursTheMainWindow()
        Dim main = Ui.MainWindow()
        Dim theme = Forms().Form2
        theme.Show()
        theme.ColorDialog1.Color = Color.Red
        ' The answer is armed before the click, because the colour dialog holds the thread until
        ' the timer answers it.
        Ui.OnNextWindow(Sub(dialog) Ui.Click(dialog, "OK"))
        theme.Button16.PerformClick()
        ' Comparing ARGB values ignores the name a Color carries, which makes Equals differ for
        ' equal colours.
        Assert.Equal(Color.Red.ToArgb(), main.BackColor.ToArgb())
        ' Cancel leaves the colour as it was.
        theme.ColorDialog1.Color = Color.Blue
        Ui.OnNextWindow(Sub(dialog) Ui.Click(dialog, "Cancel"))
        theme.Button16.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), main.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub ThemeChangerOpensOnItsDefaultPictureAndABuiltInPictureSetsThePickerMainAndThemeBackgrounds()
        Dim main = Ui.MainWindow()
        Dim theme = Forms().Form2
        theme.Show()
        Dim start = {main.BackgroundImage, theme.BackgroundImage}
        ' Both windows start with a background image, so the later Intersect can show that both
        ' were replaced.
        Assert.DoesNotContain(Nothing, start)
        theme.Button15.PerformClick()
        Forms().Dialog1.Button1.PerformClick()
        Dim picker = Application.OpenForms.OfType(Of Form3).Single()
        Assert.False(Forms().Dialog1.Visible)
        ' PictureBox has no PerformClick, so the protected OnClick is invoked by reflection using
        ' the Ui.Hidden flags.
        GetType(Control).GetMethod("OnClick", Ui.Hidden).Invoke(picker.PictureBox9, {EventArgs.Empty})
        Assert.NotNull(picker.BackgroundImage)
        Assert.NotNull(main.BackgroundImage)
        Assert.NotNull(theme.BackgroundImage)
        ' An empty intersection means neither new image is one of the starting image objects.
        Assert.Empty(start.Intersect({main.BackgroundImage, theme.BackgroundImage}))
    End Sub

    <Fact>
    Public Sub PictureFileSetsMainAndThemeBackgroundsAndDefaultResetsThem()
        Dim main = Ui.MainWindow()
        Dim theme = Forms().Form2
        theme.Show()
        Dim picture = IO.Path.Combine(IO.Path.GetTempPath(), "background-" & Guid.NewGuid().ToString() & ".png")
        ' The odd 7 by 5 size shows that the loaded image came from this file.
        Using bitmap As New Bitmap(7, 5)
            bitmap.Save(picture, Imaging.ImageFormat.Png)
        End Using
        theme.Button15.PerformClick()
        ' Choose is armed before Button2 because the file dialog it opens is modal.
        Ui.Choose(picture, "Open")
        Forms().Dialog1.Button2.PerformClick()
        Assert.Equal(New Size(7, 5), main.BackgroundImage.Size)
        Assert.Equal(New Size(7, 5), theme.BackgroundImage.Size)
        ' Red is set first so the reset visibly changes the colour to white.
        main.BackColor = Color.Red
        theme.Button14.PerformClick()
        Assert.Null(main.BackgroundImage)
        Assert.Null(theme.BackgroundImage)
        Assert.Equal(Color.White, main.BackColor)
        Assert.Equal(Color.White, theme.BackColor)
    End Sub
End Class
