Imports Microsoft.Win32
Imports W10MPCL

Namespace Resources.Settings

    ''' <summary>
    ''' The properties page's own settings, kept in HKCU under the program's key. Each get reads the
    ''' registry again; the item list is one multi-string value.
    ''' </summary>
    Public Class PreferenceStore

        ''' <summary>
        ''' The key path is built from the assembly's CompanyName and Title. For company "C" and
        ''' title "T" it is "Software\C\T\Preferences", always under HKCU because every member here
        ''' passes Registry.CurrentUser. If either name changes, settings are read from a new key
        ''' and values under the old key are no longer seen.
        ''' </summary>
        Private ReadOnly _key As String = "Software\" & My.Application.Info.CompanyName & "\" & My.Application.Info.Title & "\Preferences"

        ''' <summary>
        ''' The browser's version, as MyClsIE reads it.
        ''' </summary>
        Public ReadOnly Property OSVersion() As String
            Get
                ' Nothing is cached: each read creates a new MyClsIE and returns its IEVersion.
                ' Repeated reads in a loop repeat that work.
                Return New MyClsIE().IEVersion
            End Get
        End Property

        Public Property WorkingPath() As String
            Get
                ' WorkingPath and FolderPath are separate named values in the same key. Reading or
                ' writing one never touches the other.
                Return OperateRegistry.REG_SZ_GetValue(Registry.CurrentUser, _key, "WorkingPath", "")
            End Get
            Set(ByVal value As String)
                ' The write happens at once on each assignment, with no batching or undo.
                ' Assigning the same text twice writes it twice.
                OperateRegistry.REG_SZ_SetValue(Registry.CurrentUser, _key, "WorkingPath", value, False)
            End Set
        End Property

        Public Property FolderPath() As String
            Get
                Return OperateRegistry.REG_SZ_GetValue(Registry.CurrentUser, _key, "FolderPath", "")
            End Get
            Set(ByVal value As String)
                OperateRegistry.REG_SZ_SetValue(Registry.CurrentUser, _key, "FolderPath", value, False)
            End Set
        End Property

        ''' <summary>
        ''' Minutes between automatic updates; 60 until one is stored.
        ''' </summary>
        Public Property Interval() As Integer
            Get
                ' The setting is stored as a DWORD value named "Interval". The 60 passed here is
                ' the fallback given to the helper for a key with no stored value.
                Return OperateRegistry.REG_DWORD_GetValue(Registry.CurrentUser, _key, "Interval", 60)
            End Get
            Set(ByVal value As Integer)
                OperateRegistry.REG_DWORD_SetValue(Registry.CurrentUser, _key, "Interval", value, -2)
            End Set
        End Property

        ''' <summary>
        ''' Replaces the list's items with the stored ones, in their stored order.
        ''' </summary>
        Public Sub LoadItems(ByVal listView As ListView)
            ' Clearing comes first, so a missing key or missing value leaves the list empty rather
            ' than keeping rows from an earlier load.
            listView.Items.Clear()
            ' OpenSubKey with one argument opens the key read-only. It gives Nothing when the key
            ' does not exist yet, for example before SaveItems or any setter has created it.
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(_key)
                If key Is Nothing Then Return
                ' When "Items" is absent, the empty array passed as the default is returned and
                ' the loop runs zero times. A stored value must be a multi-string, because only
                ' that kind comes back as a String array for this cast.
                For Each item As String In CType(key.GetValue("Items", New String() {}), String())
                    ' Each string becomes a new item holding only its text. Subitems, images and
                    ' checked state are not restored, and a string stored twice becomes two rows.
                    listView.Items.Add(item)
                Next
            End Using
        End Sub

        Public Sub SaveItems(ByVal listView As ListView)
            ' CreateSubKey opens the key for writing, creating it and any missing parents if
            ' needed. The Using block closes the handle even if SetValue throws.
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(_key)
                ' Only each item's Text is kept, in list order, replacing the whole previous
                ' value. Saving an empty list stores an empty multi-string, which LoadItems then
                ' turns into zero rows. So a Save followed by a Load round-trips the texts
                ' exactly.
                key.SetValue("Items", listView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray(), RegistryValueKind.MultiString)
            End Using
        End Sub

        ''' <summary>
        ''' Shows the help of the properties page.
        ''' </summary>
        Public Sub ShowHelp()
            ' Shows a modal box with fixed text and the program title as caption. The call returns
            ' only after OK is clicked, and nothing is stored.
            MessageBox.Show("Change the settings on the tabs, then click Save to keep them or Recover to clear them.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Tells that the help tips have been turned on again.
        ''' </summary>
        Public Sub ResetHelp()
            ' Only a message is shown here. No flag such as ShowTips or CloseHelpTip is written by
            ' this method, so any change to those must be made through their own setters.
            MessageBox.Show("The help tips will be shown again.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Each Boolean property below is a named value in the same key, reached through GetFlag
        ''' and SetFlag. The string passed is the stored value name, so renaming the property
        ''' without the string keeps old data, while changing the string abandons it.
        ''' </summary>
        Public Property Confirm() As Boolean
            Get
                Return GetFlag("Confirm")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Confirm", value)
            End Set
        End Property

        ''' <summary>
        ''' Enabled is stored separately from every other flag. Reading it has no effect on whether
        ''' any other property here is read or written.
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return GetFlag("Enabled")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Enabled", value)
            End Set
        End Property

        Public Property History() As Boolean
            Get
                Return GetFlag("History")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("History", value)
            End Set
        End Property

        Public Property Verbose() As Boolean
            Get
                Return GetFlag("Verbose")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Verbose", value)
            End Set
        End Property

        Public Property Logging() As Boolean
            Get
                Return GetFlag("Logging")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Logging", value)
            End Set
        End Property

        ''' <summary>
        ''' StartMinimized, CloseToTray and Minimize are three independent values. Nothing in this
        ''' class keeps them consistent with one another.
        ''' </summary>
        Public Property StartMinimized() As Boolean
            Get
                Return GetFlag("StartMinimized")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("StartMinimized", value)
            End Set
        End Property

        Public Property CloseToTray() As Boolean
            Get
                Return GetFlag("CloseToTray")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("CloseToTray", value)
            End Set
        End Property

        Public Property Minimize() As Boolean
            Get
                Return GetFlag("Minimize")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Minimize", value)
            End Set
        End Property

        ''' <summary>
        ''' Only the preference is stored here. This class makes no other change when AutoStart is
        ''' set.
        ''' </summary>
        Public Property AutoStart() As Boolean
            Get
                Return GetFlag("AutoStart")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("AutoStart", value)
            End Set
        End Property

        Public Property ShowTips() As Boolean
            Get
                Return GetFlag("ShowTips")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("ShowTips", value)
            End Set
        End Property

        Public Property CloseHelpTip() As Boolean
            Get
                Return GetFlag("CloseHelpTip")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("CloseHelpTip", value)
            End Set
        End Property

        Public Property Archive() As Boolean
            Get
                Return GetFlag("Archive")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Archive", value)
            End Set
        End Property

        ''' <summary>
        ''' IsReadOnly, IsSystem and IsHidden are stored preferences only. No file attribute is read
        ''' or changed by this class.
        ''' </summary>
        Public Property IsReadOnly() As Boolean
            Get
                Return GetFlag("IsReadOnly")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("IsReadOnly", value)
            End Set
        End Property

        Public Property IsSystem() As Boolean
            Get
                Return GetFlag("IsSystem")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("IsSystem", value)
            End Set
        End Property

        Public Property IsHidden() As Boolean
            Get
                Return GetFlag("IsHidden")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("IsHidden", value)
            End Set
        End Property

        Public Property Compress() As Boolean
            Get
                Return GetFlag("Compress")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Compress", value)
            End Set
        End Property

        ''' <summary>
        ''' Exclude, Include and Filter are independent. Both Exclude and Include may be True at
        ''' once, since nothing here checks them against each other.
        ''' </summary>
        Public Property Exclude() As Boolean
            Get
                Return GetFlag("Exclude")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Exclude", value)
            End Set
        End Property

        Public Property Include() As Boolean
            Get
                Return GetFlag("Include")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Include", value)
            End Set
        End Property

        Public Property Filter() As Boolean
            Get
                Return GetFlag("Filter")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Filter", value)
            End Set
        End Property

        ''' <summary>
        ''' The numbered options skip 2, and the sixteenth is stored as "Option16Disabled". A new
        ''' numbered option must use a value name not already taken in this key, or it will share
        ''' stored data with an existing property.
        ''' </summary>
        Public Property Option1() As Boolean
            Get
                Return GetFlag("Option1")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option1", value)
            End Set
        End Property

        Public Property Option3() As Boolean
            Get
                Return GetFlag("Option3")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option3", value)
            End Set
        End Property

        Public Property Option4() As Boolean
            Get
                Return GetFlag("Option4")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option4", value)
            End Set
        End Property

        Public Property Option5() As Boolean
            Get
                Return GetFlag("Option5")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option5", value)
            End Set
        End Property

        Public Property Option6() As Boolean
            Get
                Return GetFlag("Option6")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option6", value)
            End Set
        End Property

        Public Property Option7() As Boolean
            Get
                Return GetFlag("Option7")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option7", value)
            End Set
        End Property

        Public Property Option8() As Boolean
            Get
                Return GetFlag("Option8")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option8", value)
            End Set
        End Property

        Public Property Option9() As Boolean
            Get
                Return GetFlag("Option9")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option9", value)
            End Set
        End Property

        Public Property Option10() As Boolean
            Get
                Return GetFlag("Option10")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option10", value)
            End Set
        End Property

        Public Property Option11() As Boolean
            Get
                Return GetFlag("Option11")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option11", value)
            End Set
        End Property

        Public Property Option12() As Boolean
            Get
                Return GetFlag("Option12")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option12", value)
            End Set
        End Property

        Public Property Option13() As Boolean
            Get
                Return GetFlag("Option13")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option13", value)
            End Set
        End Property

        Public Property Option14() As Boolean
            Get
                Return GetFlag("Option14")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option14", value)
            End Set
        End Property

        Public Property Option15() As Boolean
            Get
                Return GetFlag("Option15")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option15", value)
            End Set
        End Property

        ''' <summary>
        ''' The stored name includes "Disabled", so this value is distinct from any plain "Option16"
        ''' value that may exist under the key.
        ''' </summary>
        Public Property Option16Disabled() As Boolean
            Get
                Return GetFlag("Option16Disabled")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option16Disabled", value)
            End Set
        End Property

        Public Property Option17() As Boolean
            Get
                Return GetFlag("Option17")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option17", value)
            End Set
        End Property

        Public Property Option18() As Boolean
            Get
                Return GetFlag("Option18")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option18", value)
            End Set
        End Property

        Public Property Option19() As Boolean
            Get
                Return GetFlag("Option19")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("Option19", value)
            End Set
        End Property

        ''' <summary>
        ''' ShowSystem and ShowHidden are stored apart from IsSystem and IsHidden, so changing one
        ''' pair leaves the other as it was.
        ''' </summary>
        Public Property ShowSystem() As Boolean
            Get
                Return GetFlag("ShowSystem")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("ShowSystem", value)
            End Set
        End Property

        Public Property ShowHidden() As Boolean
            Get
                Return GetFlag("ShowHidden")
            End Get
            Set(ByVal value As Boolean)
                SetFlag("ShowHidden", value)
            End Set
        End Property

        ''' <summary>
        ''' Every Boolean getter routes here with its own value name. The same trailing False
        ''' arguments are passed for every flag, so all flags share one read path, and any change
        ''' here affects all of them together.
        ''' </summary>
        Private Function GetFlag(ByVal name As String) As Boolean
            Return OperateRegistry.REG_DWORD_Boolean_GetValue(Registry.CurrentUser, _key, name, False, False)
        End Function

        ''' <summary>
        ''' Each assignment writes to the registry immediately. Setting ten flags makes ten separate
        ''' writes, and there is no save step that commits them together.
        ''' </summary>
        Private Sub SetFlag(ByVal name As String, ByVal value As Boolean)
            OperateRegistry.REG_DWORD_Boolean_SetValue(Registry.CurrentUser, _key, name, value, False, False)
        End Sub

    End Class

End Namespace
