Imports System.IO
Imports System.Net
Imports System.Reflection
Imports IEManager

''' <summary>
''' The favorites page on a made favorites folder, its links served by the test's own HTTP
''' listener on 127.0.0.1.
''' </summary>
Public Class FavoritesTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new random folder under the temp path, so its favorites tree starts empty
    ''' and Dispose can remove it with one recursive delete.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly server As New HttpListener
    Private ReadOnly page As New frmFavoritesChecker

    Public Sub New()
        ' Binding to port 0 makes the system pick a free loopback port. The probe is stopped right
        ' after reading that port, so the HttpListener prefix can take the same port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim address As String = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        server.Prefixes.Add(address)
        server.Start()
        ' Starts the first asynchronous accept. Answer queues the next one before it replies, so
        ' every later request is also picked up.
        server.BeginGetContext(AddressOf Answer, Nothing)
        ' The Sub folder puts dead.url one level down, so the scan has to recurse and the delete
        ' has to move a file out of a subfolder.
        Directory.CreateDirectory(Path.Combine(folder, "Sub"))
        WriteShortcut("ok.url", address & "ok")
        WriteShortcut(Path.Combine("Sub", "dead.url"), address & "dead")
        WriteShortcut("ftp.url", "ftp://127.0.0.1/file")
        ' Points the GetFavorites instance's private FavPath field at the made folder by
        ' reflection. FavoritesPath is set too, and both are set before Show.
        GetType(GetFavorites).GetField("FavPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(page.Favorites, folder)
        page.FavoritesPath = folder
        page.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        page.Close()
        server.Close()
        ' The recursive delete also removes the "Invalid URLs" folder that the delete step creates
        ' inside the favorites folder.
        Directory.Delete(folder, True)
        ' -2 is the settings' "missing" value: their setters delete the stored value.
        FCTimeout_ms = -2
        FCThreadNumber = -2
        FCDeleteType = CType(-2, EnumDeleteType)
    End Sub

    ''' <summary>Answers /ok with 200 and anything else with 404 (no thread of its own: under Mono a
    ''' GetContext blocked at Close never returns and aborts the run at unload).</summary>
    Private Sub Answer(ByVal result As IAsyncResult)
        ' After server.Close, EndGetContext throws. The empty Catch then ends the accept chain
        ' without queuing another one.
        Try
            Dim context As HttpListenerContext = server.EndGetContext(result)
            server.BeginGetContext(AddressOf Answer, Nothing)
            context.Response.StatusCode = If(context.Request.Url.AbsolutePath = "/ok", 200, 404)
            context.Response.Close()
        Catch
        End Try
    End Sub

    Private Sub WriteShortcut(ByVal name As String, ByVal url As String)
        ' Writes the INI-style layout that .url shortcuts use: an [InternetShortcut] section with
        ' a URL= key.
        File.WriteAllLines(Path.Combine(folder, name), {"[InternetShortcut]", "URL=" & url})
    End Sub

    Private Function Row(ByVal name As String) As ListViewItem
        ' Single throws unless exactly one row has this text. Rows are named by file name without
        ' ".url", e.g. "ok" for ok.url.
        Return page.livFavorites.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = name)
    End Function

    <Fact>
    Public Sub ScanCheckAndDeleteMoveOnlyTheDeadLink()
        page.btnScan.PerformClick()
        ' The names are sorted before comparing, because the order in which the scan adds rows is
        ' not asserted.
        Assert.Equal({"dead", "ftp", "ok"}, page.livFavorites.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n))
        page.btnCheck.PerformClick()
        ' Check finishes asynchronously. The loop pumps messages until every row's SubItems(3) has
        ' text, or until 30 seconds have passed.
        Dim limit As Date = Now.AddSeconds(30)
        While page.livFavorites.Items.Cast(Of ListViewItem).Any(Function(i) i.SubItems(3).Text = "") AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        ' The ftp link gets the page's not-http text instead of a status code, so only the http
        ' links reach the listener.
        Assert.Equal({"OK", "不是http协议"}, {Row("ok").SubItems(3).Text, Row("ftp").SubItems(3).Text})
        Assert.Contains("404", Row("dead").SubItems(3).Text)
        Assert.Equal({Color.Red, page.livFavorites.ForeColor, page.livFavorites.ForeColor}, {Row("dead").ForeColor, Row("ok").ForeColor, Row("ftp").ForeColor})
        ' With InvalidURLDir, Delete moves dead.url into "Invalid URLs" under the favorites root,
        ' even though it came from Sub.
        FCDeleteType = EnumDeleteType.InvalidURLDir
        page.btnDelete.PerformClick()
        Assert.Equal(2, page.livFavorites.Items.Count)
        Assert.Equal({"dead.url"}, Directory.GetFiles(Path.Combine(folder, "Invalid URLs")).Select(Function(f) Path.GetFileName(f)))
        Assert.Equal({"ftp.url", "ok.url"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n))
        Assert.Empty(Directory.GetFiles(Path.Combine(folder, "Sub")))
    End Sub

    <Fact>
    Public Sub SecureLinkGivesItsHostName()
        Dim toHost As MethodInfo = GetType(CheckFavorites).GetMethod("URLToHostName", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Equal("localhost", toHost.Invoke(New CheckFavorites(0, page, ""), {"https://localhost/index.html"}))
    End Sub

    <Fact>
    Public Sub OptionsSaveAndReloadTheirThreeSettings()
        ' The first form stores the settings through OK and the second form reloads them. Dispose
        ' resets all three to -2, so no later test inherits them.
        Using options As New frmFavoriteCheckerOptions
            options.Show()
            options.nudTimeOut.Value = 20000
            options.nudThreadNumber.Value = 3
            options.radDelToFav.Checked = True
            options.btnXOK.PerformClick()
        End Using
        Using options As New frmFavoriteCheckerOptions
            options.Show()
            ' NumericUpDown.Value is a Decimal, so the expected values are written as Decimal
            ' literals.
            Assert.Equal({20000D, 3D}, {options.nudTimeOut.Value, options.nudThreadNumber.Value})
            Assert.True(options.radDelToFav.Checked)
        End Using
    End Sub

End Class
