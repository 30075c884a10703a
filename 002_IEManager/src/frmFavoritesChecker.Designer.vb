<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFavoritesChecker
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
        Me.livFavorites = New System.Windows.Forms.ListView()
        Me.NameColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.URLColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IPColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New DevComponents.DotNetBar.LabelItem()
        Me.btnScan = New DevComponents.DotNetBar.ButtonX()
        Me.btnCheck = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnOptions = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'livFavorites
        '
        Me.livFavorites.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.URLColumn, Me.IPColumn, Me.StatusColumn, Me.FileColumn})
        Me.livFavorites.Dock = System.Windows.Forms.DockStyle.Top
        Me.livFavorites.FullRowSelect = True
        Me.livFavorites.HideSelection = False
        Me.livFavorites.Name = "livFavorites"
        Me.livFavorites.Size = New System.Drawing.Size(663, 440)
        Me.livFavorites.TabIndex = 0
        Me.livFavorites.UseCompatibleStateImageBehavior = False
        Me.livFavorites.View = System.Windows.Forms.View.Details
        '
        'NameColumn
        '
        Me.NameColumn.Text = "Name"
        Me.NameColumn.Width = 150
        '
        'URLColumn
        '
        Me.URLColumn.Text = "URL"
        Me.URLColumn.Width = 220
        '
        'IPColumn
        '
        Me.IPColumn.Text = "IP"
        Me.IPColumn.Width = 100
        '
        'StatusColumn
        '
        Me.StatusColumn.Text = "Status"
        Me.StatusColumn.Width = 120
        '
        'FileColumn
        '
        Me.FileColumn.Text = "File"
        Me.FileColumn.Width = 250
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.StatusBar.Location = New System.Drawing.Point(0, 494)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(663, 22)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.TabIndex = 5
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Spring = True
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnScan
        '
        Me.btnScan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnScan.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnScan.Location = New System.Drawing.Point(199, 446)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(86, 29)
        Me.btnScan.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnScan.TabIndex = 1
        Me.btnScan.Text = "Scan"
        '
        'btnCheck
        '
        Me.btnCheck.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCheck.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnCheck.Location = New System.Drawing.Point(291, 446)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(86, 29)
        Me.btnCheck.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnCheck.TabIndex = 2
        Me.btnCheck.Text = "Check"
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnDelete.Location = New System.Drawing.Point(383, 446)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(86, 29)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        '
        'btnOptions
        '
        Me.btnOptions.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOptions.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnOptions.Location = New System.Drawing.Point(475, 446)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(86, 29)
        Me.btnOptions.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnOptions.TabIndex = 4
        Me.btnOptions.Text = "Options"
        '
        'frmFavoritesChecker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(663, 516)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCheck)
        Me.Controls.Add(Me.btnScan)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.livFavorites)
        Me.Name = "frmFavoritesChecker"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents livFavorites As System.Windows.Forms.ListView
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents URLColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents IPColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnScan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCheck As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOptions As DevComponents.DotNetBar.ButtonX
End Class
