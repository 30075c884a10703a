''' <summary>
''' Edits shared timeout, thread-count and deletion-mode settings: loading copies them into the
''' controls, and only OK writes them back before closing, so closing any other way leaves them
''' unchanged.
''' </summary>
Public Class frmFavoritesOption

    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkTimeOut.Checked = blnTimeout
        nudTimeOut.Value = intTimeout
        nudThreadNum.Value = byteThreadNum

        ' Any delType other than the recycle-bin string selects the favorites option.
        If delType = "回收站" Then
            radRecycleBin.Checked = True
        Else
            radDelToFav.Checked = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        blnTimeout = chkTimeOut.Checked
        intTimeout = nudTimeOut.Value
        byteThreadNum = nudThreadNum.Value
        If radRecycleBin.Checked Then
            delType = "回收站"
        Else
            delType = "收藏夹"
        End If
        Me.Close()
    End Sub

    Private Sub chkTimeOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTimeOut.CheckStateChanged
        ' The timeout box is editable only while the timeout option is checked; OK still saves its
        ' value when it is disabled.
        nudTimeOut.Enabled = chkTimeOut.Checked
    End Sub
End Class
