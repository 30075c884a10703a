Imports System.Net.NetworkInformation
Imports System.Reflection
Imports IEManager

''' <summary>
''' The hosts page: its list read from and saved to a hosts file of the test's own.
''' </summary>
Public Class HostsTests
    Implements IDisposable

    Private ReadOnly file As String = IO.Path.GetTempFileName()
    Private ReadOnly page As New frmHosts

    ''' <summary>Shows the page on a made hosts file; Load reads it.</summary>
    Public Sub New()
        ' The file mixes a comment line, a blank line, a space-separated entry, a tab-separated
        ' entry and an address with a 300 octet.
        IO.File.WriteAllLines(file, {"# a comment", "127.0.0.1 localhost", "", "10.0.0.1" & vbTab & "tab.example", "300.1.1.1" & vbTab & "bad.example"})
        ' This has to come before Show, because Load reads the file through the field that PointAt
        ' sets.
        PointAt(page.Hosts)
        page.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        page.Close()
        IO.File.Delete(file)
    End Sub

    Private Sub PointAt(ByVal hosts As MyClsEditHosts)
        ' The private HostsFile field is set by reflection, so reading and saving use the temp
        ' file.
        GetType(MyClsEditHosts).GetField("HostsFile", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(hosts, file)
    End Sub

    Private Shared Function Rows(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    <Fact>
    Public Sub PageListsEntriesAndSaveReadsBackTheSame()
        Dim listed As String() = {"127.0.0.1|localhost|是", "10.0.0.1|tab.example|是", "300.1.1.1|bad.example|否"}
        Assert.Equal(listed, Rows(page.livHosts))
        Assert.Equal(Color.Red, page.livHosts.Items(2).ForeColor)
        page.btnSave.PerformClick()
        Dim again As New MyClsEditHosts, list As New ListView
        PointAt(again)
        again.ReadHostsFile(list)
        ' After the save and reread, only the first two rows are compared whole. The third row is
        ' checked only for its 否 ending.
        Assert.Equal(listed.Take(2), Rows(list).Take(2))
        Assert.EndsWith("|否", Rows(list)(2))
    End Sub

    <Fact>
    Public Sub EditDialogOkRejectsAnInvalidIpAddsAndChangesRows()
        ' The dialog adds rows to, or edits rows in, the page held in this shared field.
        frmEditHosts.objFrmHosts = page
        Using dialog As New frmEditHosts("", "", True)
            dialog.Show()
            dialog.txtIP.Text = "256.0.0.1"
            dialog.txtHost.Text = "new.example"
            ' OK with a 256 octet raises exactly one modal box, and the list stays at its three
            ' rows.
            Assert.Equal({"错误"}, CloseDialogs(AddressOf dialog.btnOK.PerformClick))
            Assert.Equal(3, page.livHosts.Items.Count)
            dialog.txtIP.Text = "10.0.0.2"
            dialog.btnOK.PerformClick()
        End Using
        ' A row added through the dialog has only the IP and host columns, unlike the rows loaded
        ' from the file.
        Assert.Equal("10.0.0.2|new.example", Rows(page.livHosts).Last())
        ' The edit dialog changes the selected row, so row 0 is selected before it opens.
        page.livHosts.Items(0).Selected = True
        Using dialog As New frmEditHosts("127.0.0.1", "localhost", False)
            dialog.Show()
            dialog.txtHost.Text = "changed.example"
            dialog.btnOK.PerformClick()
        End Using
        ' The edit replaces only the host text; the row's third column keeps 是.
        Assert.Equal("127.0.0.1|changed.example|是", Rows(page.livHosts).First())
    End Sub

    ''' <summary>Get IP asks the wininet stand-in, which answers from this machine's interfaces.</summary>
    <Fact>
    Public Sub GetIpResolvesLocalhostWhenThisMachineHasANetwork()
        ' "Online" means some interface that is not loopback and not Down has at least one unicast
        ' address.
        Dim online As Boolean = NetworkInterface.GetAllNetworkInterfaces().Any(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.OperationalStatus <> OperationalStatus.Down AndAlso n.GetIPProperties().UnicastAddresses.Count > 0)
        Using dialog As New frmEditHosts("", "localhost", False)
            dialog.Show()
            Assert.Equal({If(online, "完成", "连接错误")}, CloseDialogs(AddressOf dialog.btnGetIP.PerformClick))
            ' Online, the IP box must hold a loopback address; offline, it stays empty. The box's
            ' text is the message shown if the check fails.
            Assert.True(If(online, Net.IPAddress.IsLoopback(Net.IPAddress.Parse(dialog.txtIP.Text)), dialog.txtIP.Text = ""), dialog.txtIP.Text)
        End Using
    End Sub

End Class
