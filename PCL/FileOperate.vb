Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace PCL

    Public NotInheritable Class FileOperate

        Private Const UninstallKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"

        ''' <summary>
        ''' Lists each direct subfolder of rootDir that no installed program uses, with its size in
        ''' bytes and a description, and tells in statusLabel how many were found. A folder is used
        ''' when an Uninstall entry's InstallLocation is it or lies in it, or when its DisplayIcon or
        ''' UninstallString points into it. A folder that cannot be read is skipped.
        ''' </summary>
        Public Shared Sub ScanInvalidProgramFile(ByVal rootDir As String, ByVal listView As ListView, ByVal statusLabel As ToolStripStatusLabel)
            Dim usedPaths As List(Of String) = InstalledProgramPaths()
            Dim found As Integer
            If Directory.Exists(rootDir) Then
                For Each folder As String In Directory.GetDirectories(rootDir)
                    Try
                        If usedPaths.Any(Function(p) PointsInto(p, folder)) Then Continue For
                        Dim size As Long = Directory.GetFiles(folder, "*", IO.SearchOption.AllDirectories).Sum(Function(f) New FileInfo(f).Length)
                        Dim description As String = If(Directory.GetFileSystemEntries(folder).Length = 0, "Empty folder", "No installed program uses this folder")
                        listView.Items.Add(New ListViewItem(New String() {folder, size.ToString, description}))
                        found += 1
                    Catch ex As UnauthorizedAccessException
                    Catch ex As IOException
                    End Try
                Next
            End If
            statusLabel.Text = found & " invalid folder(s) found."
        End Sub

        ''' <summary>
        ''' InstallLocation, DisplayIcon and UninstallString of every entry under the Uninstall key.
        ''' </summary>
        Private Shared Function InstalledProgramPaths() As List(Of String)
            Dim paths As New List(Of String)
            Using uninstall As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(UninstallKey)
                If uninstall Is Nothing Then Return paths
                For Each entryName As String In uninstall.GetSubKeyNames()
                    Using entry As Microsoft.Win32.RegistryKey = uninstall.OpenSubKey(entryName)
                        For Each valueName As String In New String() {"InstallLocation", "DisplayIcon", "UninstallString"}
                            Dim value As String = CStr(entry.GetValue(valueName, ""))
                            If value.Trim() <> "" Then paths.Add(value.Trim().TrimStart(""""c))
                        Next
                    End Using
                Next
            End Using
            Return paths
        End Function

        Private Shared Function PointsInto(ByVal path As String, ByVal folder As String) As Boolean
            Dim trimmed As String = path.TrimEnd(""""c, "\"c, "/"c)
            Return trimmed.Equals(folder, StringComparison.OrdinalIgnoreCase) OrElse
                path.StartsWith(folder & System.IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Sends a file or a folder to the Recycle Bin, with the shell's dialogs when showDialog is
        ''' True and only its error dialogs otherwise.
        ''' </summary>
        Public Shared Sub ShellDelToRecycled(ByVal path As String, ByVal showDialog As Boolean)
            Dim ui As UIOption = If(showDialog, UIOption.AllDialogs, UIOption.OnlyErrorDialogs)
            If Directory.Exists(path) Then
                FileSystem.DeleteDirectory(path, ui, RecycleOption.SendToRecycleBin)
            Else
                FileSystem.DeleteFile(path, ui, RecycleOption.SendToRecycleBin)
            End If
        End Sub

    End Class

End Namespace
