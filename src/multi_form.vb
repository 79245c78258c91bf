Public Class multi_form

    'check each keypress on the textboxes to verify it is valid input for the box

    Private Sub code_num_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles code_num_text.KeyPress
        ' And binds tighter than Or, so this reads (not backspace and below 48) or above 57.
        ' Backspace and the digits 48 to 57 pass, and any other key is swallowed by setting KeyChar
        ' to Chr(0).
        If Not Asc(e.KeyChar) = 8 And Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.KeyChar = Chr(0)
    End Sub

    Private Sub address_text_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles address_text.KeyPress
        ' With And binding before Or, the keys that pass are backspace, codes 48 to 57, 65 to 70,
        ' 97 to 102 and a lowercase "x".
        If Not Asc(e.KeyChar) = 8 And Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 And Asc(e.KeyChar) < 65 Or Asc(e.KeyChar) > 70 And Asc(e.KeyChar) < 97 Or Asc(e.KeyChar) > 102 And e.KeyChar <> "x" Then e.KeyChar = Chr(0)
    End Sub

    Private Sub value_text_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles value_text.KeyPress
        If Not Asc(e.KeyChar) = 8 And Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 And Asc(e.KeyChar) < 65 Or Asc(e.KeyChar) > 70 And Asc(e.KeyChar) < 97 Or Asc(e.KeyChar) > 102 And e.KeyChar <> "x" Then e.KeyChar = Chr(0)
    End Sub

    Private Sub repeat_text_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles repeat_text.KeyPress
        If Not Asc(e.KeyChar) = 8 And Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.KeyChar = Chr(0)
    End Sub

    Private Sub address_inc_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles address_inc.KeyPress
        If Not Asc(e.KeyChar) = 8 And Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.KeyChar = Chr(0)
    End Sub

    Private Sub value_inc_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles value_inc.KeyPress
        If Not Asc(e.KeyChar) = 8 And Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' This runs for every close, including the title bar button, so the main form is always
    ''' re-enabled.
    ''' </summary>
    Private Sub array_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'if form is closed, reenable access to the main form
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    Private Sub create_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles create_button.Click
        ' The increment boxes hold at most 3 digits, so ToInt16 cannot overflow, and a value such
        ' as 300 is cut to "255" before it is passed on.
        Dim error1 As Boolean
        'calls function to validate user input
        If catch_error(error1) = True Then Exit Sub
        'caps address increment at 255 if anything higher is entered by the user
        If Convert.ToInt16(address_inc.Text, 10) > 255 Then address_inc.Text = "255"
        'ditto for value increment
        If Convert.ToInt16(value_inc.Text, 10) > 255 Then value_inc.Text = "255"
        'call function to create the array and add it to dictionary
        code_array.array_maker(codename_text.Text, Convert.ToInt32(code_num_text.Text), Convert.ToInt32(repeat_text.Text), address_text.Text, value_text.Text, Convert.ToInt32(address_inc.Text), Convert.ToInt32(value_inc.Text))
        ' Closing raises FormClosed, which also re-enables the main form and focuses its tree.
        Me.Close()
        main_form.changes = True
        'renable access to the main form
        main_form.Enabled = True
    End Sub

    Private Sub cancel_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_button.Click
        Me.Close()
        'renable access to the main form
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    ''' <summary>
    ''' error1 is passed ByVal, so the caller's variable never changes and only the return value
    ''' counts. The checks stop at the first failure, so only one tooltip shows at a time.
    ''' </summary>
    Private Function catch_error(ByVal error1 As Boolean) As Boolean
        'function to validate all the users input
        error1 = False
        'the tooltip used for each control is defined on the main_form
        If codename_text.Text = Nothing Then
            main_form.tooltip.Show("Codename cannot be left blank.", codename_text, 2000)
            error1 = True
            Return error1
        End If
        If code_num_text.Text = Nothing Then
            main_form.tooltip.Show("Please enter a starting number for the codename.", code_num_text, 2000)
            error1 = True
            Return error1
        End If
        If repeat_text.Text = Nothing Then
            main_form.tooltip.Show("Please enter the amount of times to increment the codename.", repeat_text, 2000)
            error1 = True
            Return error1
        End If
        If address_text.Text = Nothing Then
            main_form.tooltip.Show("Please enter the starting hex address.  Example: " & ControlChars.Quote & "0x12345678" & ControlChars.Quote, address_text, 2000)
            error1 = True
            Return error1
        End If
        Try
            ' OrElse checks the length first, so Substring only runs on a 10-character string.
            ' "0x12345678" passes because its second character is "x".
            If address_text.Text.Length <> 10 OrElse address_text.Text.Substring(1, 1) <> "x" Then
                main_form.tooltip.Show("Please enter a valid hex address.  Example: " & ControlChars.Quote & "0x12345678" & ControlChars.Quote, address_text, 2000)
                error1 = True
                Return error1
            End If
        Catch ex As Exception
        End Try
        If address_inc.Text = Nothing Then
            main_form.tooltip.Show("Please enter the amount to increment the address by.", address_inc, 2000)
            error1 = True
            Return error1
        End If
        If value_text.Text = Nothing Then
            main_form.tooltip.Show("Please Enter a valid hex value.  Example: " & ControlChars.Quote & "0x12345678" & ControlChars.Quote, value_text, 2000)
            error1 = True
            Return error1
        End If
        Try
            If value_text.Text.Length <> 10 OrElse value_text.Text.Substring(1, 1) <> "x" Then
                main_form.tooltip.Show("Please enter a valid hex value.  Example: " & ControlChars.Quote & "0x12345678" & ControlChars.Quote, value_text, 2000)
                error1 = True
                Return error1
            End If
        Catch ex As Exception
        End Try
        If value_inc.Text = Nothing Then
            main_form.tooltip.Show("Please enter the amount to increment the value by.  Input '0' for no increment.", value_inc, 2000)
            error1 = True
            Return error1
        End If
        ' Pasted text passes the keypress filters, so the four counts are checked for digits here.
        For Each box As TextBox In {code_num_text, repeat_text, address_inc, value_inc}
            If box.Text Like "*[!0-9]*" Then
                main_form.tooltip.Show("Please enter a whole number.", box, 2000)
                error1 = True
                Return error1
            End If
        Next
        Return error1
    End Function

    Private Sub multi_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim center As New Center_form
        center.centerform(Me)
    End Sub

    ''' <summary>
    ''' Recentres each time the form is shown again, not only on its first load.
    ''' </summary>
    Private Sub multi_form_visible(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Dim center As New Center_form
            center.centerform(Me)
        End If
    End Sub
End Class
