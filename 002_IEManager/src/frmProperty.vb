Imports Microsoft.Win32
Imports System.Security.Permissions
Imports DevComponents.DotNetBar

Partial Public Class frmProperty
    Inherits System.Windows.Forms.Form

    Private _settingsStore As Global.IEManager.Resources.Settings.PreferenceStore
    ''' <summary>
    ''' Int16 holds -32768 to 32767. With Visual Basic's default integer overflow checking, storing
    ''' a wider value outside that range throws OverflowException instead of wrapping.
    ''' </summary>
    Private _pageIndex As Int16
    Private _currentPath As String
    ''' <summary>
    ''' Every control below is Friend WithEvents. A handler bound with a Handles clause follows the
    ''' field, not the control object. Assigning a different control to the field detaches the
    ''' handlers from the old control and attaches them to the new one. Assigning Nothing leaves
    ''' those handlers bound to nothing. Friend makes each control reachable from anywhere in the
    ''' assembly, not only from this form.
    ''' </summary>
    Friend WithEvents btnXRecoverProperty As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSaveProperty As DevComponents.DotNetBar.ButtonX
    Private _ieVersion As Integer
    ''' <summary>
    ''' Components added to an IContainer are disposed when the container is disposed, so they need
    ''' no separate Dispose call of their own.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' FolderBrowserDialog keeps SelectedPath between ShowDialog calls and leaves it unchanged on
    ''' Cancel. Read it only when ShowDialog returns DialogResult.OK, or a cancelled dialog yields
    ''' the folder picked the previous time.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' OpenFileDialog likewise keeps FileName from the previous call and leaves it unchanged on
    ''' Cancel. Check for DialogResult.OK before using it.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabCPIE8Property1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE8Property1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE8Property2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE8Property2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE8Property3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE8Property3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE9Property3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE9Property3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE9Property2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE9Property2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE9Property1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE9Property1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CreateIE8EnableInPrivateShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents CreateIE8NoAddonsShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE8DisableTabbedBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableAutodial As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8SuggestedSitesEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8EnableOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8AllSitesCompatibilityMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8NoActivities As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE8DisableChangeHP As System.Windows.Forms.CheckBox
    Friend WithEvents btnMultiMainPageBlank As System.Windows.Forms.Button
    Friend WithEvents btnMultiMainPageEdit As System.Windows.Forms.Button
    Friend WithEvents btnMultiMainPageDelete As System.Windows.Forms.Button
    Friend WithEvents btnMultiMainPageAdd As System.Windows.Forms.Button
    Friend WithEvents btnMultiMainPageDown As System.Windows.Forms.Button
    Friend WithEvents btnMultiMainPageUP As System.Windows.Forms.Button
    ''' <summary>
    ''' ListView.Items keeps the order in which items were added or inserted, so moving an entry up
    ''' or down means removing it and inserting it at the new index. SelectedItems is empty when
    ''' nothing is selected, so reading SelectedItems(0) needs a Count check first.
    ''' </summary>
    Friend WithEvents livIE8HomePage As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIE8Caption As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIE8DownLoadPath As System.Windows.Forms.TextBox
    Friend WithEvents grbTab As System.Windows.Forms.GroupBox
    Friend WithEvents chkThumbnailBehavior As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableWarnOnClose As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkIE8PopupsUseNewTab As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal and must stay between Minimum and Maximum. Assigning a
    ''' value outside that range throws ArgumentOutOfRangeException, so a restored value has to be
    ''' brought into range before it is assigned. Converting Value with CInt or CShort rounds half
    ''' to even, so 2.5 becomes 2 and 3.5 becomes 4. The same rules hold for every nud field in this
    ''' form.
    ''' </summary>
    Friend WithEvents nudTabShutdownDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkTabShutdownDelay As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE8ShowLeftAddressToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableStatusBarWeb As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8FullScreen As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8MenubarAboveNavigationbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8NoNavBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8NoCommandBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8AlwaysShowMenus As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8NoSearchBox As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoBrowserContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkZone1609 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE8EnableDisableToolbars As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableEnableInPrivateBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE8DisableLogging As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableInPrivateBlocking As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE8EnabledV8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8PreventOverride As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE8DisableCleanInPrivateBlocking As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableUseAllowList As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableCleanTIF As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableCleanCookies As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableDeletePasswords As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableDeleteForms As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableDeleteBrowsingHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableCleanHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisablePopupFilterLevel As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisablePopupMgr As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisableImportExportFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8DisabaleWebPage As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE8NoIEDownload As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents grpIE9Persionality As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9DisableAddSiteMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9UseSWRender As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9NscSingleExpand As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9EnableAutodial As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableTabbedBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9SuggestedSitesEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9EnableOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9AllSitesCompatibilityMode As System.Windows.Forms.CheckBox
    Friend WithEvents grpHomePage As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9DisableChangeHP As System.Windows.Forms.CheckBox
    Friend WithEvents btnIE9MultiMainPageBlank As System.Windows.Forms.Button
    Friend WithEvents btnIE9MultiMainPageEdit As System.Windows.Forms.Button
    Friend WithEvents btnIE9MultiMainPageDelete As System.Windows.Forms.Button
    Friend WithEvents btnIE9MultiMainPageAdd As System.Windows.Forms.Button
    Friend WithEvents btnIE9MultiMainPageDown As System.Windows.Forms.Button
    Friend WithEvents btnIE9MultiMainPageUP As System.Windows.Forms.Button
    Friend WithEvents livIE9HomePage As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtIE9Caption As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grbIE9Tab As System.Windows.Forms.GroupBox
    Friend WithEvents nudIE9NumRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkIE9NumRows As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9OpenInForeground As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9ThumbnailBehavior As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableWarnOnClose As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkIE9PopupsUseNewTab As System.Windows.Forms.CheckBox
    Friend WithEvents nudIE9TabShutdownDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkIE9TabShutdownDelay As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkIE9DisableAutoSuggest As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE9AutoSuggest As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9AutoCompleteGroups As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9NoIEDownload As System.Windows.Forms.CheckBox
    Friend WithEvents grpIE9Download As System.Windows.Forms.GroupBox
    Friend WithEvents lblDownloadDir As System.Windows.Forms.Label
    Friend WithEvents txtIE9DownLoadPath As System.Windows.Forms.TextBox
    Friend WithEvents chkIE9NotNotifyDownloadComplete As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9CheckExeSignatures As System.Windows.Forms.CheckBox
    Friend WithEvents CreateIE9EnableInPrivateShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents CreateIE9NoAddonsShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents grpIE9Appearance As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9DisableSmallIcons As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9ShowStatusBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9LinksBandEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9CommandBarEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9AlwaysShowMenus As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9ShowTabsBelowAddressBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9SelectionActivityButtonDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9ShowLeftAddressToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents grpIE9Security As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9BlockAllWebsites As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9ActiveXFilteringIsEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableTrackingProtection As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableDeleteBrowsingHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9NoBrowserContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9Zone1609 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9EnableDisableToolbars As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableEnableInPrivateBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9DisableLogging As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableInPrivateBlocking As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9EnabledV9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9PreventOverride As System.Windows.Forms.CheckBox
    Friend WithEvents grbDisableDeleting As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE9DisableCleanDownloadHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableCleanTrackingProtection As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableUseAllowList As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableCleanTIF As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableCleanCookies As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableDeletePasswords As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableDeleteForms As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableCleanHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisablePopupMgr As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisableImportExportFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE9DisabaleWebPage As System.Windows.Forms.CheckBox
    Friend WithEvents TabCPIE10Property1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE10Property1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE10Property2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE10Property2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents grpIE10Persionality As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10DisableAddSiteMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10UseSWRender As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10NscSingleExpand As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10DisableTabbedBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10SuggestedSitesEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10EnableOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10AllSitesCompatibilityMode As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE10HomePage As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10DisableChangeHP As System.Windows.Forms.CheckBox
    Friend WithEvents btnIE10MultiMainPageBlank As System.Windows.Forms.Button
    Friend WithEvents btnIE10MultiMainPageEdit As System.Windows.Forms.Button
    Friend WithEvents btnIE10MultiMainPageDelete As System.Windows.Forms.Button
    Friend WithEvents btnIE10MultiMainPageAdd As System.Windows.Forms.Button
    Friend WithEvents btnIE10MultiMainPageDown As System.Windows.Forms.Button
    Friend WithEvents btnIE10MultiMainPageUP As System.Windows.Forms.Button
    Friend WithEvents livIE10HomePage As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtIE10Caption As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grbIE10Tab As System.Windows.Forms.GroupBox
    Friend WithEvents nudIE10NumRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkIE10NumRows As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10OpenInForeground As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10ThumbnailBehavior As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10DisableWarnOnClose As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkIE10PopupsUseNewTab As System.Windows.Forms.CheckBox
    Friend WithEvents nudIE10TabShutdownDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkIE10TabShutdownDelay As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents chkIE10DisableAutoSuggest As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE10AutoSuggest As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10AutoCompleteGroups As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10NoIEDownload As System.Windows.Forms.CheckBox
    Friend WithEvents grpIE10Download As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIE10DownLoadPath As System.Windows.Forms.TextBox
    Friend WithEvents chkIE10NotNotifyDownloadComplete As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10CheckExeSignatures As System.Windows.Forms.CheckBox
    Friend WithEvents CreateIE10EnableInPrivateShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents CreateIE10NoAddonsShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents grpIE10Appearance As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10DisableSmallIcons As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10ShowStatusBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10LinksBandEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10CommandBarEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10AlwaysShowMenus As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10ShowTabsBelowAddressBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10SelectionActivityButtonDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10ShowLeftAddressToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents TabCPIE10Property3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TIIE10Property3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents grpIE10Security As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10BlockAllWebsites As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10ActiveXFilteringIsEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10EnableTrackingProtection As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10DisableDeleteBrowsingHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10NoBrowserContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10Zone1609 As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE10TurnOffInPrivateBrowsing As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10EnableDisableToolbars As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10DisableEnableInPrivateBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE10TurnOffInPrivateFiltering As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10DisableLogging As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10DisableInPrivateBlocking As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10EnabledV9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10PreventOverride As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE10DisableDeleting As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE10DisableImportExportFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE10DisabaleWebPage As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE10DisablePasswordReveal As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE10DisableAutoUpgrade As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE10DisableFlashInIE As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE10Security_options_edit As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE9Security_options_edit As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE9Security_zones_map_edit As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE10ContinuousBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE10PreventDeleting As System.Windows.Forms.CheckBox
    Friend WithEvents cbcbIE10PreventDeleting As PresentationControls.CheckBoxComboBox
    Friend WithEvents chbIE10Security_zones_map_edit As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE10FavoritesBar As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' When nothing is chosen, SelectedIndex is -1 and SelectedItem is Nothing. With the DropDown
    ''' style, Text can hold a value that is not in the list, so SelectedIndex and Text can
    ''' disagree.
    ''' </summary>
    Friend WithEvents cbIE10FavoritesBarWidth As System.Windows.Forms.ComboBox
    Friend WithEvents grbIE9FavoritesBar As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbIE9FavoritesBarWidth As System.Windows.Forms.ComboBox
    Friend WithEvents nudIE10DaysToKeep As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbIE10DaysToKeep As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE10NoExtensionManagement As System.Windows.Forms.CheckBox
    Friend WithEvents TabCPIE11Property1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE11Property1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE11Property2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE11Property2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabCPIE11Property3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIIE11Property3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents grpIE11Persionality As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE11DisableTabbedBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE11HomePage As System.Windows.Forms.GroupBox
    Friend WithEvents chbIE11ContinuousBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisableChangeHP As System.Windows.Forms.CheckBox
    Friend WithEvents btnIE11MultiMainPageBlank As System.Windows.Forms.Button
    Friend WithEvents btnIE11MultiMainPageEdit As System.Windows.Forms.Button
    Friend WithEvents btnIE11MultiMainPageDelete As System.Windows.Forms.Button
    Friend WithEvents btnIE11MultiMainPageAdd As System.Windows.Forms.Button
    Friend WithEvents btnIE11MultiMainPageDown As System.Windows.Forms.Button
    Friend WithEvents btnIE11MultiMainPageUP As System.Windows.Forms.Button
    Friend WithEvents livIE11HomePage As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents grbIE11Tab As System.Windows.Forms.GroupBox
    Friend WithEvents nudIE11NumRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents nudIE11TabShutdownDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkIE11NumRows As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11OpenInForeground As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11ThumbnailBehavior As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisableWarnOnClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11OpenLinkOnNewWindow As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11TabShutdownDelay As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE11DisableAutoUpgrade As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisableAddSiteMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11UseSWRender As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11NscSingleExpand As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11SuggestedSitesEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11EnableOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11AllSitesCompatibilityMode As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents CreateIE11EnableInPrivateShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents CreateIE11NoAddonsShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents chkIE11DisableAutoSuggest As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE11AutoSuggest As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE11AutoCompleteGroups As System.Windows.Forms.CheckBox
    Friend WithEvents grpIE11Download As System.Windows.Forms.GroupBox
    Friend WithEvents picSelectIE11DownLoadPath As System.Windows.Forms.PictureBox
    Friend WithEvents txtIE11DownLoadPath As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkIE11NotNotifyDownloadComplete As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11CheckExeSignatures As System.Windows.Forms.CheckBox
    Friend WithEvents grpIE11Appearance As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE11LinksBandEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE11FavoritesBar As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbIE11FavoritesBarWidth As System.Windows.Forms.ComboBox
    Friend WithEvents chkIE11ShowStatusBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11CommandBarEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11AlwaysShowMenus As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11ShowTabsBelowAddressBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11ShowLeftAddressToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents grpIE11Security As System.Windows.Forms.GroupBox
    Friend WithEvents chbIE11NoExtensionManagement As System.Windows.Forms.CheckBox
    Friend WithEvents nudIE11DaysToKeep As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbIE11DaysToKeep As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisableDeleteBrowsingHistory As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE11TurnOffInPrivateBrowsing As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE11DisableEnableInPrivateBrowsing As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11EnableDisableToolbars As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE11TurnOffInPrivateFiltering As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE11DisableInPrivateBlocking As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisableLogging As System.Windows.Forms.CheckBox
    Friend WithEvents grbIE11DisableDeleting As System.Windows.Forms.GroupBox
    Friend WithEvents cbcbIE11PreventDeleting As PresentationControls.CheckBoxComboBox
    Friend WithEvents chbIE11PreventDeleting As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE11Security_zones_map_edit As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE11Security_options_edit As System.Windows.Forms.CheckBox
    Friend WithEvents chbIE11DisableFlashInIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11BlockAllWebsites As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11ActiveXFilteringIsEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11EnableTrackingProtection As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11NoBrowserContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11Zone1609 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisablePopupMgr As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisableImportExportFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE11DisabaleWebPage As System.Windows.Forms.CheckBox
    Friend WithEvents cmbIE10FormSuggestPasswords As System.Windows.Forms.ComboBox
    Friend WithEvents chbIE10FormSuggestPasswords As System.Windows.Forms.CheckBox
    Friend WithEvents cmbIE11FormSuggestPasswords As System.Windows.Forms.ComboBox
    Friend WithEvents chbIE11FormSuggestPasswords As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picSelectIE8DownLoadPath As System.Windows.Forms.PictureBox
    Friend WithEvents picSelectIE9DownLoadPath As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents picSelectIE10DownLoadPath As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbcbIE10RemoveInternetOptions As PresentationControls.CheckBoxComboBox
    Friend WithEvents chbIE10RemoveInternetOptions As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbcbIE11RemoveInternetOptions As PresentationControls.CheckBoxComboBox
    Friend WithEvents chbIE11RemoveInternetOptions As System.Windows.Forms.CheckBox
    Friend WithEvents nudIE9MAXCONNECTIONSPERSERVER As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbIE9MAXCONNECTIONSPERSERVER As System.Windows.Forms.CheckBox
    Friend WithEvents nudIE10MAXCONNECTIONSPERSERVER As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbIE10MAXCONNECTIONSPERSERVER As System.Windows.Forms.CheckBox
    Friend WithEvents nudIE11MAXCONNECTIONSPERSERVER As System.Windows.Forms.NumericUpDown
    Friend WithEvents chbIE11MAXCONNECTIONSPERSERVER As System.Windows.Forms.CheckBox
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
End Class
