' Lists folders from the Program Files directory that the scan reports and lets the user check
' them and send them to the Recycle Bin. btnFind_Click fills the list, and btnDelete_Click removes
' each recycled row. The check-box handlers then pass item and checked counts to UpdateButtons,
' which keeps Select All, Deselect All and Delete in step with the list. After any bulk change the
' code calls the selection handler directly, so Open Folder reflects whether a row is still
' selected.
Imports PCL.FileOperate
Imports PCL

Public Class frmFindInvalidFolder
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Cursor = Cursors.WaitCursor
        livInvalidProgramFilesDir.Items.Clear()
        Dim rootDir As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        ' The scan gets the list view and the status label, so results and status text appear on
        ' this form.
        ScanInvalidProgramFile(rootDir, livInvalidProgramFilesDir, ToolStripStatusLabel1)
        Cursor = Cursors.Default
        ' Clearing and refilling the list drops any selection, so the Open Folder state is
        ' refreshed by hand here.
        livInvalidProgramFilesDir_SelectedIndexChanged(Nothing, Nothing)
        UpdateButtons(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub btnOpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFolder.Click
        Try
            ' Only the first selected row is opened; with no selection the index throws and the
            ' Catch ignores it.
            Process.Start("explorer", "/e, " & livInvalidProgramFilesDir.SelectedItems(0).Text)
        Catch ex As Exception
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        For Each item As ListViewItem In livInvalidProgramFilesDir.Items
            item.Checked = True
        Next
        UpdateButtons(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub btnDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselectAll.Click
        For Each item As ListViewItem In livInvalidProgramFilesDir.Items
            item.Checked = False
        Next
        UpdateButtons(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim i As Integer
        Dim pgr As New ProgressDialog
        ' The checked rows are copied to a list first, because the loop removes rows and would
        ' change CheckedItems while it is being enumerated.
        Dim checkedItems = livInvalidProgramFilesDir.CheckedItems.Cast(Of ListViewItem).ToList()
        If MessageBox.Show("Are you sure want to delete selected entries to Recycle Bin?", "Confirm Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return
        pgr.ProgressAnimation = ProgressDialog.StandardProgressAnimations.Recycle
        pgr.Show(0, "Delete Files", My.Application.Info.ProductName & " Removing to RecycleBin")
        Application.DoEvents()
        For Each item As ListViewItem In checkedItems
            ' When UpdateProgress returns True, the loop stops early; folders already recycled
            ' stay removed and the remaining checked rows keep their checks.
            If pgr.UpdateProgress(i, checkedItems.Count, "Removing " & item.Text) Then
                pgr.Dispose() : Enabled = True : Return
            End If
            Try
                ' A folder that could not be recycled keeps its row.
                ShellDelToRecycled(item.Text, False)
                item.Remove()
            Catch : End Try
            ' The counter advances for failed folders too, so progress reaches the total count
            ' whether or not each delete worked.
            i += 1
            Application.DoEvents()
        Next
        pgr.Dispose()
        Application.DoEvents()
        Me.Activate()
        ' Rows that failed stay checked, so this message appears only when every checked folder
        ' was removed.
        If livInvalidProgramFilesDir.CheckedItems.Count = 0 Then ToolStripStatusLabel1.Text = "Selectd Folders have been removed!"
        livInvalidProgramFilesDir_SelectedIndexChanged(Nothing, Nothing)
        UpdateButtons(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub livScanReg_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livInvalidProgramFilesDir.ColumnClick
        clsListViewItemSorter.sortListView(livInvalidProgramFilesDir, e)
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub livInvalidProgramFilesDir_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livInvalidProgramFilesDir.ItemCheck
        ' ItemCheck fires before the new state is applied, so CheckedItems.Count still holds the
        ' old number and is adjusted by one. For example, with 5 rows and 4 checked, checking the
        ' fifth gives 4 + 1 = 5, so Select All is disabled and Deselect All is enabled.
        If e.CurrentValue = CheckState.Checked Then
            UpdateButtons(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count - 1)
        Else
            UpdateButtons(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count + 1)
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub livInvalidProgramFilesDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livInvalidProgramFilesDir.SelectedIndexChanged
        If livInvalidProgramFilesDir.SelectedItems.Count > 0 Then
            Me.btnOpenFolder.Enabled = True
        Else
            Me.btnOpenFolder.Enabled = False
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub UpdateButtons(ByVal itemCounts As Integer, ByVal checkedItemCounts As Integer)
        'No item counter actions
        If itemCounts = 0 Then
            ' An empty list leaves nothing to select or delete.
            btnSelectAll.Enabled = False : btnDeselectAll.Enabled = False : btnDelete.Enabled = False
            Exit Sub
        End If
        'All unchecked
        If checkedItemCounts = 0 Then
            btnSelectAll.Enabled = True : btnDeselectAll.Enabled = False : btnDelete.Enabled = False
            Exit Sub
        End If
        'All checked
        If itemCounts = checkedItemCounts Then
            ' Once everything is checked, Select All has nothing left to do, but Delete and
            ' Deselect All stay available.
            btnSelectAll.Enabled = False : btnDeselectAll.Enabled = True : btnDelete.Enabled = True
            Exit Sub
        End If
        'Checked and unchecked 
        If 0 < checkedItemCounts < itemCounts Then
            btnSelectAll.Enabled = True : btnDeselectAll.Enabled = True : btnDelete.Enabled = True
            Exit Sub
        End If
    End Sub
End Class
