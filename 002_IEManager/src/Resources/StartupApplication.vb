' Sets up the Windows Forms application object with Windows authentication, multiple instances
' allowed, visual styles and settings saved on exit. It takes its main form from
' Startup.MainFormHolder. The entry point sets text rendering, then passes the command-line
' arguments to Startup.Bootstrapper.Run.
Namespace Resources
Friend Class StartupApplication
    Inherits Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Sub New()
        MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)

        Me.IsSingleInstance = false

        Me.EnableVisualStyles = true

        Me.SaveMySettingsOnExit = true

        ' The application ends when the main form closes, even if other forms are still open.
        Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
    End Sub

    <Global.System.STAThread()> _
    Friend Shared Sub Main(ByVal Args As String())
        Try
            ' Windows Forms throws if this is called after any window has been created.
            Global.System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(UseCompatibleTextRendering)
        Finally
        End Try
        Global.Startup.Bootstrapper.Run(Args)
    End Sub

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Protected Overrides Sub OnCreateMainForm()
        ' MainFormHolder must already hold the form when the base class calls this, and the cast
        ' throws if the value is not a Form.
        Me.MainForm = CType(Global.Startup.MainFormHolder.MainForm, Global.System.Windows.Forms.Form)
    End Sub
End Class
End Namespace
