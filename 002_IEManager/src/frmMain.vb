''' <summary>
''' The main window: one tab per page, each page a borderless form hosted in its tab.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = AppTitle
        HostPage(PluginPanel, New frmPlugin)
        HostPage(PluginBlockerPanel, New frmPluginBlocker)
        HostPage(HostsPanel, New frmHosts)
        HostPage(FavoritesPanel, New frmFavoritesChecker)
        HostPage(PropertyPanel, New frmProperty)
        HostPage(RepairPanel, New frmRepair)
    End Sub

    Private Sub HostPage(ByVal panel As Control, ByVal page As Form)
        page.TopLevel = False
        page.FormBorderStyle = FormBorderStyle.None
        page.Dock = DockStyle.Fill
        panel.Controls.Add(page)
        page.Show()
        ' Mono lays out a docked child form in a loop unless it is maximized in its panel.
        page.WindowState = FormWindowState.Maximized
    End Sub

End Class
