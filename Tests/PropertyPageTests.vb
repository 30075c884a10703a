Imports IEManager
Imports IEManager.Resources.Settings

Public Class PropertyPageTests
    Implements IDisposable

    ''' <summary>
    ''' Every page opened is kept here, so Dispose frees them all even after a failed assertion.
    ''' </summary>
    Private ReadOnly _pages As New List(Of frmProperty)

    Public Sub New()
        ' Clears the stored settings before each test, so each one starts from defaults. Passing
        ' False avoids an error when the key is absent.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\IEManager", False)
    End Sub

    Private Function OpenPage() As frmProperty
        Dim page As New frmProperty
        _pages.Add(page)
        page.Show()
        ' Pumping messages lets Load and any pending work finish before the caller reads the
        ' controls.
        Application.DoEvents()
        Return page
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _pages.ForEach(Sub(p) p.Dispose())
    End Sub

    <Fact>
    Public Sub LoadsStoredSettingsIntoTheFirstGroup()
        ' The store's setters write the values before the page exists, so the page has to load
        ' them from storage.
        Dim store As New PreferenceStore With {.WorkingPath = "work", .Confirm = True, .Interval = 30, .IsHidden = True, .Option16Disabled = True, .Option7 = True}
        Dim page As frmProperty = OpenPage()
        Assert.True(page.GeneralTab.Visible And page.AdvancedTab.Visible And page.DisplayTab.Visible)
        Assert.False(page.ToolsTab.Visible Or page.TIIE10Property1.Visible Or page.TIIE11Property3.Visible)
        Assert.Equal("work", page.PathTextBox.Text)
        Assert.True(page.ConfirmCheckBox.Checked)
        Assert.Equal(30D, page.IntervalNumeric.Value)
        Assert.True(page.HiddenCheckBox.Checked)
        ' The box is the inverse of the setting: with Option16Disabled True, OptionCheck16 shows
        ' unchecked.
        Assert.False(page.OptionCheck16.Checked)
        Assert.True(page.OptionCheck7.Checked)
    End Sub

    <Fact>
    Public Sub SaveKeepsChangesAndRecoverClearsThem()
        Dim page As frmProperty = OpenPage()
        page.FolderTextBox.Text = "folder"
        page.VerboseCheckBox.Checked = True
        page.AutoUpdateCheckBox.Checked = True
        page.IntervalNumeric.Value = 90
        page.FilterCheckBox.Checked = True
        page.OptionCheck16.Checked = False
        page.ShowSystemCheckBox.Checked = True
        page.btnXSaveProperty.PerformClick()

        ' A new page is opened after Save, so the values read back come from storage and not from
        ' the old controls.
        page = OpenPage()
        Assert.Equal("folder", page.FolderTextBox.Text)
        Assert.True(page.VerboseCheckBox.Checked And page.FilterCheckBox.Checked And page.ShowSystemCheckBox.Checked)
        Assert.False(page.OptionCheck16.Checked)
        Assert.Equal(90D, page.IntervalNumeric.Value)

        page.btnXRecoverProperty.PerformClick()
        page = OpenPage()
        Assert.Equal("", page.FolderTextBox.Text)
        Assert.False(page.VerboseCheckBox.Checked Or page.FilterCheckBox.Checked Or page.ShowSystemCheckBox.Checked Or page.OptionCheck16.Checked)
        ' After Recover, a new store reads Option16Disabled as True again, matching the unchecked
        ' box.
        Assert.True(New PreferenceStore().Option16Disabled)
    End Sub

    <Fact>
    Public Sub ItemListAddMoveAndDeleteKeepTheStoredOrder()
        Dim store As New PreferenceStore
        Dim list As New ListView
        list.Items.AddRange({New ListViewItem("a"), New ListViewItem("b"), New ListViewItem("c")})
        ' SaveItems stores the list order before the page loads it into ItemsListView.
        store.SaveItems(list)
        Dim page As frmProperty = OpenPage()
        Dim items As ListView = page.ItemsListView
        Assert.Equal({"a", "b", "c"}, items.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))

        items.Items(2).Selected = True
        ' With the last item selected, only Move Up is enabled.
        Assert.True(page.MoveUpButton.Enabled And Not page.MoveDownButton.Enabled)
        page.MoveUpButton.PerformClick()
        Assert.Equal({"a", "c", "b"}, items.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        items.SelectedItems.Clear()
        items.Items(0).Selected = True
        page.MoveDownButton.PerformClick()
        page.NewItemButton.PerformClick()
        items.Items(3).Text = "d"
        items.SelectedItems.Clear()
        items.Items(2).Selected = True
        page.DeleteItemButton.PerformClick()
        ' Traced order: a b c, then c moved up gives a c b, a moved down gives c a b, and the new
        ' item renamed d gives c a b d. Deleting b leaves c a d.
        Assert.Equal({"c", "a", "d"}, items.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' After the delete, the selection moves to the item now at the deleted item's index, which
        ' is d.
        Assert.True(items.Items(2).Selected)
        page.btnXSaveProperty.PerformClick()

        Assert.Equal({"c", "a", "d"}, OpenPage().ItemsListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub EnableBoxDisablesTheOptionsGroup()
        Dim page As frmProperty = OpenPage()
        page.EnableCheckBox.Checked = True
        Assert.False(page.OptionsGroup.Enabled)
        page.EnableCheckBox.Checked = False
        Assert.True(page.OptionsGroup.Enabled)
    End Sub

    ''' <summary>
    ''' The other version groups never show here (their names are hidden strings), so their loaders
    ''' are run directly: each check box must read the MyClsIE option its Tag names, and a box saved
    ''' ticked must load back ticked.
    ''' </summary>
    <Fact>
    Public Sub VersionGroupLoadersReadTheBrowserOptions()
        ' These setters write the browser options before the page loads. The same two options are
        ' reset at the end of the test.
        Dim browser As New MyClsIE With {.IE11NoBrowserContextMenu = True, .IE11LinksBandEnabled = True}
        Dim page As frmProperty = OpenPage()
        ' Invokes a private instance method of frmProperty by name; loaders take no arguments, so
        ' they get Nothing.
        Dim run = Sub(name As String, args As Object()) GetType(frmProperty).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(page, args)
        For Each loader As String In {"LoadToolsSettings", "LoadLogSettings", "LoadNetworkSettings", "LoadVersion10Tab1Settings", "LoadVersion10Tab2Settings",
                                      "LoadVersion10Tab3Settings", "LoadVersion11Tab1Settings", "LoadVersion11Tab2Settings", "LoadVersion11Tab3Settings"}
            run(loader, Nothing)
        Next
        ' The IE9 and IE10 boxes come out ticked as well, from the same two options set at the
        ' start.
        Assert.True(page.chkIE9NoBrowserContextMenu.Checked And page.chkIE10LinksBandEnabled.Checked And page.chkIE11NoBrowserContextMenu.Checked)
        Assert.False(page.chkIE11DisableChangeHP.Checked)
        page.chkIE11NotNotifyDownloadComplete.Checked = True
        ' SaveBrowserOptions is given an array of containers, and here that array holds only the
        ' IE11 second tab.
        run("SaveBrowserOptions", {New Control() {page.TabCPIE11Property2}})
        page.chkIE11NotNotifyDownloadComplete.Checked = False
        ' The box was cleared just before this reload, so coming back ticked shows the saved value
        ' came from storage.
        run("LoadVersion11Tab2Settings", Nothing)
        Assert.True(page.chkIE11NotNotifyDownloadComplete.Checked)
        page.chkIE11DisableDeleteBrowsingHistory.Checked = True
        run("SaveBrowserOptions", {New Control() {page.TabCPIE11Property3}})
        Assert.True(browser.IE11DisableDeleteBrowsingHistory)
        ' Saving the third tab leaves the "Advanced Tab" option unset.
        Assert.False(browser.IE11RemvoeInternetOptionsTab("Advanced Tab"))
        browser.IE11DisableDeleteBrowsingHistory = False
        browser.IE11NoBrowserContextMenu = False
        browser.IE11LinksBandEnabled = False
    End Sub

End Class
