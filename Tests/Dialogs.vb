''' <summary>
''' Mono's MessageBox is a modal Form: a timer closes each one that click opens, noting its caption.
''' </summary>
Friend Module Dialogs

    Friend Function CloseDialogs(ByVal click As Action) As List(Of String)
        Dim captions As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                       captions.Add(f.Text)
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            click()
        End Using
        Return captions
    End Function

End Module
