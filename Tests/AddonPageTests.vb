Imports IEManager

''' <summary>
''' The add-on page (frmPlugin) on add-ons made in the runner's temporary registry. Mono lists key
''' names in lower case, as the CLSIDs made here are.
''' </summary>
Public Class AddonPageTests
    Implements IDisposable

    Private Const BHOPath As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects"
    Private Const ToolbarPath As String = "Software\Microsoft\Internet Explorer\Toolbar"
    Private Const ActiveXPath As String = "Software\Microsoft\Code Store Database\Distribution Units"
    ''' <summary>
    ''' This path ends with a backslash, so a CLSID is appended to it directly; the other paths are
    ''' joined with "\".
    ''' </summary>
    Private Const FlagsPath As String = "SOFTWARE\Microsoft\Internet Explorer\ActiveX Compatibility\"
    Private Shared ReadOnly HKLM As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
    Private Shared ReadOnly HKCR As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot
    ''' <summary>
    ''' Every CLSID that MakeClass creates, so that Dispose can remove its class key and its flags
    ''' key.
    ''' </summary>
    Private ReadOnly made As New List(Of String)
    Private page As frmPlugin

    <Fact>
    Public Sub PageListsBhosAndToolbarsWithTheirFilesAndShowsDetails()
        ' GetTempFileName creates a real file, so this BHO points at a DLL that exists, while the
        ' lost one points at a path that does not.
        Dim dll As String = IO.Path.GetTempFileName()
        Dim bho As String = MakeClass("Test BHO", dll)
        Dim lost As String = MakeClass("Lost BHO", "/no/such.dll")
        HKLM.CreateSubKey(BHOPath & "\" & bho).Close()
        ' A key named "-" plus the CLSID is the disabled form of a BHO, as the state expected for
        ' lost shows.
        HKLM.CreateSubKey(BHOPath & "\-" & lost).Close()
        ' A toolbar is a value named by its CLSID, whose data is the name shown in the second
        ' column.
        HKLM.CreateSubKey(ToolbarPath).SetValue(lost, "Test bar")
        ShowPage()
        ' The seven cells are CLSID, name, state, registry path, key name, file and whether the
        ' file exists.
        Assert.Equal({bho, "Test BHO", "已启用", BHOPath, bho, dll, "是"}, Cells(page.livBHOs, bho))
        Assert.Equal({lost, "Lost BHO", "已禁用", BHOPath, "-" & lost, "/no/such.dll", "否（建议删除）"}, Cells(page.livBHOs, lost))
        Assert.Equal(Color.Red, Find(page.livBHOs, lost).ForeColor)
        Assert.Equal({lost, "Test bar", "已启用", ToolbarPath, lost, "/no/such.dll", "否（建议删除）"}, Cells(page.livToolbars, lost))
        Choose(page.livBHOsTab, page.livBHOs, bho)
        Dim details = page.livDetails.Items.Cast(Of ListViewItem).ToDictionary(Function(i) i.Text, Function(i) i.SubItems(1).Text)
        Assert.Equal(bho, details("类ID号"))
        Assert.Equal(dll, details("文件"))
        IO.File.Delete(dll)
    End Sub

    <Fact>
    Public Sub DisableEnableRenamesTheBhoKeyAndSetsTheActiveXFlags()
        Dim bho As String = MakeClass("Test BHO", "/no/such.dll")
        Dim ax As String = MakeClass("Test control", "/no/such.ocx")
        HKLM.CreateSubKey(BHOPath & "\" & bho).Close()
        HKLM.CreateSubKey(ActiveXPath & "\" & ax).Close()
        ShowPage()
        ' The first click renames the BHO key to "-" plus the CLSID; the second click below
        ' renames it back.
        Choose(page.livBHOsTab, page.livBHOs, bho).btnDisableEnable.PerformClick()
        Assert.Equal({"-" & bho}, HKLM.OpenSubKey(BHOPath).GetSubKeyNames().Where(Function(k) k.Contains(bho)))
        Assert.Equal("已禁用", Cells(page.livBHOs, bho)(2))
        Choose(page.livBHOsTab, page.livBHOs, bho).btnDisableEnable.PerformClick()
        Assert.Equal({bho}, HKLM.OpenSubKey(BHOPath).GetSubKeyNames().Where(Function(k) k.Contains(bho)))
        ' For an ActiveX control, disabling writes Compatibility Flags 1024 under FlagsPath plus
        ' the CLSID, and enabling removes that value again.
        Choose(page.livActiveXTab, page.livActiveX, ax).btnDisableEnable.PerformClick()
        Assert.Equal(1024, HKLM.OpenSubKey(FlagsPath & ax).GetValue("Compatibility Flags"))
        Choose(page.livActiveXTab, page.livActiveX, ax).btnDisableEnable.PerformClick()
        Assert.Null(HKLM.OpenSubKey(FlagsPath & ax).GetValue("Compatibility Flags"))
    End Sub

    ''' <summary>
    ''' The page's delete button opens frmDeleting; a Timer picks the option and presses OK. The
    ''' second BHO is disabled on the page first, so its key is then "-{...}", not its CLSID.
    ''' </summary>
    <Fact>
    Public Sub DeleteRemovesTheBhoKeysAndWithRegistryAndFileItsDll()
        Dim kept As String = IO.Path.GetTempFileName()
        Dim gone As String = IO.Path.GetTempFileName()
        Dim bho1 As String = MakeClass("Test BHO", kept)
        Dim bho2 As String = MakeClass("Test BHO", gone)
        HKLM.CreateSubKey(BHOPath & "\" & bho1).Close()
        HKLM.CreateSubKey(BHOPath & "\" & bho2).Close()
        ShowPage()
        ' The first BHO is deleted from the registry only, so its DLL must still exist at the end.
        DeleteThroughDialog(bho1, False)
        Choose(page.livBHOsTab, page.livBHOs, bho2).btnDisableEnable.PerformClick()
        DeleteThroughDialog(bho2, True)
        For Each clsid As String In {bho1, bho2}
            Assert.Empty(HKLM.OpenSubKey(BHOPath).GetSubKeyNames().Where(Function(k) k.Contains(clsid)))
            Assert.Null(HKCR.OpenSubKey("CLSID\" & clsid))
            Assert.Null(Find(page.livBHOs, clsid))
        Next
        Assert.True(IO.File.Exists(kept))
        IO.File.Delete(kept)
        Assert.False(IO.File.Exists(gone))
        Assert.False(GlobalClass.IsActiveCrurrKey)
    End Sub

    Private Sub DeleteThroughDialog(ByVal clsid As String, ByVal withFile As Boolean)
        ' Started before the click, so its ticks can answer frmDeleting while the delete click is
        ' still being handled; it polls every 50 ms.
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    Dim dialog As frmDeleting = Application.OpenForms.OfType(Of frmDeleting).FirstOrDefault()
                                    ' A tick before the dialog is shown just waits for the next
                                    ' one.
                                    If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                    ' Stopped first, so a later tick cannot press OK a second
                                    ' time.
                                    answer.Stop()
                                    dialog.rbDelRegAndFile.Checked = withFile
                                    dialog.btnXOK.PerformClick()
                                End Sub
        answer.Start()
        Choose(page.livBHOsTab, page.livBHOs, clsid).btnDelete.PerformClick()
        answer.Dispose()
    End Sub

    ''' <summary>
    ''' Registers a class named name whose InprocServer32 is file, under a new CLSID.
    ''' </summary>
    Private Function MakeClass(ByVal name As String, ByVal file As String) As String
        Dim clsid As String = "{" & Guid.NewGuid().ToString() & "}"
        ' Recorded before the key is created, so Dispose removes it even when a later step throws.
        made.Add(clsid)
        Using key As Microsoft.Win32.RegistryKey = HKCR.CreateSubKey("CLSID\" & clsid)
            ' The default value is the class name that the page shows in its name column.
            key.SetValue("", name)
            key.CreateSubKey("InprocServer32").SetValue("", file)
        End Using
        Return clsid
    End Function

    Private Sub ShowPage()
        page = New frmPlugin
        page.Show()
        ' Pending messages from showing the page are processed here, before the test reads its
        ' lists.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the tab, selects the row of clsid as a click would, and returns the page.
    ''' </summary>
    Private Function Choose(ByVal tab As DevComponents.DotNetBar.TabItem, ByVal list As ListView, ByVal clsid As String) As frmPlugin
        page.AddonTabs.SelectedTab = tab
        ' Clearing first leaves only this row in SelectedItems.
        list.SelectedItems.Clear()
        Find(list, clsid).Selected = True
        Application.DoEvents()
        Return page
    End Function

    Private Shared Function Find(ByVal list As ListView, ByVal clsid As String) As ListViewItem
        ' Gives Nothing when no row has this CLSID, which the delete test relies on, and throws
        ' when two rows have it.
        Return list.Items.Cast(Of ListViewItem).SingleOrDefault(Function(i) i.Text = clsid)
    End Function

    Private Shared Function Cells(ByVal list As ListView, ByVal clsid As String) As String()
        ' Only the first seven cells are compared, even when a row has more subitems.
        Return Find(list, clsid).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(7).Select(Function(s) s.Text).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If page IsNot Nothing Then page.Dispose()
        For Each clsid As String In made
            ' With False, a key that is already missing does not throw, so cleanup works whatever
            ' a test left behind.
            HKCR.DeleteSubKeyTree("CLSID\" & clsid, False)
            HKLM.DeleteSubKeyTree(FlagsPath & clsid, False)
        Next
        ' These whole keys are removed from the runner's temporary registry, not only the entries
        ' the tests made.
        For Each key As String In {BHOPath, ToolbarPath, ActiveXPath}
            HKLM.DeleteSubKeyTree(key, False)
        Next
    End Sub

End Class
