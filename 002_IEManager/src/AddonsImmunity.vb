' Lists add-ons from Addons.xml in the application folder in a ListView, choosing the XML section
' by the ListView's control name. Each row's first column becomes the item text and its second
' column goes to DisableActiveX. That call's Boolean result sets the status text, check mark and
' colour of the item, and on True its Tag. Rows are appended to whatever items the ListView
' already holds.
Imports Microsoft.Win32
Module Module_AddonsImmunity
    Public Class AddonsImmunity

        ''' <summary>
        ''' 读取免疫插件列表：ListViewName.Name用于判断读取哪个区域
        ''' </summary>
        Public Sub GetAddons(ByVal ListViewName As System.Windows.Forms.ListView)
            Dim DtAddons As DataTable = Nothing
            ' An error is shown, and any rows added before it stay in the list.
            Try
                ' Only these two control names are handled; for any other name no XML section is
                ' read and no rows are added.
                Select Case ListViewName.Name
                    Case "livAddonsImmunityCN"
                        DtAddons = PCL.MyClsAccessXML.XMLRead2(Application.StartupPath & "\Addons.xml", "ChineseNormal")
                        For Each r As DataRow In DtAddons.Rows
                            Dim ListItem As ListViewItem = New ListViewItem()
                            ListItem.Text = r(0).ToString
                            ListItem.SubItems.Add(r(1).ToString)
                            ' The second XML column is both shown as a subitem and used as the
                            ' DisableActiveX argument, so it decides the row's state.
                            If DisableActiveX(r(1).ToString) = True Then
                                ListItem.SubItems.Add("已免疫")
                                ListItem.Checked = True
                                ListItem.ForeColor = Color.Green
                                ' Tag is set only on this branch, so unmarked rows keep a Tag of
                                ' Nothing.
                                ListItem.Tag = "Blocked"
                            Else
                                ListItem.SubItems.Add("未免疫")
                                ListItem.Checked = False
                                ListItem.ForeColor = Color.Red
                            End If
                            ListViewName.Items.Add(ListItem)
                        Next
                    ' Same per-row logic as the case above; only the XML section name differs.
                    Case "livAddonsImmunityFN"
                        DtAddons = PCL.MyClsAccessXML.XMLRead2(Application.StartupPath & "\Addons.xml", "ForeignNormal")
                        For Each r As DataRow In DtAddons.Rows
                            Dim ListItem As ListViewItem = New ListViewItem()
                            ListItem.Text = r(0).ToString
                            ListItem.SubItems.Add(r(1).ToString)
                            If DisableActiveX(r(1).ToString) = True Then
                                ListItem.SubItems.Add("已免疫")
                                ListItem.Checked = True
                                ListItem.ForeColor = Color.Green
                                ListItem.Tag = "Blocked"
                            Else
                                ListItem.SubItems.Add("未免疫")
                                ListItem.Checked = False
                                ListItem.ForeColor = Color.Red
                            End If
                            ListViewName.Items.Add(ListItem)
                        Next
                End Select
                DtAddons.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
    End Class

End Module
