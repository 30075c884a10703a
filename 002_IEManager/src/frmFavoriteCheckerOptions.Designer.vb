<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFavoriteCheckerOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radRecycleBin = New System.Windows.Forms.RadioButton()
        Me.radDelToFav = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnXDefault = New DevComponents.DotNetBar.ButtonX()
        Me.btnXOK = New DevComponents.DotNetBar.ButtonX()
        Me.btnXCancel = New DevComponents.DotNetBar.ButtonX()
        Me.nudTimeOut = New System.Windows.Forms.NumericUpDown()
        Me.nudThreadNumber = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblThreadNum = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThreadNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radRecycleBin)
        Me.GroupBox1.Controls.Add(Me.radDelToFav)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 103)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "When moving bad favorites"
        '
        'radRecycleBin
        '
        Me.radRecycleBin.AutoSize = True
        Me.radRecycleBin.Checked = True
        Me.radRecycleBin.Location = New System.Drawing.Point(52, 28)
        Me.radRecycleBin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radRecycleBin.Name = "radRecycleBin"
        Me.radRecycleBin.Size = New System.Drawing.Size(90, 21)
        Me.radRecycleBin.TabIndex = 0
        Me.radRecycleBin.TabStop = True
        Me.radRecycleBin.Text = "Recycle Bin"
        Me.radRecycleBin.UseVisualStyleBackColor = True
        '
        'radDelToFav
        '
        Me.radDelToFav.AutoSize = True
        Me.radDelToFav.Location = New System.Drawing.Point(52, 65)
        Me.radDelToFav.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radDelToFav.Name = "radDelToFav"
        Me.radDelToFav.Size = New System.Drawing.Size(174, 21)
        Me.radDelToFav.TabIndex = 1
        Me.radDelToFav.Text = "Delete(to favorite folder)"
        Me.radDelToFav.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnXDefault)
        Me.Panel1.Controls.Add(Me.btnXOK)
        Me.Panel1.Controls.Add(Me.btnXCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 237)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(429, 41)
        Me.Panel1.TabIndex = 13
        '
        'btnXDefault
        '
        Me.btnXDefault.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXDefault.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnXDefault.Location = New System.Drawing.Point(151, 6)
        Me.btnXDefault.Name = "btnXDefault"
        Me.btnXDefault.Size = New System.Drawing.Size(86, 29)
        Me.btnXDefault.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXDefault.TabIndex = 0
        Me.btnXDefault.Text = "Default"
        '
        'btnXOK
        '
        Me.btnXOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXOK.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnXOK.Location = New System.Drawing.Point(243, 6)
        Me.btnXOK.Name = "btnXOK"
        Me.btnXOK.Size = New System.Drawing.Size(86, 29)
        Me.btnXOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXOK.TabIndex = 1
        Me.btnXOK.Text = "OK"
        '
        'btnXCancel
        '
        Me.btnXCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnXCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnXCancel.Location = New System.Drawing.Point(335, 6)
        Me.btnXCancel.Name = "btnXCancel"
        Me.btnXCancel.Size = New System.Drawing.Size(86, 29)
        Me.btnXCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXCancel.TabIndex = 2
        Me.btnXCancel.Text = "Cancel"
        '
        'nudTimeOut
        '
        Me.nudTimeOut.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudTimeOut.Location = New System.Drawing.Point(205, 15)
        Me.nudTimeOut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudTimeOut.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTimeOut.Minimum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudTimeOut.Name = "nudTimeOut"
        Me.nudTimeOut.Size = New System.Drawing.Size(74, 24)
        Me.nudTimeOut.TabIndex = 8
        Me.nudTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimeOut.Value = New Decimal(New Integer() {15000, 0, 0, 0})
        '
        'nudThreadNumber
        '
        Me.nudThreadNumber.Location = New System.Drawing.Point(131, 48)
        Me.nudThreadNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudThreadNumber.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudThreadNumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudThreadNumber.Name = "nudThreadNumber"
        Me.nudThreadNumber.Size = New System.Drawing.Size(58, 24)
        Me.nudThreadNumber.TabIndex = 11
        Me.nudThreadNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudThreadNumber.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 17)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Connection timeout (ms):"
        '
        'lblThreadNum
        '
        Me.lblThreadNum.AutoSize = True
        Me.lblThreadNum.Location = New System.Drawing.Point(24, 52)
        Me.lblThreadNum.Name = "lblThreadNum"
        Me.lblThreadNum.Size = New System.Drawing.Size(101, 17)
        Me.lblThreadNum.TabIndex = 10
        Me.lblThreadNum.Text = "Thread number:"
        Me.lblThreadNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(287, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "(ms)"
        '
        'frmFavoriteCheckerOptions
        '
        Me.AcceptButton = Me.btnXOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.btnXCancel
        Me.ClientSize = New System.Drawing.Size(429, 278)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.nudTimeOut)
        Me.Controls.Add(Me.nudThreadNumber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblThreadNum)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFavoriteCheckerOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThreadNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radRecycleBin As System.Windows.Forms.RadioButton
    Friend WithEvents radDelToFav As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnXDefault As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents nudTimeOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudThreadNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblThreadNum As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
