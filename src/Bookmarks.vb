''' <summary>
''' Lists the saved bookmarks in a window and opens the one double-clicked in the selected tab of
''' the Form window, then closes.
''' </summary>
Public Class Bookmarks

    ''' <summary>
    ''' The list is built anew from My.Settings.Bookmarks each time the window opens.
    ''' </summary>
    Private Sub Bookmarks_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Clearing first keeps each bookmark listed once when the window is shown again.
            ListBox1.Items.Clear()
            For Each page As String In My.Settings.Bookmarks
                ListBox1.Items.Add(page)
            Next
        End If
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.SelectedItem IsNot Nothing Then
            ' The selected tab's first control must be a WebBrowser, or the cast throws.
            CType(Form.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(ListBox1.SelectedItem.ToString)
            Me.Close()
        End If
    End Sub
End Class
