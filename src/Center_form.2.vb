Public Class Center_form
    Public Sub centerform(ByVal form As Form)
        ' This centres the form over main_form. For example, with Left 100, Width 800 and a form
        ' Width 200, the new X is 100 + 400 - 100 = 400.
        Dim new_location = New Point(CInt(main_form.Left + main_form.Width / 2 - form.Width / 2), CInt(main_form.Top + main_form.Height / 2 - form.Height / 2))
        form.Location = new_location

    End Sub

End Class
