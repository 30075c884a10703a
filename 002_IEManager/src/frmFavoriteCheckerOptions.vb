''' <summary>
''' Shows the favorite checker's timeout, thread count and delete target, which are kept in settings
''' outside this form. Load copies them into the controls, OK writes them back and closes, Cancel
''' closes without saving, and Default resets two controls.
''' </summary>
Public Class frmFavoriteCheckerOptions

    Private Sub frmFavoriteCheckerOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each setting gets its own Try, so a value outside a control's range leaves only that
        ' control unchanged.
        Try
            nudTimeOut.Value = FCTimeout_ms
        Catch ex As Exception

        End Try
        Try
            nudThreadNumber.Value = FCThreadNumber
        Catch ex As Exception

        End Try
        Try
            If FCDeleteType = EnumDeleteType.RecycleBin Then
                radRecycleBin.Checked = True
            Else
                ' Any delete type other than RecycleBin selects this option.
                radDelToFav.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnXOK_Click(sender As Object, e As EventArgs) Handles btnXOK.Click
        FCTimeout_ms = CInt(nudTimeOut.Value)
        FCThreadNumber = CInt(nudThreadNumber.Value)
        If radRecycleBin.Checked Then
            FCDeleteType = EnumDeleteType.RecycleBin
        Else
            ' Any stored value other than RecycleBin is saved back as InvalidURLDir.
            FCDeleteType = EnumDeleteType.InvalidURLDir
        End If
        Close()
    End Sub

    Private Sub btnXCancel_Click(sender As Object, e As EventArgs) Handles btnXCancel.Click
        Close()
    End Sub

    Private Sub btnXDefault_Click(sender As Object, e As EventArgs) Handles btnXDefault.Click
        nudThreadNumber.Value = 5
        ' The delete option is unchanged, and nothing is saved until OK.
        nudTimeOut.Value = 15000
    End Sub
End Class
