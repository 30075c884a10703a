Partial Public Class frmProperty
    Inherits System.Windows.Forms.Form

    Friend WithEvents RunButton As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' This field hides the inherited Form.CancelButton property inside this class, so assigning to
    ''' CancelButton here sets only the field and does not make the button answer the Escape key.
    ''' </summary>
    Friend WithEvents CancelButton As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' ApplyVersionLayout runs last because it reads _settingsStore.OSVersion and fills the
    ''' designer's controls, so it needs both the store and InitializeComponent done; the
    ''' constructor is its only caller here, so its AddHandler attaches one handler.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' The store is created before InitializeComponent, so it is already set if any handler
        ' runs while the designer code assigns control values.
        _settingsStore = New IEManager.Resources.Settings.PreferenceStore

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ApplyVersionLayout()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False on the finalizer path, where the managed components are left alone
        ' and only the base class is called.
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        ' The base call runs in both paths and releases the form's controls and window handle.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' OnBrowseFolderClick sets ShowNewFolderButton and Description before each showing, so
    ''' designer values for these are overwritten.
    ''' </summary>
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' ApplyVersionLayout hides the tabs of every version group except the detected one and leaves
    ''' them all visible when none is detected.
    ''' </summary>
    Friend WithEvents SettingsTabs As DevComponents.DotNetBar.TabControl
    ''' <summary>
    ''' ResetForm unchecks the check boxes in this panel through SetCheckbox.UncheckAllCheckbox
    ''' before saving them.
    ''' </summary>
    Friend WithEvents GeneralTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents GeneralTab As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' ResetOptionCheckboxes clears this panel's check boxes and stores them at once.
    ''' </summary>
    Friend WithEvents AdvancedTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents AdvancedTab As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' ResetFeatureCheckboxes clears this panel's check boxes, including OptionCheck16, whose
    ''' stored flag is inverted, so clearing it stores Option16Disabled as True.
    ''' </summary>
    Friend WithEvents DisplayTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents DisplayTab As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' LoadBrowserOptions reads only the check boxes placed directly on this panel, each Tag naming
    ''' the MyClsIE property to get; a box nested in another container is skipped.
    ''' </summary>
    Friend WithEvents NetworkTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents NetworkTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents LogTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents LogTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents ToolsTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ToolsTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents HelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Clicking clears the stored CloseHelpTip and calls ResetHelp.
    ''' </summary>
    Friend WithEvents ResetLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents GeneralGroup As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Checking this box disables OptionsGroup.
    ''' </summary>
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowTipsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AutoStartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MinimizeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CloseToTrayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StartMinimizedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StartupGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ConfirmCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Needs a selected item, since the click handler edits SelectedItems(0);
    ''' ItemDownUpButtonStatus receives it on each selection change.
    ''' </summary>
    Friend WithEvents EditItemButton As System.Windows.Forms.Button
    Friend WithEvents DeleteItemButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents NewItemButton As System.Windows.Forms.Button
    Friend WithEvents ClearItemsButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Filled by the store's LoadItems and stored by SaveItems; a reset leaves one default item in
    ''' it.
    ''' </summary>
    Friend WithEvents ItemsListView As System.Windows.Forms.ListView
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ApplyVersionLayout sets this list's column widths through DPI.SetListViewColumnWidth.
    ''' </summary>
    Friend WithEvents lvwAdvancedSecurity As System.Windows.Forms.ListView
    Friend WithEvents SecurityColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwAdvancedMultimedia As System.Windows.Forms.ListView
    Friend WithEvents MultimediaColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents FolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LoggingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VerboseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents HistoryCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Enabled only while AutoUpdateCheckBox is checked; while disabled, saving keeps the stored
    ''' interval.
    ''' </summary>
    Friend WithEvents IntervalNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents AutoUpdateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BodyPanel As System.Windows.Forms.Panel
    Friend WithEvents FilterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FilterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExcludeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Maps to the store's IsReadOnly, as the system, hidden and archive boxes map to IsSystem,
    ''' IsHidden and Archive.
    ''' </summary>
    Friend WithEvents ReadOnlyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents HiddenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SystemCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ArchiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CompressCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonsGroup As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Stored as ShowHidden with the display group's settings, and ShowSystemCheckBox likewise as
    ''' ShowSystem.
    ''' </summary>
    Friend WithEvents ShowHiddenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowSystemCheckBox As System.Windows.Forms.CheckBox
End Class
