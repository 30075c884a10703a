''' <summary>
''' Deletion helpers for frmDeleting, and the flag that tells the add-on page to reload its list.
''' </summary>
Public Class GlobalClass

    ''' <summary>
    ''' Set after a deletion; the add-on page reloads the list and clears it.
    ''' </summary>
    Public Shared IsActiveCrurrKey As Boolean

    Public Shared Sub DeleteSubKeys(ByVal root As Microsoft.Win32.RegistryKey, ByVal subKey As String, ByVal valueName As String)
        DelRegEntry(root, subKey, valueName)
    End Sub

    ''' <summary>
    ''' Deletes the add-on's file; errors reach the caller.
    ''' </summary>
    Public Shared Sub DeleteDLLFile(ByVal fileName As String)
        System.IO.File.Delete(Environment.ExpandEnvironmentVariables(fileName))
    End Sub

    ''' <summary>
    ''' Renames the add-on's file to "name.bak" beside it, so that it can no longer be loaded. A
    ''' file that cannot be renamed is left as it is.
    ''' </summary>
    Public Shared Sub ReNameDLLFile(ByVal fileName As String)
        Dim file As String = Environment.ExpandEnvironmentVariables(fileName)
        Try
            System.IO.File.Move(file, file & ".bak")
        Catch
        End Try
    End Sub

End Class
