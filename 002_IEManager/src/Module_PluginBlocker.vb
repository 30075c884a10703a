' Fills a ListView with one row per DataRow that XMLRead2 reads from IEManager.xml beside the
' application, under "PluginImmunity". Each row shows the first two columns plus a status taken
' from what DisableActiveX returns for the second column.
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports PCL.MyClsAccessXML
Module Module_PluginBlocker
    Public Class AddonsImmunity
        Public Sub GetAddons(ByVal ListViewName As ListView)
            Dim item As ListViewItem
            Dim PluginDataTable As DataTable = Nothing
            Try
                ' Only a list view named "ListView2" is filled; any other name leaves it untouched
                ' and shows no message.
                Select Case ListViewName.Name
                    Case "ListView2"
                        PluginDataTable = XMLRead2(My.Application.Info.DirectoryPath & "\IEManager.xml", "PluginImmunity")
                        For Each ReadVal As DataRow In PluginDataTable.Rows
                            item = New ListViewItem

                            item.Text = ReadVal.Item(0).ToString

                            item.SubItems.Add(ReadVal.Item(1).ToString)

                            ' True gives a checked, green "Disabled" row, anything else an
                            ' unchecked, red "Enabled" row.
                            If DisableActiveX(ReadVal.Item(1).ToString) = True Then
                                item.SubItems.Add("Disabled")
                                item.Checked = True
                                item.ForeColor = Color.Green
                            Else
                                item.SubItems.Add("Enabled")
                                item.Checked = False
                                item.ForeColor = Color.Red
                            End If

                            ListViewName.Items.Add(item)
                        Next
                End Select
            Catch ex As Exception
                ' Rows added before an exception stay in the list.
                MessageBox.Show(ex.Message)
            End Try
        End Sub
    End Class

End Module
