Public Class NewsForm

    Private Sub NewsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        statusWindow.Text = "open"
    End Sub

    '' Closing only hides the window, so that the default instance keeps its state.
    Private Sub NewsForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
            seenState.Text = "seen"
        End If
    End Sub
End Class
