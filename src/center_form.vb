Public Class Center_form
    ''' <summary>
    ''' Centres form over main_form; the / divisions yield Doubles, which are rounded back to
    ''' Integer when assigned to the point.
    ''' </summary>
    Public Sub centerform(ByVal form As Form)
        Dim p As New Point()

        p.X = (main_form.Left + (main_form.Width / 2)) - (form.Width / 2)
        p.Y = (main_form.Top + (main_form.Height / 2)) - (form.Height / 2)
        form.Location = p
    End Sub
End Class
