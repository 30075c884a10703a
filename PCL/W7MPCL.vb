Namespace W7MPCL

    Public NotInheritable Class DPI

        ''' <summary>
        ''' Scales the column widths of a list, set at 96 DPI, to the screen's DPI.
        ''' </summary>
        Public Shared Sub SetListViewColumnWidth(ByVal listView As ListView)
            Using g As Graphics = listView.CreateGraphics()
                Dim factor As Single = g.DpiX / 96.0F
                If factor = 1.0F Then Return
                For Each column As ColumnHeader In listView.Columns
                    column.Width = CInt(column.Width * factor)
                Next
            End Using
        End Sub

    End Class

    Public NotInheritable Class ShowHelpTip

        ''' <summary>
        ''' Handler for a help balloon: keeps it open long enough to be read.
        ''' </summary>
        Public Shared Sub BalloonTip_BalloonDisplaying(ByVal sender As Object, ByVal e As EventArgs)
            CType(sender, DevComponents.DotNetBar.BalloonTip).AutoCloseTimeOut = 15
        End Sub

    End Class

    Public NotInheritable Class SetCheckbox

        ''' <summary>
        ''' Sets every check box inside container, at any depth, to checkedState.
        ''' </summary>
        Public Shared Sub UncheckAllCheckbox(ByVal container As Control, ByVal checkedState As Boolean)
            For Each child As Control In container.Controls
                If TypeOf child Is CheckBox Then CType(child, CheckBox).Checked = checkedState
                UncheckAllCheckbox(child, checkedState)
            Next
        End Sub

    End Class

    Public Module ListViewItemMove

        ''' <summary>
        ''' Moves the selected item one place down (down = True) or up, keeps it selected, and
        ''' updates the two move buttons.
        ''' </summary>
        Public Sub DownUpItem(ByVal listView As ListView, ByVal down As Boolean, ByVal downButton As Button, ByVal upButton As Button)
            If listView.SelectedItems.Count = 0 Then Return
            Dim item As ListViewItem = listView.SelectedItems(0)
            Dim index As Integer = item.Index + If(down, 1, -1)
            If index < 0 OrElse index >= listView.Items.Count Then Return
            listView.Items.Remove(item)
            listView.Items.Insert(index, item)
            item.Selected = True
            item.Focused = True
            item.EnsureVisible()
            downButton.Enabled = index < listView.Items.Count - 1
            upButton.Enabled = index > 0
        End Sub

        ''' <summary>
        ''' Enables the move buttons where the selected item can move, and the delete and edit
        ''' buttons when an item is selected.
        ''' </summary>
        Public Sub ItemDownUpButtonStatus(ByVal listView As ListView, ByVal downButton As Button, ByVal upButton As Button, ByVal deleteButton As Button, ByVal editButton As Button)
            Dim selected As Boolean = listView.SelectedItems.Count > 0
            Dim index As Integer = If(selected, listView.SelectedItems(0).Index, -1)
            downButton.Enabled = selected AndAlso index < listView.Items.Count - 1
            upButton.Enabled = selected AndAlso index > 0
            deleteButton.Enabled = selected
            editButton.Enabled = selected
        End Sub

    End Module

End Namespace
