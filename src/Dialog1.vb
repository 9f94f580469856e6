''' <summary>
''' The step between Theme Changer and the two sources of a background: Form3's built-in pictures
''' or a picture file through Form2's OpenFileDialog1, whose FileOk handler applies it.
''' </summary>
Public Class Dialog1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form3.Show()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Form2.OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
