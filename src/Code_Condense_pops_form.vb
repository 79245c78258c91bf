Public Class Code_Condense_pops_form


    ''' <summary>
    ''' Centers the dialog once when it first loads.
    ''' </summary>
    Private Sub Code_Condenser_POPS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim centerit As New Center_form
        centerit.centerform(Me)
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on hide as well as show, so only the becoming-visible case recenters;
    ''' this repeats the centering on every later show, not just the first load.
    ''' </summary>
    Private Sub code_condenser_POPS_visible(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Dim centerit As New Center_form
            centerit.centerform(Me)
        End If

    End Sub


    ''' <summary>
    ''' Runs however the dialog closes (Create, Cancel or the title bar), so main_form is always
    ''' re-enabled and focus goes back to code_tree.
    ''' </summary>
    Private Sub Condenser_Form_POPS_Closed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub
    ''' <summary>
    ''' Accepts only hex digits: 48-57 are '0'-'9', 97-102 are 'a'-'f', 65-70 are 'A'-'F', and 8 is
    ''' backspace. Any other key is swallowed by replacing it with ChrW(0).
    ''' </summary>
    Private Sub address_text_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Address_text.KeyPress
        Dim keychar As Integer = Asc(e.KeyChar)
        If (keychar < 48 OrElse keychar > 57) Then 'Check the digits
            If (keychar < 97 OrElse keychar > 102) Then 'check the lowercase
                If (keychar < 65 OrElse keychar > 70) Then  'check the uppercase
                    If (keychar <> 8) Then 'Only allow the user to delete (backspace key allowed)
                        e.KeyChar = ChrW(0)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same hex-only filter as the address box, so the start value also stays hex text.
    ''' </summary>
    Private Sub value_text_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Value_text.KeyPress
        Dim keychar As Integer = Asc(e.KeyChar)
        If (keychar < 48 OrElse keychar > 57) Then  'Check the digits
            If (keychar < 97 OrElse keychar > 102) Then 'check the lowercase
                If (keychar < 65 OrElse keychar > 70) Then  'check the uppercase
                    If (keychar <> 8) Then
                        e.KeyChar = ChrW(0)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The increment boxes and the repeat box take decimal digits and backspace only, unlike the
    ''' hex address and value boxes.
    ''' </summary>
    Private Sub address_inc_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles a_inc.KeyPress
        Dim keychar As Integer = Asc(e.KeyChar)
        If (keychar < 48 OrElse keychar > 57) Then  'Check the digits
            If (keychar <> 8) Then
                e.KeyChar = ChrW(0)
            End If
        End If

    End Sub
    Private Sub value_inc_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles v_inc.KeyPress
        Dim keychar As Integer = Asc(e.KeyChar)
        If (keychar < 48 OrElse keychar > 57) Then  'Check the digits
            If (keychar <> 8) Then
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub
    Private Sub repeat_text_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles repeat_text.KeyPress
        Dim keychar As Integer = Asc(e.KeyChar)
        If (keychar < 48 OrElse keychar > 57) Then  'Check the digits
            If (keychar <> 8) Then
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clamps the repeat count to 255, for example typing "300" turns it into "255". Setting Text
    ''' fires this handler again, but "255" is not above 255, so it stops there. Val reads pasted
    ''' text only as far as its digits go, and create_btn_Click refuses text that is not a number.
    ''' </summary>
    Private Sub repeat_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles repeat_text.TextChanged
        If (repeat_text.Text <> "" AndAlso Val(repeat_text.Text) > 255) Then
            repeat_text.Text = "255"
        End If
    End Sub
    ''' <summary>
    ''' Same 255 clamp as the repeat count, applied to the address increment.
    ''' </summary>
    Private Sub a_inc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a_inc.TextChanged
        If (a_inc.Text <> "" AndAlso Val(a_inc.Text) > 255) Then
            a_inc.Text = "255"
        End If

    End Sub

    ''' <summary>
    ''' Same 255 clamp, applied to the value increment.
    ''' </summary>
    Private Sub v_inc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v_inc.TextChanged
        If (v_inc.Text <> "" AndAlso Val(v_inc.Text) > 255) Then
            v_inc.Text = "255"
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order; the first failure shows a two-second tooltip beside the
    ''' offending box and returns, so only one problem is reported per click.
    ''' </summary>
    Private Sub create_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles create_btn.Click
        ' In Visual Basic a string equals Nothing when it is empty, so this catches a blank box.
        If (codename_text.Text = Nothing) Then
            main_form.tooltip.Show("Codename cannot be left blank.", codename_text, 2000)
            Return
        End If
        If (repeat_text.Text = Nothing) Then
            main_form.tooltip.Show("Repeat amount cannot be left blank.", repeat_text, 2000)
            Return
        End If
        If (Address_text.Text = Nothing) Then
            main_form.tooltip.Show("Address cannot be left blank.  Example: 8001FAC0", Address_text, 2000)
            Return
        End If
        ' With MaxLength 8, this length check forces exactly eight hex characters.
        If (Address_text.Text.Length < 8) Then
            main_form.tooltip.Show("Invalid address entry.  Example: 8001FAC0", Address_text, 2000)
            Return

        End If
        If (a_inc.Text = Nothing) Then
            main_form.tooltip.Show("Address increment cannot be left blank.", a_inc, 2000)
            Return

        End If
        If (Value_text.Text = Nothing) Then
            main_form.tooltip.Show("Value cannot be left blank.  Example: 00FF", Value_text, 2000)
            Return
        End If
        ' With MaxLength 4, the value must be exactly four hex characters.
        If (Value_text.Text.Length < 4) Then
            main_form.tooltip.Show("Invalid value entry.  Example: 00FF", Value_text, 2000)
            Return
        End If

        If (v_inc.Text = Nothing) Then
            main_form.tooltip.Show("Value increment cannot be left blank.", v_inc, 2000)
            Return
        End If
        ' Pasted text passes the keypress filters, so the three counts are checked for digits here.
        For Each box As TextBox In {repeat_text, a_inc, v_inc}
            If (box.Text Like "*[!0-9]*") Then
                main_form.tooltip.Show("Please enter a whole number.", box, 2000)
                Return
            End If
        Next
        ' Address and value go on as hex text unchanged. The three counts are converted to Int16
        ' and stay within 0-255 because of the clamps. Closing afterwards triggers the FormClosed
        ' handler.
        Dim condense As New code_condense
        condense.condense_pops(codename_text.Text, Address_text.Text, Value_text.Text, Convert.ToInt16(repeat_text.Text), Convert.ToInt16(a_inc.Text), Convert.ToInt16(v_inc.Text))
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without passing anything on; the FormClosed handler still restores main_form.
    ''' </summary>
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub
End Class
