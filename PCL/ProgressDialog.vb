Namespace PCL

    ''' <summary>
    ''' A small window with a text, a progress bar and a Cancel button, for long operations run on
    ''' the UI thread.
    ''' </summary>
    Public Class ProgressDialog
        Implements IDisposable

        Public Enum StandardProgressAnimations
            Recycle
        End Enum

        Public Property ProgressAnimation As StandardProgressAnimations

        Private _form As Form
        Private _label As Label
        Private _bar As ProgressBar
        ''' <summary>
        ''' Cancel's handler sets this flag and nothing clears it, so once Cancel is pressed every
        ''' later UpdateProgress returns True for the life of this dialog.
        ''' </summary>
        Private _cancelled As Boolean

        ''' <summary>
        ''' Show must be called before UpdateProgress, because the label and the bar that
        ''' UpdateProgress writes to are created only here.
        ''' </summary>
        Public Sub Show(ByVal parentHandle As IntPtr, ByVal title As String, ByVal text As String)
            _form = New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, .MinimizeBox = False,
                                   .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(360, 110)}
            _label = New Label With {.Text = text, .Location = New Point(12, 12), .Size = New Size(336, 20), .AutoEllipsis = True}
            _bar = New ProgressBar With {.Location = New Point(12, 40), .Size = New Size(336, 20)}
            Dim cancel As New Button With {.Text = "Cancel", .Location = New Point(273, 72), .Size = New Size(75, 25)}
            AddHandler cancel.Click, Sub() _cancelled = True
            _form.Controls.AddRange(New Control() {_label, _bar, cancel})
            ' When parentHandle is IntPtr.Zero the window has no owner; otherwise its owner is the
            ' control found for that handle.
            _form.Show(If(parentHandle = IntPtr.Zero, Nothing, Control.FromHandle(parentHandle)))
        End Sub

        ''' <summary>
        ''' Shows done of total with the given text; returns True once Cancel was pressed.
        ''' </summary>
        Public Function UpdateProgress(ByVal done As Integer, ByVal total As Integer, ByVal text As String) As Boolean
            ' Maximum is at least 1, so a total of 0 still gives a valid bar; for example, done 5
            ' with total 0 gives Maximum 1 and Value 1, a full bar.
            _bar.Maximum = Math.Max(total, 1)
            _bar.Value = Math.Min(done, _bar.Maximum)
            _label.Text = text
            ' DoEvents lets the window repaint and the Cancel click run while the caller keeps the
            ' UI thread busy; without it the flag could not change during the operation.
            Application.DoEvents()
            Return _cancelled
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' _form is set to Nothing afterward, so a second Dispose does nothing.
            If _form IsNot Nothing Then _form.Dispose()
            _form = Nothing
        End Sub

    End Class

End Namespace
