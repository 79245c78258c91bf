''' <summary>
''' Shows the about box, centred by Center_form on load; OK closes it, and any close re-enables and
''' refocuses the main window, which stays disabled meanwhile.
''' </summary>
Public Class about_form

    Private Sub ok_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_btn.Click
        Me.Close()
    End Sub

    Private Sub about_form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        main_form.Enabled = True
        main_form.Focus()
    End Sub

    Private Sub about_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim center As New Center_form
        center.centerform(Me)
    End Sub
End Class
