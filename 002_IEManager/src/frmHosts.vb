''' <summary>
''' The hosts page: lists the hosts file's entries and adds, edits and saves them.
''' </summary>
Public Class frmHosts

    Friend Hosts As New MyClsEditHosts

    ''' <summary>
    ''' The page registers itself on frmEditHosts before either the add or the edit dialog can be
    ''' opened from it.
    ''' </summary>
    Private Sub frmHosts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmEditHosts.objFrmHosts = Me
        Try
            ' A read failure does not stop the page from loading; its message goes to the status
            ' label instead.
            Hosts.ReadHostsFile(livHosts)
        Catch ex As Exception
            lblStatus.Text = ex.Message
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Add opens the dialog with empty fields and True, while edit passes the selected row's
        ' first two columns and False.
        Using dialog As New frmEditHosts("", "", True)
            dialog.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If livHosts.SelectedItems.Count = 0 Then Exit Sub
        Using dialog As New frmEditHosts(livHosts.SelectedItems(0).Text, livHosts.SelectedItems(0).SubItems(1).Text, False)
            dialog.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The file is written from the list's current rows.
            Hosts.WriteDatFile(livHosts)
            lblStatus.Text = "The hosts file has been saved."
        Catch ex As Exception
            lblStatus.Text = ex.Message
        End Try
    End Sub

End Class
