' Lists browser add-ons in a checkable list and stores each item's checked state as its blocked
' setting. On load the list is filled and a count label is set. Save writes each check state
' through DisableActiveX, then updates that row's status text, Tag and colour. ShowCounts reads
' the Tag, not the check box, so counts change only after a save.
Imports DevComponents.DotNetBar
Imports IEManager.Resources
Imports W7MPCL.ShowHelpTip
Imports PCL.clsListViewItemSorter
Public Class frmPluginBlocker
    ''' <summary>
    ''' Used only on load to fill PluginList.
    ''' </summary>
    Dim addons As Module_AddonsImmunity.AddonsImmunity = New Module_AddonsImmunity.AddonsImmunity

    Private Sub frmPluginBlocker_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Column widths are set before the list is filled, and counts come after it, so the first
        ' label reflects the loaded items' Tags.
        W7MPCL.DPI.SetListViewColumnWidth(Me.PluginList)
        addons.GetAddons(Me.PluginList)
        ShowCounts(CategoryTabs.SelectedTab)
        HelpBalloon.SetBalloonCaption(HelpPicture, "Tips:")
        HelpBalloon.SetBalloonText(HelpPicture, "Double-click on any profile in the list above to edit the values for that profile.")
        AddHandler HelpBalloon.BalloonDisplaying, AddressOf BalloonTip_BalloonDisplaying
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This only ticks boxes; nothing is stored until Save is clicked.
    ''' </summary>
    Private Sub btnXSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllButton.Click
        If Me.CategoryTabs.SelectedTab Is PluginsTab Then
            For Each IT As ListViewItem In Me.PluginList.Items
                IT.Checked = True
            Next
        End If
    End Sub

    Private Sub btnXDeselect_Click(sender As Object, e As System.EventArgs) Handles DeselectAllButton.Click
        If Me.CategoryTabs.SelectedTab Is PluginsTab Then
            For Each IT As ListViewItem In Me.PluginList.Items
                IT.Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' On the plugins tab, an empty list skips the loop but still refreshes the counts. "Done
    ''' Processing." is shown in every case, even on another tab or after per-item errors.
    ''' </summary>
    Private Sub btnXSaveImmunity_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        If Me.CategoryTabs.SelectedTab Is PluginsTab Then
            If Me.PluginList.Items.Count = 0 Then
            Else
                For Each iitm As ListViewItem In Me.PluginList.Items
                    Try
                        ' SubItems(1) is the CLSID column, so the blocked state is stored per
                        ' CLSID. If this throws, the error is shown and that item keeps its old
                        ' status text and Tag.
                        DisableActiveX(iitm.SubItems(1).Text) = iitm.Checked
                        If iitm.Checked Then
                            iitm.SubItems(2).Text = "Blocked"
                            ' ShowCounts compares Tag with "Blocked", so this string must match
                            ' exactly.
                            iitm.Tag = "Blocked"
                            iitm.ForeColor = Color.Green
                        Else
                            iitm.SubItems(2).Text = "UnBlocked"
                            iitm.Tag = "UnBlocked"
                            iitm.ForeColor = Color.Black
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
            End If
            ' Example: with 10 items, 3 of them checked and no errors, the label reads "A total of
            ' 10 items were found, of which 3 are set to be blocked from running."
            ShowCounts(Me.CategoryTabs.SelectedTab)
        End If
        MessageBox.Show("Done Processing.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    Private Sub TabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles CategoryTabs.SelectedTabChanged
        ' For any tab other than the plugins tab, the label keeps its previous text.
        ShowCounts(e.NewTab)
    End Sub

    Private Sub ShowCounts(ByVal TabSelected As TabItem)
        Dim numBlocked As Integer
        ' Any exception is swallowed, leaving the label unchanged; items whose Tag is not
        ' "Blocked", including Nothing, are not counted.
        Try
            If TabSelected Is PluginsTab Then
                For Each IT As ListViewItem In Me.PluginList.Items
                    If IT.Tag = "Blocked" Then
                        numBlocked += 1
                    End If
                Next
                Me.CountsLabel.Text = "A total of " & Me.PluginList.Items.Count & " items were found, of which " & numBlocked & " are set to be blocked from running."
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub livAddonsImmunityFN_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles PluginList.ColumnClick
        ' Sorting is handed to sortListView with the clicked column's event data.
        sortListView(Me.PluginList, e)
    End Sub
End Class
