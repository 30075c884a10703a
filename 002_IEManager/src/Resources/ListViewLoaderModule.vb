' Fills a ListView with one item per row of an XML setup table, coloured and checked by a test on
' each row's second column.
Namespace Resources
Module ListViewLoaderModule
Public Class XmlListViewLoader
    Public Sub FillListView(ByVal targetListView As ListView)
        Dim table As DataTable = Nothing
        Dim item As ListViewItem
        Dim row As DataRow
        Try
            ' Only a list named "SetUpDMZones" is filled; any other name leaves the list
            ' untouched.
            Select Case targetListView.Name
                Case "SetUpDMZones"
                    table = PCL.MyClsAccessXML.XMLRead2(Application.StartupPath & "\SetupFiles\FileCreationSetting.xml", "SetUpDMZones")
                    For Each row In table.Rows
                        item = New ListViewItem
                        item.Text = row(0).ToString
                        item.SubItems.Add(row(1).ToString)
                        ' A True result shows the item checked and green, otherwise unchecked and
                        ' red.
                        If DisableActiveX(row(1).ToString) Then
                            item.SubItems.Add("Connected")
                            item.Checked = True
                            item.ForeColor = System.Drawing.Color.Green
                        Else
                            item.SubItems.Add("DisConnected")
                            item.Checked = False
                            item.ForeColor = System.Drawing.Color.Red
                        End If

                        targetListView.Items.Add(item)
                    Next
            End Select
        Catch ex As Exception
            ' Any error, such as a missing file or a row with fewer than two columns, only shows
            ' its message; items added before it remain.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
End Module
End Namespace
