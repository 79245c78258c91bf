Public Class progress_form

    'CODE TO PREVENT CLOSING WITH ALT+F4
    Private Sub progress_form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
    End Sub

    'CODE TO CENTER FORM WHEN LOADED
    Private Sub progress_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim center As New Center_form
        center.centerform(Me)
    End Sub

    'CODE TO RE-CENTER FORM WHEN BECOMES VISIBLE
    Private Sub progress_form_visible(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim center As New Center_form
        If Me.Visible = True Then
            center.centerform(Me)
        End If
    End Sub
End Class
