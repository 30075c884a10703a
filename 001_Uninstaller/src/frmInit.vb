''' <summary>
''' Startup form that only builds its designer-defined controls.
''' </summary>
Public Class frmInit

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
