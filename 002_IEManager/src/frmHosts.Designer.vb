<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHosts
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
        Me.livHosts = New System.Windows.Forms.ListView()
        Me.IPColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.HostColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ValidColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnEdit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'livHosts
        '
        Me.livHosts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IPColumn, Me.HostColumn, Me.ValidColumn})
        Me.livHosts.Dock = System.Windows.Forms.DockStyle.Top
        Me.livHosts.FullRowSelect = True
        Me.livHosts.HideSelection = False
        Me.livHosts.MultiSelect = False
        Me.livHosts.Name = "livHosts"
        Me.livHosts.Size = New System.Drawing.Size(663, 470)
        Me.livHosts.TabIndex = 0
        Me.livHosts.UseCompatibleStateImageBehavior = False
        Me.livHosts.View = System.Windows.Forms.View.Details
        '
        'IPColumn
        '
        Me.IPColumn.Text = "IP"
        Me.IPColumn.Width = 140
        '
        'HostColumn
        '
        Me.HostColumn.Text = "Host"
        Me.HostColumn.Width = 400
        '
        'ValidColumn
        '
        Me.ValidColumn.Text = "Valid"
        Me.ValidColumn.Width = 60
        '
        'lblStatus
        '
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.Location = New System.Drawing.Point(8, 488)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(360, 20)
        Me.lblStatus.TabIndex = 4
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnAdd.Location = New System.Drawing.Point(383, 481)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(86, 29)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEdit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnEdit.Location = New System.Drawing.Point(475, 481)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(86, 29)
        Me.btnEdit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "Edit"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnSave.Location = New System.Drawing.Point(567, 481)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(86, 29)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        '
        'frmHosts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(663, 516)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.livHosts)
        Me.Name = "frmHosts"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents livHosts As System.Windows.Forms.ListView
    Friend WithEvents IPColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents HostColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ValidColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnEdit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
End Class
