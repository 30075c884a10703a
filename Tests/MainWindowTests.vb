Imports IEManager

' The tests share one UI thread, the registry and the program's folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainWindowTests

    ''' <summary>
    ''' Runs Sub Main and, once the main window is up, shows each tab and notes the page drawn in it.
    ''' </summary>
    <Fact>
    Public Sub SubMainShowsSixHostedPages()
        Dim pages As New List(Of String)
        Dim title As String = Nothing
        Dim look As EventHandler = Sub()
                                       Dim main As frmMain = Application.OpenForms.OfType(Of frmMain).FirstOrDefault()
                                       If main Is Nothing OrElse Not main.Visible OrElse title IsNot Nothing Then Return
                                       title = main.Text
                                       For Each tab As DevComponents.DotNetBar.TabItem In main.MainTabs.Tabs
                                           main.MainTabs.SelectedTab = tab
                                           Application.DoEvents()
                                           pages.AddRange(tab.AttachedControl.Controls.OfType(Of Form).Where(Function(p) p.Visible AndAlso p.IsHandleCreated AndAlso Not p.TopLevel).Select(Function(p) p.Name))
                                       Next
                                       main.Close()
                                   End Sub
        AddHandler Application.Idle, look
        Try
            Module_Main.Main()
        Finally
            RemoveHandler Application.Idle, look
        End Try
        Assert.Equal(AppTitle, title)
        Assert.Equal({"frmPlugin", "frmPluginBlocker", "frmHosts", "frmFavoritesChecker", "frmProperty", "frmRepair"}, pages)
    End Sub

End Class
