''' <summary>
''' Repairs Internet Explorer settings. All saved state is read and written through the one MyClsIE
''' instance held in ObjMyClsIE. On load, the form fills a version text box and a descriptive combo
''' box from that instance, sets the toggle button caption and enables or disables the block button.
''' The text box and combo box are kept in step by two parallel lookup tables, one in initIEVersion
''' and one in the combo's change handler, so a version added to one must be added to the other. The
''' other buttons start rundll32, regsvr32, iexplore or cmd, or edit HKEY_CLASSES_ROOT directly, and
''' report results only through message boxes.
''' </summary>
Public Class frmRepair
    Inherits System.Windows.Forms.Form
    Dim ObjMyClsIE As New Module_Property.MyClsIE

    Private Sub frmRepair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both init steps only read from ObjMyClsIE and do not depend on each other, so their
        ' order is free.
        initIEVersion()
        initBlockXBM()
    End Sub

    Private Sub initIEVersion()
        ' Example: a stored version of 6.0.2900.2180 selects "Internet Explorer 6 for Windows XP
        ' SP2". Any string not in the table gets the fallback caption, while the text box keeps
        ' the raw value.
        txtIEVer.Text = ObjMyClsIE.IEVersion
        Select Case txtIEVer.Text
            Case "7.0.5730.11"
                cboIEVersion.Text = "Internet Explorer 7 for Windows XP SP2"
            Case "6.0.3790.0000"
                cboIEVersion.Text = "Internet Explorer 6 for Windows Server 2003"
            Case "6.0.3718.0000"
                cboIEVersion.Text = "Internet Explorer 6 for Windows Server 2003 RC2"
            Case "6.0.3663.0000"
                cboIEVersion.Text = "Internet Explorer 6 for Microsoft Windows Server 2003 RC1"
            Case "6.0.2900.2180"
                cboIEVersion.Text = "Internet Explorer 6 for Windows XP SP2"
            Case "6.0.2800.1106"
                cboIEVersion.Text = "Internet Explorer 6 Service Pack 1 (Windows XP SP1)"
            Case "6.0.2600.0000"
                cboIEVersion.Text = "Internet Explorer 6 (Windows XP)"
            Case "6.0.2479.0006"
                cboIEVersion.Text = "Internet Explorer 6 Public Preview (Beta) Refresh"
            Case "6.0.2462.0000"
                cboIEVersion.Text = "Internet Explorer 6 Public Preview (Beta)"
            Case "5.5.4807.2300"
                cboIEVersion.Text = "Internet Explorer 5.5 Service Pack 2"
            Case "5.5.4522.1800"
                cboIEVersion.Text = "Internet Explorer 5.5 Service Pack 1"
            Case "5.5.4308.2900"
                cboIEVersion.Text = "Internet Explorer 5.5 Advanced Security Privacy Beta"
            Case "5.5.4134.0600"
                cboIEVersion.Text = "Internet Explorer 5.5"
            Case Else
                cboIEVersion.Text = "未知"
        End Select
        ' The caption mirrors the stored flag, so the click handler's text comparison starts from
        ' the real state rather than a default.
        If ObjMyClsIE.IENotIsInstalled = True Then
            btnIENotIsInstalled.Text = "Restore to installed status"
        Else
            btnIENotIsInstalled.Text = "Change to not installed status"
        End If
    End Sub

    Private Sub btnChangeIEVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeIEVersion.Click
        ' Whatever is in the text box is stored without checking it against the table, so a
        ' hand-typed version is written as is.
        ObjMyClsIE.IEVersion = txtIEVer.Text
        MessageBox.Show("Internet Explorer version has been changed to " & txtIEVer.Text & " !", "Finished", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    Private Sub cboIEVersion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIEVersion.SelectedIndexChanged
        ' This is the reverse of the table in initIEVersion. Text with no match, such as the
        ' fallback caption, leaves txtIEVer unchanged.
        Select Case cboIEVersion.Text
            Case "Internet Explorer 7 for Windows XP SP2"
                txtIEVer.Text = "7.0.5730.11"
            Case "Internet Explorer 6 for Windows Server 2003"
                txtIEVer.Text = "6.0.3790.0000"
            Case "Internet Explorer 6 for Windows Server 2003 RC2"
                txtIEVer.Text = "6.0.3718.0000"
            Case "Internet Explorer 6 for Microsoft Windows Server 2003 RC1"
                txtIEVer.Text = "6.0.3663.0000"
            Case "Internet Explorer 6 for Windows XP SP2"
                txtIEVer.Text = "6.0.2900.2180"
            Case "Internet Explorer 6 Service Pack 1 (Windows XP SP1)"
                txtIEVer.Text = "6.0.2800.1106"
            Case "Internet Explorer 6 (Windows XP)"
                txtIEVer.Text = "6.0.2600.0000"
            Case "Internet Explorer 6 Public Preview (Beta) Refresh"
                txtIEVer.Text = "6.0.2479.0006"
            Case "Internet Explorer 6 Public Preview (Beta)"
                txtIEVer.Text = "6.0.2462.0000"
            Case "Internet Explorer 5.5 Service Pack 2"
                txtIEVer.Text = "5.5.4807.2300"
            Case "Internet Explorer 5.5 Service Pack 1"
                txtIEVer.Text = "5.5.4522.1800"
            Case "Internet Explorer 5.5 Advanced Security Privacy Beta"
                txtIEVer.Text = "5.5.4308.2900"
            Case "Internet Explorer 5.5"
                txtIEVer.Text = "5.5.4134.0600"
        End Select
    End Sub

    Private Sub btnReInstallIE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReInstallIE.Click
        ' The path comes from the parent of the system folder, so C:\Windows\System32 gives
        ' C:\Windows\Inf\ie.inf. The process is not awaited, and there is no Try here, so a
        ' failure to start it reaches the UI thread as an exception.
        Process.Start("rundll32.exe", "setupapi,InstallHinfSection DefaultInstall 132 " & System.IO.Directory.GetParent(System.Environment.GetFolderPath(Environment.SpecialFolder.System)).ToString & "\Inf\ie.inf")
    End Sub

    Private Sub ProcessRegsvr(ByVal arg As String)
        Try
            ' The process is started but not waited on. The 800 ms pause only spaces out the
            ' registrations, and the Catch covers only a failure to launch regsvr32, not a failed
            ' registration inside it.
            Process.Start("regsvr32", "/s " & arg)
            Threading.Thread.Sleep(800)
        Catch
            MessageBox.Show("Error occurs when repair, Recommand to scan system files!", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnIENotIsInstalled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIENotIsInstalled.Click
        ' The button caption doubles as the toggle state. It must match the strings set in
        ' initIEVersion exactly, or every click takes the Else branch.
        If btnIENotIsInstalled.Text = "Change to not installed status" Then
            btnIENotIsInstalled.Text = "Restore to installed status"
            ObjMyClsIE.IENotIsInstalled = True
            MessageBox.Show("Internet Explorer changed to not installed status, now you can reinstall any version IE!", "Finish", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Else
            btnIENotIsInstalled.Text = "Change to not installed status"
            ObjMyClsIE.IENotIsInstalled = False
            MessageBox.Show("Internet Explorer restored to installed status!", "Finish", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub initBlockXBM()
        ' Once the block is recorded the button is disabled. The click handler does not disable
        ' it, so it stays clickable until the form loads again.
        btnBlockXBM.Enabled = Not ObjMyClsIE.BlockXBM
    End Sub

    Private Sub btnIENew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIENew.Click
        ' Everything runs on the UI thread, so the eight ProcessRegsvr calls keep the form
        ' unresponsive for at least 8 × 800 ms = 6.4 seconds. The wait cursor signals this.
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        Try
            ' Failures to start iexplore here, or cmd below, are silently ignored, unlike the
            ' regsvr32 steps, which show an error message for each DLL that fails to launch.
            Process.Start("iexplore.exe", "/rereg")
        Catch
        End Try
        ProcessRegsvr("actxprxy.dll")
        ProcessRegsvr("shdocvw.dll")
        ProcessRegsvr("oleaut32.dll")
        ProcessRegsvr("Mshtml.dll")
        ProcessRegsvr("Msjava.dll")
        ProcessRegsvr("Browseui.dll")
        ProcessRegsvr("Urlmon.dll")
        ProcessRegsvr("Shell32.dll")
        Try
            Process.Start("cmd.exe", "/c ipconfig.exe/flushdns")
        Catch
        End Try
        Me.Cursor = Windows.Forms.Cursors.Default
        MessageBox.Show("Repair completed, please restart computer!", "Finish", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    Private Sub btnFixDownDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFixDownDialog.Click
        ' The combo holds a bare extension, so "exe" becomes ".exe", the form the ClassesRoot key
        ' name needs.
        If restoreDownDialog("." & cboFileType.Text) = True Then
            MessageBox.Show("Repair successfully and taken effect!", "Finish", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Else
            MessageBox.Show("Repair unsuccessfully!", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End If
    End Sub

    Private Function restoreDownDialog(ByVal fileType As String) As Boolean
        Try
            ' OpenSubKey returns Nothing for an unregistered extension, and calling GetValue on it
            ' throws. The Catch below turns that into False. The extension key's default value is
            ' read as the ProgID.
            Dim progID As String = CType(Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(fileType).GetValue("", ""), String)
            ' If the extension has no default value, nothing is written and the function returns
            ' False.
            If Not progID = "" Then
                ' CreateSubKey opens the ProgID key or creates it, and the Integer 0 is written as
                ' a DWORD named EditFlags.
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(progID).SetValue("EditFlags", 0)
            End If
            ' True is returned only when a ProgID was found and the write above did not throw.
            Return progID <> ""
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btnBlockXBM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlockXBM.Click
        ' Only the flag is written. The button's Enabled state and the rest of the form are not
        ' refreshed.
        ObjMyClsIE.BlockXBM = True
        MessageBox.Show("Repair completed, please restart computer!", "Finish", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    Private Sub btnFixFormSuggest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFixFormSuggest.Click
        Try
            ' Any exception from FixNotSaveFormPassword is reported as a failed repair. There is
            ' no partial-success message.
            ObjMyClsIE.FixNotSaveFormPassword()
            MessageBox.Show("Repair successfully and taken effect!", "Finish", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Repair unsuccessfully!", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

End Class
