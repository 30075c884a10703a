<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFavoritesOption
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

    Friend WithEvents nudThreadNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkTimeOut As System.Windows.Forms.CheckBox
    Friend WithEvents nudTimeOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents radRecycleBin As System.Windows.Forms.RadioButton
    Friend WithEvents radDelToFav As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.nudThreadNum = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkTimeOut = New System.Windows.Forms.CheckBox
        Me.nudTimeOut = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radDelToFav = New System.Windows.Forms.RadioButton
        Me.radRecycleBin = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        CType(Me.nudThreadNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nudThreadNum
        '
        Me.nudThreadNum.Location = New System.Drawing.Point(102, 56)
        Me.nudThreadNum.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudThreadNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudThreadNum.Name = "nudThreadNum"
        Me.nudThreadNum.Size = New System.Drawing.Size(49, 21)
        Me.nudThreadNum.TabIndex = 17
        Me.nudThreadNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudThreadNum.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "检查的线程数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(240, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 17)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "毫秒"
        '
        'chkTimeOut
        '
        Me.chkTimeOut.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTimeOut.Location = New System.Drawing.Point(16, 23)
        Me.chkTimeOut.Name = "chkTimeOut"
        Me.chkTimeOut.Size = New System.Drawing.Size(141, 20)
        Me.chkTimeOut.TabIndex = 13
        Me.chkTimeOut.Text = "检查网址的超时时间　"
        '
        'nudTimeOut
        '
        Me.nudTimeOut.Enabled = False
        Me.nudTimeOut.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudTimeOut.Location = New System.Drawing.Point(163, 23)
        Me.nudTimeOut.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTimeOut.Minimum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudTimeOut.Name = "nudTimeOut"
        Me.nudTimeOut.Size = New System.Drawing.Size(68, 21)
        Me.nudTimeOut.TabIndex = 14
        Me.nudTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimeOut.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radDelToFav)
        Me.GroupBox1.Controls.Add(Me.radRecycleBin)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chkTimeOut)
        Me.GroupBox1.Controls.Add(Me.nudTimeOut)
        Me.GroupBox1.Controls.Add(Me.nudThreadNum)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 175)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "请选择"
        '
        'radDelToFav
        '
        Me.radDelToFav.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDelToFav.Location = New System.Drawing.Point(55, 142)
        Me.radDelToFav.Name = "radDelToFav"
        Me.radDelToFav.Size = New System.Drawing.Size(224, 19)
        Me.radDelToFav.TabIndex = 20
        Me.radDelToFav.Text = "收藏夹中的［暂时不能连接的网址］"
        '
        'radRecycleBin
        '
        Me.radRecycleBin.Checked = True
        Me.radRecycleBin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radRecycleBin.Location = New System.Drawing.Point(55, 115)
        Me.radRecycleBin.Name = "radRecycleBin"
        Me.radRecycleBin.Size = New System.Drawing.Size(72, 19)
        Me.radRecycleBin.TabIndex = 19
        Me.radRecycleBin.TabStop = True
        Me.radRecycleBin.Text = "回收站"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 17)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "删除无效的网址到："
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(274, 194)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(87, 22)
        Me.btnOK.TabIndex = 19
        Me.btnOK.Text = "确定"
        '
        'frmFavoritesOption
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(377, 224)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmFavoritesOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "校验收藏夹选项"
        CType(Me.nudThreadNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
