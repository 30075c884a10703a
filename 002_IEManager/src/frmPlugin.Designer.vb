<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlugin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.AddonTabs = New DevComponents.DotNetBar.TabControl()
        Me.livActiveXPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.livActiveXTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.livActiveX = New System.Windows.Forms.ListView()
        Me.ActiveXColumn1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ActiveXColumn2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ActiveXColumn3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ActiveXColumn4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ActiveXColumn5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ActiveXColumn6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ActiveXColumn7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.livBHOsPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.livBHOsTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.livBHOs = New System.Windows.Forms.ListView()
        Me.BHOsColumn1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BHOsColumn2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BHOsColumn3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BHOsColumn4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BHOsColumn5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BHOsColumn6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BHOsColumn7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.livToolbarsPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.livToolbarsTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.livToolbars = New System.Windows.Forms.ListView()
        Me.ToolbarsColumn1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolbarsColumn2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolbarsColumn3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolbarsColumn4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolbarsColumn5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolbarsColumn6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolbarsColumn7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.livBandsPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.livBandsTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.livBands = New System.Windows.Forms.ListView()
        Me.BandsColumn1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BandsColumn2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BandsColumn3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BandsColumn4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BandsColumn5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BandsColumn6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BandsColumn7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.livButtonsPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.livButtonsTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.livButtons = New System.Windows.Forms.ListView()
        Me.ButtonsColumn1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonsColumn2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonsColumn3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonsColumn4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonsColumn5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonsColumn6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonsColumn7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.livMenusPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.livMenusTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.livMenus = New System.Windows.Forms.ListView()
        Me.MenusColumn1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenusColumn2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenusColumn3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenusColumn4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenusColumn5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenusColumn6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenusColumn7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.livContextMenuPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.livContextMenuTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.livContextMenu = New System.Windows.Forms.ListView()
        Me.ContextMenuColumn1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuColumn2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuColumn3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuColumn4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.livDetails = New System.Windows.Forms.ListView()
        Me.DetailsItemColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DetailsValueColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDisableEnable = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        CType(Me.AddonTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddonTabs.SuspendLayout()
        Me.livActiveXPanel.SuspendLayout()
        Me.livBHOsPanel.SuspendLayout()
        Me.livToolbarsPanel.SuspendLayout()
        Me.livBandsPanel.SuspendLayout()
        Me.livButtonsPanel.SuspendLayout()
        Me.livMenusPanel.SuspendLayout()
        Me.livContextMenuPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'AddonTabs
        '
        Me.AddonTabs.Controls.Add(Me.livActiveXPanel)
        Me.AddonTabs.Controls.Add(Me.livBHOsPanel)
        Me.AddonTabs.Controls.Add(Me.livToolbarsPanel)
        Me.AddonTabs.Controls.Add(Me.livBandsPanel)
        Me.AddonTabs.Controls.Add(Me.livButtonsPanel)
        Me.AddonTabs.Controls.Add(Me.livMenusPanel)
        Me.AddonTabs.Controls.Add(Me.livContextMenuPanel)
        Me.AddonTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddonTabs.Location = New System.Drawing.Point(0, 0)
        Me.AddonTabs.Name = "AddonTabs"
        Me.AddonTabs.SelectedTabIndex = 0
        Me.AddonTabs.Size = New System.Drawing.Size(663, 300)
        Me.AddonTabs.TabIndex = 0
        Me.AddonTabs.Tabs.Add(Me.livActiveXTab)
        Me.AddonTabs.Tabs.Add(Me.livBHOsTab)
        Me.AddonTabs.Tabs.Add(Me.livToolbarsTab)
        Me.AddonTabs.Tabs.Add(Me.livBandsTab)
        Me.AddonTabs.Tabs.Add(Me.livButtonsTab)
        Me.AddonTabs.Tabs.Add(Me.livMenusTab)
        Me.AddonTabs.Tabs.Add(Me.livContextMenuTab)
        '
        'livActiveXPanel
        '
        Me.livActiveXPanel.Controls.Add(Me.livActiveX)
        Me.livActiveXPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livActiveXPanel.Name = "livActiveXPanel"
        Me.livActiveXPanel.TabIndex = 0
        Me.livActiveXPanel.TabItem = Me.livActiveXTab
        '
        'livActiveXTab
        '
        Me.livActiveXTab.AttachedControl = Me.livActiveXPanel
        Me.livActiveXTab.Name = "livActiveXTab"
        Me.livActiveXTab.Text = "ActiveX"
        '
        'livActiveX
        '
        Me.livActiveX.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ActiveXColumn1, Me.ActiveXColumn2, Me.ActiveXColumn3, Me.ActiveXColumn4, Me.ActiveXColumn5, Me.ActiveXColumn6, Me.ActiveXColumn7})
        Me.livActiveX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livActiveX.FullRowSelect = True
        Me.livActiveX.HideSelection = False
        Me.livActiveX.MultiSelect = False
        Me.livActiveX.Name = "livActiveX"
        Me.livActiveX.TabIndex = 0
        Me.livActiveX.UseCompatibleStateImageBehavior = False
        Me.livActiveX.View = System.Windows.Forms.View.Details
        '
        'ActiveXColumn1
        '
        Me.ActiveXColumn1.Text = "CLSID"
        Me.ActiveXColumn1.Width = 150
        '
        'ActiveXColumn2
        '
        Me.ActiveXColumn2.Text = "Name"
        Me.ActiveXColumn2.Width = 150
        '
        'ActiveXColumn3
        '
        Me.ActiveXColumn3.Text = "State"
        Me.ActiveXColumn3.Width = 60
        '
        'ActiveXColumn4
        '
        Me.ActiveXColumn4.Text = "Registry path"
        Me.ActiveXColumn4.Width = 150
        '
        'ActiveXColumn5
        '
        Me.ActiveXColumn5.Text = "Key"
        Me.ActiveXColumn5.Width = 100
        '
        'ActiveXColumn6
        '
        Me.ActiveXColumn6.Text = "File"
        Me.ActiveXColumn6.Width = 200
        '
        'ActiveXColumn7
        '
        Me.ActiveXColumn7.Text = "File exists"
        Me.ActiveXColumn7.Width = 80
        '
        'livBHOsPanel
        '
        Me.livBHOsPanel.Controls.Add(Me.livBHOs)
        Me.livBHOsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livBHOsPanel.Name = "livBHOsPanel"
        Me.livBHOsPanel.TabIndex = 1
        Me.livBHOsPanel.TabItem = Me.livBHOsTab
        '
        'livBHOsTab
        '
        Me.livBHOsTab.AttachedControl = Me.livBHOsPanel
        Me.livBHOsTab.Name = "livBHOsTab"
        Me.livBHOsTab.Text = "BHO"
        '
        'livBHOs
        '
        Me.livBHOs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.BHOsColumn1, Me.BHOsColumn2, Me.BHOsColumn3, Me.BHOsColumn4, Me.BHOsColumn5, Me.BHOsColumn6, Me.BHOsColumn7})
        Me.livBHOs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livBHOs.FullRowSelect = True
        Me.livBHOs.HideSelection = False
        Me.livBHOs.MultiSelect = False
        Me.livBHOs.Name = "livBHOs"
        Me.livBHOs.TabIndex = 0
        Me.livBHOs.UseCompatibleStateImageBehavior = False
        Me.livBHOs.View = System.Windows.Forms.View.Details
        '
        'BHOsColumn1
        '
        Me.BHOsColumn1.Text = "CLSID"
        Me.BHOsColumn1.Width = 150
        '
        'BHOsColumn2
        '
        Me.BHOsColumn2.Text = "Name"
        Me.BHOsColumn2.Width = 150
        '
        'BHOsColumn3
        '
        Me.BHOsColumn3.Text = "State"
        Me.BHOsColumn3.Width = 60
        '
        'BHOsColumn4
        '
        Me.BHOsColumn4.Text = "Registry path"
        Me.BHOsColumn4.Width = 150
        '
        'BHOsColumn5
        '
        Me.BHOsColumn5.Text = "Key"
        Me.BHOsColumn5.Width = 100
        '
        'BHOsColumn6
        '
        Me.BHOsColumn6.Text = "File"
        Me.BHOsColumn6.Width = 200
        '
        'BHOsColumn7
        '
        Me.BHOsColumn7.Text = "File exists"
        Me.BHOsColumn7.Width = 80
        '
        'livToolbarsPanel
        '
        Me.livToolbarsPanel.Controls.Add(Me.livToolbars)
        Me.livToolbarsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livToolbarsPanel.Name = "livToolbarsPanel"
        Me.livToolbarsPanel.TabIndex = 2
        Me.livToolbarsPanel.TabItem = Me.livToolbarsTab
        '
        'livToolbarsTab
        '
        Me.livToolbarsTab.AttachedControl = Me.livToolbarsPanel
        Me.livToolbarsTab.Name = "livToolbarsTab"
        Me.livToolbarsTab.Text = "Toolbars"
        '
        'livToolbars
        '
        Me.livToolbars.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ToolbarsColumn1, Me.ToolbarsColumn2, Me.ToolbarsColumn3, Me.ToolbarsColumn4, Me.ToolbarsColumn5, Me.ToolbarsColumn6, Me.ToolbarsColumn7})
        Me.livToolbars.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livToolbars.FullRowSelect = True
        Me.livToolbars.HideSelection = False
        Me.livToolbars.MultiSelect = False
        Me.livToolbars.Name = "livToolbars"
        Me.livToolbars.TabIndex = 0
        Me.livToolbars.UseCompatibleStateImageBehavior = False
        Me.livToolbars.View = System.Windows.Forms.View.Details
        '
        'ToolbarsColumn1
        '
        Me.ToolbarsColumn1.Text = "CLSID"
        Me.ToolbarsColumn1.Width = 150
        '
        'ToolbarsColumn2
        '
        Me.ToolbarsColumn2.Text = "Name"
        Me.ToolbarsColumn2.Width = 150
        '
        'ToolbarsColumn3
        '
        Me.ToolbarsColumn3.Text = "State"
        Me.ToolbarsColumn3.Width = 60
        '
        'ToolbarsColumn4
        '
        Me.ToolbarsColumn4.Text = "Registry path"
        Me.ToolbarsColumn4.Width = 150
        '
        'ToolbarsColumn5
        '
        Me.ToolbarsColumn5.Text = "Key"
        Me.ToolbarsColumn5.Width = 100
        '
        'ToolbarsColumn6
        '
        Me.ToolbarsColumn6.Text = "File"
        Me.ToolbarsColumn6.Width = 200
        '
        'ToolbarsColumn7
        '
        Me.ToolbarsColumn7.Text = "File exists"
        Me.ToolbarsColumn7.Width = 80
        '
        'livBandsPanel
        '
        Me.livBandsPanel.Controls.Add(Me.livBands)
        Me.livBandsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livBandsPanel.Name = "livBandsPanel"
        Me.livBandsPanel.TabIndex = 3
        Me.livBandsPanel.TabItem = Me.livBandsTab
        '
        'livBandsTab
        '
        Me.livBandsTab.AttachedControl = Me.livBandsPanel
        Me.livBandsTab.Name = "livBandsTab"
        Me.livBandsTab.Text = "Bands"
        '
        'livBands
        '
        Me.livBands.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.BandsColumn1, Me.BandsColumn2, Me.BandsColumn3, Me.BandsColumn4, Me.BandsColumn5, Me.BandsColumn6, Me.BandsColumn7})
        Me.livBands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livBands.FullRowSelect = True
        Me.livBands.HideSelection = False
        Me.livBands.MultiSelect = False
        Me.livBands.Name = "livBands"
        Me.livBands.TabIndex = 0
        Me.livBands.UseCompatibleStateImageBehavior = False
        Me.livBands.View = System.Windows.Forms.View.Details
        '
        'BandsColumn1
        '
        Me.BandsColumn1.Text = "CLSID"
        Me.BandsColumn1.Width = 150
        '
        'BandsColumn2
        '
        Me.BandsColumn2.Text = "Name"
        Me.BandsColumn2.Width = 150
        '
        'BandsColumn3
        '
        Me.BandsColumn3.Text = "State"
        Me.BandsColumn3.Width = 60
        '
        'BandsColumn4
        '
        Me.BandsColumn4.Text = "Registry path"
        Me.BandsColumn4.Width = 150
        '
        'BandsColumn5
        '
        Me.BandsColumn5.Text = "Key"
        Me.BandsColumn5.Width = 100
        '
        'BandsColumn6
        '
        Me.BandsColumn6.Text = "File"
        Me.BandsColumn6.Width = 200
        '
        'BandsColumn7
        '
        Me.BandsColumn7.Text = "File exists"
        Me.BandsColumn7.Width = 80
        '
        'livButtonsPanel
        '
        Me.livButtonsPanel.Controls.Add(Me.livButtons)
        Me.livButtonsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livButtonsPanel.Name = "livButtonsPanel"
        Me.livButtonsPanel.TabIndex = 4
        Me.livButtonsPanel.TabItem = Me.livButtonsTab
        '
        'livButtonsTab
        '
        Me.livButtonsTab.AttachedControl = Me.livButtonsPanel
        Me.livButtonsTab.Name = "livButtonsTab"
        Me.livButtonsTab.Text = "Buttons"
        '
        'livButtons
        '
        Me.livButtons.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ButtonsColumn1, Me.ButtonsColumn2, Me.ButtonsColumn3, Me.ButtonsColumn4, Me.ButtonsColumn5, Me.ButtonsColumn6, Me.ButtonsColumn7})
        Me.livButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livButtons.FullRowSelect = True
        Me.livButtons.HideSelection = False
        Me.livButtons.MultiSelect = False
        Me.livButtons.Name = "livButtons"
        Me.livButtons.TabIndex = 0
        Me.livButtons.UseCompatibleStateImageBehavior = False
        Me.livButtons.View = System.Windows.Forms.View.Details
        '
        'ButtonsColumn1
        '
        Me.ButtonsColumn1.Text = "CLSID"
        Me.ButtonsColumn1.Width = 150
        '
        'ButtonsColumn2
        '
        Me.ButtonsColumn2.Text = "Name"
        Me.ButtonsColumn2.Width = 150
        '
        'ButtonsColumn3
        '
        Me.ButtonsColumn3.Text = "State"
        Me.ButtonsColumn3.Width = 60
        '
        'ButtonsColumn4
        '
        Me.ButtonsColumn4.Text = "Registry path"
        Me.ButtonsColumn4.Width = 150
        '
        'ButtonsColumn5
        '
        Me.ButtonsColumn5.Text = "Key"
        Me.ButtonsColumn5.Width = 100
        '
        'ButtonsColumn6
        '
        Me.ButtonsColumn6.Text = "File"
        Me.ButtonsColumn6.Width = 200
        '
        'ButtonsColumn7
        '
        Me.ButtonsColumn7.Text = "File exists"
        Me.ButtonsColumn7.Width = 80
        '
        'livMenusPanel
        '
        Me.livMenusPanel.Controls.Add(Me.livMenus)
        Me.livMenusPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livMenusPanel.Name = "livMenusPanel"
        Me.livMenusPanel.TabIndex = 5
        Me.livMenusPanel.TabItem = Me.livMenusTab
        '
        'livMenusTab
        '
        Me.livMenusTab.AttachedControl = Me.livMenusPanel
        Me.livMenusTab.Name = "livMenusTab"
        Me.livMenusTab.Text = "Menus"
        '
        'livMenus
        '
        Me.livMenus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.MenusColumn1, Me.MenusColumn2, Me.MenusColumn3, Me.MenusColumn4, Me.MenusColumn5, Me.MenusColumn6, Me.MenusColumn7})
        Me.livMenus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livMenus.FullRowSelect = True
        Me.livMenus.HideSelection = False
        Me.livMenus.MultiSelect = False
        Me.livMenus.Name = "livMenus"
        Me.livMenus.TabIndex = 0
        Me.livMenus.UseCompatibleStateImageBehavior = False
        Me.livMenus.View = System.Windows.Forms.View.Details
        '
        'MenusColumn1
        '
        Me.MenusColumn1.Text = "CLSID"
        Me.MenusColumn1.Width = 150
        '
        'MenusColumn2
        '
        Me.MenusColumn2.Text = "Name"
        Me.MenusColumn2.Width = 150
        '
        'MenusColumn3
        '
        Me.MenusColumn3.Text = "State"
        Me.MenusColumn3.Width = 60
        '
        'MenusColumn4
        '
        Me.MenusColumn4.Text = "Registry path"
        Me.MenusColumn4.Width = 150
        '
        'MenusColumn5
        '
        Me.MenusColumn5.Text = "Key"
        Me.MenusColumn5.Width = 100
        '
        'MenusColumn6
        '
        Me.MenusColumn6.Text = "File"
        Me.MenusColumn6.Width = 200
        '
        'MenusColumn7
        '
        Me.MenusColumn7.Text = "File exists"
        Me.MenusColumn7.Width = 80
        '
        'livContextMenuPanel
        '
        Me.livContextMenuPanel.Controls.Add(Me.livContextMenu)
        Me.livContextMenuPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livContextMenuPanel.Name = "livContextMenuPanel"
        Me.livContextMenuPanel.TabIndex = 6
        Me.livContextMenuPanel.TabItem = Me.livContextMenuTab
        '
        'livContextMenuTab
        '
        Me.livContextMenuTab.AttachedControl = Me.livContextMenuPanel
        Me.livContextMenuTab.Name = "livContextMenuTab"
        Me.livContextMenuTab.Text = "Context menu"
        '
        'livContextMenu
        '
        Me.livContextMenu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ContextMenuColumn1, Me.ContextMenuColumn2, Me.ContextMenuColumn3, Me.ContextMenuColumn4})
        Me.livContextMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livContextMenu.FullRowSelect = True
        Me.livContextMenu.HideSelection = False
        Me.livContextMenu.MultiSelect = False
        Me.livContextMenu.Name = "livContextMenu"
        Me.livContextMenu.TabIndex = 0
        Me.livContextMenu.UseCompatibleStateImageBehavior = False
        Me.livContextMenu.View = System.Windows.Forms.View.Details
        '
        'ContextMenuColumn1
        '
        Me.ContextMenuColumn1.Text = "Name"
        Me.ContextMenuColumn1.Width = 150
        '
        'ContextMenuColumn2
        '
        Me.ContextMenuColumn2.Text = "State"
        Me.ContextMenuColumn2.Width = 60
        '
        'ContextMenuColumn3
        '
        Me.ContextMenuColumn3.Text = "Registry path"
        Me.ContextMenuColumn3.Width = 220
        '
        'ContextMenuColumn4
        '
        Me.ContextMenuColumn4.Text = "Script"
        Me.ContextMenuColumn4.Width = 220
        '
        'livDetails
        '
        Me.livDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DetailsItemColumn, Me.DetailsValueColumn})
        Me.livDetails.FullRowSelect = True
        Me.livDetails.Location = New System.Drawing.Point(0, 306)
        Me.livDetails.Name = "livDetails"
        Me.livDetails.Size = New System.Drawing.Size(663, 168)
        Me.livDetails.TabIndex = 1
        Me.livDetails.UseCompatibleStateImageBehavior = False
        Me.livDetails.View = System.Windows.Forms.View.Details
        '
        'DetailsItemColumn
        '
        Me.DetailsItemColumn.Text = "Item"
        Me.DetailsItemColumn.Width = 120
        '
        'DetailsValueColumn
        '
        Me.DetailsValueColumn.Text = "Value"
        Me.DetailsValueColumn.Width = 520
        '
        'btnDisableEnable
        '
        Me.btnDisableEnable.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDisableEnable.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnDisableEnable.Location = New System.Drawing.Point(433, 481)
        Me.btnDisableEnable.Name = "btnDisableEnable"
        Me.btnDisableEnable.Size = New System.Drawing.Size(120, 29)
        Me.btnDisableEnable.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnDisableEnable.TabIndex = 2
        Me.btnDisableEnable.Text = "Enable/Disable"
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnDelete.Location = New System.Drawing.Point(567, 481)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(86, 29)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        '
        'frmPlugin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(663, 516)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnDisableEnable)
        Me.Controls.Add(Me.livDetails)
        Me.Controls.Add(Me.AddonTabs)
        Me.Name = "frmPlugin"
        CType(Me.AddonTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddonTabs.ResumeLayout(False)
        Me.livActiveXPanel.ResumeLayout(False)
        Me.livBHOsPanel.ResumeLayout(False)
        Me.livToolbarsPanel.ResumeLayout(False)
        Me.livBandsPanel.ResumeLayout(False)
        Me.livButtonsPanel.ResumeLayout(False)
        Me.livMenusPanel.ResumeLayout(False)
        Me.livContextMenuPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AddonTabs As DevComponents.DotNetBar.TabControl
    Friend WithEvents livActiveXPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents livActiveXTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents livActiveX As System.Windows.Forms.ListView
    Friend WithEvents ActiveXColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ActiveXColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ActiveXColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ActiveXColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ActiveXColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ActiveXColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ActiveXColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livBHOsPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents livBHOsTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents livBHOs As System.Windows.Forms.ListView
    Friend WithEvents BHOsColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BHOsColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BHOsColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BHOsColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BHOsColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BHOsColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BHOsColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livToolbarsPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents livToolbarsTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents livToolbars As System.Windows.Forms.ListView
    Friend WithEvents ToolbarsColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolbarsColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolbarsColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolbarsColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolbarsColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolbarsColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolbarsColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livBandsPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents livBandsTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents livBands As System.Windows.Forms.ListView
    Friend WithEvents BandsColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BandsColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BandsColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BandsColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BandsColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BandsColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BandsColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livButtonsPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents livButtonsTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents livButtons As System.Windows.Forms.ListView
    Friend WithEvents ButtonsColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonsColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonsColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonsColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonsColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonsColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonsColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livMenusPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents livMenusTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents livMenus As System.Windows.Forms.ListView
    Friend WithEvents MenusColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenusColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenusColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenusColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenusColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenusColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenusColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livContextMenuPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents livContextMenuTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents livContextMenu As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livDetails As System.Windows.Forms.ListView
    Friend WithEvents DetailsItemColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailsValueColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDisableEnable As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
End Class
