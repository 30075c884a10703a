Imports IEManager
Imports Microsoft.Win32

Public Class PluginBlockerTests
    ''' <summary>
    ''' Each CLSID gets its own subkey under this HKLM path. The test creates those subkeys and
    ''' removes them in Finally.
    ''' </summary>
    Private Const Compat As String = "SOFTWARE\Microsoft\Internet Explorer\ActiveX Compatibility\"
    Private Const A As String = "{5A1B0001-0000-4000-8000-000000000059}"
    Private Const B As String = "{5A1B0002-0000-4000-8000-000000000059}"

    ''' <summary>
    ''' The ?. operator makes this return Nothing when the CLSID's key does not exist.
    ''' </summary>
    Private Shared Function Flags(clsid As String) As Object
        Using k As RegistryKey = Registry.LocalMachine.OpenSubKey(Compat & clsid)
            Return k?.GetValue("Compatibility Flags")
        End Using
    End Function

    ''' <summary>
    ''' The page lists the ForeignNormal rows of Addons.xml, checked by their stored state; Save
    ''' stores each row's check and the count follows it, from the stored state at load on.
    ''' </summary>
    <Fact>
    Public Sub PageListsForeignRowsAndSavesBlockedState()
        Dim xml As String = IO.Path.Combine(Application.StartupPath, "Addons.xml")
        ' The shipped Addons.xml is kept as raw bytes and written back in Finally, whatever the
        ' outcome.
        Dim shipped As Byte() = IO.File.ReadAllBytes(xml)
        Dim page As New frmPluginBlocker
        Try
            ' The ChineseNormal entry must not be listed; only the two ForeignNormal entries
            ' become rows.
            IO.File.WriteAllText(xml, "<Addons><ChineseNormal><Name>CN</Name><CLSID>{0}</CLSID></ChineseNormal>" &
                "<ForeignNormal><Name>One</Name><CLSID>" & A & "</CLSID></ForeignNormal><ForeignNormal><Name>Two</Name><CLSID>" & B & "</CLSID></ForeignNormal></Addons>")
            ' Only A has a Compatibility Flags value of 1024 before Load, and the next asserts
            ' show that this makes its row load checked.
            Registry.LocalMachine.CreateSubKey(Compat & A).SetValue("Compatibility Flags", 1024)
            page.Show()
            Dim rows As ListView.ListViewItemCollection = page.PluginList.Items
            Assert.Equal({"One|True", "Two|False"}, rows.Cast(Of ListViewItem).Select(Function(r) r.Text & "|" & r.Checked))
            Assert.Equal("A total of 2 items were found, of which 1 are set to be blocked from running.", page.CountsLabel.Text)

            rows(1).Checked = True
            ' Save raises exactly one modal box, which the timer closes.
            Assert.Single(CloseDialogs(AddressOf page.SaveButton.PerformClick))
            Assert.Equal(1024, Flags(B))
            Assert.Equal("A total of 2 items were found, of which 2 are set to be blocked from running.", page.CountsLabel.Text)

            rows(0).Checked = False
            CloseDialogs(AddressOf page.SaveButton.PerformClick)
            ' Unchecking a row and saving removes its Compatibility Flags value, so Flags returns
            ' Nothing.
            Assert.Null(Flags(A))
            Assert.Equal({"UnBlocked", "Blocked"}, rows.Cast(Of ListViewItem).Select(Function(r) r.SubItems(2).Text))
            Assert.Equal("A total of 2 items were found, of which 1 are set to be blocked from running.", page.CountsLabel.Text)
        Finally
            page.Dispose()
            IO.File.WriteAllBytes(xml, shipped)
            ' Passing False keeps the cleanup from throwing when a key was never created.
            Registry.LocalMachine.DeleteSubKeyTree(Compat & A, False)
            Registry.LocalMachine.DeleteSubKeyTree(Compat & B, False)
        End Try
    End Sub

End Class
