<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPluginBlocker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPluginBlocker))
        Me.CountsLabel = New System.Windows.Forms.Label()
        Me.CategoryTabs = New DevComponents.DotNetBar.TabControl()
        Me.ContentPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.PluginList = New System.Windows.Forms.ListView()
        Me.NameColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClassIdColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PluginsTab = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.HelpPicture = New System.Windows.Forms.PictureBox()
        Me.HelpBalloon = New DevComponents.DotNetBar.BalloonTip()
        Me.SelectAllButton = New DevComponents.DotNetBar.ButtonX()
        Me.DeselectAllButton = New DevComponents.DotNetBar.ButtonX()
        Me.SaveButton = New DevComponents.DotNetBar.ButtonX()
        CType(Me.CategoryTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CategoryTabs.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.HelpPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CountsLabel
        '
        Me.CountsLabel.AutoSize = True
        Me.CountsLabel.Location = New System.Drawing.Point(49, 488)
        Me.CountsLabel.Name = "lblCounts"
        Me.CountsLabel.Size = New System.Drawing.Size(0, 17)
        Me.CountsLabel.TabIndex = 10
        '
        'CategoryTabs
        '
        Me.CategoryTabs.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryTabs.CanReorderTabs = True
        Me.CategoryTabs.Controls.Add(Me.ContentPanel)
        Me.CategoryTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.CategoryTabs.Location = New System.Drawing.Point(0, 0)
        Me.CategoryTabs.Name = "TabControl1"
        Me.CategoryTabs.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold)
        Me.CategoryTabs.SelectedTabIndex = 0
        Me.CategoryTabs.Size = New System.Drawing.Size(663, 476)
        Me.CategoryTabs.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.CategoryTabs.TabIndex = 12
        Me.CategoryTabs.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.CategoryTabs.Tabs.Add(Me.PluginsTab)
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.PluginList)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 28)
        Me.ContentPanel.Name = "TabControlPanel1"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(1)
        Me.ContentPanel.Size = New System.Drawing.Size(663, 448)
        Me.ContentPanel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ContentPanel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.ContentPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ContentPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.ContentPanel.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.ContentPanel.Style.GradientAngle = 90
        Me.ContentPanel.TabIndex = 1
        Me.ContentPanel.TabItem = Me.PluginsTab
        '
        'PluginList
        '
        Me.PluginList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PluginList.CheckBoxes = True
        Me.PluginList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.ClassIdColumn, Me.StatusColumn})
        Me.PluginList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PluginList.FullRowSelect = True
        Me.PluginList.Location = New System.Drawing.Point(1, 1)
        Me.PluginList.Name = "livAddonsImmunityFN"
        Me.PluginList.Size = New System.Drawing.Size(661, 446)
        Me.PluginList.TabIndex = 2
        Me.PluginList.UseCompatibleStateImageBehavior = False
        Me.PluginList.View = System.Windows.Forms.View.Details
        '
        'NameColumn
        '
        Me.NameColumn.Tag = "Name"
        Me.NameColumn.Text = "Name"
        Me.NameColumn.Width = 240
        '
        'ClassIdColumn
        '
        Me.ClassIdColumn.Tag = "CLSID"
        Me.ClassIdColumn.Text = "CLSID"
        Me.ClassIdColumn.Width = 270
        '
        'StatusColumn
        '
        Me.StatusColumn.Tag = "Status"
        Me.StatusColumn.Text = "Status"
        Me.StatusColumn.Width = 100
        '
        'PluginsTab
        '
        Me.PluginsTab.AttachedControl = Me.ContentPanel
        Me.PluginsTab.Name = "TIFN"
        Me.PluginsTab.Text = "IE Add-ons - File Name [T17]"
        '
        'HelpPicture
        '
        Me.HelpPicture.Image = CType(resources.GetObject("picHelp.Image"), System.Drawing.Image)
        Me.HelpPicture.Location = New System.Drawing.Point(5, 482)
        Me.HelpPicture.Name = "picHelp"
        Me.HelpPicture.Size = New System.Drawing.Size(24, 24)
        Me.HelpPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HelpPicture.TabIndex = 16
        Me.HelpPicture.TabStop = False
        '
        'SelectAllButton
        '
        Me.SelectAllButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SelectAllButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.SelectAllButton.Location = New System.Drawing.Point(383, 481)
        Me.SelectAllButton.Name = "btnXSelectAll"
        Me.SelectAllButton.Size = New System.Drawing.Size(86, 29)
        Me.SelectAllButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.SelectAllButton.TabIndex = 28
        Me.SelectAllButton.Text = "Select All"
        '
        'DeselectAllButton
        '
        Me.DeselectAllButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeselectAllButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.DeselectAllButton.Location = New System.Drawing.Point(475, 481)
        Me.DeselectAllButton.Name = "btnXDeselect"
        Me.DeselectAllButton.Size = New System.Drawing.Size(86, 29)
        Me.DeselectAllButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.DeselectAllButton.TabIndex = 27
        Me.DeselectAllButton.Text = "DeSelect"
        '
        'SaveButton
        '
        Me.SaveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SaveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.SaveButton.Location = New System.Drawing.Point(567, 481)
        Me.SaveButton.Name = "btnXSaveImmunity"
        Me.SaveButton.Size = New System.Drawing.Size(86, 29)
        Me.SaveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.SaveButton.TabIndex = 26
        Me.SaveButton.Text = "Save"
        '
        'frmPluginBlocker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(663, 516)
        Me.Controls.Add(Me.SelectAllButton)
        Me.Controls.Add(Me.DeselectAllButton)
        Me.Controls.Add(Me.HelpPicture)
        Me.Controls.Add(Me.CategoryTabs)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.CountsLabel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPluginBlocker"
        CType(Me.CategoryTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CategoryTabs.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.HelpPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CountsLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryTabs As DevComponents.DotNetBar.TabControl
    Friend WithEvents ContentPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClassIdColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PluginsTab As DevComponents.DotNetBar.TabItem
    Friend WithEvents HelpPicture As System.Windows.Forms.PictureBox
    Friend WithEvents HelpBalloon As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents SelectAllButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DeselectAllButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SaveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PluginList As System.Windows.Forms.ListView
End Class
