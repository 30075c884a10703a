' Dialog for adding or editing one IP/host-name pair in the list view of the shared frmHosts form.
' The constructor stores the pair and a new/edit flag. Load fills the text boxes in edit mode and
' disables the IP lookup button in new mode. OK validates the input, then rewrites the selected
' row or appends a new one, and closes the dialog.
Imports System.Net.NetworkInformation
Imports System.Security.Permissions

Partial Public Class frmEditHosts

    ''' <summary>
    ''' Shared, so every instance writes to the same form; it must be assigned before OK is clicked.
    ''' </summary>
    Public Shared objFrmHosts As frmHosts
    Private IP As String
    Private Host As String
    Private blnNew As Boolean

    Public Sub New(ByVal strIP As String, ByVal strHost As String, ByVal NewCreate As Boolean)
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()

        IP = strIP
        Host = strHost
        blnNew = NewCreate

    End Sub

    Private Sub frmEditHosts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not blnNew Then
            txtIP.Text = IP
            txtHost.Text = Host
        Else
            btnGetIP.Enabled = False
        End If
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On invalid input the dialog stays open so the user can correct the values.
        If Not CheckInput() = True Then
            MessageBox.Show("您的输入无效，请重新输入！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not blnNew Then
            ' Edit mode overwrites the first selected row of the main list, so objFrmHosts must be
            ' set and have a row selected; otherwise Item(0) throws.
            objFrmHosts.livHosts.SelectedItems.Item(0).Text = txtIP.Text
            objFrmHosts.livHosts.SelectedItems.Item(0).SubItems.Item(1).Text = txtHost.Text
        Else
            Dim lviAdd As New ListViewItem(New String() {txtIP.Text, txtHost.Text})

            objFrmHosts.livHosts.Items.Add(lviAdd)
            ' Scrolls to the last index, e.g. index 4 when five rows exist after the add.
            objFrmHosts.livHosts.EnsureVisible(objFrmHosts.livHosts.Items.Count - 1)
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only for a non-empty IP that passes IPIsValid plus a non-empty host. The empty
    ''' check comes first, so IPIsValid never receives an empty string.
    ''' </summary>
    Private Function CheckInput() As Boolean
        Dim HostsFile As New MyClsEditHosts

        If Not txtIP.Text = "" Then
            If HostsFile.IPIsValid(txtIP.Text) = True Then
                If Not txtHost.Text = "" Then
                    Return True
                End If
            End If
        End If

        Return False
    End Function

    Private Sub btnGetIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetIP.Click
        Dim netConChk As New MyClsCheckInternetConnection
        Dim strNetProblem As String = netConChk.ConnectionTypeMsg()
        ' This is an exact text match, so any other message from ConnectionTypeMsg lets the lookup
        ' proceed.
        If strNetProblem = "您当前没有连接网络." Then
            MessageBox.Show(strNetProblem, "连接错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim HostsFile As New MyClsEditHosts
        ' Overwrites the IP box with whatever HostNameToIP returns, and the success message
        ' follows regardless of that value.
        txtIP.Text = HostsFile.HostNameToIP(txtHost.Text)
        MessageBox.Show("已获取此主机的IP！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
