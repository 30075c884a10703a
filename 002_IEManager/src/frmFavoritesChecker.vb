Imports System.Threading

''' <summary>
''' The favorites page: lists the .url favorites, checks their links on worker threads and clears
''' the dead ones.
''' </summary>
Public Class frmFavoritesChecker

    Friend Favorites As New GetFavorites
    Friend FavoritesPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
    ''' <summary>
    ''' The folder, inside the favorites folder, that dead links are moved to.
    ''' </summary>
    Private Const InvalidURLFolder As String = "Invalid URLs"
    Private _remaining As Integer

    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        livFavorites.Items.Clear()
        Try
            Favorites.GetAllFavFiles(livFavorites, ImageList1, "*.url", lblStatus)
            If livFavorites.Items.Count = 0 Then lblStatus.Text = "No favorites were found."
        Catch ex As Exception
            ' GetAllFavFiles left the list in BeginUpdate: end it, or the list stops drawing.
            livFavorites.EndUpdate()
            lblStatus.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Checks every listed link, on no more threads at once than the options allow.
    ''' </summary>
    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        blnTimeout = True
        intTimeout = FCTimeout_ms
        Dim jobs As New Concurrent.ConcurrentQueue(Of KeyValuePair(Of Integer, CheckFavorites))
        For Each item As ListViewItem In livFavorites.Items
            item.SubItems(2).Text = ""
            item.SubItems(3).Text = ""
            item.ForeColor = livFavorites.ForeColor
            jobs.Enqueue(New KeyValuePair(Of Integer, CheckFavorites)(item.Index, New CheckFavorites(item.Index, Me, item.SubItems(1).Text)))
        Next
        _remaining = jobs.Count
        lblStatus.Text = "Checking " & _remaining & " links..."
        For i As Integer = 1 To Math.Min(FCThreadNumber, jobs.Count)
            Dim worker As New Thread(Sub() CheckLinks(jobs)) With {.IsBackground = True}
            worker.Start()
        Next
    End Sub

    Private Sub CheckLinks(ByVal jobs As Concurrent.ConcurrentQueue(Of KeyValuePair(Of Integer, CheckFavorites)))
        Dim job As KeyValuePair(Of Integer, CheckFavorites) = Nothing
        While jobs.TryDequeue(job)
            Try
                job.Value.Check()
            Catch ex As Exception
                If Not IsDisposed Then WriteListView(CShort(job.Key), "", True, ex.Message)
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Writes a checked link's IP and status into its row, from any thread; failures turn red.
    ''' </summary>
    Public Sub WriteListView(ByVal row As Short, ByVal ip As String, ByVal isError As Boolean, ByVal status As String)
        If InvokeRequired Then
            Invoke(New Action(Of Short, String, Boolean, String)(AddressOf WriteListView), row, ip, isError, status)
            Return
        End If
        Dim item As ListViewItem = livFavorites.Items(row)
        item.SubItems(2).Text = ip
        item.SubItems(3).Text = status
        If isError Then item.ForeColor = Color.Red
        _remaining -= 1
        lblStatus.Text = If(_remaining > 0, "Checking " & _remaining & " links...", "All links have been checked.")
    End Sub

    ''' <summary>
    ''' Clears the rows that failed the check, by the delete type of the options.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        For Each item As ListViewItem In livFavorites.Items.Cast(Of ListViewItem).Where(Function(i) i.ForeColor = Color.Red).ToList()
            Dim file As String = item.SubItems(4).Text
            Try
                If FCDeleteType = EnumDeleteType.RecycleBin Then
                    PCL.FileOperate.ShellDelToRecycled(file, False)
                Else
                    Dim deadLinks As String = IO.Path.Combine(FavoritesPath, InvalidURLFolder)
                    IO.Directory.CreateDirectory(deadLinks)
                    IO.File.Move(file, IO.Path.Combine(deadLinks, IO.Path.GetFileName(file)))
                End If
                item.Remove()
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        Next
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        Using dialog As New frmFavoriteCheckerOptions
            dialog.ShowDialog(Me)
        End Using
    End Sub

End Class
