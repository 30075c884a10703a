''' <summary>
''' The add-on page: the seven lists that Module_Addons fills, the details of the selected add-on,
''' and the buttons that enable, disable and delete it.
''' </summary>
Public Class frmPlugin

    Private Sub frmPlugin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each list As ListView In AddonLists()
            GetItems(list)
        Next
        ShowDetails()
    End Sub

    Private Function AddonLists() As ListView()
        Return New ListView() {livActiveX, livBHOs, livToolbars, livBands, livButtons, livMenus, livContextMenu}
    End Function

    ''' <summary>
    ''' The list on the selected tab.
    ''' </summary>
    Private Function CurrentList() As ListView
        Return AddonLists()(AddonTabs.SelectedTabIndex)
    End Function

    Private Sub ShowDetails() Handles AddonTabs.SelectedTabChanged, livActiveX.SelectedIndexChanged, livBHOs.SelectedIndexChanged, livToolbars.SelectedIndexChanged,
                                      livBands.SelectedIndexChanged, livButtons.SelectedIndexChanged, livMenus.SelectedIndexChanged, livContextMenu.SelectedIndexChanged
        GetDetails(CurrentList(), livDetails)
    End Sub

    Private Sub btnDisableEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableEnable.Click
        Dim list As ListView = CurrentList()
        If list.SelectedItems.Count = 0 Then Exit Sub
        Try
            SetDisableOrEnable(list)
            ' SetDisableOrEnable renames the key (the value, for toolbars) between CLSID and "-" & CLSID
            ' but leaves the stored-key column, which the delete button hands on.
            If list IsNot livActiveX AndAlso list IsNot livContextMenu Then
                Dim row As ListViewItem = list.SelectedItems(0)
                row.SubItems(4).Text = If(row.SubItems(4).Text.StartsWith("-"), row.Text, "-" & row.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ShowDetails()
    End Sub

    ''' <summary>
    ''' Opens frmDeleting for the selected row and reloads the list when it deleted something.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim list As ListView = CurrentList()
        If list.SelectedItems.Count = 0 Then Exit Sub
        Dim row As ListViewItem = list.SelectedItems(0)
        Dim dialog As frmDeleting
        If list Is livContextMenu Then
            ' Columns: name, state, registry path, script. The entry is the key named after it.
            dialog = New frmDeleting(list, row.SubItems(2).Text, row.Text, row.Text, "")
        Else
            ' Columns: CLSID, name, state, registry path, stored key, file, file exists.
            dialog = New frmDeleting(list, row.SubItems(3).Text, row.SubItems(4).Text, row.Text, row.SubItems(5).Text)
        End If
        frmDeleting.objFrmAddons = Me
        dialog.ShowDialog(Me)
        dialog.Dispose()
        If GlobalClass.IsActiveCrurrKey Then
            GlobalClass.IsActiveCrurrKey = False
            list.Items.Clear()
            GetItems(list)
            ShowDetails()
        End If
    End Sub

End Class
