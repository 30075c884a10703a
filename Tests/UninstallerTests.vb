Imports Uninstaller
Imports PCL

Public Class UninstallerTests

    Private Const UninstallKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\"

    ''' <summary>
    ''' Each way an Uninstall entry can name a folder hides it (an entry on the parent folder hides
    ''' none); a folder whose name is only the start of a named one, and an empty one, are listed with
    ''' their size (all files below) and description.
    ''' </summary>
    <Fact>
    Public Sub ScanListsOnlyFoldersNoEntryNames()
        Dim root As String = MakeFolders("Location", "Inside", "Icon", "Uninst", "Ico\sub", "Empty")
        IO.File.WriteAllBytes(IO.Path.Combine(root, "Ico", "a.bin"), New Byte(2) {})
        IO.File.WriteAllBytes(IO.Path.Combine(root, "Ico", "sub", "b.bin"), New Byte(4) {})
        Dim entries As New Dictionary(Of String, String()) From {
            {"InstallLocation", {"""" & IO.Path.Combine(root, "Location") & "\""", IO.Path.Combine(root, "Inside", "bin"), root}},
            {"DisplayIcon", {IO.Path.Combine(root, "Icon", "app.exe") & ",0"}},
            {"UninstallString", {"""" & IO.Path.Combine(root, "Uninst", "un.exe") & """ /S"}}}
        Dim names As New List(Of String)
        Try
            For Each entry In entries
                For Each value As String In entry.Value
                    names.Add("UninstallerTests" & names.Count)
                    Using key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(UninstallKey & names.Last())
                        key.SetValue(entry.Key, value)
                    End Using
                Next
            Next
            Using list As New ListView, status As New ToolStripStatusLabel
                FileOperate.ScanInvalidProgramFile(root, list, status)
                Assert.Equal({"Empty|0|Empty folder", "Ico|8|No installed program uses this folder"},
                             list.Items.Cast(Of ListViewItem).Select(Function(i) IO.Path.GetFileName(i.Text) & "|" & i.SubItems(1).Text & "|" & i.SubItems(2).Text).OrderBy(Function(s) s))
                Assert.Equal("2 invalid folder(s) found.", status.Text)
            End Using
        Finally
            For Each name As String In names
                Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(UninstallKey & name)
            Next
            IO.Directory.Delete(root, True)
        End Try
    End Sub

    ''' <summary>
    ''' Delete recycles the checked folders and drops their rows, leaving the selected unchecked
    ''' row; Cancel in the progress window stops it with the rest on disk and in the list.
    ''' </summary>
    <Fact>
    Public Sub DeleteRemovesCheckedFoldersAndStopsOnCancel()
        Dim root As String = MakeFolders("a", "b", "c", "d")
        Using form As New frmFindInvalidFolder
            form.Show()
            Dim list As ListView = form.livInvalidProgramFilesDir
            list.Sorting = SortOrder.Ascending
            FileOperate.ScanInvalidProgramFile(root, list, form.ToolStripStatusLabel1)
            For Each row As ListViewItem In list.Items
                row.Checked = row.Index <> 1
            Next
            list.Items(1).Selected = True
            ' Cancel while c is being removed: a is gone, c and d stay, and the bar counted 1 of 3.
            Assert.Equal("1/3", ClickDelete(form, IO.Path.Combine(root, "c")))
            Assert.Equal({"b", "c", "d"}, Remaining(root, list))
            Assert.Equal(2, list.CheckedItems.Count)
            ClickDelete(form, Nothing)
            Assert.Equal({"b"}, Remaining(root, list))
            Assert.Equal("Selectd Folders have been removed!", form.ToolStripStatusLabel1.Text)
        End Using
        IO.Directory.Delete(root, True)
    End Sub

    ''' <summary>
    ''' A column click sorts by that column (sizes by value), a second click reverses the order.
    ''' </summary>
    <Fact>
    Public Sub ColumnClickSortsAndReverses()
        Dim root As String = MakeFolders("a", "b", "c")
        IO.File.WriteAllBytes(IO.Path.Combine(root, "a", "f"), New Byte(99) {})
        IO.File.WriteAllBytes(IO.Path.Combine(root, "b", "f"), New Byte(8) {})
        IO.File.WriteAllBytes(IO.Path.Combine(root, "c", "f"), New Byte(9) {})
        Using form As New frmFindInvalidFolder
            form.Show()
            Dim list As ListView = form.livInvalidProgramFilesDir
            FileOperate.ScanInvalidProgramFile(root, list, form.ToolStripStatusLabel1)
            Dim order = Function(column As Integer) As String
                            GetType(frmFindInvalidFolder).GetMethod("livScanReg_ColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {list, New ColumnClickEventArgs(column)})
                            Return String.Join(" ", list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                        End Function
            Assert.Equal("9 10 100", order(1))
            Assert.Equal("100 10 9", order(1))
            Assert.Equal("100 9 10", order(0))
        End Using
        IO.Directory.Delete(root, True)
    End Sub

    ''' <summary>
    ''' Clicks Delete, answering Yes to the confirmation from a timer that ticks in its message loop;
    ''' the timer then finds the progress window and, once it says it is removing cancelAt, presses
    ''' Cancel. Returns the progress bar's done/total at that moment.
    ''' </summary>
    Private Shared Function ClickDelete(ByVal form As frmFindInvalidFolder, ByVal cancelAt As String) As String
        Dim seen As String = Nothing
        Using answer As New Timer With {.Interval = 1}
            AddHandler answer.Tick, Sub()
                                        Press("Confirm Deletion", "Yes")
                                        ' Mono ticks at most every 15 ms: waiting makes the DoEvents after the progress window shows tick.
                                        Threading.Thread.Sleep(20)
                                        For Each progress As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = "Delete Files").ToList()
                                            answer.Stop()
                                            Dim label As Label = progress.Controls.OfType(Of Label).Single()
                                            AddHandler label.TextChanged, Sub()
                                                                              If label.Text <> "Removing " & cancelAt Then Return
                                                                              Dim bar As ProgressBar = progress.Controls.OfType(Of ProgressBar).Single()
                                                                              seen = bar.Value & "/" & bar.Maximum
                                                                              progress.Controls.OfType(Of Button).Single().PerformClick()
                                                                          End Sub
                                        Next
                                    End Sub
            answer.Start()
            form.btnDelete.PerformClick()
        End Using
        Return seen
    End Function

    Private Shared Sub Press(ByVal formText As String, ByVal buttonText As String)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = formText).ToList()
            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = buttonText).PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' The folder names left on disk, after checking that they are the names left in the list.
    ''' </summary>
    Private Shared Function Remaining(ByVal root As String, ByVal list As ListView) As String()
        Dim onDisk = IO.Directory.GetDirectories(root).Select(Function(d) IO.Path.GetFileName(d)).OrderBy(Function(n) n).ToArray()
        Assert.Equal(onDisk, list.Items.Cast(Of ListViewItem).Select(Function(i) IO.Path.GetFileName(i.Text)))
        Return onDisk
    End Function

    Private Shared Function MakeFolders(ByVal ParamArray names As String()) As String
        Dim root As String = IO.Path.Combine(IO.Path.GetTempPath(), "UninstallerTests" & Guid.NewGuid().ToString("N"))
        For Each name As String In names
            IO.Directory.CreateDirectory(IO.Path.Combine(root, name.Replace("\"c, IO.Path.DirectorySeparatorChar)))
        Next
        Return root
    End Function

End Class
