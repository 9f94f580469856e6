''' <summary>
''' Fills an about window from the application's assembly information when it loads, and closes it
''' when OK is clicked; it keeps no state of its own.
''' </summary>
Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Every fact comes from the assembly's attributes, set in the build, through
    ''' My.Application.Info.
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the caption and the version label add words around an attribute value; a Title of
        ' Notes gives the caption "About Notes".
        Me.Text = String.Format("About {0}", My.Application.Info.Title)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
