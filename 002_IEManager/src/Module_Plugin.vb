' Lists browser add-ons and related COM registrations from the registry into ListViews, shows file
' details for a selected row, and switches entries between enabled and disabled. GetItems picks
' registry locations by the ListView's Name and builds one row per GUID-named entry. It flags rows
' whose file path is empty or points to no existing file. GetDetails and SetDisableOrEnable read
' that same row back by column position, so all three must agree on column order. Disabling works
' in one of three ways: a flag value under a key built from GETDISABLECONTROL and the CLSID, a
' leading "-" added to a key or value name, or moving a key between two parent paths, with key
' renames and moves done as copy-then-delete through the recursive CopySubKey.
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Reflection
Imports System.Security.Cryptography
Imports W10MPCL


Module Module_Plugin
    ''' <summary>
    ''' Shared scratch handles. GetItems reassigns objRK for each registry location it reads, and in
    ''' the filter lists for each subkey, so its value only has meaning inside the current loop
    ''' step.
    ''' </summary>
    Private objRK As RegistryKey
    ''' <summary>
    ''' Row under construction in GetItems. It is rebuilt from arrSubItems for every entry before
    ''' being added to the list.
    ''' </summary>
    Private objLVI As ListViewItem
    ''' <summary>
    ''' Fills the given list with one row per entry. The columns are: 0 the bare CLSID, 1 the
    ''' display name, 2 the status text, 3 the parent registry path, 4 the key or value name exactly
    ''' as stored (with any leading "-"), 5 the file path, 6 "usual" or "unusual". GetDetails and
    ''' SetDisableOrEnable read rows back by these positions.
    ''' </summary>
    Public Sub GetItems(ByVal listViewName As ListView)
        ' One buffer is reused for every row. Each entry's slots are written into it before the
        ' ListViewItem is built from it.
        Dim arrSubItems(7) As String
        ' A failure outside the per-entry Try blocks ends the whole fill here, and rows already
        ' added stay. For example, a missing root key makes OpenSubKey return Nothing, so
        ' GetSubKeyNames throws. In the BHO list, a missing machine-wide key therefore also skips
        ' the per-user key that follows.
        Try
            ' The ListView's Name selects which registry location is scanned and how its entries
            ' are read. An unrecognised name adds nothing, but the first-row selection at the end
            ' still runs.
            Select Case listViewName.Name
                Case "listViewBHO"
                    ' Each subkey name under this machine-wide key is taken as a CLSID candidate.
                    ' Values are not enumerated for this list.
                    objRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects")
                    Dim str_Array() As String = objRK.GetSubKeyNames
                    Dim i As Integer
                    For i = 0 To str_Array.Length - 1
                        Dim strName As String = str_Array(i)
                        Try
                            ' Only names passing MatchGUID become rows. For this list the status
                            ' comes from the DisableActiveX flag, not from a "-" prefix, because
                            ' these entries are disabled by a flag value rather than by renaming.
                            If MatchExtractGUID.MatchGUID(strName) Then
                                arrSubItems(0) = strName
                                If DisableActiveX(strName) Then
                                    arrSubItems(2) = "已禁用"
                                Else
                                    arrSubItems(2) = "已启用"
                                End If
                                ' Display name and file path are both looked up by the CLSID in
                                ' slot 0 through GetClassInfoFromClassID. Slot 3 keeps the parent
                                ' path so later code knows where the entry lives.
                                arrSubItems(1) = GetClassInfoFromClassID.GetClassName(arrSubItems(0))
                                arrSubItems(3) = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects"
                                arrSubItems(4) = strName
                                arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(arrSubItems(0))
                                ' A row is "unusual" when no path was found, or when the path,
                                ' after expanding %VAR% references, names no existing file. Such
                                ' rows are drawn in red below.
                                If arrSubItems(5) = "" OrElse File.Exists(System.Environment.ExpandEnvironmentVariables(arrSubItems(5))) = False Then
                                    arrSubItems(6) = "unusual"
                                Else
                                    arrSubItems(6) = "usual"
                                End If
                                objLVI = New ListViewItem(arrSubItems)
                                ' Image 1 marks disabled rows and image 0 enabled ones.
                                ' SetDisableOrEnable keeps the same mapping when it toggles a row.
                                If arrSubItems(2) = "已禁用" Then
                                    objLVI.ImageIndex = 1
                                Else
                                    objLVI.ImageIndex = 0
                                End If
                                If arrSubItems(6) = "unusual" Then
                                    objLVI.ForeColor = Color.Red
                                End If
                                listViewName.Items.Add(objLVI)
                                ' DoEvents lets the window repaint and handle input between rows
                                ' during a long scan.
                                Application.DoEvents()
                            End If
                        Catch exp As Exception

                        End Try
                    Next

                    ' Per-user entries follow and are appended after the machine-wide ones in the
                    ' same list.
                    objRK = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects")
                    Dim str_Array2() As String = objRK.GetSubKeyNames
                    For i = 0 To str_Array2.Length - 1
                        Dim strNam As String = str_Array2(i)
                        Try
                            If MatchExtractGUID.MatchGUID(strNam) Then
                                ' A per-user entry is listed only when its policy restriction key
                                ' exists with Deny equal to 1 and DenyEnable equal to 0, each
                                ' defaulting to 0 when absent. If the restriction key is missing,
                                ' regexKey is Nothing, GetValue throws, and the Catch skips the
                                ' entry.
                                Dim regexKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions\{" + strNam + "}\")
                                If regexKey.GetValue("DenyEnable", 0) = 0 AndAlso regexKey.GetValue("Deny", 0) = 1 Then
                                    arrSubItems(0) = strNam
                                    If DisableActiveX(strNam) Then
                                        arrSubItems(2) = "已禁用"
                                    Else
                                        arrSubItems(2) = "已启用"
                                    End If
                                    arrSubItems(1) = GetClassInfoFromClassID.GetClassName(arrSubItems(0))
                                    ' Slot 3 records the per-user parent path, but
                                    ' SetDisableOrEnable toggles this list through DisableActiveX,
                                    ' which does not use it.
                                    arrSubItems(3) = "Software\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects"
                                    arrSubItems(4) = strNam
                                    arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(arrSubItems(0))
                                    If arrSubItems(5) = "" OrElse File.Exists(System.Environment.ExpandEnvironmentVariables(arrSubItems(5))) = False Then
                                        arrSubItems(6) = "unusual"
                                    Else
                                        arrSubItems(6) = "usual"
                                    End If
                                    objLVI = New ListViewItem(arrSubItems)
                                    If arrSubItems(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrSubItems(6) = "unusual" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    Application.DoEvents()
                                End If
                            End If
                        Catch exp As Exception

                        End Try

                    Next
                Case "listViewToolbars"
                    ' Toolbar entries are subkeys of this key, and a disabled one carries a
                    ' leading "-" on its key name.
                    objRK = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Internet Explorer\Toolbar")
                    Dim str_Array() As String = objRK.GetSubKeyNames
                    Dim i As Integer
                    For i = 0 To str_Array.Length - 1
                        Dim strName As String = str_Array(i)
                        Try
                            If MatchExtractGUID.MatchGUID(strName) Then
                                ' For a key named "-{X}", slot 0 becomes "{X}" for lookups and the
                                ' status is disabled, while slot 4 keeps "-{X}" exactly as stored.
                                ' For "{X}", both slots hold "{X}" and the status is enabled.
                                If strName.StartsWith("-") Then
                                    arrSubItems(0) = strName.Remove(0, 1)
                                    arrSubItems(2) = "已禁用"
                                Else
                                    arrSubItems(0) = strName
                                    arrSubItems(2) = "已启用"
                                End If
                                arrSubItems(1) = GetClassInfoFromClassID.GetClassName(arrSubItems(0))
                                arrSubItems(3) = "Software\Microsoft\Internet Explorer\Toolbar"
                                arrSubItems(4) = strName
                                arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(arrSubItems(0))
                                If arrSubItems(5) = "" OrElse File.Exists(System.Environment.ExpandEnvironmentVariables(arrSubItems(5))) = False Then
                                    arrSubItems(6) = "unusual"
                                Else
                                    arrSubItems(6) = "usual"
                                End If
                                objLVI = New ListViewItem(arrSubItems)
                                If arrSubItems(2) = "已禁用" Then
                                    objLVI.ImageIndex = 1
                                Else
                                    objLVI.ImageIndex = 0
                                End If
                                If arrSubItems(6) = "unusual" Then
                                    objLVI.ForeColor = Color.Red
                                End If
                                listViewName.Items.Add(objLVI)
                                Application.DoEvents()
                            End If
                        Catch exp As Exception

                        End Try

                    Next
                Case "listViewStart"
                    ' Extensions are enumerated as value names rather than subkeys, and a disabled
                    ' one carries a leading "-" on its value name. Toggling later goes through
                    ' renameValueName.
                    objRK = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Internet Explorer\Extensions")
                    Dim str_Array() As String = objRK.GetValueNames
                    For Each strExtension In str_Array
                        Try
                            If MatchExtractGUID.MatchGUID(strExtension) Then
                                If strExtension.StartsWith("-") Then
                                    arrSubItems(0) = strExtension.Remove(0, 1)
                                    arrSubItems(2) = "已禁用"
                                Else
                                    arrSubItems(0) = strExtension
                                    arrSubItems(2) = "已启用"
                                End If
                                Try
                                    ' The value's own data is used as the display name.
                                    ' GetClassName is not consulted for this list.
                                    arrSubItems(1) = objRK.GetValue(strExtension, "")
                                Catch exp As Exception

                                End Try
                                arrSubItems(3) = "Software\Microsoft\Internet Explorer\Extensions"
                                arrSubItems(4) = strExtension
                                arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(arrSubItems(0))
                                If arrSubItems(5) = "" OrElse File.Exists(System.Environment.ExpandEnvironmentVariables(arrSubItems(5))) = False Then
                                    arrSubItems(6) = "unusual"
                                Else
                                    arrSubItems(6) = "usual"
                                End If
                                objLVI = New ListViewItem(arrSubItems)
                                If arrSubItems(2) = "已禁用" Then
                                    objLVI.ImageIndex = 1
                                Else
                                    objLVI.ImageIndex = 0
                                End If
                                If arrSubItems(6) = "unusual" Then
                                    objLVI.ForeColor = Color.Red
                                End If
                                listViewName.Items.Add(objLVI)
                                Application.DoEvents()
                            End If
                        Catch exp As Exception
                        End Try

                    Next

                Case "listViewServerName"
                    ' Enumerates every CLSID subkey name. The filter below compares lowercased
                    ' names and keeps only those ending in "buddy" that are not one of the listed
                    ' interface names.
                    Dim str_Array() As String = Registry.ClassesRoot.OpenSubKey("CLSID").GetSubKeyNames
                    For Each strFeature In str_Array
                        strFeature = strFeature.ToLower
                        If strFeature <> "icallfactory" AndAlso strFeature <> "iconnectionpointcontainer" AndAlso strFeature <> "icontinue" AndAlso strFeature <> "ictxlibcontainer" AndAlso strFeature <> "ienumconnectionpoints" AndAlso strFeature <> "ienumconnections" AndAlso strFeature <> "ienumunknown" AndAlso strFeature <> "ienumvariant" AndAlso strFeature <> "ifactory" AndAlso strFeature.EndsWith("buddy") Then

                            Try
                                ' An entry needs an Interface\<name>\ProxyStubClsid32 key, or
                                ' failing that a ProxyStubClsid key. With neither, objRK stays
                                ' Nothing and no row is added.
                                objRK = Registry.ClassesRoot.OpenSubKey("Interface\" + strFeature + "\ProxyStubClsid32\")
                                If objRK Is Nothing Then
                                    objRK = Registry.ClassesRoot.OpenSubKey("Interface\" + strFeature + "\ProxyStubClsid")
                                End If
                                If Not objRK Is Nothing Then
                                    If MatchExtractGUID.MatchGUID(strFeature) Then
                                        If strFeature.StartsWith("-") Then
                                            arrSubItems(0) = strFeature.Remove(0, 1)
                                            arrSubItems(2) = "已禁用"
                                        Else
                                            arrSubItems(0) = strFeature
                                            arrSubItems(2) = "已启用"
                                        End If
                                    End If
                                    Try
                                        ' The default value of the proxy-stub key is the display
                                        ' name. When it is empty, the name is looked up by the
                                        ' CLSID in slot 0 instead.
                                        arrSubItems(1) = objRK.GetValue("")
                                        If arrSubItems(1) = "" Then
                                            arrSubItems(1) = GetClassInfoFromClassID.GetClassName(arrSubItems(0))
                                        End If
                                    Catch ex As Exception
                                    End Try
                                    ' Slot 3 is "CLSID", and SetDisableOrEnable renames under
                                    ' HKEY_CLASSES_ROOT with that path.
                                    arrSubItems(3) = "CLSID"
                                    arrSubItems(4) = strFeature
                                    ' The file path is resolved from the lowercased name itself,
                                    ' which is also what slot 4 holds.
                                    arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(strFeature)
                                    If arrSubItems(5) = "" OrElse File.Exists(System.Environment.ExpandEnvironmentVariables(arrSubItems(5))) = False Then
                                        arrSubItems(6) = "unusual"
                                    Else
                                        arrSubItems(6) = "usual"
                                    End If
                                    objLVI = New ListViewItem(arrSubItems)
                                    If arrSubItems(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrSubItems(6) = "unusual" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    Application.DoEvents()
                                End If
                            Catch ex As Exception

                            End Try
                        End If

                    Next
                Case "listViewSEH"
                    ' Each subkey of Protocols\Filter is opened on its own so its default value
                    ' and CLSID value can be read. That handle is closed at the end of the step.
                    objRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Classes\Protocols\Filter")
                    Dim str_Array() As String = objRK.GetSubKeyNames
                    For Each strFilter In str_Array
                        Try
                            objRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Classes\Protocols\Filter\" + strFilter)
                            If MatchExtractGUID.MatchGUID(strFilter) Then
                                If strFilter.StartsWith("-") Then
                                    arrSubItems(0) = strFilter.Remove(0, 1)
                                    arrSubItems(2) = "已禁用"
                                Else
                                    arrSubItems(0) = strFilter
                                    arrSubItems(2) = "已启用"
                                End If
                                Try
                                    arrSubItems(1) = objRK.GetValue("")
                                Catch exp As Exception
                                End Try
                                ' Only filters with a non-empty default value become rows. Other
                                ' filters are skipped without any message.
                                If arrSubItems(1) <> "" Then
                                    arrSubItems(3) = "SOFTWARE\Classes\Protocols\Filter"
                                    arrSubItems(4) = strFilter
                                    ' Slot 5 starts empty, so a CLSID of neither recognised kind
                                    ' ends with no path.
                                    arrSubItems(5) = ""
                                    Dim strType As String = ""
                                    Try
                                        ' The CLSID value decides where the file path comes from.
                                        ' With no CLSID value, the row is "unusual" and no file
                                        ' check is made.
                                        strType = objRK.GetValue("CLSID", "")
                                    Catch exp As Exception
                                    End Try
                                    If strType = "" Then
                                        arrSubItems(6) = "unusual"
                                    Else
                                        ' In the branch commented filter, a value literally named
                                        ' "(default)" is tried first. If that yields nothing, the
                                        ' data of a value named "default" is treated as a CLSID
                                        ' and resolved through GetFilePath.
                                        If strType.ToString.ToLower = "{16e0cf51-4b07-11d2-98b4-00c04f79971b}" Then ''filter  
                                            Try
                                                arrSubItems(5) = objRK.GetValue("(default)", "")
                                            Catch exp As Exception
                                            End Try
                                            If arrSubItems(5) = "" Then
                                                Try
                                                    arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(objRK.GetValue("default", ""))
                                                Catch exp As Exception
                                                End Try
                                            End If
                                        ElseIf strType.ToString.ToLower = "{af0b9320-ef90-11d0-bb98-00a0c90dcdc5}" Then ''namespace
                                            Try
                                                arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(objRK.GetValue("default", ""))
                                            Catch exp As Exception
                                            End Try
                                        End If

                                        ' A path containing "system32" anywhere, in any case, is
                                        ' treated as "usual" without a file check. InStr returns 0
                                        ' when the text is absent. A CLSID of neither kind leaves
                                        ' slot 5 empty, so the entry is "unusual".
                                        If InStr(arrSubItems(5).ToLower, "system32") = 0 Then
                                            If File.Exists(System.Environment.ExpandEnvironmentVariables(arrSubItems(5))) = False Then
                                                arrSubItems(6) = "unusual"
                                            Else
                                                arrSubItems(6) = "usual"
                                            End If
                                        Else
                                            arrSubItems(6) = "usual"
                                        End If
                                    End If
                                    objLVI = New ListViewItem(arrSubItems)
                                    If arrSubItems(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrSubItems(6) = "unusual" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    Application.DoEvents()
                                End If
                            End If
                            ' Closes the per-filter key opened at the top of the step. The next
                            ' step then reassigns objRK.
                            objRK.Close()

                        Catch exp As Exception
                        End Try

                    Next
                Case "listViewEventHandler"
                    ' Scans the same Protocols\Filter location with the same rules as listViewSEH.
                    ' The only difference is that the default value is read with an explicit empty
                    ' fallback.
                    objRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Classes\Protocols\Filter")
                    Dim str_Array() As String = objRK.GetSubKeyNames
                    For Each strFilter In str_Array
                        Try
                            objRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Classes\Protocols\Filter\" + strFilter)
                            If MatchExtractGUID.MatchGUID(strFilter) Then
                                If strFilter.StartsWith("-") Then
                                    arrSubItems(0) = strFilter.Remove(0, 1)
                                    arrSubItems(2) = "已禁用"
                                Else
                                    arrSubItems(0) = strFilter
                                    arrSubItems(2) = "已启用"
                                End If
                                Try
                                    ' The empty fallback means a filter without a default value
                                    ' yields "" here, and the row is skipped by the check below.
                                    arrSubItems(1) = objRK.GetValue("", "")
                                Catch exp As Exception
                                End Try
                                If arrSubItems(1) <> "" Then
                                    arrSubItems(3) = "SOFTWARE\Classes\Protocols\Filter"
                                    arrSubItems(4) = strFilter
                                    arrSubItems(5) = ""
                                    Dim strType As String = ""
                                    Try
                                        strType = objRK.GetValue("CLSID", "")
                                    Catch exp As Exception
                                    End Try
                                    If strType = "" Then
                                        arrSubItems(6) = "unusual"
                                    Else
                                        If strType.ToString.ToLower = "{16e0cf51-4b07-11d2-98b4-00c04f79971b}" Then ''filter  
                                            Try
                                                arrSubItems(5) = objRK.GetValue("(default)", "")
                                            Catch exp As Exception
                                            End Try
                                            If arrSubItems(5) = "" Then
                                                Try
                                                    arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(objRK.GetValue("default", ""))
                                                Catch exp As Exception
                                                End Try
                                            End If
                                        ElseIf strType.ToString.ToLower = "{af0b9320-ef90-11d0-bb98-00a0c90dcdc5}" Then ''namespace
                                            Try
                                                arrSubItems(5) = GetClassInfoFromClassID.GetFilePath(objRK.GetValue("default", ""))
                                            Catch exp As Exception
                                            End Try
                                        End If

                                        ' Same system32 shortcut as in listViewSEH: such paths
                                        ' count as "usual" without a file check.
                                        If InStr(arrSubItems(5).ToLower, "system32") = 0 Then
                                            If File.Exists(System.Environment.ExpandEnvironmentVariables(arrSubItems(5))) = False Then
                                                arrSubItems(6) = "unusual"
                                            Else
                                                arrSubItems(6) = "usual"
                                            End If
                                        Else
                                            arrSubItems(6) = "usual"
                                        End If
                                    End If
                                    objLVI = New ListViewItem(arrSubItems)
                                    If arrSubItems(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrSubItems(6) = "unusual" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    Application.DoEvents()
                                End If
                            End If
                            objRK.Close()

                        Catch exp As Exception
                        End Try

                    Next
                Case Else
            End Select
        Catch exp As Exception
        End Try
        ' Selects the first row when any were added, so GetDetails, which reads SelectedItems(0),
        ' has a row to show.
        If listViewName.Items.Count <> 0 Then listViewName.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Reads and writes the disable flag for a CLSID. The flag is the "Compatibility Flags" value
    ''' under the key formed by GETDISABLECONTROL followed directly by the CLSID text.
    ''' </summary>
    Public Property DisableActiveX(ByVal CLSID As String) As Boolean
        Get

            ' Determine if exists
            Try
                ' An entry counts as disabled only when that value reads as "1024". Any other
                ' value, such as 1025, reads as not disabled. A missing key makes OpenSubKey
                ' return Nothing, GetValue throws, and the Catch falls through to False.
                If (Registry.LocalMachine.OpenSubKey(GETDISABLECONTROL & CLSID).GetValue("Compatibility Flags", "0")).ToString = "1024" Then
                    Return True
                End If
            Catch ex As Exception
            End Try

            Return False
        End Get
        Set(ByVal Value As Boolean)
            Try
                ' CreateSubKey opens the key for writing, creating it when absent, so setting
                ' works for CLSIDs that were never flagged before.
                Dim objRegKey As RegistryKey = Registry.LocalMachine.CreateSubKey(GETDISABLECONTROL & CLSID)
                If Value = True Then
                    ' The Integer 1024 is stored as a DWORD, which the getter's ToString turns
                    ' back into "1024".
                    objRegKey.SetValue("Compatibility Flags", 1024)
                Else
                    ' Clearing deletes only the value and leaves the key. The False argument means
                    ' an absent value is not an error.
                    objRegKey.DeleteValue("Compatibility Flags", False)
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Fills a two-column label/value list for the row selected in the given list, reading that
    ''' row's columns by the positions GetItems uses.
    ''' </summary>
    Public Sub GetDetails(ByVal listViewName As ListView, ByVal DetailsListViewName As ListView)
        ' The list is cleared first, so with no selection the details list ends up empty.
        DetailsListViewName.Items.Clear()
        If listViewName.SelectedItems.Count = 0 Then Exit Sub
        Dim strName As String = listViewName.SelectedItems(0).Text
        Dim strGUID As String = listViewName.SelectedItems(0).SubItems(1).Text
        Dim strFilct As String = listViewName.SelectedItems(0).SubItems(2).Text
        Dim strPath As String = listViewName.SelectedItems(0).SubItems(3).Text
        Dim strKey As String = listViewName.SelectedItems(0).SubItems(4).Text
        Dim strFilePath As String = listViewName.SelectedItems(0).SubItems(5).Text
        Dim arrSubItems(1) As String
        ' listViewKnownDlls rows show only their name and column 3. Every other list gets file
        ' details.
        If listViewName.Name <> "listViewKnownDlls" Then
            Dim myFileVersionInfo As FileVersionInfo = Nothing
            ' Version info is skipped for an empty path or one starting with "system32". In that
            ' case myFileVersionInfo stays Nothing, so the company, version and language rows
            ' below throw and are left out.
            If strFilePath <> "" AndAlso strFilePath.ToLower.StartsWith("system32") = False Then
                Try
                    myFileVersionInfo = FileVersionInfo.GetVersionInfo(strFilePath)
                Catch exp As Exception
                End Try
            End If
            ' Each row has its own Try, so a failing field drops only that row. The value is
            ' assigned before the label, so a throw while reading the value skips AddLivItem
            ' entirely.
            Try
                arrSubItems(1) = strName
                arrSubItems(0) = "对象名字"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                arrSubItems(1) = strGUID
                arrSubItems(0) = "类唯一标识符"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                ' With no version info, reading CompanyName throws and this row is omitted.
                arrSubItems(1) = myFileVersionInfo.CompanyName
                arrSubItems(0) = "公司名字"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                arrSubItems(1) = strFilePath
                arrSubItems(0) = "文件路径 "
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                arrSubItems(1) = myFileVersionInfo.FileVersion
                arrSubItems(0) = "文件版本"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                ' FileInfo throws on an empty path, and Length throws when the file is missing, so
                ' the size row appears only for an existing file. FormatUnit.GetFormatedByte turns
                ' the byte count into display text.
                Dim fileInfo As New FileInfo(strFilePath)
                arrSubItems(1) = FormatUnit.GetFormatedByte(fileInfo.Length)
                arrSubItems(0) = "文件大小"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                Dim fileInfo As New FileInfo(strFilePath)
                ' The UTC creation time becomes text through the implicit date-to-string
                ' conversion.
                arrSubItems(1) = fileInfo.CreationTimeUtc
                arrSubItems(0) = "创建时间"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                arrSubItems(1) = myFileVersionInfo.Language
                arrSubItems(0) = "语言"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
        Else
            Try
                arrSubItems(1) = strName
                arrSubItems(0) = "名称"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
            Try
                ' Shows column 3 of the selected row as the key value.
                arrSubItems(1) = strPath
                arrSubItems(0) = "键值"
                AddLivItem(arrSubItems, DetailsListViewName)
            Catch
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Adds one row built from the given array. GetDetails reuses that same array for its next row
    ''' right after this call.
    ''' </summary>
    Private Sub AddLivItem(ByVal arrStr() As String, ByVal listViewName As ListView)
        Dim objLVI As New ListViewItem(arrStr)
        listViewName.Items.Add(objLVI)
    End Sub
    ''' <summary>
    ''' Toggles the selected row between enabled and disabled and updates its status text and image
    ''' to match, choosing the mechanism by the list's Name. A row must be selected: with none,
    ''' SelectedItems(0) throws and nothing changes.
    ''' </summary>
    Public Sub SetDisableOrEnable(ByVal listViewName As ListView)
        ' Column 0 holds the bare CLSID, so the "-" prefix is added or removed here rather than
        ' read from column 4.
        Dim strName As String = listViewName.SelectedItems.Item(0).Text
        Dim strGUID As String = listViewName.SelectedItems(0).SubItems(1).Text
        Dim strFilct As String = listViewName.SelectedItems(0).SubItems(2).Text
        Dim strPath As String = listViewName.SelectedItems(0).SubItems(3).Text
        Dim strKey As String = listViewName.SelectedItems(0).SubItems(4).Text
        Select Case listViewName.Name
            Case "listViewBHO"
                ' Column 2's status text decides the direction. "已启用" leads to disabling, and any
                ' other text leads to enabling.
                If strFilct = "已启用" Then
                    ' BHO rows are toggled only through the DisableActiveX flag. No registry key
                    ' is renamed.
                    DisableActiveX(strName) = True
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 1
                Else
                    DisableActiveX(strName) = False
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 0
                End If

            Case "listViewToolbars"
                If strFilct = "已启用" Then
                    ' With P in column 3, disabling renames P\{X} to P\-{X} under
                    ' HKEY_LOCAL_MACHINE, and enabling reverses it. If RenameKey throws, the
                    ' exception leaves this method before the row is updated.
                    RenameKey(Registry.LocalMachine, strPath, strName, "-" + strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 1
                Else
                    RenameKey(Registry.LocalMachine, strPath, "-" + strName, strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 0
                End If

            Case "listViewStart"
                If strFilct = "已启用" Then
                    ' Extensions are toggled by renaming the value name inside the key at column
                    ' 3, not by renaming a key.
                    renameValueName(Registry.LocalMachine, strPath, strName, "-" + strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 1
                Else
                    renameValueName(Registry.LocalMachine, strPath, "-" + strName, strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 0
                End If
            Case "listViewServerName"
                If strFilct = "已启用" Then
                    ' Renames under HKEY_CLASSES_ROOT using column 3, which GetItems sets to
                    ' "CLSID".
                    RenameKey(Registry.ClassesRoot, strPath, strName, "-" + strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 1
                Else
                    RenameKey(Registry.ClassesRoot, strPath, "-" + strName, strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 0
                End If
            Case "listViewSEH"
                If strFilct = "已启用" Then
                    ' For these rows, column 3 is the machine-wide Protocols\Filter path set in
                    ' GetItems.
                    RenameKey(Registry.LocalMachine, strPath, strName, "-" + strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 1
                Else
                    RenameKey(Registry.LocalMachine, strPath, "-" + strName, strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 0
                End If
            Case "listViewEventHandler"
                If strFilct = "已启用" Then
                    RenameKey(Registry.LocalMachine, strPath, strName, "-" + strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 1
                Else
                    RenameKey(Registry.LocalMachine, strPath, "-" + strName, strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 0
                End If
            ' In this list the status is read from column 1 and the source parent path from column
            ' 2, and both are updated afterwards, column 2 to the new parent path. An enabled entry
            ' is moved under Protocols\Filter; any other entry is moved under Protocols\Handler.
            Case "listViewKnownDlls"
                If strGUID = "已启用" Then
                    ' MoveKey copies the whole key under HKEY_CURRENT_USER to the new parent, then
                    ' deletes the old one. For example, with column 2
                    ' "Software\Classes\Protocols\Handler" and name N, the key moves from
                    ' Handler\N to Filter\N.
                    MoveKey(Registry.CurrentUser, strFilct + "\" + strName, Registry.CurrentUser, "Software\Classes\Protocols\Filter\" + strName)
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "Software\Classes\Protocols\Filter"
                    listViewName.SelectedItems.Item(0).SubItems(1).Text = "已禁用"
                    listViewName.SelectedItems.Item(0).ImageIndex = 1
                Else
                    MoveKey(Registry.CurrentUser, strFilct + "\" + strName, Registry.CurrentUser, "Software\Classes\Protocols\Handler\" + strName)
                    listViewName.SelectedItems.Item(0).ImageIndex = 0
                    listViewName.SelectedItems.Item(0).SubItems(2).Text = "Software\Classes\Protocols\Handler"
                    listViewName.SelectedItems.Item(0).SubItems(1).Text = "已启用"
                End If
            Case Else
        End Select
    End Sub
    Public trueDel As Boolean
    Public textBoxName As TextBox
    Public blnCLSID As Boolean = False
    Public strFile As String
    ''' <summary>
    ''' Deletes a whole subkey tree when no value name is given; otherwise it deletes only the named
    ''' value in that subkey. Any failure, including a missing key, is ignored.
    ''' </summary>
    Public Sub DelRegEntry(ByVal MainKey As RegistryKey, ByVal subKey As String, Optional ByVal valueName As String = "")
        If valueName = "" Then
            Try
                MainKey.DeleteSubKeyTree(subKey)
            Catch ex As Exception
            End Try
        Else
            Try
                ' The key is opened writable because DeleteValue needs write access. A missing
                ' subkey yields Nothing, and the resulting exception is swallowed, as is a missing
                ' value.
                Dim RegKey As RegistryKey = MainKey.OpenSubKey(subKey, True)
                RegKey.DeleteValue(valueName)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Public Sub delFile(ByVal fileName As String)
        Try
            ' File.Delete raises no error for a file that does not exist. Other failures, such as
            ' a locked file or denied access, are ignored here.
            File.Delete(fileName)
        Catch
        End Try
    End Sub
    Public Sub unRegisterDll(ByVal dllFile As String)
        Try
            Dim proc As Process
            ' Runs regsvr32 with /u to unregister and /s to suppress its dialogs. Quotes inside
            ' the path are stripped before it is wrapped in one pair, so a path with spaces stays
            ' one argument. The method does not wait for the process.
            proc = System.Diagnostics.Process.Start("regsvr32", " /u /s """ & Replace(dllFile, """", "") & """")
        Catch
        End Try
    End Sub

#Region "RenameKey"
    ''' <summary>
    ''' A key is renamed by copying: path\name is copied into a new sibling path\newName, and then
    ''' the original is removed. CopySubKey closes both handles, so they are not reused afterwards.
    ''' </summary>
    Private Sub RenameKey(ByVal stratRegKey As RegistryKey, ByVal path As String, ByVal name As String, ByVal newName As String)
        Dim oldKey As RegistryKey = stratRegKey.OpenSubKey(path + "\" + name, True)
        ' CreateSubKey opens newName if it already exists, so the copy merges into an existing key
        ' rather than failing.
        Dim newKey As RegistryKey = stratRegKey.OpenSubKey(path, True).CreateSubKey(newName)

        CopySubKey(oldKey, newKey)
        Try
            ' The tree delete is tried first. If it throws, DeleteSubKey is tried, which succeeds
            ' only for a key without subkeys.
            stratRegKey.OpenSubKey(path, True).DeleteSubKeyTree(name)
        Catch
            stratRegKey.OpenSubKey(path, True).DeleteSubKey(name)
        End Try
    End Sub
#End Region

#Region "MoveKey"
    ''' <summary>
    ''' Moves a key, possibly between two roots, by copying it to newSubKey and then deleting the
    ''' original.
    ''' </summary>
    Private Sub MoveKey(ByVal mainOldRegKey As RegistryKey, ByVal oldSubKey As String, ByVal mainNewRegKey As RegistryKey, ByVal newSubKey As String)
        Dim regKey As RegistryKey = mainOldRegKey.OpenSubKey(oldSubKey, True)
        ' The subkey count is read before copying because CopySubKey closes regKey. The count
        ' chooses between deleting the whole tree and deleting a single key.
        Dim count As Integer = regKey.SubKeyCount()
        'Create the new key
        Dim regDestKey As RegistryKey = mainNewRegKey.CreateSubKey(newSubKey)

        'Copy subkeys and values
        CopySubKey(regKey, regDestKey)
        'Check if the key has subkeys
        If count <> 0 Then
            'Yes, delete entire subtree
            'This should automatically remove all values in this key
            mainOldRegKey.DeleteSubKeyTree(oldSubKey)
        Else
            'No, just delete the key
            mainOldRegKey.DeleteSubKey(oldSubKey)
        End If
    End Sub
#End Region

#Region "CopySubKey"
    ''' <summary>
    ''' Recursively copies all values and then all subkeys, depth first, each value with its own
    ''' kind and unexpanded data, then closes both keys.
    ''' </summary>
    Private Sub CopySubKey(ByVal origKey As RegistryKey, ByVal destKey As RegistryKey)
        Dim values() As String = origKey.GetValueNames()
        Dim i As Integer

        For i = 0 To values.Length - 1
            ' Reading with DoNotExpandEnvironmentNames and writing with GetValueKind keeps
            ' expandable strings, such as paths using %SystemRoot%, unexpanded. It also keeps
            ' DWORD, binary and multi-string kinds unchanged.
            destKey.SetValue(values(i), origKey.GetValue(values(i), Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames), origKey.GetValueKind(values(i)))
            Application.DoEvents()
        Next

        Dim subKeys() As String = origKey.GetSubKeyNames()
        For i = 0 To subKeys.Length - 1
            ' Each child is opened writable and created under the destination before the recursive
            ' call, which then closes both child handles.
            CopySubKey(origKey.OpenSubKey(subKeys(i), True), destKey.CreateSubKey(subKeys(i)))
            Application.DoEvents()
        Next
        ' Both handles are closed here, so callers must not use origKey or destKey after the copy.
        origKey.Close()
        destKey.Close()
    End Sub
#End Region

#Region "renameValueName"
    ''' <summary>
    ''' Writes the old value's data under the new name, then deletes the old name. The kind is
    ''' inferred from the data's .NET type rather than copied, and an absent old name leaves an
    ''' empty string under the new name.
    ''' </summary>
    Private Sub renameValueName(ByVal MainKey As RegistryKey, ByVal key As String, ByVal oldValueName As String, ByVal newValueName As String)
        Dim RegKey As RegistryKey = MainKey.OpenSubKey(key, True)
        RegKey.SetValue(newValueName, RegKey.GetValue(oldValueName, ""))
        ' The False argument makes an absent old name no error. Because the new name is written
        ' first, the data exists under at least one name at every point.
        RegKey.DeleteValue(oldValueName, False)
    End Sub
#End Region

End Module
