Public Class History

    ''' <summary>
    ''' Form adds typed addresses to ListBox1 itself; each opening adds the visited pages saved in
    ''' My.Settings.History that the list does not hold yet, so no entry is listed twice.
    ''' </summary>
    Private Sub History_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            For Each page As String In My.Settings.History
                If Not ListBox1.Items.Contains(page) Then
                    ListBox1.Items.Add(page)
                End If
            Next
        End If
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.SelectedItem IsNot Nothing Then
            CType(Form.TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(ListBox1.SelectedItem.ToString)
            Me.Close()
        End If
    End Sub
End Class
