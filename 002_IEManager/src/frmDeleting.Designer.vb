<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleting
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnXOK = New DevComponents.DotNetBar.ButtonX()
        Me.btnXCancel = New DevComponents.DotNetBar.ButtonX()
        Me.chkUnDll = New System.Windows.Forms.CheckBox()
        Me.rbDelRegAndFile = New System.Windows.Forms.RadioButton()
        Me.rbDelReg = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(416, 48)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Sunken
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "파일 삭제확인"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnXOK)
        Me.Panel1.Controls.Add(Me.btnXCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 41)
        Me.Panel1.TabIndex = 4
        '
        'btnXOK
        '
        Me.btnXOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXOK.Location = New System.Drawing.Point(230, 6)
        Me.btnXOK.Name = "btnXOK"
        Me.btnXOK.Size = New System.Drawing.Size(86, 29)
        Me.btnXOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXOK.TabIndex = 0
        Me.btnXOK.Text = "확인"
        '
        'btnXCancel
        '
        Me.btnXCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnXCancel.Location = New System.Drawing.Point(322, 6)
        Me.btnXCancel.Name = "btnXCancel"
        Me.btnXCancel.Size = New System.Drawing.Size(86, 29)
        Me.btnXCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnXCancel.TabIndex = 1
        Me.btnXCancel.Text = "취소"
        '
        'chkUnDll
        '
        Me.chkUnDll.AutoSize = True
        Me.chkUnDll.BackColor = System.Drawing.Color.Transparent
        Me.chkUnDll.Location = New System.Drawing.Point(33, 146)
        Me.chkUnDll.Name = "chkUnDll"
        Me.chkUnDll.Size = New System.Drawing.Size(154, 21)
        Me.chkUnDll.TabIndex = 3
        Me.chkUnDll.Text = "실제 파일도 제거합니다."
        Me.chkUnDll.UseVisualStyleBackColor = True
        '
        'rbDelRegAndFile
        '
        Me.rbDelRegAndFile.AutoSize = True
        Me.rbDelRegAndFile.BackColor = System.Drawing.Color.Transparent
        Me.rbDelRegAndFile.Location = New System.Drawing.Point(33, 110)
        Me.rbDelRegAndFile.Name = "rbDelRegAndFile"
        Me.rbDelRegAndFile.Size = New System.Drawing.Size(325, 21)
        Me.rbDelRegAndFile.TabIndex = 2
        Me.rbDelRegAndFile.Text = "ActiveX Plug-In과 레지스트리 정보 및 실제 파일을 완전히 제거합니다."
        Me.rbDelRegAndFile.UseVisualStyleBackColor = True
        '
        'rbDelReg
        '
        Me.rbDelReg.AutoSize = True
        Me.rbDelReg.BackColor = System.Drawing.Color.Transparent
        Me.rbDelReg.Checked = True
        Me.rbDelReg.Location = New System.Drawing.Point(33, 74)
        Me.rbDelReg.Name = "rbDelReg"
        Me.rbDelReg.Size = New System.Drawing.Size(291, 21)
        Me.rbDelReg.TabIndex = 1
        Me.rbDelReg.TabStop = True
        Me.rbDelReg.Text = "ActiveX Plug-In의 레지스트리 정보만 제거합니다."
        Me.rbDelReg.UseVisualStyleBackColor = True
        '
        'frmDeleting
        '
        Me.AcceptButton = Me.btnXOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.btnXCancel
        Me.ClientSize = New System.Drawing.Size(416, 259)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkUnDll)
        Me.Controls.Add(Me.rbDelRegAndFile)
        Me.Controls.Add(Me.rbDelReg)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeleting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "파일 삭제 확인"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkUnDll As System.Windows.Forms.CheckBox
    Friend WithEvents rbDelRegAndFile As System.Windows.Forms.RadioButton
    Friend WithEvents rbDelReg As System.Windows.Forms.RadioButton
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXOK As DevComponents.DotNetBar.ButtonX
End Class
