Partial Public Class frmProperty
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents InputTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents FeatureCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FeatureCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents SecondaryGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SecondaryLabel As System.Windows.Forms.Label
    Friend WithEvents SelectionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FeatureCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FeatureCheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents ValueNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents FeatureCheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents ThirdGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FeatureCheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents FourthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FeatureCheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents FifthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SelectionCheckComboBox As PresentationControls.CheckBoxComboBox
    Friend WithEvents FeatureCheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents FeatureCheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents ModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FeatureCheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents AlternateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FeatureCheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents IconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ThumbnailPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PreviewImagePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BannerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HeaderPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ImagePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FooterPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BorderPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ShadowPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents OverlayPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents SixthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SecondaryCheckComboBox As PresentationControls.CheckBoxComboBox
    Friend WithEvents FeatureCheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents SeventhGroupBox As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.SettingsTabs = New DevComponents.DotNetBar.TabControl()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.LoggingCheckBox = New System.Windows.Forms.CheckBox()
        Me.VerboseCheckBox = New System.Windows.Forms.CheckBox()
        Me.HistoryCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoUpdateCheckBox = New System.Windows.Forms.CheckBox()
        Me.IntervalNumeric = New System.Windows.Forms.NumericUpDown()
        Me.ConfirmCheckBox = New System.Windows.Forms.CheckBox()
        Me.StartMinimizedCheckBox = New System.Windows.Forms.CheckBox()
        Me.CloseToTrayCheckBox = New System.Windows.Forms.CheckBox()
        Me.MinimizeCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoStartCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowTipsCheckBox = New System.Windows.Forms.CheckBox()
        Me.PathTextBox = New System.Windows.Forms.TextBox()
        Me.FolderTextBox = New System.Windows.Forms.TextBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.ItemsListView = New System.Windows.Forms.ListView()
        Me.NameColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NewItemButton = New System.Windows.Forms.Button()
        Me.EditItemButton = New System.Windows.Forms.Button()
        Me.DeleteItemButton = New System.Windows.Forms.Button()
        Me.MoveUpButton = New System.Windows.Forms.Button()
        Me.MoveDownButton = New System.Windows.Forms.Button()
        Me.ClearItemsButton = New System.Windows.Forms.Button()
        Me.HelpLink = New System.Windows.Forms.LinkLabel()
        Me.ResetLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.ArchiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.ReadOnlyCheckBox = New System.Windows.Forms.CheckBox()
        Me.SystemCheckBox = New System.Windows.Forms.CheckBox()
        Me.HiddenCheckBox = New System.Windows.Forms.CheckBox()
        Me.CompressCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExcludeCheckBox = New System.Windows.Forms.CheckBox()
        Me.IncludeCheckBox = New System.Windows.Forms.CheckBox()
        Me.FilterCheckBox = New System.Windows.Forms.CheckBox()
        Me.lvwAdvancedSecurity = New System.Windows.Forms.ListView()
        Me.SecurityColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwAdvancedMultimedia = New System.Windows.Forms.ListView()
        Me.MultimediaColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OptionCheck1 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck2 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck3 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck4 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck5 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck6 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck7 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck8 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck9 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck10 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck11 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck12 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck13 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck14 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck15 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck16 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck17 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck18 = New System.Windows.Forms.CheckBox()
        Me.OptionCheck19 = New System.Windows.Forms.CheckBox()
        Me.ShowSystemCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowHiddenCheckBox = New System.Windows.Forms.CheckBox()
        Me.chkIE9DisableChangeHP = New System.Windows.Forms.CheckBox()
        Me.chkIE9EnableOnStartup = New System.Windows.Forms.CheckBox()
        Me.chkIE9DisableAutoSuggest = New System.Windows.Forms.CheckBox()
        Me.chkIE9AutoCompleteGroups = New System.Windows.Forms.CheckBox()
        Me.chkIE9NotNotifyDownloadComplete = New System.Windows.Forms.CheckBox()
        Me.chkIE9CheckExeSignatures = New System.Windows.Forms.CheckBox()
        Me.chkIE9LinksBandEnabled = New System.Windows.Forms.CheckBox()
        Me.chkIE9NoBrowserContextMenu = New System.Windows.Forms.CheckBox()
        Me.chkIE9DisableDeleteBrowsingHistory = New System.Windows.Forms.CheckBox()
        Me.chkIE9DisableImportExportFavorites = New System.Windows.Forms.CheckBox()
        Me.chkIE9DisabaleWebPage = New System.Windows.Forms.CheckBox()
        Me.chbIE9Security_options_edit = New System.Windows.Forms.CheckBox()
        Me.chkIE10DisableChangeHP = New System.Windows.Forms.CheckBox()
        Me.chkIE10EnableOnStartup = New System.Windows.Forms.CheckBox()
        Me.chkIE10DisableAutoSuggest = New System.Windows.Forms.CheckBox()
        Me.chkIE10AutoCompleteGroups = New System.Windows.Forms.CheckBox()
        Me.chkIE10NotNotifyDownloadComplete = New System.Windows.Forms.CheckBox()
        Me.chkIE10CheckExeSignatures = New System.Windows.Forms.CheckBox()
        Me.chkIE10LinksBandEnabled = New System.Windows.Forms.CheckBox()
        Me.chkIE10NoBrowserContextMenu = New System.Windows.Forms.CheckBox()
        Me.chkIE10DisableDeleteBrowsingHistory = New System.Windows.Forms.CheckBox()
        Me.chkIE10DisableImportExportFavorites = New System.Windows.Forms.CheckBox()
        Me.chkIE10DisabaleWebPage = New System.Windows.Forms.CheckBox()
        Me.chbIE10Security_options_edit = New System.Windows.Forms.CheckBox()
        Me.chbIE10DisableFlashInIE = New System.Windows.Forms.CheckBox()
        Me.chbIE10NoExtensionManagement = New System.Windows.Forms.CheckBox()
        Me.chkIE11DisableChangeHP = New System.Windows.Forms.CheckBox()
        Me.chkIE11EnableOnStartup = New System.Windows.Forms.CheckBox()
        Me.chkIE11DisableAutoSuggest = New System.Windows.Forms.CheckBox()
        Me.chkIE11AutoCompleteGroups = New System.Windows.Forms.CheckBox()
        Me.chkIE11NotNotifyDownloadComplete = New System.Windows.Forms.CheckBox()
        Me.chkIE11CheckExeSignatures = New System.Windows.Forms.CheckBox()
        Me.chkIE11LinksBandEnabled = New System.Windows.Forms.CheckBox()
        Me.chkIE11NoBrowserContextMenu = New System.Windows.Forms.CheckBox()
        Me.chkIE11DisableDeleteBrowsingHistory = New System.Windows.Forms.CheckBox()
        Me.chkIE11DisableImportExportFavorites = New System.Windows.Forms.CheckBox()
        Me.chkIE11DisabaleWebPage = New System.Windows.Forms.CheckBox()
        Me.chbIE11Security_options_edit = New System.Windows.Forms.CheckBox()
        Me.chbIE11DisableFlashInIE = New System.Windows.Forms.CheckBox()
        Me.chbIE11NoExtensionManagement = New System.Windows.Forms.CheckBox()
        Me.ItemListView = New System.Windows.Forms.ListView()
        Me.ItemColumnHeader = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GeneralTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.GeneralTab = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.AdvancedTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.AdvancedTab = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.DisplayTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.DisplayTab = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.ToolsTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.ToolsTab = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.LogTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.LogTab = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.NetworkTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.NetworkTab = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabCPIE10Property1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TIIE10Property1 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabCPIE10Property2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TIIE10Property2 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabCPIE10Property3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TIIE10Property3 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabCPIE11Property1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TIIE11Property1 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabCPIE11Property2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TIIE11Property2 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabCPIE11Property3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TIIE11Property3 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.btnXSaveProperty = New DevComponents.DotNetBar.ButtonX()
        Me.btnXRecoverProperty = New DevComponents.DotNetBar.ButtonX()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ContextBalloonTip = New DevComponents.DotNetBar.BalloonTip()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabs.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.GeneralTabPanel.SuspendLayout()
        Me.AdvancedTabPanel.SuspendLayout()
        Me.DisplayTabPanel.SuspendLayout()
        Me.ToolsTabPanel.SuspendLayout()
        Me.LogTabPanel.SuspendLayout()
        Me.NetworkTabPanel.SuspendLayout()
        Me.TabCPIE10Property1.SuspendLayout()
        Me.TabCPIE10Property2.SuspendLayout()
        Me.TabCPIE10Property3.SuspendLayout()
        Me.TabCPIE11Property1.SuspendLayout()
        Me.TabCPIE11Property2.SuspendLayout()
        Me.TabCPIE11Property3.SuspendLayout()
        Me.SuspendLayout()
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Controls.Add(Me.GeneralTabPanel)
        Me.SettingsTabs.Controls.Add(Me.AdvancedTabPanel)
        Me.SettingsTabs.Controls.Add(Me.DisplayTabPanel)
        Me.SettingsTabs.Controls.Add(Me.ToolsTabPanel)
        Me.SettingsTabs.Controls.Add(Me.LogTabPanel)
        Me.SettingsTabs.Controls.Add(Me.NetworkTabPanel)
        Me.SettingsTabs.Controls.Add(Me.TabCPIE10Property1)
        Me.SettingsTabs.Controls.Add(Me.TabCPIE10Property2)
        Me.SettingsTabs.Controls.Add(Me.TabCPIE10Property3)
        Me.SettingsTabs.Controls.Add(Me.TabCPIE11Property1)
        Me.SettingsTabs.Controls.Add(Me.TabCPIE11Property2)
        Me.SettingsTabs.Controls.Add(Me.TabCPIE11Property3)
        Me.SettingsTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.SettingsTabs.Location = New System.Drawing.Point(0, 0)
        Me.SettingsTabs.Name = "SettingsTabs"
        Me.SettingsTabs.SelectedTabIndex = 0
        Me.SettingsTabs.Size = New System.Drawing.Size(663, 470)
        Me.SettingsTabs.TabIndex = 0
        Me.SettingsTabs.Tabs.Add(Me.GeneralTab)
        Me.SettingsTabs.Tabs.Add(Me.AdvancedTab)
        Me.SettingsTabs.Tabs.Add(Me.DisplayTab)
        Me.SettingsTabs.Tabs.Add(Me.ToolsTab)
        Me.SettingsTabs.Tabs.Add(Me.LogTab)
        Me.SettingsTabs.Tabs.Add(Me.NetworkTab)
        Me.SettingsTabs.Tabs.Add(Me.TIIE10Property1)
        Me.SettingsTabs.Tabs.Add(Me.TIIE10Property2)
        Me.SettingsTabs.Tabs.Add(Me.TIIE10Property3)
        Me.SettingsTabs.Tabs.Add(Me.TIIE11Property1)
        Me.SettingsTabs.Tabs.Add(Me.TIIE11Property2)
        Me.SettingsTabs.Tabs.Add(Me.TIIE11Property3)
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.EnableCheckBox.Location = New System.Drawing.Point(10, 10)
        Me.EnableCheckBox.Name = "EnableCheckBox"
        Me.EnableCheckBox.Text = "Enabled"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.LoggingCheckBox)
        Me.OptionsGroup.Controls.Add(Me.VerboseCheckBox)
        Me.OptionsGroup.Controls.Add(Me.HistoryCheckBox)
        Me.OptionsGroup.Controls.Add(Me.AutoUpdateCheckBox)
        Me.OptionsGroup.Controls.Add(Me.IntervalNumeric)
        Me.OptionsGroup.Location = New System.Drawing.Point(10, 36)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(300, 128)
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Options"
        '
        'LoggingCheckBox
        '
        Me.LoggingCheckBox.AutoSize = True
        Me.LoggingCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.LoggingCheckBox.Name = "LoggingCheckBox"
        Me.LoggingCheckBox.Text = "Logging"
        '
        'VerboseCheckBox
        '
        Me.VerboseCheckBox.AutoSize = True
        Me.VerboseCheckBox.Location = New System.Drawing.Point(10, 45)
        Me.VerboseCheckBox.Name = "VerboseCheckBox"
        Me.VerboseCheckBox.Text = "Verbose"
        '
        'HistoryCheckBox
        '
        Me.HistoryCheckBox.AutoSize = True
        Me.HistoryCheckBox.Location = New System.Drawing.Point(10, 70)
        Me.HistoryCheckBox.Name = "HistoryCheckBox"
        Me.HistoryCheckBox.Text = "Keep history"
        '
        'AutoUpdateCheckBox
        '
        Me.AutoUpdateCheckBox.AutoSize = True
        Me.AutoUpdateCheckBox.Location = New System.Drawing.Point(10, 95)
        Me.AutoUpdateCheckBox.Name = "AutoUpdateCheckBox"
        Me.AutoUpdateCheckBox.Text = "Update every (minutes)"
        '
        'IntervalNumeric
        '
        Me.IntervalNumeric.Enabled = False
        Me.IntervalNumeric.Location = New System.Drawing.Point(200, 94)
        Me.IntervalNumeric.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.IntervalNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.IntervalNumeric.Name = "IntervalNumeric"
        Me.IntervalNumeric.Size = New System.Drawing.Size(80, 24)
        Me.IntervalNumeric.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ConfirmCheckBox
        '
        Me.ConfirmCheckBox.AutoSize = True
        Me.ConfirmCheckBox.Location = New System.Drawing.Point(10, 172)
        Me.ConfirmCheckBox.Name = "ConfirmCheckBox"
        Me.ConfirmCheckBox.Text = "Confirm changes"
        '
        'StartMinimizedCheckBox
        '
        Me.StartMinimizedCheckBox.AutoSize = True
        Me.StartMinimizedCheckBox.Location = New System.Drawing.Point(10, 197)
        Me.StartMinimizedCheckBox.Name = "StartMinimizedCheckBox"
        Me.StartMinimizedCheckBox.Text = "Start minimized"
        '
        'CloseToTrayCheckBox
        '
        Me.CloseToTrayCheckBox.AutoSize = True
        Me.CloseToTrayCheckBox.Location = New System.Drawing.Point(10, 222)
        Me.CloseToTrayCheckBox.Name = "CloseToTrayCheckBox"
        Me.CloseToTrayCheckBox.Text = "Close to tray"
        '
        'MinimizeCheckBox
        '
        Me.MinimizeCheckBox.AutoSize = True
        Me.MinimizeCheckBox.Location = New System.Drawing.Point(10, 247)
        Me.MinimizeCheckBox.Name = "MinimizeCheckBox"
        Me.MinimizeCheckBox.Text = "Minimize"
        '
        'AutoStartCheckBox
        '
        Me.AutoStartCheckBox.AutoSize = True
        Me.AutoStartCheckBox.Location = New System.Drawing.Point(10, 272)
        Me.AutoStartCheckBox.Name = "AutoStartCheckBox"
        Me.AutoStartCheckBox.Text = "Start with Windows"
        '
        'ShowTipsCheckBox
        '
        Me.ShowTipsCheckBox.AutoSize = True
        Me.ShowTipsCheckBox.Location = New System.Drawing.Point(10, 297)
        Me.ShowTipsCheckBox.Name = "ShowTipsCheckBox"
        Me.ShowTipsCheckBox.Text = "Show tips"
        '
        'PathTextBox
        '
        Me.PathTextBox.Location = New System.Drawing.Point(10, 327)
        Me.PathTextBox.Name = "PathTextBox"
        Me.PathTextBox.Size = New System.Drawing.Size(300, 24)
        '
        'FolderTextBox
        '
        Me.FolderTextBox.Location = New System.Drawing.Point(10, 359)
        Me.FolderTextBox.Name = "FolderTextBox"
        Me.FolderTextBox.Size = New System.Drawing.Size(214, 24)
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(230, 358)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(80, 25)
        Me.BrowseButton.Text = "Browse..."
        '
        'ItemsListView
        '
        Me.ItemsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn})
        Me.ItemsListView.FullRowSelect = True
        Me.ItemsListView.HideSelection = False
        Me.ItemsListView.Location = New System.Drawing.Point(330, 10)
        Me.ItemsListView.MultiSelect = False
        Me.ItemsListView.Name = "ItemsListView"
        Me.ItemsListView.Size = New System.Drawing.Size(230, 300)
        Me.ItemsListView.UseCompatibleStateImageBehavior = False
        Me.ItemsListView.View = System.Windows.Forms.View.Details
        '
        'NameColumn
        '
        Me.NameColumn.Text = "Items"
        Me.NameColumn.Width = 200
        '
        'NewItemButton
        '
        Me.NewItemButton.Location = New System.Drawing.Point(570, 10)
        Me.NewItemButton.Name = "NewItemButton"
        Me.NewItemButton.Size = New System.Drawing.Size(80, 25)
        Me.NewItemButton.Text = "Add"
        '
        'EditItemButton
        '
        Me.EditItemButton.Enabled = False
        Me.EditItemButton.Location = New System.Drawing.Point(570, 40)
        Me.EditItemButton.Name = "EditItemButton"
        Me.EditItemButton.Size = New System.Drawing.Size(80, 25)
        Me.EditItemButton.Text = "Edit"
        '
        'DeleteItemButton
        '
        Me.DeleteItemButton.Enabled = False
        Me.DeleteItemButton.Location = New System.Drawing.Point(570, 70)
        Me.DeleteItemButton.Name = "DeleteItemButton"
        Me.DeleteItemButton.Size = New System.Drawing.Size(80, 25)
        Me.DeleteItemButton.Text = "Delete"
        '
        'MoveUpButton
        '
        Me.MoveUpButton.Enabled = False
        Me.MoveUpButton.Location = New System.Drawing.Point(570, 100)
        Me.MoveUpButton.Name = "MoveUpButton"
        Me.MoveUpButton.Size = New System.Drawing.Size(80, 25)
        Me.MoveUpButton.Text = "Up"
        '
        'MoveDownButton
        '
        Me.MoveDownButton.Enabled = False
        Me.MoveDownButton.Location = New System.Drawing.Point(570, 130)
        Me.MoveDownButton.Name = "MoveDownButton"
        Me.MoveDownButton.Size = New System.Drawing.Size(80, 25)
        Me.MoveDownButton.Text = "Down"
        '
        'ClearItemsButton
        '
        Me.ClearItemsButton.Location = New System.Drawing.Point(570, 160)
        Me.ClearItemsButton.Name = "ClearItemsButton"
        Me.ClearItemsButton.Size = New System.Drawing.Size(80, 25)
        Me.ClearItemsButton.Text = "Reset"
        '
        'HelpLink
        '
        Me.HelpLink.AutoSize = True
        Me.HelpLink.Location = New System.Drawing.Point(330, 325)
        Me.HelpLink.Name = "HelpLink"
        Me.HelpLink.Size = New System.Drawing.Size(40, 17)
        Me.HelpLink.TabStop = True
        Me.HelpLink.Text = "Help"
        '
        'ResetLinkLabel
        '
        Me.ResetLinkLabel.AutoSize = True
        Me.ResetLinkLabel.Location = New System.Drawing.Point(400, 325)
        Me.ResetLinkLabel.Name = "ResetLinkLabel"
        Me.ResetLinkLabel.Size = New System.Drawing.Size(150, 17)
        Me.ResetLinkLabel.TabStop = True
        Me.ResetLinkLabel.Text = "Show help tips again"
        '
        'ArchiveCheckBox
        '
        Me.ArchiveCheckBox.AutoSize = True
        Me.ArchiveCheckBox.Location = New System.Drawing.Point(10, 10)
        Me.ArchiveCheckBox.Name = "ArchiveCheckBox"
        Me.ArchiveCheckBox.Text = "Archive"
        '
        'ReadOnlyCheckBox
        '
        Me.ReadOnlyCheckBox.AutoSize = True
        Me.ReadOnlyCheckBox.Location = New System.Drawing.Point(10, 35)
        Me.ReadOnlyCheckBox.Name = "ReadOnlyCheckBox"
        Me.ReadOnlyCheckBox.Text = "Read-only"
        '
        'SystemCheckBox
        '
        Me.SystemCheckBox.AutoSize = True
        Me.SystemCheckBox.Location = New System.Drawing.Point(10, 60)
        Me.SystemCheckBox.Name = "SystemCheckBox"
        Me.SystemCheckBox.Text = "System"
        '
        'HiddenCheckBox
        '
        Me.HiddenCheckBox.AutoSize = True
        Me.HiddenCheckBox.Location = New System.Drawing.Point(10, 85)
        Me.HiddenCheckBox.Name = "HiddenCheckBox"
        Me.HiddenCheckBox.Text = "Hidden"
        '
        'CompressCheckBox
        '
        Me.CompressCheckBox.AutoSize = True
        Me.CompressCheckBox.Location = New System.Drawing.Point(10, 110)
        Me.CompressCheckBox.Name = "CompressCheckBox"
        Me.CompressCheckBox.Text = "Compress"
        '
        'ExcludeCheckBox
        '
        Me.ExcludeCheckBox.AutoSize = True
        Me.ExcludeCheckBox.Location = New System.Drawing.Point(10, 135)
        Me.ExcludeCheckBox.Name = "ExcludeCheckBox"
        Me.ExcludeCheckBox.Text = "Exclude"
        '
        'IncludeCheckBox
        '
        Me.IncludeCheckBox.AutoSize = True
        Me.IncludeCheckBox.Location = New System.Drawing.Point(10, 160)
        Me.IncludeCheckBox.Name = "IncludeCheckBox"
        Me.IncludeCheckBox.Text = "Include"
        '
        'FilterCheckBox
        '
        Me.FilterCheckBox.AutoSize = True
        Me.FilterCheckBox.Location = New System.Drawing.Point(10, 185)
        Me.FilterCheckBox.Name = "FilterCheckBox"
        Me.FilterCheckBox.Text = "Filter"
        '
        'lvwAdvancedSecurity
        '
        Me.lvwAdvancedSecurity.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SecurityColumn})
        Me.lvwAdvancedSecurity.FullRowSelect = True
        Me.lvwAdvancedSecurity.HideSelection = False
        Me.lvwAdvancedSecurity.Location = New System.Drawing.Point(330, 10)
        Me.lvwAdvancedSecurity.MultiSelect = False
        Me.lvwAdvancedSecurity.Name = "lvwAdvancedSecurity"
        Me.lvwAdvancedSecurity.Size = New System.Drawing.Size(320, 190)
        Me.lvwAdvancedSecurity.UseCompatibleStateImageBehavior = False
        Me.lvwAdvancedSecurity.View = System.Windows.Forms.View.Details
        '
        'SecurityColumn
        '
        Me.SecurityColumn.Text = "Security"
        Me.SecurityColumn.Width = 290
        '
        'lvwAdvancedMultimedia
        '
        Me.lvwAdvancedMultimedia.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.MultimediaColumn})
        Me.lvwAdvancedMultimedia.FullRowSelect = True
        Me.lvwAdvancedMultimedia.HideSelection = False
        Me.lvwAdvancedMultimedia.Location = New System.Drawing.Point(330, 210)
        Me.lvwAdvancedMultimedia.MultiSelect = False
        Me.lvwAdvancedMultimedia.Name = "lvwAdvancedMultimedia"
        Me.lvwAdvancedMultimedia.Size = New System.Drawing.Size(320, 190)
        Me.lvwAdvancedMultimedia.UseCompatibleStateImageBehavior = False
        Me.lvwAdvancedMultimedia.View = System.Windows.Forms.View.Details
        '
        'MultimediaColumn
        '
        Me.MultimediaColumn.Text = "Multimedia"
        Me.MultimediaColumn.Width = 290
        '
        'OptionCheck1
        '
        Me.OptionCheck1.AutoSize = True
        Me.OptionCheck1.Location = New System.Drawing.Point(10, 10)
        Me.OptionCheck1.Name = "OptionCheck1"
        Me.OptionCheck1.Text = "Option 1"
        '
        'OptionCheck2
        '
        Me.OptionCheck2.AutoSize = True
        Me.OptionCheck2.Location = New System.Drawing.Point(10, 35)
        Me.OptionCheck2.Name = "OptionCheck2"
        Me.OptionCheck2.Text = "Option 2"
        '
        'OptionCheck3
        '
        Me.OptionCheck3.AutoSize = True
        Me.OptionCheck3.Location = New System.Drawing.Point(10, 60)
        Me.OptionCheck3.Name = "OptionCheck3"
        Me.OptionCheck3.Text = "Option 3"
        '
        'OptionCheck4
        '
        Me.OptionCheck4.AutoSize = True
        Me.OptionCheck4.Location = New System.Drawing.Point(10, 85)
        Me.OptionCheck4.Name = "OptionCheck4"
        Me.OptionCheck4.Text = "Option 4"
        '
        'OptionCheck5
        '
        Me.OptionCheck5.AutoSize = True
        Me.OptionCheck5.Location = New System.Drawing.Point(10, 110)
        Me.OptionCheck5.Name = "OptionCheck5"
        Me.OptionCheck5.Text = "Option 5"
        '
        'OptionCheck6
        '
        Me.OptionCheck6.AutoSize = True
        Me.OptionCheck6.Location = New System.Drawing.Point(10, 135)
        Me.OptionCheck6.Name = "OptionCheck6"
        Me.OptionCheck6.Text = "Option 6"
        '
        'OptionCheck7
        '
        Me.OptionCheck7.AutoSize = True
        Me.OptionCheck7.Location = New System.Drawing.Point(10, 160)
        Me.OptionCheck7.Name = "OptionCheck7"
        Me.OptionCheck7.Text = "Option 7"
        '
        'OptionCheck8
        '
        Me.OptionCheck8.AutoSize = True
        Me.OptionCheck8.Location = New System.Drawing.Point(10, 185)
        Me.OptionCheck8.Name = "OptionCheck8"
        Me.OptionCheck8.Text = "Option 8"
        '
        'OptionCheck9
        '
        Me.OptionCheck9.AutoSize = True
        Me.OptionCheck9.Location = New System.Drawing.Point(10, 210)
        Me.OptionCheck9.Name = "OptionCheck9"
        Me.OptionCheck9.Text = "Option 9"
        '
        'OptionCheck10
        '
        Me.OptionCheck10.AutoSize = True
        Me.OptionCheck10.Location = New System.Drawing.Point(10, 235)
        Me.OptionCheck10.Name = "OptionCheck10"
        Me.OptionCheck10.Text = "Option 10"
        '
        'OptionCheck11
        '
        Me.OptionCheck11.AutoSize = True
        Me.OptionCheck11.Location = New System.Drawing.Point(10, 260)
        Me.OptionCheck11.Name = "OptionCheck11"
        Me.OptionCheck11.Text = "Option 11"
        '
        'OptionCheck12
        '
        Me.OptionCheck12.AutoSize = True
        Me.OptionCheck12.Location = New System.Drawing.Point(330, 10)
        Me.OptionCheck12.Name = "OptionCheck12"
        Me.OptionCheck12.Text = "Option 12"
        '
        'OptionCheck13
        '
        Me.OptionCheck13.AutoSize = True
        Me.OptionCheck13.Location = New System.Drawing.Point(330, 35)
        Me.OptionCheck13.Name = "OptionCheck13"
        Me.OptionCheck13.Text = "Option 13"
        '
        'OptionCheck14
        '
        Me.OptionCheck14.AutoSize = True
        Me.OptionCheck14.Location = New System.Drawing.Point(330, 60)
        Me.OptionCheck14.Name = "OptionCheck14"
        Me.OptionCheck14.Text = "Option 14"
        '
        'OptionCheck15
        '
        Me.OptionCheck15.AutoSize = True
        Me.OptionCheck15.Location = New System.Drawing.Point(330, 85)
        Me.OptionCheck15.Name = "OptionCheck15"
        Me.OptionCheck15.Text = "Option 15"
        '
        'OptionCheck16
        '
        Me.OptionCheck16.AutoSize = True
        Me.OptionCheck16.Location = New System.Drawing.Point(330, 110)
        Me.OptionCheck16.Name = "OptionCheck16"
        Me.OptionCheck16.Text = "Option 16"
        '
        'OptionCheck17
        '
        Me.OptionCheck17.AutoSize = True
        Me.OptionCheck17.Location = New System.Drawing.Point(330, 135)
        Me.OptionCheck17.Name = "OptionCheck17"
        Me.OptionCheck17.Text = "Option 17"
        '
        'OptionCheck18
        '
        Me.OptionCheck18.AutoSize = True
        Me.OptionCheck18.Location = New System.Drawing.Point(330, 160)
        Me.OptionCheck18.Name = "OptionCheck18"
        Me.OptionCheck18.Text = "Option 18"
        '
        'OptionCheck19
        '
        Me.OptionCheck19.AutoSize = True
        Me.OptionCheck19.Location = New System.Drawing.Point(330, 185)
        Me.OptionCheck19.Name = "OptionCheck19"
        Me.OptionCheck19.Text = "Option 19"
        '
        'ShowSystemCheckBox
        '
        Me.ShowSystemCheckBox.AutoSize = True
        Me.ShowSystemCheckBox.Location = New System.Drawing.Point(330, 210)
        Me.ShowSystemCheckBox.Name = "ShowSystemCheckBox"
        Me.ShowSystemCheckBox.Text = "Show system items"
        '
        'ShowHiddenCheckBox
        '
        Me.ShowHiddenCheckBox.AutoSize = True
        Me.ShowHiddenCheckBox.Location = New System.Drawing.Point(330, 235)
        Me.ShowHiddenCheckBox.Name = "ShowHiddenCheckBox"
        Me.ShowHiddenCheckBox.Text = "Show hidden items"
        '
        'chkIE9DisableChangeHP
        '
        Me.chkIE9DisableChangeHP.AutoSize = True
        Me.chkIE9DisableChangeHP.Location = New System.Drawing.Point(10, 10)
        Me.chkIE9DisableChangeHP.Name = "chkIE9DisableChangeHP"
        Me.chkIE9DisableChangeHP.Tag = "IE11DisableChangeHomePage"
        Me.chkIE9DisableChangeHP.Text = "Do not allow changing the home page"
        '
        'chkIE9EnableOnStartup
        '
        Me.chkIE9EnableOnStartup.AutoSize = True
        Me.chkIE9EnableOnStartup.Location = New System.Drawing.Point(10, 35)
        Me.chkIE9EnableOnStartup.Name = "chkIE9EnableOnStartup"
        Me.chkIE9EnableOnStartup.Tag = "IE11EnableOnStartup"
        Me.chkIE9EnableOnStartup.Text = "Turn on browser emulation at startup"
        '
        'chkIE9DisableAutoSuggest
        '
        Me.chkIE9DisableAutoSuggest.AutoSize = True
        Me.chkIE9DisableAutoSuggest.Location = New System.Drawing.Point(10, 10)
        Me.chkIE9DisableAutoSuggest.Name = "chkIE9DisableAutoSuggest"
        Me.chkIE9DisableAutoSuggest.Tag = "IE11DisableAutoSuggest"
        Me.chkIE9DisableAutoSuggest.Text = "Turn off search suggestions in the address bar"
        '
        'chkIE9AutoCompleteGroups
        '
        Me.chkIE9AutoCompleteGroups.AutoSize = True
        Me.chkIE9AutoCompleteGroups.Location = New System.Drawing.Point(10, 35)
        Me.chkIE9AutoCompleteGroups.Name = "chkIE9AutoCompleteGroups"
        Me.chkIE9AutoCompleteGroups.Tag = "IE11AutoCompleteGroups"
        Me.chkIE9AutoCompleteGroups.Text = "Group address bar suggestions"
        '
        'chkIE9NotNotifyDownloadComplete
        '
        Me.chkIE9NotNotifyDownloadComplete.AutoSize = True
        Me.chkIE9NotNotifyDownloadComplete.Location = New System.Drawing.Point(10, 60)
        Me.chkIE9NotNotifyDownloadComplete.Name = "chkIE9NotNotifyDownloadComplete"
        Me.chkIE9NotNotifyDownloadComplete.Tag = "IE11DisableNotifyDownloadComplete"
        Me.chkIE9NotNotifyDownloadComplete.Text = "Do not tell when a download completes"
        '
        'chkIE9CheckExeSignatures
        '
        Me.chkIE9CheckExeSignatures.AutoSize = True
        Me.chkIE9CheckExeSignatures.Location = New System.Drawing.Point(10, 85)
        Me.chkIE9CheckExeSignatures.Name = "chkIE9CheckExeSignatures"
        Me.chkIE9CheckExeSignatures.Tag = "IE11DisableCheckExeSignatures"
        Me.chkIE9CheckExeSignatures.Text = "Do not check signatures of downloaded programs"
        '
        'chkIE9LinksBandEnabled
        '
        Me.chkIE9LinksBandEnabled.AutoSize = True
        Me.chkIE9LinksBandEnabled.Location = New System.Drawing.Point(10, 110)
        Me.chkIE9LinksBandEnabled.Name = "chkIE9LinksBandEnabled"
        Me.chkIE9LinksBandEnabled.Tag = "IE11LinksBandEnabled"
        Me.chkIE9LinksBandEnabled.Text = "Show the links bar"
        '
        'chkIE9NoBrowserContextMenu
        '
        Me.chkIE9NoBrowserContextMenu.AutoSize = True
        Me.chkIE9NoBrowserContextMenu.Location = New System.Drawing.Point(10, 10)
        Me.chkIE9NoBrowserContextMenu.Name = "chkIE9NoBrowserContextMenu"
        Me.chkIE9NoBrowserContextMenu.Tag = "IE11NoBrowserContextMenu"
        Me.chkIE9NoBrowserContextMenu.Text = "Turn off the page context menu"
        '
        'chkIE9DisableDeleteBrowsingHistory
        '
        Me.chkIE9DisableDeleteBrowsingHistory.AutoSize = True
        Me.chkIE9DisableDeleteBrowsingHistory.Location = New System.Drawing.Point(10, 35)
        Me.chkIE9DisableDeleteBrowsingHistory.Name = "chkIE9DisableDeleteBrowsingHistory"
        Me.chkIE9DisableDeleteBrowsingHistory.Tag = "IE11DisableDeleteBrowsingHistory"
        Me.chkIE9DisableDeleteBrowsingHistory.Text = "Do not allow deleting browsing history"
        '
        'chkIE9DisableImportExportFavorites
        '
        Me.chkIE9DisableImportExportFavorites.AutoSize = True
        Me.chkIE9DisableImportExportFavorites.Location = New System.Drawing.Point(10, 60)
        Me.chkIE9DisableImportExportFavorites.Name = "chkIE9DisableImportExportFavorites"
        Me.chkIE9DisableImportExportFavorites.Tag = "IE11DisableImportExportFavorites"
        Me.chkIE9DisableImportExportFavorites.Text = "Do not allow importing and exporting favorites"
        '
        'chkIE9DisabaleWebPage
        '
        Me.chkIE9DisabaleWebPage.AutoSize = True
        Me.chkIE9DisabaleWebPage.Location = New System.Drawing.Point(10, 85)
        Me.chkIE9DisabaleWebPage.Name = "chkIE9DisabaleWebPage"
        Me.chkIE9DisabaleWebPage.Tag = "IE11DisabaleWebPage"
        Me.chkIE9DisabaleWebPage.Text = "Turn off web notifications"
        '
        'chbIE9Security_options_edit
        '
        Me.chbIE9Security_options_edit.AutoSize = True
        Me.chbIE9Security_options_edit.Location = New System.Drawing.Point(10, 110)
        Me.chbIE9Security_options_edit.Name = "chbIE9Security_options_edit"
        Me.chbIE9Security_options_edit.Tag = "IE11Security_options_edit"
        Me.chbIE9Security_options_edit.Text = "Do not allow editing security options"
        '
        'chkIE10DisableChangeHP
        '
        Me.chkIE10DisableChangeHP.AutoSize = True
        Me.chkIE10DisableChangeHP.Location = New System.Drawing.Point(10, 10)
        Me.chkIE10DisableChangeHP.Name = "chkIE10DisableChangeHP"
        Me.chkIE10DisableChangeHP.Tag = "IE11DisableChangeHomePage"
        Me.chkIE10DisableChangeHP.Text = "Do not allow changing the home page"
        '
        'chkIE10EnableOnStartup
        '
        Me.chkIE10EnableOnStartup.AutoSize = True
        Me.chkIE10EnableOnStartup.Location = New System.Drawing.Point(10, 35)
        Me.chkIE10EnableOnStartup.Name = "chkIE10EnableOnStartup"
        Me.chkIE10EnableOnStartup.Tag = "IE11EnableOnStartup"
        Me.chkIE10EnableOnStartup.Text = "Turn on browser emulation at startup"
        '
        'chkIE10DisableAutoSuggest
        '
        Me.chkIE10DisableAutoSuggest.AutoSize = True
        Me.chkIE10DisableAutoSuggest.Location = New System.Drawing.Point(10, 10)
        Me.chkIE10DisableAutoSuggest.Name = "chkIE10DisableAutoSuggest"
        Me.chkIE10DisableAutoSuggest.Tag = "IE11DisableAutoSuggest"
        Me.chkIE10DisableAutoSuggest.Text = "Turn off search suggestions in the address bar"
        '
        'chkIE10AutoCompleteGroups
        '
        Me.chkIE10AutoCompleteGroups.AutoSize = True
        Me.chkIE10AutoCompleteGroups.Location = New System.Drawing.Point(10, 35)
        Me.chkIE10AutoCompleteGroups.Name = "chkIE10AutoCompleteGroups"
        Me.chkIE10AutoCompleteGroups.Tag = "IE11AutoCompleteGroups"
        Me.chkIE10AutoCompleteGroups.Text = "Group address bar suggestions"
        '
        'chkIE10NotNotifyDownloadComplete
        '
        Me.chkIE10NotNotifyDownloadComplete.AutoSize = True
        Me.chkIE10NotNotifyDownloadComplete.Location = New System.Drawing.Point(10, 60)
        Me.chkIE10NotNotifyDownloadComplete.Name = "chkIE10NotNotifyDownloadComplete"
        Me.chkIE10NotNotifyDownloadComplete.Tag = "IE11DisableNotifyDownloadComplete"
        Me.chkIE10NotNotifyDownloadComplete.Text = "Do not tell when a download completes"
        '
        'chkIE10CheckExeSignatures
        '
        Me.chkIE10CheckExeSignatures.AutoSize = True
        Me.chkIE10CheckExeSignatures.Location = New System.Drawing.Point(10, 85)
        Me.chkIE10CheckExeSignatures.Name = "chkIE10CheckExeSignatures"
        Me.chkIE10CheckExeSignatures.Tag = "IE11DisableCheckExeSignatures"
        Me.chkIE10CheckExeSignatures.Text = "Do not check signatures of downloaded programs"
        '
        'chkIE10LinksBandEnabled
        '
        Me.chkIE10LinksBandEnabled.AutoSize = True
        Me.chkIE10LinksBandEnabled.Location = New System.Drawing.Point(10, 110)
        Me.chkIE10LinksBandEnabled.Name = "chkIE10LinksBandEnabled"
        Me.chkIE10LinksBandEnabled.Tag = "IE11LinksBandEnabled"
        Me.chkIE10LinksBandEnabled.Text = "Show the links bar"
        '
        'chkIE10NoBrowserContextMenu
        '
        Me.chkIE10NoBrowserContextMenu.AutoSize = True
        Me.chkIE10NoBrowserContextMenu.Location = New System.Drawing.Point(10, 10)
        Me.chkIE10NoBrowserContextMenu.Name = "chkIE10NoBrowserContextMenu"
        Me.chkIE10NoBrowserContextMenu.Tag = "IE11NoBrowserContextMenu"
        Me.chkIE10NoBrowserContextMenu.Text = "Turn off the page context menu"
        '
        'chkIE10DisableDeleteBrowsingHistory
        '
        Me.chkIE10DisableDeleteBrowsingHistory.AutoSize = True
        Me.chkIE10DisableDeleteBrowsingHistory.Location = New System.Drawing.Point(10, 35)
        Me.chkIE10DisableDeleteBrowsingHistory.Name = "chkIE10DisableDeleteBrowsingHistory"
        Me.chkIE10DisableDeleteBrowsingHistory.Tag = "IE11DisableDeleteBrowsingHistory"
        Me.chkIE10DisableDeleteBrowsingHistory.Text = "Do not allow deleting browsing history"
        '
        'chkIE10DisableImportExportFavorites
        '
        Me.chkIE10DisableImportExportFavorites.AutoSize = True
        Me.chkIE10DisableImportExportFavorites.Location = New System.Drawing.Point(10, 60)
        Me.chkIE10DisableImportExportFavorites.Name = "chkIE10DisableImportExportFavorites"
        Me.chkIE10DisableImportExportFavorites.Tag = "IE11DisableImportExportFavorites"
        Me.chkIE10DisableImportExportFavorites.Text = "Do not allow importing and exporting favorites"
        '
        'chkIE10DisabaleWebPage
        '
        Me.chkIE10DisabaleWebPage.AutoSize = True
        Me.chkIE10DisabaleWebPage.Location = New System.Drawing.Point(10, 85)
        Me.chkIE10DisabaleWebPage.Name = "chkIE10DisabaleWebPage"
        Me.chkIE10DisabaleWebPage.Tag = "IE11DisabaleWebPage"
        Me.chkIE10DisabaleWebPage.Text = "Turn off web notifications"
        '
        'chbIE10Security_options_edit
        '
        Me.chbIE10Security_options_edit.AutoSize = True
        Me.chbIE10Security_options_edit.Location = New System.Drawing.Point(10, 110)
        Me.chbIE10Security_options_edit.Name = "chbIE10Security_options_edit"
        Me.chbIE10Security_options_edit.Tag = "IE11Security_options_edit"
        Me.chbIE10Security_options_edit.Text = "Do not allow editing security options"
        '
        'chbIE10DisableFlashInIE
        '
        Me.chbIE10DisableFlashInIE.AutoSize = True
        Me.chbIE10DisableFlashInIE.Location = New System.Drawing.Point(10, 135)
        Me.chbIE10DisableFlashInIE.Name = "chbIE10DisableFlashInIE"
        Me.chbIE10DisableFlashInIE.Tag = "IE11DisableFlashInIE"
        Me.chbIE10DisableFlashInIE.Text = "Turn off Flash"
        '
        'chbIE10NoExtensionManagement
        '
        Me.chbIE10NoExtensionManagement.AutoSize = True
        Me.chbIE10NoExtensionManagement.Location = New System.Drawing.Point(10, 160)
        Me.chbIE10NoExtensionManagement.Name = "chbIE10NoExtensionManagement"
        Me.chbIE10NoExtensionManagement.Tag = "IE11NoExtensionManagement"
        Me.chbIE10NoExtensionManagement.Text = "Do not allow managing add-ons"
        '
        'chkIE11DisableChangeHP
        '
        Me.chkIE11DisableChangeHP.AutoSize = True
        Me.chkIE11DisableChangeHP.Location = New System.Drawing.Point(10, 10)
        Me.chkIE11DisableChangeHP.Name = "chkIE11DisableChangeHP"
        Me.chkIE11DisableChangeHP.Tag = "IE11DisableChangeHomePage"
        Me.chkIE11DisableChangeHP.Text = "Do not allow changing the home page"
        '
        'chkIE11EnableOnStartup
        '
        Me.chkIE11EnableOnStartup.AutoSize = True
        Me.chkIE11EnableOnStartup.Location = New System.Drawing.Point(10, 35)
        Me.chkIE11EnableOnStartup.Name = "chkIE11EnableOnStartup"
        Me.chkIE11EnableOnStartup.Tag = "IE11EnableOnStartup"
        Me.chkIE11EnableOnStartup.Text = "Turn on browser emulation at startup"
        '
        'chkIE11DisableAutoSuggest
        '
        Me.chkIE11DisableAutoSuggest.AutoSize = True
        Me.chkIE11DisableAutoSuggest.Location = New System.Drawing.Point(10, 10)
        Me.chkIE11DisableAutoSuggest.Name = "chkIE11DisableAutoSuggest"
        Me.chkIE11DisableAutoSuggest.Tag = "IE11DisableAutoSuggest"
        Me.chkIE11DisableAutoSuggest.Text = "Turn off search suggestions in the address bar"
        '
        'chkIE11AutoCompleteGroups
        '
        Me.chkIE11AutoCompleteGroups.AutoSize = True
        Me.chkIE11AutoCompleteGroups.Location = New System.Drawing.Point(10, 35)
        Me.chkIE11AutoCompleteGroups.Name = "chkIE11AutoCompleteGroups"
        Me.chkIE11AutoCompleteGroups.Tag = "IE11AutoCompleteGroups"
        Me.chkIE11AutoCompleteGroups.Text = "Group address bar suggestions"
        '
        'chkIE11NotNotifyDownloadComplete
        '
        Me.chkIE11NotNotifyDownloadComplete.AutoSize = True
        Me.chkIE11NotNotifyDownloadComplete.Location = New System.Drawing.Point(10, 60)
        Me.chkIE11NotNotifyDownloadComplete.Name = "chkIE11NotNotifyDownloadComplete"
        Me.chkIE11NotNotifyDownloadComplete.Tag = "IE11DisableNotifyDownloadComplete"
        Me.chkIE11NotNotifyDownloadComplete.Text = "Do not tell when a download completes"
        '
        'chkIE11CheckExeSignatures
        '
        Me.chkIE11CheckExeSignatures.AutoSize = True
        Me.chkIE11CheckExeSignatures.Location = New System.Drawing.Point(10, 85)
        Me.chkIE11CheckExeSignatures.Name = "chkIE11CheckExeSignatures"
        Me.chkIE11CheckExeSignatures.Tag = "IE11DisableCheckExeSignatures"
        Me.chkIE11CheckExeSignatures.Text = "Do not check signatures of downloaded programs"
        '
        'chkIE11LinksBandEnabled
        '
        Me.chkIE11LinksBandEnabled.AutoSize = True
        Me.chkIE11LinksBandEnabled.Location = New System.Drawing.Point(10, 110)
        Me.chkIE11LinksBandEnabled.Name = "chkIE11LinksBandEnabled"
        Me.chkIE11LinksBandEnabled.Tag = "IE11LinksBandEnabled"
        Me.chkIE11LinksBandEnabled.Text = "Show the links bar"
        '
        'chkIE11NoBrowserContextMenu
        '
        Me.chkIE11NoBrowserContextMenu.AutoSize = True
        Me.chkIE11NoBrowserContextMenu.Location = New System.Drawing.Point(10, 10)
        Me.chkIE11NoBrowserContextMenu.Name = "chkIE11NoBrowserContextMenu"
        Me.chkIE11NoBrowserContextMenu.Tag = "IE11NoBrowserContextMenu"
        Me.chkIE11NoBrowserContextMenu.Text = "Turn off the page context menu"
        '
        'chkIE11DisableDeleteBrowsingHistory
        '
        Me.chkIE11DisableDeleteBrowsingHistory.AutoSize = True
        Me.chkIE11DisableDeleteBrowsingHistory.Location = New System.Drawing.Point(10, 35)
        Me.chkIE11DisableDeleteBrowsingHistory.Name = "chkIE11DisableDeleteBrowsingHistory"
        Me.chkIE11DisableDeleteBrowsingHistory.Tag = "IE11DisableDeleteBrowsingHistory"
        Me.chkIE11DisableDeleteBrowsingHistory.Text = "Do not allow deleting browsing history"
        '
        'chkIE11DisableImportExportFavorites
        '
        Me.chkIE11DisableImportExportFavorites.AutoSize = True
        Me.chkIE11DisableImportExportFavorites.Location = New System.Drawing.Point(10, 60)
        Me.chkIE11DisableImportExportFavorites.Name = "chkIE11DisableImportExportFavorites"
        Me.chkIE11DisableImportExportFavorites.Tag = "IE11DisableImportExportFavorites"
        Me.chkIE11DisableImportExportFavorites.Text = "Do not allow importing and exporting favorites"
        '
        'chkIE11DisabaleWebPage
        '
        Me.chkIE11DisabaleWebPage.AutoSize = True
        Me.chkIE11DisabaleWebPage.Location = New System.Drawing.Point(10, 85)
        Me.chkIE11DisabaleWebPage.Name = "chkIE11DisabaleWebPage"
        Me.chkIE11DisabaleWebPage.Tag = "IE11DisabaleWebPage"
        Me.chkIE11DisabaleWebPage.Text = "Turn off web notifications"
        '
        'chbIE11Security_options_edit
        '
        Me.chbIE11Security_options_edit.AutoSize = True
        Me.chbIE11Security_options_edit.Location = New System.Drawing.Point(10, 110)
        Me.chbIE11Security_options_edit.Name = "chbIE11Security_options_edit"
        Me.chbIE11Security_options_edit.Tag = "IE11Security_options_edit"
        Me.chbIE11Security_options_edit.Text = "Do not allow editing security options"
        '
        'chbIE11DisableFlashInIE
        '
        Me.chbIE11DisableFlashInIE.AutoSize = True
        Me.chbIE11DisableFlashInIE.Location = New System.Drawing.Point(10, 135)
        Me.chbIE11DisableFlashInIE.Name = "chbIE11DisableFlashInIE"
        Me.chbIE11DisableFlashInIE.Tag = "IE11DisableFlashInIE"
        Me.chbIE11DisableFlashInIE.Text = "Turn off Flash"
        '
        'chbIE11NoExtensionManagement
        '
        Me.chbIE11NoExtensionManagement.AutoSize = True
        Me.chbIE11NoExtensionManagement.Location = New System.Drawing.Point(10, 160)
        Me.chbIE11NoExtensionManagement.Name = "chbIE11NoExtensionManagement"
        Me.chbIE11NoExtensionManagement.Tag = "IE11NoExtensionManagement"
        Me.chbIE11NoExtensionManagement.Text = "Do not allow managing add-ons"
        '
        'ItemListView
        '
        Me.ItemListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemColumnHeader})
        Me.ItemListView.FullRowSelect = True
        Me.ItemListView.HideSelection = False
        Me.ItemListView.Location = New System.Drawing.Point(330, 10)
        Me.ItemListView.MultiSelect = False
        Me.ItemListView.Name = "ItemListView"
        Me.ItemListView.Size = New System.Drawing.Size(230, 200)
        Me.ItemListView.UseCompatibleStateImageBehavior = False
        Me.ItemListView.View = System.Windows.Forms.View.Details
        '
        'ItemColumnHeader
        '
        Me.ItemColumnHeader.Text = "Items"
        Me.ItemColumnHeader.Width = 200
        '
        'GeneralTabPanel
        '
        Me.GeneralTabPanel.Controls.Add(Me.EnableCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.OptionsGroup)
        Me.GeneralTabPanel.Controls.Add(Me.ConfirmCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.StartMinimizedCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.CloseToTrayCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.MinimizeCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.AutoStartCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.ShowTipsCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.PathTextBox)
        Me.GeneralTabPanel.Controls.Add(Me.FolderTextBox)
        Me.GeneralTabPanel.Controls.Add(Me.BrowseButton)
        Me.GeneralTabPanel.Controls.Add(Me.ItemsListView)
        Me.GeneralTabPanel.Controls.Add(Me.NewItemButton)
        Me.GeneralTabPanel.Controls.Add(Me.EditItemButton)
        Me.GeneralTabPanel.Controls.Add(Me.DeleteItemButton)
        Me.GeneralTabPanel.Controls.Add(Me.MoveUpButton)
        Me.GeneralTabPanel.Controls.Add(Me.MoveDownButton)
        Me.GeneralTabPanel.Controls.Add(Me.ClearItemsButton)
        Me.GeneralTabPanel.Controls.Add(Me.HelpLink)
        Me.GeneralTabPanel.Controls.Add(Me.ResetLinkLabel)
        Me.GeneralTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralTabPanel.Name = "GeneralTabPanel"
        Me.GeneralTabPanel.TabIndex = 0
        Me.GeneralTabPanel.TabItem = Me.GeneralTab
        '
        'GeneralTab
        '
        Me.GeneralTab.AttachedControl = Me.GeneralTabPanel
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Text = "General"
        '
        'AdvancedTabPanel
        '
        Me.AdvancedTabPanel.Controls.Add(Me.ArchiveCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.ReadOnlyCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.SystemCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.HiddenCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.CompressCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.ExcludeCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.IncludeCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.FilterCheckBox)
        Me.AdvancedTabPanel.Controls.Add(Me.lvwAdvancedSecurity)
        Me.AdvancedTabPanel.Controls.Add(Me.lvwAdvancedMultimedia)
        Me.AdvancedTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvancedTabPanel.Name = "AdvancedTabPanel"
        Me.AdvancedTabPanel.TabIndex = 1
        Me.AdvancedTabPanel.TabItem = Me.AdvancedTab
        '
        'AdvancedTab
        '
        Me.AdvancedTab.AttachedControl = Me.AdvancedTabPanel
        Me.AdvancedTab.Name = "AdvancedTab"
        Me.AdvancedTab.Text = "Advanced"
        '
        'DisplayTabPanel
        '
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck1)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck2)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck3)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck4)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck5)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck6)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck7)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck8)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck9)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck10)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck11)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck12)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck13)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck14)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck15)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck16)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck17)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck18)
        Me.DisplayTabPanel.Controls.Add(Me.OptionCheck19)
        Me.DisplayTabPanel.Controls.Add(Me.ShowSystemCheckBox)
        Me.DisplayTabPanel.Controls.Add(Me.ShowHiddenCheckBox)
        Me.DisplayTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DisplayTabPanel.Name = "DisplayTabPanel"
        Me.DisplayTabPanel.TabIndex = 2
        Me.DisplayTabPanel.TabItem = Me.DisplayTab
        '
        'DisplayTab
        '
        Me.DisplayTab.AttachedControl = Me.DisplayTabPanel
        Me.DisplayTab.Name = "DisplayTab"
        Me.DisplayTab.Text = "Display"
        '
        'ToolsTabPanel
        '
        Me.ToolsTabPanel.Controls.Add(Me.chkIE9DisableChangeHP)
        Me.ToolsTabPanel.Controls.Add(Me.chkIE9EnableOnStartup)
        Me.ToolsTabPanel.Controls.Add(Me.ItemListView)
        Me.ToolsTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolsTabPanel.Name = "ToolsTabPanel"
        Me.ToolsTabPanel.TabIndex = 3
        Me.ToolsTabPanel.TabItem = Me.ToolsTab
        '
        'ToolsTab
        '
        Me.ToolsTab.AttachedControl = Me.ToolsTabPanel
        Me.ToolsTab.Name = "ToolsTab"
        Me.ToolsTab.Text = "Startup"
        '
        'LogTabPanel
        '
        Me.LogTabPanel.Controls.Add(Me.chkIE9DisableAutoSuggest)
        Me.LogTabPanel.Controls.Add(Me.chkIE9AutoCompleteGroups)
        Me.LogTabPanel.Controls.Add(Me.chkIE9NotNotifyDownloadComplete)
        Me.LogTabPanel.Controls.Add(Me.chkIE9CheckExeSignatures)
        Me.LogTabPanel.Controls.Add(Me.chkIE9LinksBandEnabled)
        Me.LogTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogTabPanel.Name = "LogTabPanel"
        Me.LogTabPanel.TabIndex = 4
        Me.LogTabPanel.TabItem = Me.LogTab
        '
        'LogTab
        '
        Me.LogTab.AttachedControl = Me.LogTabPanel
        Me.LogTab.Name = "LogTab"
        Me.LogTab.Text = "Browsing"
        '
        'NetworkTabPanel
        '
        Me.NetworkTabPanel.Controls.Add(Me.chkIE9NoBrowserContextMenu)
        Me.NetworkTabPanel.Controls.Add(Me.chkIE9DisableDeleteBrowsingHistory)
        Me.NetworkTabPanel.Controls.Add(Me.chkIE9DisableImportExportFavorites)
        Me.NetworkTabPanel.Controls.Add(Me.chkIE9DisabaleWebPage)
        Me.NetworkTabPanel.Controls.Add(Me.chbIE9Security_options_edit)
        Me.NetworkTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NetworkTabPanel.Name = "NetworkTabPanel"
        Me.NetworkTabPanel.TabIndex = 5
        Me.NetworkTabPanel.TabItem = Me.NetworkTab
        '
        'NetworkTab
        '
        Me.NetworkTab.AttachedControl = Me.NetworkTabPanel
        Me.NetworkTab.Name = "NetworkTab"
        Me.NetworkTab.Text = "Security"
        '
        'TabCPIE10Property1
        '
        Me.TabCPIE10Property1.Controls.Add(Me.chkIE10DisableChangeHP)
        Me.TabCPIE10Property1.Controls.Add(Me.chkIE10EnableOnStartup)
        Me.TabCPIE10Property1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCPIE10Property1.Name = "TabCPIE10Property1"
        Me.TabCPIE10Property1.TabIndex = 6
        Me.TabCPIE10Property1.TabItem = Me.TIIE10Property1
        '
        'TIIE10Property1
        '
        Me.TIIE10Property1.AttachedControl = Me.TabCPIE10Property1
        Me.TIIE10Property1.Name = "TIIE10Property1"
        Me.TIIE10Property1.Text = "Startup"
        '
        'TabCPIE10Property2
        '
        Me.TabCPIE10Property2.Controls.Add(Me.chkIE10DisableAutoSuggest)
        Me.TabCPIE10Property2.Controls.Add(Me.chkIE10AutoCompleteGroups)
        Me.TabCPIE10Property2.Controls.Add(Me.chkIE10NotNotifyDownloadComplete)
        Me.TabCPIE10Property2.Controls.Add(Me.chkIE10CheckExeSignatures)
        Me.TabCPIE10Property2.Controls.Add(Me.chkIE10LinksBandEnabled)
        Me.TabCPIE10Property2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCPIE10Property2.Name = "TabCPIE10Property2"
        Me.TabCPIE10Property2.TabIndex = 7
        Me.TabCPIE10Property2.TabItem = Me.TIIE10Property2
        '
        'TIIE10Property2
        '
        Me.TIIE10Property2.AttachedControl = Me.TabCPIE10Property2
        Me.TIIE10Property2.Name = "TIIE10Property2"
        Me.TIIE10Property2.Text = "Browsing"
        '
        'TabCPIE10Property3
        '
        Me.TabCPIE10Property3.Controls.Add(Me.chkIE10NoBrowserContextMenu)
        Me.TabCPIE10Property3.Controls.Add(Me.chkIE10DisableDeleteBrowsingHistory)
        Me.TabCPIE10Property3.Controls.Add(Me.chkIE10DisableImportExportFavorites)
        Me.TabCPIE10Property3.Controls.Add(Me.chkIE10DisabaleWebPage)
        Me.TabCPIE10Property3.Controls.Add(Me.chbIE10Security_options_edit)
        Me.TabCPIE10Property3.Controls.Add(Me.chbIE10DisableFlashInIE)
        Me.TabCPIE10Property3.Controls.Add(Me.chbIE10NoExtensionManagement)
        Me.TabCPIE10Property3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCPIE10Property3.Name = "TabCPIE10Property3"
        Me.TabCPIE10Property3.TabIndex = 8
        Me.TabCPIE10Property3.TabItem = Me.TIIE10Property3
        '
        'TIIE10Property3
        '
        Me.TIIE10Property3.AttachedControl = Me.TabCPIE10Property3
        Me.TIIE10Property3.Name = "TIIE10Property3"
        Me.TIIE10Property3.Text = "Security"
        '
        'TabCPIE11Property1
        '
        Me.TabCPIE11Property1.Controls.Add(Me.chkIE11DisableChangeHP)
        Me.TabCPIE11Property1.Controls.Add(Me.chkIE11EnableOnStartup)
        Me.TabCPIE11Property1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCPIE11Property1.Name = "TabCPIE11Property1"
        Me.TabCPIE11Property1.TabIndex = 9
        Me.TabCPIE11Property1.TabItem = Me.TIIE11Property1
        '
        'TIIE11Property1
        '
        Me.TIIE11Property1.AttachedControl = Me.TabCPIE11Property1
        Me.TIIE11Property1.Name = "TIIE11Property1"
        Me.TIIE11Property1.Text = "Startup"
        '
        'TabCPIE11Property2
        '
        Me.TabCPIE11Property2.Controls.Add(Me.chkIE11DisableAutoSuggest)
        Me.TabCPIE11Property2.Controls.Add(Me.chkIE11AutoCompleteGroups)
        Me.TabCPIE11Property2.Controls.Add(Me.chkIE11NotNotifyDownloadComplete)
        Me.TabCPIE11Property2.Controls.Add(Me.chkIE11CheckExeSignatures)
        Me.TabCPIE11Property2.Controls.Add(Me.chkIE11LinksBandEnabled)
        Me.TabCPIE11Property2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCPIE11Property2.Name = "TabCPIE11Property2"
        Me.TabCPIE11Property2.TabIndex = 10
        Me.TabCPIE11Property2.TabItem = Me.TIIE11Property2
        '
        'TIIE11Property2
        '
        Me.TIIE11Property2.AttachedControl = Me.TabCPIE11Property2
        Me.TIIE11Property2.Name = "TIIE11Property2"
        Me.TIIE11Property2.Text = "Browsing"
        '
        'TabCPIE11Property3
        '
        Me.TabCPIE11Property3.Controls.Add(Me.chkIE11NoBrowserContextMenu)
        Me.TabCPIE11Property3.Controls.Add(Me.chkIE11DisableDeleteBrowsingHistory)
        Me.TabCPIE11Property3.Controls.Add(Me.chkIE11DisableImportExportFavorites)
        Me.TabCPIE11Property3.Controls.Add(Me.chkIE11DisabaleWebPage)
        Me.TabCPIE11Property3.Controls.Add(Me.chbIE11Security_options_edit)
        Me.TabCPIE11Property3.Controls.Add(Me.chbIE11DisableFlashInIE)
        Me.TabCPIE11Property3.Controls.Add(Me.chbIE11NoExtensionManagement)
        Me.TabCPIE11Property3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCPIE11Property3.Name = "TabCPIE11Property3"
        Me.TabCPIE11Property3.TabIndex = 11
        Me.TabCPIE11Property3.TabItem = Me.TIIE11Property3
        '
        'TIIE11Property3
        '
        Me.TIIE11Property3.AttachedControl = Me.TabCPIE11Property3
        Me.TIIE11Property3.Name = "TIIE11Property3"
        Me.TIIE11Property3.Text = "Security"
        '
        'btnXSaveProperty
        '
        Me.btnXSaveProperty.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXSaveProperty.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnXSaveProperty.Location = New System.Drawing.Point(475, 481)
        Me.btnXSaveProperty.Name = "btnXSaveProperty"
        Me.btnXSaveProperty.Size = New System.Drawing.Size(86, 29)
        Me.btnXSaveProperty.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnXSaveProperty.Text = "Save"
        '
        'btnXRecoverProperty
        '
        Me.btnXRecoverProperty.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXRecoverProperty.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnXRecoverProperty.Location = New System.Drawing.Point(567, 481)
        Me.btnXRecoverProperty.Name = "btnXRecoverProperty"
        Me.btnXRecoverProperty.Size = New System.Drawing.Size(86, 29)
        Me.btnXRecoverProperty.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnXRecoverProperty.Text = "Recover"
        '
        'frmProperty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(663, 516)
        Me.Controls.Add(Me.btnXRecoverProperty)
        Me.Controls.Add(Me.btnXSaveProperty)
        Me.Controls.Add(Me.SettingsTabs)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProperty"
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabs.ResumeLayout(False)
        Me.OptionsGroup.ResumeLayout(False)
        Me.GeneralTabPanel.ResumeLayout(False)
        Me.AdvancedTabPanel.ResumeLayout(False)
        Me.DisplayTabPanel.ResumeLayout(False)
        Me.ToolsTabPanel.ResumeLayout(False)
        Me.LogTabPanel.ResumeLayout(False)
        Me.NetworkTabPanel.ResumeLayout(False)
        Me.TabCPIE10Property1.ResumeLayout(False)
        Me.TabCPIE10Property2.ResumeLayout(False)
        Me.TabCPIE10Property3.ResumeLayout(False)
        Me.TabCPIE11Property1.ResumeLayout(False)
        Me.TabCPIE11Property2.ResumeLayout(False)
        Me.TabCPIE11Property3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
