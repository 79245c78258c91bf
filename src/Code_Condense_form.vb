''' <summary>
''' Passes a code name, an address, a value and three counts from its text boxes to
''' code_condense.condense. While the form is open, key press handlers limit what can be typed:
''' hexadecimal digits and x for the address and value, and decimal digits for the counts. The
''' create button checks the boxes in a fixed order and reports only the first problem, as a
''' two-second tooltip from main_form. However the form is closed, FormClosed re-enables main_form
''' and returns focus to its code_tree.
''' </summary>
Public Class Code_Condense_form


    ''' <summary>
    ''' Center_form.centerform gets this form both on load and whenever it becomes visible again, so
    ''' a reused instance is handled the same as a new one.
    ''' </summary>
    Private Sub Code_Condenser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim center As New Center_form
        center.centerform(Me)
    End Sub
    Private Sub code_condenser_visible(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Dim center As New Center_form
            center.centerform(Me)
        End If
    End Sub
    ''' <summary>
    ''' Runs after every close, including Me.Close from the cancel and create buttons, so main_form
    ''' is re-enabled on every path.
    ''' </summary>
    Private Sub Condenser_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    'This code snippet is used to make sure that only legal values can be entered in the textboxes
    Private Sub address_text_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles address_text.KeyPress

        ' Asc(KeyChar) is compared against Keys values that share character codes: Keys.D0 to
        ' Keys.D9 are 48 to 57 ('0' to '9'), Keys.A to Keys.F are 65 to 70 ('A' to 'F') and
        ' Keys.Back is 8, so hex digits of either case and backspace pass unchanged.
        Select Case Asc(e.KeyChar)
            ' Uppercase X becomes lowercase because create_btn_Click only accepts a lowercase x as
            ' the second character.
            Case Asc("X")
                e.KeyChar = "x"
            Case Asc("x")
            Case Keys.D0 To Keys.D9 'TOP SECTION OF KEYBOARD
            Case Asc("a") To Asc("f") 'LOWERCASE a to f
            Case Keys.A To Keys.F 'UPPERCASE A to F
            Case Keys.Back
            ' Any other key has its character blanked out so it is not typed.
            Case Else
                e.KeyChar = ""
        End Select

    End Sub
    Private Sub value_text_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles value_text.KeyPress
        ' Same filter as address_text, applied to the value box.
        Select Case Asc(e.KeyChar)
            Case Asc("X")
                e.KeyChar = "x"
            Case Asc("x")
            Case Keys.D0 To Keys.D9 'TOP SECTION OF KEYBOARD
            Case Asc("a") To Asc("f") 'LOWERCASE a to f
            Case Keys.A To Keys.F 'UPPERCASE A to F
            Case Keys.Back
            Case Else
                e.KeyChar = ""
        End Select
    End Sub
    Private Sub address_inc_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles address_inc.KeyPress

        ' The increment and repeat boxes accept only decimal digits and backspace, with no x or
        ' hex letters.
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9 'TOP SECTION OF KEYBOARD
            Case Keys.Back
            Case Else
                e.KeyChar = ""
        End Select

    End Sub
    Private Sub value_inc_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles value_inc.KeyPress

        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9 'TOP SECTION OF KEYBOARD
            Case Keys.Back
            Case Else
                e.KeyChar = ""
        End Select

    End Sub
    Private Sub repeat_text_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles repeat_text.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9
            Case Keys.Back
            Case Else
                e.KeyChar = ""
        End Select
    End Sub

    'At this point, the keypress event is no longer handing 'all' input in the textboxes
    'The code below simply does error checks
    'Again, this is 99% of the time not needed if people would actually follow instructions
    Private Sub cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_btn.Click
        ' Close raises FormClosed, which also re-enables main_form and focuses code_tree.
        Me.Close()
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub
    ''' <summary>
    ''' Each check shows its message for 2000 ms beside the offending box and exits, so only the
    ''' first failure is reported and nothing is created until all checks pass.
    ''' </summary>
    Private Sub create_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles create_btn.Click
        'error checking
        If address_text.Text = Nothing Then
            main_form.tooltip.Show("Address cannot be left blank.", address_text, 2000)
            Exit Sub
        End If

        If value_text.Text = Nothing Then
            main_form.tooltip.Show("Value cannot be left blank.", value_text, 2000)
            Exit Sub
        End If

        If codename_text.Text = Nothing Then
            main_form.tooltip.Show("Codename cannot be left blank.", codename_text, 2000)
            Exit Sub
        End If

        If address_inc.Text = Nothing Then
            main_form.tooltip.Show("Address Increment cannot be left blank.", address_inc, 2000)
            Exit Sub
        End If

        If value_inc.Text = Nothing Then
            main_form.tooltip.Show("Value Increment cannot be left blank.", value_inc, 2000)
            Exit Sub
        End If

        If repeat_text.Text = Nothing Then
            main_form.tooltip.Show("Repeat amount cannot be left blank.", repeat_text, 2000)
            Exit Sub
        End If

        ' The length check comes first so that Substring(1, 1) below has characters to read. For
        ' example, "0x00214FEE" has length 10 and its character at index 1 is "x", and longer text
        ' also passes.
        If address_text.Text.Length < 10 Then
            main_form.tooltip.Show("Incorrect address format.  Example: 0x00214FEE", address_text, 2000)
            Exit Sub
        End If

        If Not address_text.Text.Substring(1, 1) = "x" Then
            main_form.tooltip.Show("Incorrect address format.  Example: 0x00214FEE", address_text, 2000)
            Exit Sub
        End If

        If value_text.Text.Length < 10 Then
            main_form.tooltip.Show("Incorrect value format.  Example: 0x0000FFFF", value_text, 2000)
            Exit Sub
        End If

        ' As with the address, the value needs at least ten characters with a lowercase x at index
        ' 1.
        If Not value_text.Text.Substring(1, 1) = "x" Then
            main_form.tooltip.Show("Incorrect value format.  Example: 0x0000FFFF", value_text, 2000)
            Exit Sub
        End If

        ' Pasted text passes the keypress filters, so the three counts are checked for digits here.
        For Each box As TextBox In {repeat_text, address_inc, value_inc}
            ' Like with "*[!0-9]*" matches when any character is not a digit, so "12a" fails and
            ' "120" passes.
            If box.Text Like "*[!0-9]*" Then
                main_form.tooltip.Show("Please enter a whole number.", box, 2000)
                Exit Sub
            End If
        Next

        Dim condense As New code_condense
        ' Convert.ToInt16 reads each count as a 16-bit integer, so a count above 32767 raises an
        ' OverflowException. The arguments go in the order code name, address, value, repeat,
        ' address increment, value increment.
        condense.condense(codename_text.Text, address_text.Text, value_text.Text, Convert.ToInt16(repeat_text.Text), Convert.ToInt16(address_inc.Text), Convert.ToInt16(value_inc.Text))
        ' Closing here triggers FormClosed, which hands control back to main_form.
        Me.Close()
    End Sub


End Class
