<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepair
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnReInstallIE As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnChangeIEVersion As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboIEVersion As System.Windows.Forms.ComboBox
    Friend WithEvents txtIEVer As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnIENotIsInstalled As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIENew As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnFixDownDialog As System.Windows.Forms.Button
    Friend WithEvents cboFileType As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFixFormSuggest As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnBlockXBM As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRepair))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnFixFormSuggest = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.btnReInstallIE = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnChangeIEVersion = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboIEVersion = New System.Windows.Forms.ComboBox
        Me.txtIEVer = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnIENotIsInstalled = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btnIENew = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnFixDownDialog = New System.Windows.Forms.Button
        Me.cboFileType = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.btnBlockXBM = New System.Windows.Forms.Button
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(10, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(544, 390)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.SimulatedTheme
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.AntiAlias = True
        Me.TabControlPanel3.Controls.Add(Me.GroupBox3)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(544, 364)
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox3.Controls.Add(Me.btnFixFormSuggest)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(510, 98)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Unable to save form user name and password"
        '
        'btnFixFormSuggest
        '
        Me.btnFixFormSuggest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFixFormSuggest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFixFormSuggest.Location = New System.Drawing.Point(160, 61)
        Me.btnFixFormSuggest.Name = "btnFixFormSuggest"
        Me.btnFixFormSuggest.Size = New System.Drawing.Size(191, 26)
        Me.btnFixFormSuggest.TabIndex = 3
        Me.btnFixFormSuggest.Text = "Click here to fix it"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(462, 35)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "After you updated IE from v6.0 to v7.0, maybe IE will no more save the user name a" & _
            "nd password, click the button to fix this problem."
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "IE 7.0 Repair"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.AntiAlias = True
        Me.TabControlPanel1.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox4)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(544, 364)
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.btnReInstallIE)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(11, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(522, 77)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(74, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(340, 13)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "If you have Windows XP Setup Disc, you can simply re-install IE here."
        '
        'btnReInstallIE
        '
        Me.btnReInstallIE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReInstallIE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReInstallIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnReInstallIE.Location = New System.Drawing.Point(190, 43)
        Me.btnReInstallIE.Name = "btnReInstallIE"
        Me.btnReInstallIE.Size = New System.Drawing.Size(191, 26)
        Me.btnReInstallIE.TabIndex = 1
        Me.btnReInstallIE.Text = "Click here to re-install IE"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(24, 18)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.Controls.Add(Me.btnChangeIEVersion)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.cboIEVersion)
        Me.GroupBox4.Controls.Add(Me.txtIEVer)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.btnIENotIsInstalled)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(522, 242)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Re-install Internet Explorer"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(76, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(370, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "In addition, the specified IE version is needed for installing some softwares."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 59
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(52, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(442, 3)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'btnChangeIEVersion
        '
        Me.btnChangeIEVersion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeIEVersion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeIEVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnChangeIEVersion.Location = New System.Drawing.Point(192, 154)
        Me.btnChangeIEVersion.Name = "btnChangeIEVersion"
        Me.btnChangeIEVersion.Size = New System.Drawing.Size(191, 26)
        Me.btnChangeIEVersion.TabIndex = 57
        Me.btnChangeIEVersion.Text = "Change IE version now"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(90, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Product"
        '
        'cboIEVersion
        '
        Me.cboIEVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIEVersion.Items.AddRange(New Object() {"Internet Explorer 7 for Windows XP SP2", "Internet Explorer 6 for Windows Server 2003", "Internet Explorer 6 for Windows Server 2003 RC2", "Internet Explorer 6 for Microsoft Windows Server 2003 RC1", "Internet Explorer 6 for Windows XP SP2", "Internet Explorer 6 Service Pack 1 (Windows XP SP1)", "Internet Explorer 6 (Windows XP)", "Internet Explorer 6 Public Preview (Beta) Refresh", "Internet Explorer 6 Public Preview (Beta)", "Internet Explorer 5.5 Service Pack 2", "Internet Explorer 5.5 Service Pack 1", "Internet Explorer 5.5 Advanced Security Privacy Beta", "Internet Explorer 5.5", "未知"})
        Me.cboIEVersion.Location = New System.Drawing.Point(138, 124)
        Me.cboIEVersion.Name = "cboIEVersion"
        Me.cboIEVersion.Size = New System.Drawing.Size(352, 21)
        Me.cboIEVersion.TabIndex = 55
        '
        'txtIEVer
        '
        Me.txtIEVer.Location = New System.Drawing.Point(226, 92)
        Me.txtIEVer.Name = "txtIEVer"
        Me.txtIEVer.Size = New System.Drawing.Size(161, 21)
        Me.txtIEVer.TabIndex = 50
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(138, 94)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Current Version"
        '
        'btnIENotIsInstalled
        '
        Me.btnIENotIsInstalled.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIENotIsInstalled.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIENotIsInstalled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnIENotIsInstalled.Location = New System.Drawing.Point(192, 206)
        Me.btnIENotIsInstalled.Name = "btnIENotIsInstalled"
        Me.btnIENotIsInstalled.Size = New System.Drawing.Size(191, 26)
        Me.btnIENotIsInstalled.TabIndex = 48
        Me.btnIENotIsInstalled.Text = "Change to not installed status"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(76, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(433, 41)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "IE Repair(I)"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.AntiAlias = True
        Me.TabControlPanel2.Controls.Add(Me.GroupBox7)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox9)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox8)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(544, 364)
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.PictureBox3)
        Me.GroupBox7.Controls.Add(Me.btnIENew)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(526, 97)
        Me.GroupBox7.TabIndex = 58
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Repair various problems for IE"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(72, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(450, 43)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = resources.GetString("Label17.Text")
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(22, 22)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 44
        Me.PictureBox3.TabStop = False
        '
        'btnIENew
        '
        Me.btnIENew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIENew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIENew.Location = New System.Drawing.Point(170, 64)
        Me.btnIENew.Name = "btnIENew"
        Me.btnIENew.Size = New System.Drawing.Size(191, 26)
        Me.btnIENew.TabIndex = 2
        Me.btnIENew.Text = "Click here to fix it"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox9.Controls.Add(Me.Label1)
        Me.GroupBox9.Controls.Add(Me.btnFixDownDialog)
        Me.GroupBox9.Controls.Add(Me.cboFileType)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox9.Location = New System.Drawing.Point(9, 113)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(526, 127)
        Me.GroupBox9.TabIndex = 57
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Restore IE Download Dialog box"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "(type the file extension name, for example mp3)"
        '
        'btnFixDownDialog
        '
        Me.btnFixDownDialog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFixDownDialog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFixDownDialog.Location = New System.Drawing.Point(432, 78)
        Me.btnFixDownDialog.Name = "btnFixDownDialog"
        Me.btnFixDownDialog.Size = New System.Drawing.Size(81, 23)
        Me.btnFixDownDialog.TabIndex = 3
        Me.btnFixDownDialog.Text = "Fix"
        '
        'cboFileType
        '
        Me.cboFileType.Items.AddRange(New Object() {"exe", "zip", "rar", "mp3"})
        Me.cboFileType.Location = New System.Drawing.Point(339, 79)
        Me.cboFileType.Name = "cboFileType"
        Me.cboFileType.Size = New System.Drawing.Size(85, 21)
        Me.cboFileType.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(25, 81)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(310, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Choose or enter the file type for restoring download dialog box"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(12, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(506, 53)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = resources.GetString("Label22.Text")
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.PictureBox6)
        Me.GroupBox8.Controls.Add(Me.btnBlockXBM)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(9, 250)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(526, 99)
        Me.GroupBox8.TabIndex = 56
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Solving the issue for showing verification code"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(88, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(418, 46)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = resources.GetString("Label20.Text")
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(22, 22)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 44
        Me.PictureBox6.TabStop = False
        '
        'btnBlockXBM
        '
        Me.btnBlockXBM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBlockXBM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBlockXBM.Location = New System.Drawing.Point(170, 66)
        Me.btnBlockXBM.Name = "btnBlockXBM"
        Me.btnBlockXBM.Size = New System.Drawing.Size(191, 26)
        Me.btnBlockXBM.TabIndex = 2
        Me.btnBlockXBM.Text = "Click here to fix it"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "IE Repair(II)"
        '
        'frmRepair
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(562, 408)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRepair"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Property"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
