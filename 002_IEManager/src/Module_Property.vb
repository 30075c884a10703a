' Exposes Internet Explorer settings and related Windows policy values in the registry as
' properties of MyClsIE. Most properties are a get/set pair over OperateRegistry helpers from
' W10MPCL, each touching one value in HKEY_CURRENT_USER or HKEY_LOCAL_MACHINE, so the registry
' holds all the settings and the class stores only two localized strings. A few properties use
' their own encodings: string markers compared with "_IEManager", an OwnerFlags DWORD where 0
' means True, and a pair of push-notification values that must both match. Three history setters
' call FixNotSaveFormPassword after writing their flag.
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports W10MPCL

''' <summary>
''' The module holds only the nested MyClsIE class, and types nested in a VB module can be used
''' without qualifying them by the module name.
''' </summary>
Module Module_Property

#Region "Public Class MyClsIE"
    ''' <summary>
    ''' Keeps no cached copies of settings: every getter goes back to the registry, so a value
    ''' changed elsewhere shows on the next read, and every setter writes at once with no separate
    ''' save step.
    ''' </summary>
    Public Class MyClsIE
        ''' <summary>
        ''' English defaults for the two strings; the constructor may overwrite both through
        ''' MultiLanguage, so read them only on a constructed instance.
        ''' </summary>
        Private strStopClearingPassword As String = "Stop clearing saved form Password"
        Private strStopClearingHistory As String = "Stop clearing history"

        ' If active IE window save passwords , it will save form passward in registry again
        Sub New()
            ' Localizes the strings at construction, so each new instance picks up whatever
            ' language is current at that moment, not the language at a later call.
            MultiLanguage()
        End Sub

        Private Sub MultiLanguage()
            ' Under Traditional Chinese the lookup is skipped and strStopClearingPassword and
            ' strStopClearingHistory keep their initial values. Every other language takes texts
            ' 2600 and 2601.
            If W10MPCL.MultiLanguage.CurrentLanguage <> W10MPCL.MultiLanguage.LanguageType.Traditional_Chinese.ToString Then
                W10MPCL.MultiLanguage.StringUpdateLangText(strStopClearingPassword, 2600)
                W10MPCL.MultiLanguage.StringUpdateLangText(strStopClearingHistory, 2601)
            End If
        End Sub


        ''' <summary>
        ''' Opens Internet Explorer\Main under HKEY_CURRENT_USER for writing and removes three
        ''' FormSuggest password values. The False passed to DeleteValue makes an absent value a
        ''' no-op instead of an exception, so calling this again or on a fresh profile does nothing
        ''' harmful. If the key itself is missing, OpenSubKey returns Nothing and the method returns
        ''' without change. Only the browsing-history, forms and passwords setters call it, always
        ''' after writing their own flag.
        ''' </summary>
        Public Sub FixNotSaveFormPassword()
            Dim keyPath As String = "Software\Microsoft\Internet Explorer\Main"
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(keyPath, True)
            If key IsNot Nothing Then
                key.DeleteValue("FormSuggest Passwords", False)
                key.DeleteValue("FormSuggest PW Ask", False)
                key.DeleteValue("FormSuggest Passwords1", False)
                ' Closed inside the If because a Nothing key has nothing to release.
                key.Close()
            End If
        End Sub

#Region "Repair"
        ''' <summary>
        ''' The Version value under HKLM\SOFTWARE\Microsoft\Internet Explorer.
        ''' </summary>
        Public Property IEVersion() As String
            Get
                ' Reads and writes under HKEY_LOCAL_MACHINE, so the setter normally needs an
                ' elevated process and the change applies to every user on the machine.
                Return OperateRegistry.REG_SZ_GetValue(LocalMachine, "SOFTWARE\Microsoft\Internet Explorer", "Version", "")
            End Get
            Set(ByVal value As String)
                OperateRegistry.REG_SZ_SetValue(LocalMachine, "SOFTWARE\Microsoft\Internet Explorer", "Version", value, False)
            End Set
        End Property

        ''' <summary>
        ''' True when the browser's Active Setup component has IsInstalled 0; setting it writes 0 or 1.
        ''' </summary>
        Public Property IENotIsInstalled() As Boolean
            Get
                ' Get and set both pass True as the last argument where BlockXBM passes False;
                ' keep the two calls matched, or a value written here will not read back as the
                ' same Boolean.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(LocalMachine, "SOFTWARE\Microsoft\Active Setup\Installed Components\{89820200-ECBD-11cf-8B85-00AA005B4383}", "IsInstalled", False, True)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(LocalMachine, "SOFTWARE\Microsoft\Active Setup\Installed Components\{89820200-ECBD-11cf-8B85-00AA005B4383}", "IsInstalled", value, False, True)
            End Set
        End Property

        ''' <summary>
        ''' Machine-wide like the other Repair members: one write affects all users, unlike the
        ''' CurrentUser properties that follow.
        ''' </summary>
        Public Property BlockXBM() As Boolean
            Get
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(LocalMachine, "SOFTWARE\Microsoft\Internet Explorer\Security", "BlockXBM", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(LocalMachine, "SOFTWARE\Microsoft\Internet Explorer\Security", "BlockXBM", value, False, False)
            End Set
        End Property
#End Region

#Region "IE11 Options"
        ''' <summary>
        ''' Uses the separate value name Start Page_IEManager, so toggling this flag reads and
        ''' writes that name only and never touches a Start Page value in the same key.
        ''' </summary>
        Public Property IE11DisableChangeHomePage() As Boolean
            Get
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "Start Page_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "Start Page_IEManager", value, True, False)
            End Set
        End Property

        Public Property IE11NumRows() As Integer
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\AutoComplete
                ' A missing NumRows reads as 2.
                Return OperateRegistry.REG_DWORD_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\AutoComplete", "NumRows", 2)
            End Get
            Set(ByVal value As Integer)
                ' No range check here; whatever Integer the caller passes goes straight to the
                ' helper, so limiting NumRows is up to the caller.
                OperateRegistry.REG_DWORD_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\AutoComplete", "NumRows", value, -2)
            End Set
        End Property

        Public Property IE11EnableOnStartup() As Boolean
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\BrowserEmulation
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\BrowserEmulation", "EnableOnStartup_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\BrowserEmulation", "EnableOnStartup_IEManager", value, True, False)
            End Set
        End Property

        Public Property IE11DisableAutoSuggest() As Boolean 'Not Allow sites to perform Internet search queries when typing in the Address bar
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\SearchScopes\{1DD21CC5-8D5A-40dc-B73E-418A6459C0F6}
                Dim marker As String = OperateRegistry.REG_SZ_GetValue(CurrentUser,
                                                                  "Software\Microsoft\Internet Explorer\SearchScopes\{1DD21CC5-8D5A-40dc-B73E-418A6459C0F6}",
                                                                  "", "")
                ' True only when the value named "" under this search scope holds exactly
                ' "_IEManager"; any other text reads as False, including the GUID string the
                ' setter writes for False. Example: after setting False the value is the GUID
                ' text, which is not "_IEManager", so the next get returns False.
                If marker = "_IEManager" Then
                    Return True
                Else
                    Return False
                End If
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    OperateRegistry.REG_SZ_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\SearchScopes\{1DD21CC5-8D5A-40dc-B73E-418A6459C0F6}",
                                                    "", "_IEManager", False)
                Else
                    ' False writes the scope's GUID text back rather than deleting the value, so
                    ' the key always keeps some string after a set.
                    OperateRegistry.REG_SZ_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\SearchScopes\{1DD21CC5-8D5A-40dc-B73E-418A6459C0F6}",
                                                    "", "{1DD21CC5-8D5A-40dc-B73E-418A6459C0F6}", False)
                End If
            End Set
        End Property

        Public Property IE11AutoCompleteGroups() As Boolean
            Get
                'At Windows 8.1 Change DWORD value Name "OwnerFlags" to Hexadecimal base="-1" will cause Error.
                Dim ownerFlags As Int32 = OperateRegistry.REG_DWORD_GetValue(CurrentUser,
                                                                  "Software\Microsoft\Internet Explorer\BaggageSearchScope",
                                                                  "OwnerFlags", -2)
                ' Only OwnerFlags = 0 counts as True. By the default pattern the NumRows getter
                ' documents, a missing value reads as -2. Examples: missing gives -2 and False; 5
                ' gives False; 0 gives True.
                If ownerFlags = 0 Then
                    Return True
                Else
                    Return False
                End If
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    OperateRegistry.REG_DWORD_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\BaggageSearchScope", "OwnerFlags", 0, -2)
                Else
                    ' 5 is the only non-zero value written here, but the getter tests only for 0,
                    ' so any non-zero value set elsewhere also reads back as False.
                    OperateRegistry.REG_DWORD_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\BaggageSearchScope", "OwnerFlags", 5, -2)
                End If
            End Set
        End Property

        Public Property IE11LinksBandEnabled() As Boolean
            Get
                ' Stored under the separate name LinksBandEnabled_IEManager in the Toolbar key, so
                ' it toggles independently of any other Toolbar value.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Toolbar", "LinksBandEnabled_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Toolbar", "LinksBandEnabled_IEManager", value, True, False)
            End Set
        End Property

        Public Property IE11FavoritesBarDefaultItemWidth() As Integer
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Toolbar
                Return OperateRegistry.REG_DWORD_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Toolbar", "FavoritesBarDefaultItemWidth", -2)
            End Get
            Set(ByVal value As Integer)
                OperateRegistry.REG_DWORD_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Toolbar", "FavoritesBarDefaultItemWidth", value, -2)
            End Set
        End Property

        Public Property IE11DownLoadPath() As String
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Download
                Return OperateRegistry.REG_SZ_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "DownLoadPath_IEManager", "")
            End Get
            Set(ByVal value As String)
                ' The path string is written as given, with no check that the folder exists; an
                ' empty string is stored as an empty value.
                OperateRegistry.REG_SZ_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "DownLoadPath_IEManager", value, False)
            End Set
        End Property

        Public Property IE11DisableNotifyDownloadComplete() As Boolean
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Download
                Dim marker As String = OperateRegistry.REG_SZ_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "DisableNotifyDownloadComplete_IEManager", "")
                ' Same marker rule as IE11DisableAutoSuggest: only exact "_IEManager" reads True.
                ' The False branch reuses the search-scope GUID text, which matters here only
                ' because it differs from the marker.
                If marker = "_IEManager" Then
                    Return True
                Else
                    Return False
                End If
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    OperateRegistry.REG_SZ_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "DisableNotifyDownloadComplete_IEManager", "_IEManager", False)
                Else
                    OperateRegistry.REG_SZ_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "DisableNotifyDownloadComplete_IEManager", "{1DD21CC5-8D5A-40dc-B73E-418A6459C0F6}", False)
                End If
            End Set
        End Property

        Public Property IE11DisableCheckExeSignatures() As Boolean
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Download
                Dim marker As String = OperateRegistry.REG_SZ_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "CheckExeSignatures_IEManager", "")
                ' Marker test as above. The value name CheckExeSignatures_IEManager is separate
                ' from any CheckExeSignatures value, so this flag changes only its own suffixed
                ' entry in the Download key.
                If marker = "_IEManager" Then
                    Return True
                Else
                    Return False
                End If
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    OperateRegistry.REG_SZ_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "CheckExeSignatures_IEManager", "_IEManager", False)
                Else
                    OperateRegistry.REG_SZ_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Download", "CheckExeSignatures_IEManager", "{1DD21CC5-8D5A-40dc-B73E-418A6459C0F6}", False)
                End If
            End Set
        End Property

        Public Property NoBrowserOptions() As Boolean
            Get
                ' Lives under Policies\Explorer in HKEY_CURRENT_USER, so it applies to the current
                ' user only; the machine-wide policy properties use HKEY_LOCAL_MACHINE instead.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoBrowserOptions", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoBrowserOptions", value, True, False)
            End Set
        End Property

        Public Property IE11NoExtensionManagement() As Boolean
            Get
                ' Same Policies\Explorer key and helper arguments as NoBrowserOptions; only the
                ' value name differs.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoExtensionManagement", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoExtensionManagement", value, True, False)
            End Set
        End Property

        'No solution! ALT+A cause windows Explorer hide and explorer.exe do not open again
        Public Property IE11DisableFlashInIE() As Boolean
            Get
                ' Same FeatureControl key as IE11DisableImportExportFavorites; both setters pass
                ' True as the fifth argument, like the other option flags.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser,
                                                                  "Software\Microsoft\Internet Explorer\Main\FeatureControl",
                                                                  "DisableFlashInIE", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser,
                                                           "Software\Microsoft\Internet Explorer\Main\FeatureControl",
                                                           "DisableFlashInIE", value, True, False)
            End Set
        End Property

        Public Property IE11DisableImportExportFavorites() As Boolean
            Get
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser,
                                                                  "Software\Microsoft\Internet Explorer\Main\FeatureControl",
                                                                  "DisableImportExportFavorites", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main\FeatureControl", "DisableImportExportFavorites", value, True, False)
            End Set
        End Property
#End Region

#Region "IE11 Options - Content"
        Public Property IE11NoBrowserContextMenu() As Boolean
            Get
                ' Same policy key as NoBrowserOptions, so all three Explorer policy flags share
                ' one key and differ only by value name.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoBrowserContextMenu", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoBrowserContextMenu", value, True, False)
            End Set
        End Property

        Public Property IE11DisabaleWebPage() As Boolean
            Get
                ' Opened read-only; when the key does not exist OpenSubKey returns Nothing and the
                ' getter reports False without creating anything.
                Dim AcceptLiveTile As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\PushNotifications")
                If AcceptLiveTile IsNot Nothing Then
                    ' Both parts must match: NoCloudApplicationNotification equal to 1 and the
                    ' value named "" equal to the string "0". The defaults 0 and "" make a missing
                    ' value fail its test. Example: NoCloudApplicationNotification is 1 but the ""
                    ' value is absent, so "" is compared with "0" and the result is False. AndAlso
                    ' skips the second read when the first test fails.
                    If AcceptLiveTile.GetValue("NoCloudApplicationNotification", 0) = 1 AndAlso AcceptLiveTile.GetValue("", "") = "0" Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End Get
            Set(ByVal value As Boolean)
                ' CreateSubKey opens the key for writing or creates it first, so the setter works
                ' on a profile where the getter would have found no key.
                Dim AcceptLiveTile As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\PushNotifications")
                If value Then
                    AcceptLiveTile.SetValue("NoCloudApplicationNotification", 1)
                    AcceptLiveTile.SetValue("", "0")
                Else
                    AcceptLiveTile.SetValue("NoCloudApplicationNotification", 0)
                    ' False sets NoCloudApplicationNotification to 0 instead of deleting it, but
                    ' removes the string value; the False argument makes a missing value a no-op.
                    AcceptLiveTile.DeleteValue("", False)
                End If
                ' Closed after either branch, so the handle is released whether the flag was
                ' turned on or off.
                AcceptLiveTile.Close()
            End Set
        End Property
#End Region


#Region "IE11 Advanced"

        Public Property IE11Security_options_edit() As Boolean
            Get
                ' HKEY_LOCAL_MACHINE\SOFTWARE\policies\Microsoft\Windows\Network Connections
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(LocalMachine, "SOFTWARE\policies\Microsoft\Windows\Network Connections", "Security_options_edit", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(LocalMachine, "SOFTWARE\policies\Microsoft\Windows\Network Connections", "Security_options_edit", value, True, False)
            End Set
        End Property


#End Region

#Region "IE11 History"
        ''' <summary>
        ''' Parameterized property: ValueName picks which DWORD under Internet Explorer\Main is read
        ''' or written, so one member serves several tabs. Get and set use the same key and
        ''' arguments, so a set followed by a get with the same ValueName returns the written
        ''' Boolean.
        ''' </summary>
        Public Property IE11RemvoeInternetOptionsTab(ValueName As String) As Boolean
            Get
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", ValueName, False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", ValueName, value, True, False)
            End Set
        End Property

        Public Property IE11DisableDeleteBrowsingHistory() As Boolean
            Get
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "DisableDeleteBrowsingHistory_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "DisableDeleteBrowsingHistory_IEManager", value, True, False)
                ' Runs after the flag is written and on every set, True or False, so each change
                ' also clears the saved FormSuggest password values.
                FixNotSaveFormPassword()
            End Set
        End Property

        Public Property IE11UseAllowList() As Boolean
            Get
                ' The DefaultBrowserInfo flags each have their own _IEManager value name, so
                ' setting one never changes another.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "UseAllowList_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "UseAllowList_IEManager", value, True, False)
            End Set
        End Property

        Public Property IE11DisableCleanTIF() As Boolean
            Get
                ' Same key and argument pattern as UseAllowList; only the value name differs.
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanTIF_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanTIF_IEManager", value, True, False)
            End Set
        End Property

        Public Property IE11DisableCleanCookies() As Boolean
            Get
                'HKEY_CURRENT_USER\SOFTWARE\Microsoft\Internet Explorer\DefaultBrowserInfo
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanCookies_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanCookies_IEManager", value, True, False)
            End Set
        End Property

        ' Stop on clear history will make windows explorer close issue!
        Public Property IE11DisableCleanHistory() As Boolean
            Get
                'HKEY_CURRENT_USER\SOFTWARE\Microsoft\Internet Explorer\DefaultBrowserInfo
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanHistory_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                ' Written with the same arguments as the other Clean flags despite the warning
                ' above; the getter and setter themselves add no extra steps.
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanHistory_IEManager", value, True, False)
            End Set
        End Property

        Public Property IE11DisableCleanDownloadHistory() As Boolean
            Get
                'HKEY_CURRENT_USER\SOFTWARE\Microsoft\Internet Explorer\DefaultBrowserInfo
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanDownloadHistory_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanDownloadHistory_IEManager", value, True, False)
            End Set
        End Property

        Public Property IE11DisableDeleteForms() As Boolean
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "FormSuggest_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                ' Forms share the Internet Explorer\Main key with FixNotSaveFormPassword, which
                ' runs right after this write.
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "FormSuggest_IEManager", value, True, False)
                FixNotSaveFormPassword()
            End Set
        End Property

        Public Property IE11DisableDeletePasswords() As Boolean
            Get
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "DisableDeletePasswords_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\Main", "DisableDeletePasswords_IEManager", value, True, False)
                ' As with the forms and browsing-history setters, the password cleanup follows
                ' every write, whatever the new value.
                FixNotSaveFormPassword()
            End Set
        End Property

        Public Property IE11DisableCleanTrackingProtection() As Boolean
            Get
                'HKEY_CURRENT_USER\SOFTWARE\Microsoft\Internet Explorer\DefaultBrowserInfo
                Return OperateRegistry.REG_DWORD_Boolean_GetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanTrackingProtection_IEManager", False, False)
            End Get
            Set(ByVal value As Boolean)
                ' Last of the DefaultBrowserInfo flags; same pattern, with the value name
                ' DisableCleanTrackingProtection_IEManager.
                OperateRegistry.REG_DWORD_Boolean_SetValue(CurrentUser, "Software\Microsoft\Internet Explorer\DefaultBrowserInfo", "DisableCleanTrackingProtection_IEManager", value, True, False)
            End Set
        End Property
#End Region

    End Class

#End Region

End Module
