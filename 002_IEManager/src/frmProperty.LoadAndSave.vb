' Moves settings between stored values and this properties form, choosing one of four version
' groups of tabs from how the OS version string begins. ApplyVersionLayout sets _ieVersion, hides
' the other groups' tabs and runs the three loaders of the chosen group. OnSaveClick later
' switches on the same _ieVersion to run the matching savers, so loaders and savers must stay
' paired. Version 8 copies named controls to and from _settingsStore properties one by one.
' Versions 9 to 11 fill check boxes by late binding against _browserOptions, using each box's Tag
' as a property name, and recovery clears and stores only the version 8 controls.
Imports System.Data.OleDb
Imports W7MPCL
Imports System.Text
Imports IEManager.Resources
#If OSVER = "WinNT" Then
Imports DevComponents.DotNetBar
#End If

Partial Public Class frmProperty
    Inherits System.Windows.Forms.Form

#Region "Load Form"
    Private Sub ApplyVersionLayout()
        DPI.SetListViewColumnWidth(ItemsListView)
        DPI.SetListViewColumnWidth(ItemListView)
        DPI.SetListViewColumnWidth(lvwAdvancedSecurity)
        DPI.SetListViewColumnWidth(lvwAdvancedMultimedia)
        ' AddHandler adds a new subscription on every call, so running ApplyVersionLayout twice
        ' would make the balloon handler run twice for each balloon.
        AddHandler ContextBalloonTip.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying

        ' StartsWith means the first matching prefix wins, so the order of these checks matters if
        ' one prefix begins another. If none matches, _ieVersion stays 0.
        If _settingsStore.OSVersion.StartsWith(StringTable.GetString(52239)) Then
            _ieVersion = 8
        ElseIf _settingsStore.OSVersion.StartsWith(StringTable.GetString(52246)) Then
            _ieVersion = 9
        ElseIf _settingsStore.OSVersion.StartsWith(StringTable.GetString(52253)) Then
            _ieVersion = 10
        ElseIf _settingsStore.OSVersion.StartsWith(StringTable.GetString(52262)) Then
            _ieVersion = 11
        End If

        ' Each branch hides the tabs of the other groups and loads only its own three, so only one
        ' group's controls hold loaded values. When _ieVersion is 0, nothing is hidden or loaded,
        ' and OnSaveClick and OnRecoverClick then do nothing.
        If _ieVersion = 8 Then
            ToolsTab.Visible = False
            LogTab.Visible = False
            NetworkTab.Visible = False
            TIIE10Property1.Visible = False
            TIIE10Property2.Visible = False
            TIIE10Property3.Visible = False
            TIIE11Property1.Visible = False
            TIIE11Property2.Visible = False
            TIIE11Property3.Visible = False
            Call LoadSettingsToControls()
            Call LoadOptionCheckboxes()
            Call LoadFeatureCheckboxes()
        ElseIf _ieVersion = 9 Then
            GeneralTab.Visible = False
            AdvancedTab.Visible = False
            DisplayTab.Visible = False
            TIIE10Property1.Visible = False
            TIIE10Property2.Visible = False
            TIIE10Property3.Visible = False
            TIIE11Property1.Visible = False
            TIIE11Property2.Visible = False
            TIIE11Property3.Visible = False
            Call LoadToolsSettings()
            Call LoadLogSettings()
            Call LoadNetworkSettings()
        ElseIf _ieVersion = 10 Then
            GeneralTab.Visible = False
            AdvancedTab.Visible = False
            DisplayTab.Visible = False
            ToolsTab.Visible = False
            LogTab.Visible = False
            NetworkTab.Visible = False
            TIIE11Property1.Visible = False
            TIIE11Property2.Visible = False
            TIIE11Property3.Visible = False
            Call LoadVersion10Tab1Settings()
            Call LoadVersion10Tab2Settings()
            Call LoadVersion10Tab3Settings()
        ElseIf _ieVersion = 11 Then
            GeneralTab.Visible = False
            AdvancedTab.Visible = False
            DisplayTab.Visible = False
            ToolsTab.Visible = False
            LogTab.Visible = False
            NetworkTab.Visible = False
            TIIE10Property1.Visible = False
            TIIE10Property2.Visible = False
            TIIE10Property3.Visible = False
            Call LoadVersion11Tab1Settings()
            Call LoadVersion11Tab2Settings()
            Call LoadVersion11Tab3Settings()
        End If
    End Sub
#End Region
#Region "General"
    ''' <summary>
    ''' This is the version 8 loader for the General tab; SaveControlsToSettings is its mirror and
    ''' writes the same properties in the same order.
    ''' </summary>
    Private Sub LoadSettingsToControls()
        With _settingsStore
            PathTextBox.Text = .WorkingPath
            FolderTextBox.Text = .FolderPath
            .LoadItems(ItemsListView)
            ConfirmCheckBox.Checked = .Confirm
            EnableCheckBox.Checked = .Enabled
            HistoryCheckBox.Checked = .History
            VerboseCheckBox.Checked = .Verbose
            LoggingCheckBox.Checked = .Logging
            ' NumericUpDown.Value throws ArgumentOutOfRangeException when the stored Interval is
            ' outside the control's Minimum and Maximum, so the stored value must stay within that
            ' range.
            IntervalNumeric.Value = .Interval
            StartMinimizedCheckBox.Checked = .StartMinimized
            CloseToTrayCheckBox.Checked = .CloseToTray
            MinimizeCheckBox.Checked = .Minimize
            AutoStartCheckBox.Checked = .AutoStart
            ShowTipsCheckBox.Checked = .ShowTips
        End With
    End Sub

    Private Sub OnBrowseFolderClick(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        FolderDialog.ShowNewFolderButton = True
        FolderDialog.Description = StringTable.GetString(52271)
        ' On Cancel, FolderTextBox, which maps to FolderPath, keeps its current text.
        If FolderDialog.ShowDialog() = DialogResult.OK Then
            FolderTextBox.Text = FolderDialog.SelectedPath
        End If
    End Sub

    Private Sub SaveControlsToSettings()
        With _settingsStore
            .WorkingPath = PathTextBox.Text
            .FolderPath = FolderTextBox.Text
            .SaveItems(ItemsListView)
            .Confirm = ConfirmCheckBox.Checked
            .Enabled = EnableCheckBox.Checked
            .History = HistoryCheckBox.Checked
            .Verbose = VerboseCheckBox.Checked
            .Logging = LoggingCheckBox.Checked
            ' IntervalNumeric is enabled only while AutoUpdateCheckBox is checked (see
            ' OnNumericToggleChanged); otherwise the stored Interval keeps its previous value.
            ' Convert.ToInt16 rounds a fractional Value to the nearest integer and throws
            ' OverflowException above 32767.
            If IntervalNumeric.Enabled Then
                .Interval = Convert.ToInt16(IntervalNumeric.Value)
            End If
            .StartMinimized = StartMinimizedCheckBox.Checked
            .CloseToTray = CloseToTrayCheckBox.Checked
            .Minimize = MinimizeCheckBox.Checked
            .AutoStart = AutoStartCheckBox.Checked
            .ShowTips = ShowTipsCheckBox.Checked
        End With
    End Sub

    ''' <summary>
    ''' Controls are cleared first and then saved, so the store ends up holding the cleared values.
    ''' </summary>
    Private Sub ResetForm()
        PathTextBox.Text = ""
        FolderTextBox.Text = ""
        ResetItemList()
        SetCheckbox.UncheckAllCheckbox(GeneralTabPanel, False)
        ' The 60 written here lasts only while IntervalNumeric is disabled; if it is enabled,
        ' SaveControlsToSettings replaces it with the numeric box's value.
        _settingsStore.Interval = 60
        SaveControlsToSettings()
    End Sub

    Private Sub OnEnableToggleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EnableCheckBox.CheckedChanged
        ' The logic is inverted: checking EnableCheckBox disables OptionsGroup, and unchecking it
        ' enables the group again.
        OptionsGroup.Enabled = Not CType(sender, CheckBox).Checked
    End Sub

    Private Sub OnHelpLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles HelpLink.LinkClicked
        _settingsStore.ShowHelp()
    End Sub

    Private Sub OnResetLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles ResetLinkLabel.LinkClicked
        ' This changes the store directly and leaves OptionCheck2 as it is, so a later version 8
        ' save writes OptionCheck2's state back into CloseHelpTip.
        _settingsStore.CloseHelpTip = False
        _settingsStore.ResetHelp()
    End Sub

    Private Sub OnNumericToggleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AutoUpdateCheckBox.CheckedChanged
        IntervalNumeric.Enabled = AutoUpdateCheckBox.Checked
    End Sub

    Private Sub OnMoveUpClick(ByVal sender As Object, ByVal e As EventArgs) Handles MoveUpButton.Click
        ' All four item buttons are also handed to ItemDownUpButtonStatus on selection change.
        DownUpItem(ItemsListView, False, MoveDownButton, MoveUpButton)
        Application.DoEvents()
    End Sub

    Private Sub OnMoveDownClick(ByVal sender As Object, ByVal e As EventArgs) Handles MoveDownButton.Click
        ' The second argument picks the direction: True with the down button, False with the up
        ' button in OnMoveUpClick.
        DownUpItem(ItemsListView, True, MoveDownButton, MoveUpButton)
        Application.DoEvents()
    End Sub

    Private Sub OnEditItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles EditItemButton.Click
        ItemsListView.LabelEdit = True
        ' SelectedItems(0) needs at least one selected item, and only the first selected item is
        ' edited. LabelEdit must be True before BeginEdit, or ListView throws
        ' InvalidOperationException.
        ItemsListView.SelectedItems(0).BeginEdit()
    End Sub

    Private Sub OnDeleteItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteItemButton.Click
        PCL.ListViewMoveToNext.DeleteMoveToNext(ItemsListView)
    End Sub

    Private Sub OnAddItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles NewItemButton.Click
        ItemsListView.Items.Add(StringTable.GetString(52316))
        ' DoEvents lets the ListView finish handling the Add before the edit starts on the last
        ' item, index Count - 1.
        Application.DoEvents()
        ItemsListView.LabelEdit = True
        ItemsListView.Items(ItemsListView.Items.Count - 1).BeginEdit()
    End Sub

    Private Sub OnResetItemsClick(ByVal sender As Object, ByVal e As EventArgs) Handles ClearItemsButton.Click
        ItemsListView.Items.Clear()
        Application.DoEvents()
        ItemsListView.Items.Add(StringTable.GetString(52339))
    End Sub

    Private Sub OnItemSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ItemsListView.SelectedIndexChanged
        ItemDownUpButtonStatus(ItemsListView, MoveDownButton, MoveUpButton, DeleteItemButton, EditItemButton)
    End Sub

    Private Sub ResetItemList()
        ItemsListView.Items.Clear()
        Application.DoEvents()
        ItemsListView.Items.Add(StringTable.GetString(52362))
        Application.DoEvents()
    End Sub
#End Region
#Region "Advanced"
    ''' <summary>
    ''' This loads the Advanced tab for version 8; SaveOptionCheckboxes writes the same eight
    ''' properties back.
    ''' </summary>
    Private Sub LoadOptionCheckboxes()
        With _settingsStore
            ArchiveCheckBox.Checked = .Archive
            ReadOnlyCheckBox.Checked = .IsReadOnly
            SystemCheckBox.Checked = .IsSystem
            HiddenCheckBox.Checked = .IsHidden
            CompressCheckBox.Checked = .Compress
            ExcludeCheckBox.Checked = .Exclude
            IncludeCheckBox.Checked = .Include
            FilterCheckBox.Checked = .Filter
        End With
    End Sub

    Private Sub SaveOptionCheckboxes()
        With _settingsStore
            .Archive = ArchiveCheckBox.Checked
            .IsReadOnly = ReadOnlyCheckBox.Checked
            .IsSystem = SystemCheckBox.Checked
            .IsHidden = HiddenCheckBox.Checked
            .Compress = CompressCheckBox.Checked
            .Exclude = ExcludeCheckBox.Checked
            .Include = IncludeCheckBox.Checked
            .Filter = FilterCheckBox.Checked
        End With
    End Sub

    Private Sub ResetOptionCheckboxes()
        ' After the panel's boxes are cleared, SaveOptionCheckboxes copies their state into the
        ' store, so the reset takes effect there at once and not only on the next save.
        SetCheckbox.UncheckAllCheckbox(AdvancedTabPanel, False)
        SaveOptionCheckboxes()
    End Sub
#End Region
#Region "Display"
    ''' <summary>
    ''' Checking OptionCheck13 disables seven dependent boxes, and unchecking enables them. Disabled
    ''' boxes keep their Checked state, and SaveFeatureCheckboxes still stores it.
    ''' </summary>
    Private Sub OnDisableGroupToggled(ByVal sender As Object, ByVal e As EventArgs) Handles OptionCheck13.CheckedChanged
        OptionCheck8.Enabled = Not CType(sender, CheckBox).Checked
        OptionCheck9.Enabled = Not CType(sender, CheckBox).Checked
        OptionCheck10.Enabled = Not CType(sender, CheckBox).Checked
        OptionCheck14.Enabled = Not CType(sender, CheckBox).Checked
        OptionCheck12.Enabled = Not CType(sender, CheckBox).Checked
        OptionCheck11.Enabled = Not CType(sender, CheckBox).Checked
        OptionCheck7.Enabled = Not CType(sender, CheckBox).Checked
    End Sub

    Private Sub LoadFeatureCheckboxes()
        With _settingsStore
            OptionCheck17.Checked = .Option17
            OptionCheck19.Checked = .Option19
            OptionCheck18.Checked = .Option18
            ' This box is inverted against its property: Option16Disabled = True shows unchecked,
            ' and an unchecked box saves Option16Disabled = True.
            OptionCheck16.Checked = Not .Option16Disabled
            OptionCheck15.Checked = .Option15
            ShowSystemCheckBox.Checked = .ShowSystem
            OptionCheck2.Checked = .CloseHelpTip
            OptionCheck1.Checked = .Option1
            OptionCheck4.Checked = .Option4
            OptionCheck3.Checked = .Option3
            OptionCheck5.Checked = .Option5
            OptionCheck6.Checked = .Option6
            ShowHiddenCheckBox.Checked = .ShowHidden
            ' OptionCheck13 is loaded before the seven boxes it controls. Its CheckedChanged
            ' handler fires only when the value actually changes, so their Enabled state is set
            ' here only if Option13 differs from the box's current state.
            OptionCheck13.Checked = .Option13
            OptionCheck8.Checked = .Option8
            OptionCheck9.Checked = .Option9
            OptionCheck10.Checked = .Option10
            OptionCheck14.Checked = .Option14
            OptionCheck12.Checked = .Option12
            OptionCheck11.Checked = .Option11
            OptionCheck7.Checked = .Option7
        End With
    End Sub

    Private Sub SaveFeatureCheckboxes()
        With _settingsStore
            .Option17 = OptionCheck17.Checked
            .Option19 = OptionCheck19.Checked
            .Option18 = OptionCheck18.Checked
            .Option16Disabled = Not OptionCheck16.Checked
            .Option15 = OptionCheck15.Checked
            .ShowSystem = ShowSystemCheckBox.Checked
            .CloseHelpTip = OptionCheck2.Checked
            .Option1 = OptionCheck1.Checked
            .Option4 = OptionCheck4.Checked
            .Option3 = OptionCheck3.Checked
            .Option5 = OptionCheck5.Checked
            .Option6 = OptionCheck6.Checked
            .ShowHidden = ShowHiddenCheckBox.Checked
            .Option13 = OptionCheck13.Checked
            .Option8 = OptionCheck8.Checked
            .Option9 = OptionCheck9.Checked
            .Option10 = OptionCheck10.Checked
            .Option14 = OptionCheck14.Checked
            .Option12 = OptionCheck12.Checked
            .Option11 = OptionCheck11.Checked
            .Option7 = OptionCheck7.Checked
        End With
    End Sub

    Private Sub ResetFeatureCheckboxes()
        ' If OptionCheck16 ends up unchecked here, the following save stores Option16Disabled =
        ' True, because the mapping is inverted, while the other flags are stored as False.
        SetCheckbox.UncheckAllCheckbox(DisplayTabPanel, False)
        SaveFeatureCheckboxes()
    End Sub

    Private Sub OnFeatureToggleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionCheck2.CheckedChanged
        ' The same inverted-enable pattern as OnDisableGroupToggled, for one dependent box each:
        ' OptionCheck2 controls OptionCheck1, OptionCheck4 controls OptionCheck3, and OptionCheck5
        ' controls OptionCheck6.
        OptionCheck1.Enabled = Not CType(sender, CheckBox).Checked
    End Sub

    Private Sub OnSecondaryToggleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionCheck4.CheckedChanged
        OptionCheck3.Enabled = Not CType(sender, CheckBox).Checked
    End Sub

    Private Sub OnTertiaryToggleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionCheck5.CheckedChanged
        OptionCheck6.Enabled = Not CType(sender, CheckBox).Checked
    End Sub
#End Region
#Region "Version groups"
    ''' <summary>
    ''' The browser options that the other version groups show; each of their check boxes names in
    ''' its Tag the MyClsIE property it stands for.
    ''' </summary>
    Private ReadOnly _browserOptions As New MyClsIE

    ''' <summary>
    ''' These nine loaders each pass one panel to LoadBrowserOptions. OnSaveClick saves the same
    ''' panels in groups of three per version.
    ''' </summary>
    Private Sub LoadToolsSettings()
        LoadBrowserOptions(ToolsTabPanel)
    End Sub

    Private Sub LoadLogSettings()
        LoadBrowserOptions(LogTabPanel)
    End Sub

    Private Sub LoadNetworkSettings()
        LoadBrowserOptions(NetworkTabPanel)
    End Sub

    Private Sub LoadVersion10Tab1Settings()
        LoadBrowserOptions(TabCPIE10Property1)
    End Sub

    Private Sub LoadVersion10Tab2Settings()
        LoadBrowserOptions(TabCPIE10Property2)
    End Sub

    Private Sub LoadVersion10Tab3Settings()
        LoadBrowserOptions(TabCPIE10Property3)
    End Sub

    Private Sub LoadVersion11Tab1Settings()
        LoadBrowserOptions(TabCPIE11Property1)
    End Sub

    Private Sub LoadVersion11Tab2Settings()
        LoadBrowserOptions(TabCPIE11Property2)
    End Sub

    Private Sub LoadVersion11Tab3Settings()
        LoadBrowserOptions(TabCPIE11Property3)
    End Sub

    Private Sub LoadBrowserOptions(ByVal tabPanel As Control)
        ' Only CheckBox controls that sit directly in tabPanel.Controls are visited, so a box
        ' nested inside another container on the panel is neither loaded nor saved. Each Tag must
        ' exactly name a readable property of MyClsIE; otherwise CallByName throws and the rest of
        ' the panel is left unloaded.
        For Each box As CheckBox In tabPanel.Controls.OfType(Of CheckBox)()
            ' CallByName returns an Object, which is converted implicitly to Boolean. For example,
            ' a box tagged with a property name whose getter returns True comes up checked.
            box.Checked = CallByName(_browserOptions, CStr(box.Tag), CallType.Get)
        Next
    End Sub

    ''' <summary>
    ''' The ParamArray lets each version branch in OnSaveClick pass its three panels in one call.
    ''' Each box writes its Checked value into the MyClsIE property its Tag names, using the same
    ''' Tag rule as LoadBrowserOptions.
    ''' </summary>
    Private Sub SaveBrowserOptions(ByVal ParamArray tabPanels() As Control)
        For Each tabPanel As Control In tabPanels
            For Each box As CheckBox In tabPanel.Controls.OfType(Of CheckBox)()
                CallByName(_browserOptions, CStr(box.Tag), CallType.Let, box.Checked)
            Next
        Next
    End Sub
#End Region
#Region "Save and recover"
    ''' <summary>
    ''' Stores the shown version group's settings.
    ''' </summary>
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnXSaveProperty.Click
        ' Every Case must save exactly the panels that the matching ApplyVersionLayout branch
        ' loaded. Versions 9 to 11 write only into _browserOptions, while version 8 writes into
        ' _settingsStore.
        Select Case _ieVersion
            Case 8
                SaveControlsToSettings()
                SaveOptionCheckboxes()
                SaveFeatureCheckboxes()
            Case 9
                SaveBrowserOptions(ToolsTabPanel, LogTabPanel, NetworkTabPanel)
            Case 10
                SaveBrowserOptions(TabCPIE10Property1, TabCPIE10Property2, TabCPIE10Property3)
            Case 11
                SaveBrowserOptions(TabCPIE11Property1, TabCPIE11Property2, TabCPIE11Property3)
        End Select
    End Sub

    ''' <summary>
    ''' Clears and stores the first group's settings.
    ''' </summary>
    Private Sub OnRecoverClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnXRecoverProperty.Click
        ' Only version 8 has a reset path; for versions 9 to 11 this button changes nothing. The
        ' three resets each clear their own tab's controls and store the cleared state.
        If _ieVersion = 8 Then
            ResetForm()
            ResetOptionCheckboxes()
            ResetFeatureCheckboxes()
        End If
    End Sub
#End Region
End Class
