' Splash form that, on load, replaces its title label's text with a fixed application name and
' version.
Partial Public NotInheritable Class SplashScreen1
    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ApplicationTitle.Text = "Dalvanex Browser 5.0"
    End Sub

    Private Sub ApplicationTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplicationTitle.Click

    End Sub

End Class
