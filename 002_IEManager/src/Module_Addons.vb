''' <summary>
''' Lists browser add-ons registered in the Windows registry (ActiveX controls, helper objects,
''' toolbars, bands, toolbar buttons, menu items and context-menu entries) into ListViews, and picks
''' the registry source from each ListView's Name. GetItems fills a list with rows whose columns
''' carry the ID, display name, state text, registry path, raw key name, file path and whether that
''' file exists. GetDetails and SetDisableOrEnable then read the selected row by column position, so
''' all three must agree on that layout. Disabling an entry writes a compatibility flag, prefixes a
''' key or value name with a dash, or moves a context-menu key to a separate per-user store, and the
''' row is then updated in place. GetItems shares module-level registry and row variables across its
''' cases, and the key-copy helpers close the keys they are given.
''' </summary>
Module Module_Addons

    Public blnCLSID As Boolean = False
    Public trueDel As Boolean
    Public textBoxName As TextBox
    Public strFile As String
    ''' <summary>
    ''' Shared by every case of GetItems and reassigned each time another registry key is opened, so
    ''' it holds no meaning between calls.
    ''' </summary>
    Dim objRK As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Row under construction in GetItems; a new ListViewItem is created for each added row, so
    ''' rows already added are not changed by later ones.
    ''' </summary>
    Dim objLVI As ListViewItem
    Dim EachSubKey As String
    Dim EachValueName As String

    ''' <summary>
    ''' Chooses the registry source by the ListView's Name and appends one row per matching entry,
    ''' and a Name matching no Case adds nothing. Existing rows are not cleared, so calling it twice
    ''' on the same list adds the entries again.
    ''' </summary>
    Public Sub GetItems(ByVal listViewName As ListView)
        ' Eight slots, of which 0 to 6 are filled. Outside livContextMenu the layout is the ID
        ' without any leading dash, display name, state text, parent registry path, raw subkey or
        ' value name, file path and file-exists text. The same array is refilled for each row.
        Dim arrStr(7) As String
        Dim RK As Microsoft.Win32.RegistryKey
        ' An exception outside the per-entry Try blocks ends the whole case here. One example is a
        ' missing top-level key, which leaves objRK as Nothing. For ActiveX, a missing
        ' Distribution Units key only gives no rows of its own.
        Try
            Select Case listViewName.Name
                Case "livActiveX"
                    objRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Code Store Database\Distribution Units")
                    For Each EachSubKey In If(objRK Is Nothing, New String() {}, objRK.GetSubKeyNames)
                        Try
                            ' Only names wrapped in braces become rows; any other subkey is passed
                            ' over without a row.
                            If EachSubKey.StartsWith("{") AndAlso EachSubKey.EndsWith("}") Then
                                arrStr(0) = EachSubKey
                                ' ActiveX state comes from the compatibility-flag property, not
                                ' from the key name. An entry reads as disabled only when its
                                ' ActiveX Compatibility key holds the value 1024.
                                If DisableActiveX(EachSubKey) Then
                                    arrStr(2) = "已禁用"
                                Else
                                    arrStr(2) = "已启用"
                                End If
                                arrStr(1) = GetClassName(arrStr(0))
                                arrStr(3) = "Software\Microsoft\Code Store Database\Distribution Units"
                                arrStr(4) = EachSubKey
                                arrStr(5) = GetFilePath(arrStr(0))
                                ' OrElse keeps an empty path away from File.Exists. Paths are
                                ' expanded first, so a path such as %SystemRoot%\System32\x.dll is
                                ' checked as C:\Windows\System32\x.dll where SystemRoot is
                                ' C:\Windows.
                                If arrStr(5) = "" OrElse Not System.IO.File.Exists(Environment.ExpandEnvironmentVariables(arrStr(5))) Then
                                    arrStr(6) = "否（建议删除）"
                                Else
                                    arrStr(6) = "是"
                                End If
                                objLVI = New ListViewItem(arrStr)
                                ' Icon 1 marks disabled and icon 0 enabled, the same indexes
                                ' SetDisableOrEnable assigns when it toggles a row.
                                If arrStr(2) = "已禁用" Then
                                    objLVI.ImageIndex = 1
                                Else
                                    objLVI.ImageIndex = 0
                                End If
                                If arrStr(6) = "否（建议删除）" Then
                                    objLVI.ForeColor = Color.Red
                                End If
                                listViewName.Items.Add(objLVI)
                                ' Pumps pending window messages so each row appears as it is added
                                ' and the form stays responsive during a long registry scan.
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Catch
                        End Try
                    Next
                    ' Second ActiveX source, the per-user Stats entries; no duplicate check is
                    ' made against the rows added above.
                    objRK = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Ext\Stats")
                    For Each EachSubKey In objRK.GetSubKeyNames
                        Try
                            If EachSubKey.StartsWith("{") AndAlso EachSubKey.EndsWith("}") Then
                                ' Each entry's flags sit in its iexplore subkey. When that subkey
                                ' is absent RK is Nothing, the next line throws, and the per-entry
                                ' Catch skips the entry.
                                RK = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Ext\Stats\" & EachSubKey & "\iexplore")
                                ' A missing Blocked value counts as 0, but so does a missing Type,
                                ' so only entries that record Type 1 and are not blocked are
                                ' listed.
                                If RK.GetValue("Blocked", 0) = 0 AndAlso RK.GetValue("Type", 0) = 1 Then
                                    arrStr(0) = EachSubKey
                                    If DisableActiveX(EachSubKey) Then
                                        arrStr(2) = "已禁用"
                                    Else
                                        arrStr(2) = "已启用"
                                    End If
                                    arrStr(1) = GetClassName(arrStr(0))
                                    arrStr(3) = "Software\Microsoft\Windows\CurrentVersion\Ext\Stats"
                                    arrStr(4) = EachSubKey
                                    arrStr(5) = GetFilePath(arrStr(0))
                                    If arrStr(5) = "" OrElse Not System.IO.File.Exists(Environment.ExpandEnvironmentVariables(arrStr(5))) Then
                                        arrStr(6) = "否（建议删除）"
                                    Else
                                        arrStr(6) = "是"
                                    End If
                                    objLVI = New ListViewItem(arrStr)
                                    If arrStr(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrStr(6) = "否（建议删除）" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                                RK.Close()
                            End If
                        Catch
                        End Try
                    Next
                Case "livBHOs"
                    objRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects")
                    For Each EachSubKey In objRK.GetSubKeyNames
                        Try
                            If EachSubKey.EndsWith("}") Then
                                ' A leading dash is the disabled marker that SetDisableOrEnable
                                ' writes by renaming. For "-{ABC}", column 0 gets "{ABC}" for
                                ' lookups, while column 4 keeps the raw "-{ABC}".
                                If EachSubKey.StartsWith("-{") Then
                                    arrStr(0) = EachSubKey.Remove(0, 1)
                                    arrStr(2) = "已禁用"
                                ElseIf EachSubKey.StartsWith("{") Then
                                    arrStr(0) = EachSubKey
                                    arrStr(2) = "已启用"
                                End If
                                ' Class name and DLL path are looked up under HKCR\CLSID with the
                                ' undashed ID, because disabling renames only the helper's own key
                                ' here.
                                arrStr(1) = GetClassName(arrStr(0))
                                arrStr(3) = "Software\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects"
                                arrStr(4) = EachSubKey
                                arrStr(5) = GetFilePath(arrStr(0))
                                If arrStr(5) = "" OrElse Not System.IO.File.Exists(Environment.ExpandEnvironmentVariables(arrStr(5))) Then
                                    arrStr(6) = "否（建议删除）"
                                Else
                                    arrStr(6) = "是"
                                End If
                                objLVI = New ListViewItem(arrStr)
                                If arrStr(2) = "已禁用" Then
                                    objLVI.ImageIndex = 1
                                Else
                                    objLVI.ImageIndex = 0
                                End If
                                If arrStr(6) = "否（建议删除）" Then
                                    objLVI.ForeColor = Color.Red
                                End If
                                listViewName.Items.Add(objLVI)
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Catch
                        End Try
                    Next
                Case "livToolbars"
                    objRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Internet Explorer\Toolbar")
                    ' Toolbars are value names of one key rather than subkeys, so disabling
                    ' renames a value and the display name is that value's data.
                    For Each EachValueName In objRK.GetValueNames()
                        Try
                            If EachValueName.EndsWith("}") Then
                                If EachValueName.StartsWith("-{") Then
                                    arrStr(0) = EachValueName.Remove(0, 1)
                                    arrStr(2) = "已禁用"
                                ElseIf EachValueName.StartsWith("{") Then
                                    arrStr(0) = EachValueName
                                    arrStr(2) = "已启用"
                                End If
                                arrStr(1) = CType(objRK.GetValue(EachValueName, ""), String)
                                arrStr(3) = "Software\Microsoft\Internet Explorer\Toolbar"
                                arrStr(4) = EachValueName
                                arrStr(5) = GetFilePath(arrStr(0))
                                If arrStr(5) = "" OrElse Not System.IO.File.Exists(Environment.ExpandEnvironmentVariables(arrStr(5))) Then
                                    arrStr(6) = "否（建议删除）"
                                Else
                                    arrStr(6) = "是"
                                End If
                                objLVI = New ListViewItem(arrStr)
                                If arrStr(2) = "已禁用" Then
                                    objLVI.ImageIndex = 1
                                Else
                                    objLVI.ImageIndex = 0
                                End If
                                If arrStr(6) = "否（建议删除）" Then
                                    objLVI.ForeColor = Color.Red
                                End If
                                listViewName.Items.Add(objLVI)
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Catch
                        End Try
                    Next
                Case "livBands"
                    For Each EachSubKey In Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID").GetSubKeyNames
                        ' Eight fixed IDs are never listed, and names must end with a brace.
                        ' Because And does not short-circuit, every comparison runs for every
                        ' CLSID name.
                        If Not EachSubKey = "{30D02401-6A81-11d0-8274-00C04FD5AE38}" And Not EachSubKey = "{32683183-48a0-441b-a342-7c2a440a9478}" And Not EachSubKey = "{C4EE31F3-4768-11D2-BE5C-00A0C9A83DA1}" And Not EachSubKey = "{EFA24E61-B078-11d0-89E4-00C04FC9E26E}" And Not EachSubKey = "{EFA24E62-B078-11d0-89E4-00C04FC9E26E}" And Not EachSubKey = "{EFA24E64-B078-11d0-89E4-00C04FC9E26E}" And Not EachSubKey = "{4D5C8C25-D075-11d0-B416-00C04FB90376}" And Not EachSubKey = "{BDEADE7F-C265-11D0-BCED-00A0C90AB50F}" AndAlso EachSubKey.EndsWith("}") Then
                            Try
                                ' A class counts as a band when it implements either of two
                                ' component categories; the second category key is tried only when
                                ' the first is missing.
                                objRK = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\" & EachSubKey & "\Implemented Categories\" & "{00021493-0000-0000-C000-000000000046}")
                                If objRK Is Nothing Then objRK = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\" & EachSubKey & "\Implemented Categories\" & "{00021494-0000-0000-C000-000000000046}")
                                If Not objRK Is Nothing Then
                                    ' Disabling a band renames the class's own CLSID key, so a
                                    ' disabled band shows up as a "-{...}" subkey of CLSID.
                                    If EachSubKey.StartsWith("-{") Then
                                        arrStr(0) = EachSubKey.Remove(0, 1)
                                        arrStr(2) = "已禁用"
                                    ElseIf EachSubKey.StartsWith("{") Then
                                        arrStr(0) = EachSubKey
                                        arrStr(2) = "已启用"
                                    End If
                                    ' The display name is the default value of the opened category
                                    ' key, not of the CLSID key.
                                    arrStr(1) = CType(objRK.GetValue(""), String)
                                    arrStr(3) = "CLSID"
                                    arrStr(4) = EachSubKey
                                    ' The raw name, dash included, is used for the path lookup,
                                    ' because for a disabled band the dashed key is the one that
                                    ' still holds InprocServer32.
                                    arrStr(5) = GetFilePath(EachSubKey)
                                    If arrStr(5) = "" OrElse Not System.IO.File.Exists(Environment.ExpandEnvironmentVariables(arrStr(5))) Then
                                        arrStr(6) = "否（建议删除）"
                                    Else
                                        arrStr(6) = "是"
                                    End If
                                    objLVI = New ListViewItem(arrStr)
                                    If arrStr(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrStr(6) = "否（建议删除）" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                Case "livButtons"
                    objRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Extensions")
                    For Each EachSubKey In objRK.GetSubKeyNames
                        Try
                            Dim CLSID As String
                            ' objRK now points at the entry's own key. The outer For Each is
                            ' unaffected, because it walks the name array fetched before the loop
                            ' began.
                            objRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Extensions\" & EachSubKey)
                            If EachSubKey.EndsWith("}") Then
                                If EachSubKey.StartsWith("-{") Then
                                    arrStr(0) = EachSubKey.Remove(0, 1)
                                    arrStr(2) = "已禁用"
                                ElseIf EachSubKey.StartsWith("{") Then
                                    arrStr(0) = EachSubKey
                                    arrStr(2) = "已启用"
                                End If
                                arrStr(1) = CType(objRK.GetValue("ButtonText"), String)
                                ' Entries without ButtonText are skipped. The same Extensions key
                                ' therefore feeds this list and livMenus, and an entry with both
                                ' texts appears in both lists.
                                If Not arrStr(1) = "" Then
                                    arrStr(3) = "SOFTWARE\Microsoft\Internet Explorer\Extensions"
                                    arrStr(4) = EachSubKey
                                    CLSID = CType(objRK.GetValue("CLSID", ""), String)
                                    arrStr(5) = ""
                                    ' With no CLSID value the row is flagged and column 5 stays
                                    ' empty.
                                    If CLSID = "" Then
                                        arrStr(6) = "否（建议删除）"
                                    Else
                                        ' Two specific handler CLSIDs decide where the file path
                                        ' comes from. The first reads Exec and, if that is empty,
                                        ' the InprocServer32 of ClsidExtension; the second reads
                                        ' the InprocServer32 of BandCLSID. Any other CLSID leaves
                                        ' the path empty.
                                        If CLSID.ToLower = "{1fba04ee-3024-11d2-8f1f-0000f87abd16}" Then
                                            arrStr(5) = CType(objRK.GetValue("Exec", ""), String)
                                            If arrStr(5) = "" Then
                                                arrStr(5) = GetFilePath(CType(objRK.GetValue("ClsidExtension", ""), String))
                                            End If
                                        ElseIf CLSID.ToLower = "{e0dd6cab-2d10-11d2-8f1a-0000f87abd16}" Then
                                            arrStr(5) = GetFilePath(CType(objRK.GetValue("BandCLSID", ""), String))
                                        End If
                                        ' A path containing http anywhere counts as present
                                        ' without a file check. An empty path fails File.Exists,
                                        ' so an unrecognised CLSID gives path "" and a flagged
                                        ' row.
                                        If InStr(arrStr(5).ToLower, "http") = 0 AndAlso Not (System.IO.File.Exists(Environment.ExpandEnvironmentVariables(arrStr(5)))) Then
                                            arrStr(6) = "否（建议删除）"
                                        Else
                                            arrStr(6) = "是"
                                        End If
                                    End If
                                    objLVI = New ListViewItem(arrStr)
                                    If arrStr(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrStr(6) = "否（建议删除）" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                            End If
                        Catch
                        End Try
                    Next
                Case "livMenus"
                    objRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Extensions")
                    For Each EachSubKey In objRK.GetSubKeyNames
                        Try
                            Dim CLSID As String
                            objRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Extensions\" & EachSubKey)
                            If EachSubKey.EndsWith("}") Then
                                If EachSubKey.StartsWith("-{") Then
                                    arrStr(0) = EachSubKey.Remove(0, 1)
                                    arrStr(2) = "已禁用"
                                ElseIf EachSubKey.StartsWith("{") Then
                                    arrStr(0) = EachSubKey
                                    arrStr(2) = "已启用"
                                End If
                                ' The logic is the same as the Buttons case, but rows are kept
                                ' only when MenuText is non-empty.
                                arrStr(1) = CType(objRK.GetValue("MenuText"), String)
                                If Not arrStr(1) = "" Then
                                    arrStr(3) = "SOFTWARE\Microsoft\Internet Explorer\Extensions"
                                    arrStr(4) = EachSubKey
                                    CLSID = CType(objRK.GetValue("CLSID", ""), String)
                                    arrStr(5) = ""
                                    If CLSID = "" Then
                                        arrStr(6) = "否（建议删除）"
                                    Else
                                        If CLSID.ToLower = "{1fba04ee-3024-11d2-8f1f-0000f87abd16}" Then
                                            arrStr(5) = CType(objRK.GetValue("Exec", ""), String)
                                            If arrStr(5) = "" Then
                                                arrStr(5) = GetFilePath(CType(objRK.GetValue("ClsidExtension", ""), String))
                                            End If
                                        ElseIf CLSID.ToLower = "{e0dd6cab-2d10-11d2-8f1a-0000f87abd16}" Then
                                            arrStr(5) = GetFilePath(CType(objRK.GetValue("BandCLSID", ""), String))
                                        End If
                                        If InStr(arrStr(5).ToLower, "http") = 0 AndAlso Not (System.IO.File.Exists(Environment.ExpandEnvironmentVariables(arrStr(5)))) Then
                                            arrStr(6) = "否（建议删除）"
                                        Else
                                            arrStr(6) = "是"
                                        End If
                                    End If
                                    objLVI = New ListViewItem(arrStr)
                                    If arrStr(2) = "已禁用" Then
                                        objLVI.ImageIndex = 1
                                    Else
                                        objLVI.ImageIndex = 0
                                    End If
                                    If arrStr(6) = "否（建议删除）" Then
                                        objLVI.ForeColor = Color.Red
                                    End If
                                    listViewName.Items.Add(objLVI)
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                            End If
                        Catch
                        End Try
                    Next
                ' Context-menu rows use a different column layout from the other lists. Column 0
                ' is the entry name, 1 the state, 2 the parent registry path and 3 the default
                ' value of the entry's key. SetDisableOrEnable and GetDetails both read these
                ' shifted columns.
                Case "livContextMenu"
                    ' Every entry under MenuExt is shown as enabled with icon 0.
                    objRK = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\MenuExt")
                    If Not objRK Is Nothing Then
                        For Each EachSubKey In objRK.GetSubKeyNames()
                            Try
                                arrStr(0) = EachSubKey
                                arrStr(1) = "已启用"
                                arrStr(2) = "Software\Microsoft\Internet Explorer\MenuExt"
                                ' A subkey that cannot be opened makes this line throw, and the
                                ' entry is skipped.
                                arrStr(3) = CType(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\MenuExt\" & EachSubKey).GetValue("", ""), String)
                                objLVI = New ListViewItem(arrStr)
                                objLVI.ImageIndex = 0
                                listViewName.Items.Add(objLVI)
                                System.Windows.Forms.Application.DoEvents()
                            Catch
                            End Try
                        Next
                    End If
                    ' Disabled context-menu entries live under this separate per-user key, where
                    ' SetDisableOrEnable moves them. Every entry found here is shown as disabled.
                    objRK = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Quanoren\IEPlugin\ContextMenu")
                    If Not objRK Is Nothing Then
                        For Each EachSubKey In objRK.GetSubKeyNames()
                            Try
                                arrStr(0) = EachSubKey
                                arrStr(1) = "已禁用"
                                arrStr(2) = "Software\Quanoren\IEPlugin\ContextMenu"
                                arrStr(3) = CType(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Quanoren\IEPlugin\ContextMenu\" & EachSubKey).GetValue("", ""), String)
                                objLVI = New ListViewItem(arrStr)
                                objLVI.ImageIndex = 1
                                listViewName.Items.Add(objLVI)
                                System.Windows.Forms.Application.DoEvents()
                            Catch
                            End Try
                        Next
                    End If
            End Select
        Catch
        End Try
        ' Selecting the first row gives GetDetails and SetDisableOrEnable a SelectedItems(0) to
        ' read. This runs even after a swallowed exception, on whatever rows were added.
        If listViewName.Items.Count <> 0 Then
            listViewName.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Parameterized property keyed by CLSID. Reading reports whether HKLM ActiveX
    ''' Compatibility\{id} holds Compatibility Flags equal to 1024. Writing True stores 1024, and
    ''' writing False removes the value.
    ''' </summary>
    Public Property DisableActiveX(ByVal CLSID As String) As Boolean
        Get
            Dim RK As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\ActiveX Compatibility\" & CLSID)
            If RK IsNot Nothing Then
                ' A missing value defaults to 0, so a key without the flag reads as not disabled.
                If RK.GetValue("Compatibility Flags", 0) = 1024 Then
                    Return True
                Else
                    Return False
                End If
            Else
                ' Nothing converts to False for a Boolean, so a missing key reads the same as an
                ' enabled entry.
                Return Nothing
            End If
        End Get
        Set(ByVal Value As Boolean)
            ' CreateSubKey opens the key for writing and creates it when absent, so this needs
            ' write access to HKLM.
            Dim RK As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Internet Explorer\ActiveX Compatibility\" & CLSID)
            If Value Then
                ' An Integer is stored as a DWORD, which the getter reads back and compares with
                ' 1024.
                RK.SetValue("Compatibility Flags", 1024)
            Else
                ' The False argument means no error when the value is already absent. The key
                ' itself is left in place, and without the value the getter returns False.
                RK.DeleteValue("Compatibility Flags", False)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the two-column details list for the first selected row of listViewName, and leaves
    ''' it empty when nothing is selected. Add-on lists get up to eight label/value rows and
    ''' context-menu lists two.
    ''' </summary>
    Public Sub GetDetails(ByVal listViewName As ListView, ByVal DetailsListViewName As ListView)
        DetailsListViewName.Items.Clear()
        If listViewName.SelectedItems.Count <> 0 Then
            Dim SelectedCLSID As String = listViewName.SelectedItems(0).Text
            Dim SelectedClassName As String = listViewName.SelectedItems(0).SubItems(1).Text
            ' For context-menu rows, column 3 is the entry key's default value, shown below under
            ' its own label.
            Dim SelectedRegPath As String = listViewName.SelectedItems(0).SubItems(3).Text
            Dim SelectedFilePath As String = listViewName.SelectedItems(0).SubItems(5).Text
            ' Reused for each details row: slot 0 is the label and slot 1 the value.
            Dim arrStr(1) As String
            If listViewName.Name <> "livContextMenu" Then
                Dim ObjFile As System.Diagnostics.FileVersionInfo = Nothing
                ' Version info is read only for a non-empty path that does not start with http.
                ' The path is used as stored, so one holding environment variables fails here and
                ' ObjFile stays Nothing.
                If Not SelectedFilePath = "" AndAlso Not SelectedFilePath.ToLower.StartsWith("http") Then
                    Try
                        ObjFile = System.Diagnostics.FileVersionInfo.GetVersionInfo(SelectedFilePath)
                    Catch ex As Exception

                    End Try
                End If
                ' Each row has its own Try, so a failure drops only that row. With ObjFile
                ' Nothing, the publisher, version and language rows throw and are left out, while
                ' the others still appear.
                Try
                    arrStr(1) = SelectedCLSID
                    arrStr(0) = "类ID号"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    arrStr(1) = SelectedClassName
                    arrStr(0) = "插件名称"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    arrStr(1) = ObjFile.CompanyName
                    arrStr(0) = "发行商"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    arrStr(1) = SelectedFilePath
                    arrStr(0) = "文件"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    arrStr(1) = ObjFile.FileVersion
                    arrStr(0) = "版本"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    Dim fileinfo As New System.IO.FileInfo(SelectedFilePath)
                    ' Groups thousands, so a length of 1234567 shows as 1,234,567. A file that
                    ' cannot be found throws, and the row is omitted.
                    arrStr(1) = Format(fileinfo.Length, "###,###,##0")
                    arrStr(0) = "大小（字节）"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    Dim fileinfo As New System.IO.FileInfo(SelectedFilePath)
                    ' The UTC creation time is turned into text using the current culture when it
                    ' is assigned to the String slot.
                    arrStr(1) = fileinfo.CreationTimeUtc
                    arrStr(0) = "创建日期"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    arrStr(1) = ObjFile.Language
                    arrStr(0) = "语言"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
            Else
                Try
                    arrStr(1) = SelectedCLSID
                    arrStr(0) = "右键名称"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
                Try
                    arrStr(1) = SelectedRegPath
                    arrStr(0) = "脚本"
                    AddLivItem(arrStr, DetailsListViewName)
                Catch
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first element becomes the item text and the remaining elements become subitems, in
    ''' order.
    ''' </summary>
    Private Sub AddLivItem(ByVal arrStr() As String, ByVal listViewName As ListView)
        Dim objLVI As New ListViewItem(arrStr)
        listViewName.Items.Add(objLVI)
    End Sub

    ''' <summary>
    ''' Toggles the first selected row between enabled and disabled in the registry, then updates
    ''' that row's state column and icon so the list matches without a rescan. SelectedItems(0) is
    ''' read without a check, so a row must be selected. A Name matching no Case changes nothing.
    ''' </summary>
    Public Sub SetDisableOrEnable(ByVal listViewName As ListView)
        Dim SelectedCLSID As String = listViewName.SelectedItems(0).Text
        Dim SelectedClassName As String = listViewName.SelectedItems(0).SubItems(1).Text
        ' Any state text other than 已启用 takes the enable branch.
        Dim SelectedState As String = listViewName.SelectedItems(0).SubItems(2).Text
        Dim SelectedRegPath As String = listViewName.SelectedItems(0).SubItems(3).Text
        Select Case listViewName.Name
            Case "livActiveX"
                If SelectedState = "已启用" Then
                    ' The property setter writes or removes the compatibility flag; nothing is
                    ' renamed for ActiveX.
                    DisableActiveX(SelectedCLSID) = True
                    listViewName.SelectedItems(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems(0).ImageIndex = 1
                Else
                    DisableActiveX(SelectedCLSID) = False
                    listViewName.SelectedItems(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems(0).ImageIndex = 0
                End If
            Case "livBHOs"
                If SelectedState = "已启用" Then
                    ' Disabling renames {id} to -{id} under the parent path from column 3, and
                    ' enabling renames it back. Column 0 holds the undashed ID for both
                    ' directions.
                    RenameKey(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, SelectedCLSID, "-" & SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems(0).ImageIndex = 1
                Else
                    RenameKey(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, "-" & SelectedCLSID, SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems(0).ImageIndex = 0
                End If
            Case "livToolbars"
                If SelectedState = "已启用" Then
                    ' Toolbar entries are value names, so a value is renamed instead of a key.
                    renameValueName(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, SelectedCLSID, "-" & SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems(0).ImageIndex = 1
                Else
                    renameValueName(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, "-" & SelectedCLSID, SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems(0).ImageIndex = 0
                End If
            Case "livBands"
                If SelectedState = "已启用" Then
                    ' For bands the parent path is CLSID under HKCR, so the class's whole
                    ' registration key is renamed.
                    RenameKey(Microsoft.Win32.Registry.ClassesRoot, SelectedRegPath, SelectedCLSID, "-" & SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems(0).ImageIndex = 1
                Else
                    RenameKey(Microsoft.Win32.Registry.ClassesRoot, SelectedRegPath, "-" & SelectedCLSID, SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems(0).ImageIndex = 0
                End If
            Case "livButtons"
                If SelectedState = "已启用" Then
                    RenameKey(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, SelectedCLSID, "-" & SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems(0).ImageIndex = 1
                Else
                    RenameKey(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, "-" & SelectedCLSID, SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems(0).ImageIndex = 0
                End If
            Case "livMenus"
                If SelectedState = "已启用" Then
                    RenameKey(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, SelectedCLSID, "-" & SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已禁用"
                    listViewName.SelectedItems(0).ImageIndex = 1
                Else
                    RenameKey(Microsoft.Win32.Registry.LocalMachine, SelectedRegPath, "-" & SelectedCLSID, SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "已启用"
                    listViewName.SelectedItems(0).ImageIndex = 0
                End If
            Case "livContextMenu"
                ' In context-menu rows, SelectedClassName holds the state text and SelectedState
                ' the parent path. The old key is therefore the parent path plus the entry name.
                If SelectedClassName = "已启用" Then
                    ' Moves the entry key to the per-user disabled store and rewrites column 2, so
                    ' the next toggle finds the key at its new location.
                    MoveKey(Microsoft.Win32.Registry.CurrentUser, SelectedState & "\" & SelectedCLSID, Microsoft.Win32.Registry.CurrentUser, "Software\Quanoren\IEPlugin\ContextMenu\" & SelectedCLSID)
                    listViewName.SelectedItems(0).SubItems(2).Text = "Software\Quanoren\IEPlugin\ContextMenu"
                    listViewName.SelectedItems(0).SubItems(1).Text = "已禁用"
                    listViewName.SelectedItems(0).ImageIndex = 1
                Else
                    ' Moves the key back under MenuExt, where GetItems lists it as enabled.
                    MoveKey(Microsoft.Win32.Registry.CurrentUser, SelectedState & "\" & SelectedCLSID, Microsoft.Win32.Registry.CurrentUser, "Software\Microsoft\Internet Explorer\MenuExt\" & SelectedCLSID)
                    listViewName.SelectedItems(0).ImageIndex = 0
                    listViewName.SelectedItems(0).SubItems(2).Text = "Software\Microsoft\Internet Explorer\MenuExt"
                    listViewName.SelectedItems(0).SubItems(1).Text = "已启用"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' With no value name, deletes subKey and everything below it; otherwise deletes one value from
    ''' subKey opened for writing. All errors are swallowed, so callers get no signal of failure.
    ''' </summary>
    Public Sub DelRegEntry(ByVal MainKey As Microsoft.Win32.RegistryKey, ByVal subKey As String, Optional ByVal valueName As String = "")
        If valueName = "" Then
            Try
                MainKey.DeleteSubKeyTree(subKey)
            Catch ex As Exception

            End Try
        Else
            Try
                ' OpenSubKey returns Nothing for a missing key, and the resulting exception is
                ' caught with the rest.
                MainKey.OpenSubKey(subKey, True).DeleteValue(valueName)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Errors are ignored; File.Delete does not throw for a file that is already absent.
    ''' </summary>
    Public Sub delFile(ByVal fileName As String)
        Try
            System.IO.File.Delete(fileName)
        Catch
        End Try
    End Sub

    Public Sub unRegisterDll(ByVal dllFile As String)
        Try
            ' The path is quoted so a path with spaces stays one argument. Process.Start does not
            ' wait for regsvr32 to finish, and a launch failure is ignored.
            Process.Start("regsvr32.exe", "/u """ & dllFile & """")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the default value of HKCR\CLSID\{id}, or "" when the key or value is missing,
    ''' because either case makes the call chain throw.
    ''' </summary>
    Public Function GetClassName(ByVal classID As String) As String
        Try
            Return Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\" & classID).GetValue("").ToString()
        Catch
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Returns the default value of the class's ProgID subkey, or "" when that subkey is missing.
    ''' </summary>
    Public Function GetProgID(ByVal classID As String) As String
        Try
            Return CType(Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\" & classID & "\ProgID").GetValue("", ""), String)
        Catch
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Returns the default value of the InprocServer32 subkey, or "" when it is missing. Callers
    ''' expand environment variables before checking the file, which covers paths kept with
    ''' %variables% in a plain string value.
    ''' </summary>
    Public Function GetFilePath(ByVal classID As String) As String
        Try
            Return CType(Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\" & classID & "\InprocServer32").GetValue("", ""), String)
        Catch
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Renames by copying: creates newName under path, copies the old key's values and subkeys into
    ''' it, then deletes the old key. The copy must finish before the delete so nothing is lost.
    ''' </summary>
    Private Sub RenameKey(ByVal stratRegKey As Microsoft.Win32.RegistryKey, ByVal path As String, ByVal name As String, ByVal newName As String)
        Dim OldSubKey As Microsoft.Win32.RegistryKey
        Dim NewSubKey As Microsoft.Win32.RegistryKey
        OldSubKey = stratRegKey.OpenSubKey(path & "\\" & name, True)
        NewSubKey = stratRegKey.OpenSubKey(path, True).CreateSubKey(newName)
        ' CopySubKey closes both keys, so neither handle is used after this call.
        CopySubKey(OldSubKey, NewSubKey)
        Try
            ' DeleteSubKeyTree removes the old key with its subkeys. If that throws, DeleteSubKey
            ' is tried, which succeeds only for a key without subkeys.
            stratRegKey.OpenSubKey(path, True).DeleteSubKeyTree(name)
        Catch
            stratRegKey.OpenSubKey(path, True).DeleteSubKey(name)
        End Try
    End Sub

    ''' <summary>
    ''' Moves a key, possibly between hives, by copying it to newSubKey and then deleting the
    ''' original.
    ''' </summary>
    Private Sub MoveKey(ByVal mainOldRegKey As Microsoft.Win32.RegistryKey, ByVal oldSubKey As String, ByVal mainNewRegKey As Microsoft.Win32.RegistryKey, ByVal newSubKey As String)
        Dim numKey As Integer
        Dim oldKey As Microsoft.Win32.RegistryKey
        Dim newKey As Microsoft.Win32.RegistryKey
        oldKey = mainOldRegKey.OpenSubKey(oldSubKey, True)
        ' Read before copying, because CopySubKey closes oldKey.
        numKey = oldKey.SubKeyCount
        newKey = mainNewRegKey.CreateSubKey(newSubKey)
        CopySubKey(oldKey, newKey)
        ' DeleteSubKey throws when subkeys exist, so a key with children needs DeleteSubKeyTree.
        If numKey <> 0 Then
            mainOldRegKey.DeleteSubKeyTree(oldSubKey)
        Else
            mainOldRegKey.DeleteSubKey(oldSubKey)
        End If
    End Sub

    ''' <summary>
    ''' Recursively copies all values and subkeys, each value with its own kind and unexpanded
    ''' data, then closes both keys.
    ''' </summary>
    Private Sub CopySubKey(ByVal origKey As Microsoft.Win32.RegistryKey, ByVal destKey As Microsoft.Win32.RegistryKey)
        Dim intCounter As Integer
        Dim aryValueNames() As String = origKey.GetValueNames()
        For intCounter = 0 To aryValueNames.Length - 1
            destKey.SetValue(aryValueNames(intCounter), origKey.GetValue(aryValueNames(intCounter), Nothing, Microsoft.Win32.RegistryValueOptions.DoNotExpandEnvironmentNames), origKey.GetValueKind(aryValueNames(intCounter)))
            System.Windows.Forms.Application.DoEvents()
        Next

        Dim arySubKeyNames() As String = origKey.GetSubKeyNames
        For intCounter = 0 To arySubKeyNames.Length - 1
            ' Each child is opened writable and copied recursively, and each recursive call closes
            ' its own pair of child keys.
            CopySubKey(origKey.OpenSubKey(arySubKeyNames(intCounter), True), destKey.CreateSubKey(arySubKeyNames(intCounter)))
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Closing here means callers must not use either key after the call.
        origKey.Close()
        destKey.Close()
    End Sub

    ''' <summary>
    ''' Stores the old value's data under the new name, then removes the old name. If the old value
    ''' is absent, the new name gets "" and the delete does nothing because of the False argument.
    ''' </summary>
    Private Sub renameValueName(ByVal MainKey As Microsoft.Win32.RegistryKey, ByVal key As String, ByVal oldValueName As String, ByVal newValueName As String)
        Dim RK As Microsoft.Win32.RegistryKey = MainKey.OpenSubKey(key, True)
        ' No value kind is passed, so SetValue picks the kind from the type of the returned
        ' object, unlike CopySubKey.
        RK.SetValue(newValueName, RK.GetValue(oldValueName, ""))
        RK.DeleteValue(oldValueName, False)
    End Sub

End Module
