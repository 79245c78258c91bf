Public Class progress_form

    Private Sub progress_form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close request is cancelled, so the window can only be hidden, never closed.
        e.Cancel = True

    End Sub

    Private Sub progress_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim center As New Center_form

        center.centerform(Me)
    End Sub

    Private Sub progress_form_visible(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim center As New Center_form
        ' Recentred on each show, as Load runs only once.
        If Me.Visible = True Then

            center.centerform(Me)
        End If

    End Sub
End Class
