' Wraps the Visual Basic Computer device services in a class that can be constructed directly.
Option Strict On
Option Explicit On

Namespace Resources
Friend Class ComputerService
    Inherits Global.Microsoft.VisualBasic.Devices.Computer

    Public Sub New()
        MyBase.New()
    End Sub
End Class
End Namespace
