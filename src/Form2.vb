' Sets backgrounds on this form and Form: a chosen color for Form, a reset of both to plain white,
' one image file shown on both, or a bundled image at load.
Imports System.ComponentModel

Public Class Form2

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ColorDialog1.FullOpen = True
        ' Form's color changes only when the dialog returns OK; cancelling leaves it as it was.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then Form.BackColor = ColorDialog1.Color
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dialog1.Show()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Me.BackColor = Color.White
        Form.BackColor = Color.White
        Form.BackgroundImage = Nothing
        Me.BackgroundImage = Nothing
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Each FromFile call creates its own Image, so the two forms do not share one image
        ' object.
        Form.BackgroundImage = Image.FromFile(Me.OpenFileDialog1.FileName)
        Me.BackgroundImage = Image.FromFile(Me.OpenFileDialog1.FileName)
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With no file name set, both forms get the bundled image; otherwise both start with no
        ' image.
        If OpenFileDialog1.FileName = Nothing Then
            Me.BackgroundImage = My.Resources.Resources._25_03_without_darkness1
            Form.BackgroundImage = My.Resources.Resources._25_03_without_darkness1
        Else
            Me.BackgroundImage = Nothing
            Form.BackgroundImage = Nothing
        End If
    End Sub
End Class
