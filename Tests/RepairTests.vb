Imports IEManager
Imports Microsoft.Win32

Public Class RepairTests
    Private Const IE As String = "SOFTWARE\Microsoft\Internet Explorer"
    ''' <summary>
    ''' The key whose IsInstalled value the toggle writes. The whole key is deleted in Finally.
    ''' </summary>
    Private Const Setup As String = "SOFTWARE\Microsoft\Active Setup\Installed Components\{89820200-ECBD-11cf-8B85-00AA005B4383}"

    ''' <summary>
    ''' The optional flag switches to the second tab, which holds the file-type combo and the
    ''' BlockXBM button.
    ''' </summary>
    Private Shared Function Shown(Optional secondTab As Boolean = False) As frmRepair
        Dim page As New frmRepair
        page.Show()
        If secondTab Then page.TabControl1.SelectedTab = page.TabItem2
        Return page
    End Function

    Private Shared Function Value(key As String, name As String) As Object
        ' Returns Nothing when the key or the value is missing.
        Return Registry.GetValue("HKEY_LOCAL_MACHINE\" & key, name, Nothing)
    End Function

    <Fact>
    Public Sub PageShowsStoredVersionAndWritesTheChosenOne()
        Registry.LocalMachine.CreateSubKey(IE).SetValue("Version", "11.0.9600.16384")
        Try
            Using page As frmRepair = Shown()
                ' For an 11.x stored version, the combo selects its last item.
                Assert.Equal(page.cboIEVersion.Items.Count - 1, page.cboIEVersion.SelectedIndex)
            End Using
            Registry.LocalMachine.CreateSubKey(IE).SetValue("Version", "6.0.2900.2180")
            Using page As frmRepair = Shown()
                Assert.Equal("6.0.2900.2180", page.txtIEVer.Text)
                ' The full version 6.0.2900.2180 is mapped to the XP SP2 entry of the combo.
                Assert.Equal("Internet Explorer 6 for Windows XP SP2", page.cboIEVersion.SelectedItem)
                page.cboIEVersion.SelectedItem = "Internet Explorer 5.5"
                Assert.Equal({"Finished"}, CloseDialogs(AddressOf page.btnChangeIEVersion.PerformClick))
            End Using
            ' Choosing "Internet Explorer 5.5" writes that entry's full version string to the
            ' Version value.
            Assert.Equal("5.5.4134.0600", Value(IE, "Version"))
        Finally
            ' Passing False keeps the cleanup from throwing if the value is already gone.
            Registry.LocalMachine.OpenSubKey(IE, True).DeleteValue("Version", False)
        End Try
    End Sub

    <Fact>
    Public Sub NotInstalledToggleWritesIsInstalledAndFlipsTheButton()
        Try
            Using page As frmRepair = Shown()
                ' The button text depends on the stored IsInstalled value. With no value, the page
                ' offers to change to not installed.
                Assert.Equal("Change to not installed status", page.btnIENotIsInstalled.Text)
                CloseDialogs(AddressOf page.btnIENotIsInstalled.PerformClick)
                Assert.Equal(0, Value(Setup, "IsInstalled"))
            End Using
            ' A new page reads IsInstalled 0 and offers to restore. Clicking writes 1 and flips
            ' the text back on the same page.
            Using page As frmRepair = Shown()
                Assert.Equal("Restore to installed status", page.btnIENotIsInstalled.Text)
                CloseDialogs(AddressOf page.btnIENotIsInstalled.PerformClick)
                Assert.Equal("Change to not installed status", page.btnIENotIsInstalled.Text)
                Assert.Equal(1, Value(Setup, "IsInstalled"))
            End Using
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(Setup, False)
        End Try
    End Sub

    ''' <summary>
    ''' A registered extension gets EditFlags 0 on its class key; an unknown one reports failure.
    ''' </summary>
    <Fact>
    Public Sub DownloadDialogFixSetsEditFlagsOrReportsFailure()
        ' The extension key's default value names the class key that receives EditFlags.
        Registry.ClassesRoot.CreateSubKey(".iem59").SetValue("", "iem59file")
        Try
            Using page As frmRepair = Shown(True)
                page.cboFileType.Text = "iem59"
                Assert.Equal({"Finish"}, CloseDialogs(AddressOf page.btnFixDownDialog.PerformClick))
                Assert.Equal(0, Registry.GetValue("HKEY_CLASSES_ROOT\iem59file", "EditFlags", Nothing))
                ' No ".iem59none" key exists, so the click reports an error box instead.
                page.cboFileType.Text = "iem59none"
                Assert.Equal({"Error"}, CloseDialogs(AddressOf page.btnFixDownDialog.PerformClick))
            End Using
        Finally
            Registry.ClassesRoot.DeleteSubKeyTree(".iem59", False)
            Registry.ClassesRoot.DeleteSubKeyTree("iem59file", False)
        End Try
    End Sub

    <Fact>
    Public Sub BlockXBMFixDisablesItsButton()
        Try
            Using page As frmRepair = Shown(True)
                Assert.True(page.btnBlockXBM.Enabled)
                CloseDialogs(AddressOf page.btnBlockXBM.PerformClick)
            End Using
            ' BlockXBM is written as 1 under the Security key. A page opened afterwards reads it
            ' and shows the button disabled.
            Assert.Equal(1, Value(IE & "\Security", "BlockXBM"))
            Using page As frmRepair = Shown()
                Assert.False(page.btnBlockXBM.Enabled)
            End Using
        Finally
            ' The whole Security key is removed, together with the BlockXBM value the click wrote.
            Registry.LocalMachine.DeleteSubKeyTree(IE & "\Security", False)
        End Try
    End Sub

End Class
