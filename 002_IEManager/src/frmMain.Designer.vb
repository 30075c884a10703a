<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.MainTabs = New DevComponents.DotNetBar.TabControl()
        Me.PluginPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.PluginTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PluginBlockerPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.PluginBlockerTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.HostsPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.HostsTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.FavoritesPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.FavoritesTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PropertyPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.PropertyTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.RepairPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.RepairTab = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.PluginPanel)
        Me.MainTabs.Controls.Add(Me.PluginBlockerPanel)
        Me.MainTabs.Controls.Add(Me.HostsPanel)
        Me.MainTabs.Controls.Add(Me.FavoritesPanel)
        Me.MainTabs.Controls.Add(Me.PropertyPanel)
        Me.MainTabs.Controls.Add(Me.RepairPanel)
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold)
        Me.MainTabs.SelectedTabIndex = 0
        Me.MainTabs.TabIndex = 0
        Me.MainTabs.Tabs.Add(Me.PluginTab)
        Me.MainTabs.Tabs.Add(Me.PluginBlockerTab)
        Me.MainTabs.Tabs.Add(Me.HostsTab)
        Me.MainTabs.Tabs.Add(Me.FavoritesTab)
        Me.MainTabs.Tabs.Add(Me.PropertyTab)
        Me.MainTabs.Tabs.Add(Me.RepairTab)
        '
        'PluginPanel
        '
        Me.PluginPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PluginPanel.Name = "PluginPanel"
        Me.PluginPanel.TabIndex = 0
        Me.PluginPanel.TabItem = Me.PluginTab
        '
        'PluginTab
        '
        Me.PluginTab.AttachedControl = Me.PluginPanel
        Me.PluginTab.Name = "PluginTab"
        Me.PluginTab.Text = "Add-ons"
        '
        'PluginBlockerPanel
        '
        Me.PluginBlockerPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PluginBlockerPanel.Name = "PluginBlockerPanel"
        Me.PluginBlockerPanel.TabIndex = 1
        Me.PluginBlockerPanel.TabItem = Me.PluginBlockerTab
        '
        'PluginBlockerTab
        '
        Me.PluginBlockerTab.AttachedControl = Me.PluginBlockerPanel
        Me.PluginBlockerTab.Name = "PluginBlockerTab"
        Me.PluginBlockerTab.Text = "Plug-in Blocker"
        '
        'HostsPanel
        '
        Me.HostsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HostsPanel.Name = "HostsPanel"
        Me.HostsPanel.TabIndex = 2
        Me.HostsPanel.TabItem = Me.HostsTab
        '
        'HostsTab
        '
        Me.HostsTab.AttachedControl = Me.HostsPanel
        Me.HostsTab.Name = "HostsTab"
        Me.HostsTab.Text = "Hosts"
        '
        'FavoritesPanel
        '
        Me.FavoritesPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesPanel.Name = "FavoritesPanel"
        Me.FavoritesPanel.TabIndex = 3
        Me.FavoritesPanel.TabItem = Me.FavoritesTab
        '
        'FavoritesTab
        '
        Me.FavoritesTab.AttachedControl = Me.FavoritesPanel
        Me.FavoritesTab.Name = "FavoritesTab"
        Me.FavoritesTab.Text = "Favorites"
        '
        'PropertyPanel
        '
        Me.PropertyPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyPanel.Name = "PropertyPanel"
        Me.PropertyPanel.TabIndex = 4
        Me.PropertyPanel.TabItem = Me.PropertyTab
        '
        'PropertyTab
        '
        Me.PropertyTab.AttachedControl = Me.PropertyPanel
        Me.PropertyTab.Name = "PropertyTab"
        Me.PropertyTab.Text = "Properties"
        '
        'RepairPanel
        '
        Me.RepairPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RepairPanel.Name = "RepairPanel"
        Me.RepairPanel.TabIndex = 5
        Me.RepairPanel.TabItem = Me.RepairTab
        '
        'RepairTab
        '
        Me.RepairTab.AttachedControl = Me.RepairPanel
        Me.RepairTab.Name = "RepairTab"
        Me.RepairTab.Text = "Repair"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(680, 560)
        Me.Controls.Add(Me.MainTabs)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabs As DevComponents.DotNetBar.TabControl
    Friend WithEvents PluginPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PluginTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents PluginBlockerPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PluginBlockerTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents HostsPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents HostsTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents FavoritesPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents FavoritesTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents PropertyPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PropertyTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents RepairPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents RepairTab As DevComponents.DotNetBar.TabItem
End Class
