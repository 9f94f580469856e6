''' <summary>
''' Lets the user pick a shared background: each of the twelve picture-box click handlers assigns
''' one embedded image resource as the background of this form and of the Form and Form2 default
''' instances. The forms share no fields here; the only shared state is the BackgroundImage property
''' of the three forms, so whichever box was clicked last decides the background of all three. Click
''' order does not matter beyond that.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Every handler below follows the same three-step pattern, so adding a new choice means one
    ''' handler that writes the same resource to all three forms.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        Me.BackgroundImage = My.Resources.pic_9876_1920x1200
        ' Form and Form2 are the project's default form instances; naming them creates the
        ' instance if none exists yet, so the image is set even before that form is first shown.
        Form.BackgroundImage = My.Resources.pic_9876_1920x1200
        Form2.BackgroundImage = My.Resources.pic_9876_1920x1200
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Me.BackgroundImage = My.Resources.download__11_
        Form.BackgroundImage = My.Resources.download__11_
        Form2.BackgroundImage = My.Resources.download__11_
    End Sub

    ''' <summary>
    ''' Assigning a small image does not resize it; how it fills the form depends on each form's
    ''' BackgroundImageLayout, set outside this code.
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        Me.BackgroundImage = My.Resources.pic_9831_152x112
        Form.BackgroundImage = My.Resources.pic_9831_152x112
        Form2.BackgroundImage = My.Resources.pic_9831_152x112
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Me.BackgroundImage = My.Resources.download__8_1
        Form.BackgroundImage = My.Resources.download__8_1
        Form2.BackgroundImage = My.Resources.download__8_1
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        Me.BackgroundImage = My.Resources.pic_9905_152x112
        Form.BackgroundImage = My.Resources.pic_9905_152x112
        Form2.BackgroundImage = My.Resources.pic_9905_152x112
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.BackgroundImage = My.Resources.pic_9974_152x112
        Form.BackgroundImage = My.Resources.pic_9974_152x112
        Form2.BackgroundImage = My.Resources.pic_9974_152x112
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Only the background is changed; other settings on the three forms are left as they are.
        Me.BackgroundImage = My.Resources.pic_9888_152x112
        Form.BackgroundImage = My.Resources.pic_9888_152x112
        Form2.BackgroundImage = My.Resources.pic_9888_152x112

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.BackgroundImage = My.Resources.Nature_10_1024x640
        Form.BackgroundImage = My.Resources.Nature_10_1024x640
        Form2.BackgroundImage = My.Resources.Nature_10_1024x640
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Me.BackgroundImage = My.Resources.pic_10085_152x112
        Form.BackgroundImage = My.Resources.pic_10085_152x112
        Form2.BackgroundImage = My.Resources.pic_10085_152x112
    End Sub

    ''' <summary>
    ''' The resource name is used as it stands; it must match an image in the project's resources or
    ''' the line will not compile.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.BackgroundImage = My.Resources._25_03_without_darkness1
        Form.BackgroundImage = My.Resources._25_03_without_darkness1
        Form2.BackgroundImage = My.Resources._25_03_without_darkness1
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        Me.BackgroundImage = My.Resources.images__1_
        Form.BackgroundImage = My.Resources.images__1_
        Form2.BackgroundImage = My.Resources.images__1_
    End Sub

    ''' <summary>
    ''' As with the other boxes, clicking another box later replaces this choice on all three forms.
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        Me.BackgroundImage = My.Resources.download__7_1
        Form.BackgroundImage = My.Resources.download__7_1
        Form2.BackgroundImage = My.Resources.download__7_1
    End Sub
End Class
