''' <summary>
''' Starts the program by handing frmMain to W10MPCL's SubMainStart whenever Backup_OldVersion is 0.
''' </summary>
Module Module_Main
    Public AppTitle As String = My.Application.Info.Title

    Sub Main()
#If Backup_OldVersion = 0 Then
        W10MPCL.FormSetting.SubMainStart(Of frmMain)
#End If
    End Sub

End Module
