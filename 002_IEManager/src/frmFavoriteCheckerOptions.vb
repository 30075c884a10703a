Public Class frmFavoriteCheckerOptions

    Private Sub frmFavoriteCheckerOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Values outside 5000-30000 throw ArgumentOutOfRangeException; the empty Catch keeps
            ' the designer value of 15000.
            nudTimeOut.Value = MySettingsProperty.FavoriteCheckerTimerOut
        Catch ex As Exception

        End Try
        Try
            ' Stored values outside 1-20 throw, leaving the designer value of 5.
            nudThreadNumber.Value = MySettingsProperty.FavoriteCheckThreadNumber
        Catch ex As Exception

        End Try
        Try
            ' Any other stored type selects radDelToFav.
            If MySettingsProperty.FavoriteMovePathType = MySettingsProperty.cFavMoveType.cRecycleBin Then
                radRecycleBin.Checked = True
            Else
                radDelToFav.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnXOK_Click(sender As Object, e As EventArgs) Handles btnXOK.Click
        MySettingsProperty.FavoriteCheckerTimerOut = CInt(nudTimeOut.Value)
        MySettingsProperty.FavoriteCheckThreadNumber = CInt(nudThreadNumber.Value)
        If radRecycleBin.Checked Then
            MySettingsProperty.FavoriteMovePathType = MySettingsProperty.cFavMoveType.cRecycleBin
        Else
            MySettingsProperty.FavoriteMovePathType = MySettingsProperty.cFavMoveType.cDeleteto
        End If
        Close()
    End Sub

    Private Sub btnXCancel_Click(sender As Object, e As EventArgs) Handles btnXCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Resets only the controls; nothing is saved unless OK is clicked.
    ''' </summary>
    Private Sub btnXDefault_Click(sender As Object, e As EventArgs) Handles btnXDefault.Click
        nudThreadNumber.Value = 5
        nudTimeOut.Value = 15000
    End Sub
End Class
