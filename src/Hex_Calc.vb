''' <summary>
''' A keypad-driven calculator that keeps one pending binary operation over 32-bit unsigned hex
''' values, plus two converter panels that mirror a decimal box into a hex box and back. Digit
''' buttons and keyboard keys write into calc_text. Operator buttons capture its text into oper1 and
''' the symbol into operation, and the next operator or equals passes oper1 and the new display text
''' to calculate. calculate writes the result back to both calc_text and oper1, so operations chain.
''' The edit flag is set after each operator or result, which makes the next digit start a fresh
''' number instead of appending; Clear empties all of this shared state through reset.
''' </summary>
Public Class Hex_Calc

    ''' <summary>
    ''' When True, the next digit replaces the display rather than appending. It is set after an
    ''' operator or a result and cleared by the first digit typed.
    ''' </summary>
    Public edit As Boolean = False
    ''' <summary>
    ''' Symbol of the pending operator, one of * / + -, or Nothing when no operation is waiting;
    ''' calculate switches on it.
    ''' </summary>
    Public operation As String = Nothing
    ''' <summary>
    ''' Left operand as hex text. After a successful calculation it holds the result, so a further
    ''' operator continues from it.
    ''' </summary>
    Public oper1 As String
    ''' <summary>
    ''' Right operand as hex text, taken from the display when an operator or equals fires and
    ''' cleared after a successful calculation.
    ''' </summary>
    Public oper2 As String

    Private Sub Hex_Calc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Slides the window open left to right; Hex_Calc_FormClosing slides it shut the other way.
        Animate.AnimateWindow(Handle, 200, Animate.AW_SLIDE Or Animate.AW_ACTIVATE Or Animate.AW_HOR_POSITIVE)
    End Sub
    Private Sub Hex_Calc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Animate.AnimateWindow(Handle, 200, Animate.AW_SLIDE Or Animate.AW_HIDE Or Animate.AW_HOR_NEGATIVE)
        ' Hands focus back to main_form once this helper window closes.
        Call main_form.Focus()
    End Sub


    'Begin Button Press Functions
    Private Sub btn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_0.Click
        ' A display of exactly "0", or a pending edit, means the typed digit starts a new number.
        ' So 0 then 5 shows "5", not "05", and after 1 + the next digit replaces "1". Pressing 0
        ' here just keeps "0".
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "0"
        Else
            ' Eight hex digits is the most the display takes, matching calc_text.MaxLength, which
            ' caps every operand at FFFFFFFF (4294967295). calculate relies on this so its
            ' operands fit in a Long. Further digits are refused with a tooltip.
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "0"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same replace-or-append rule as btn_0_Click; each digit handler differs only in the character
    ''' it writes.
    ''' </summary>
    Private Sub btn_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "1"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "1"
            End If
        End If
    End Sub
    Private Sub btn_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "2"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "2"
            End If
        End If
    End Sub
    Private Sub btn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_3.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "3"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "3"
            End If
        End If
    End Sub
    Private Sub btn_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_4.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "4"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "4"
            End If
        End If
    End Sub
    Private Sub btn_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_5.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "5"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "5"
            End If
        End If
    End Sub
    Private Sub btn_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_6.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "6"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "6"
            End If
        End If
    End Sub
    Private Sub btn_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_7.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "7"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "7"
            End If
        End If
    End Sub
    Private Sub btn_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_8.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "8"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "8"
            End If
        End If
    End Sub
    Private Sub btn_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_9.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "9"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "9"
            End If
        End If
    End Sub
    Private Sub btn_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_A.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "A"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "A"
            End If
        End If
    End Sub
    Private Sub btn_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_B.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "B"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "B"
            End If
        End If
    End Sub
    Private Sub btn_C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_C.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "C"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "C"
            End If
        End If
    End Sub
    Private Sub btn_D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_D.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "D"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "D"
            End If
        End If
    End Sub
    Private Sub btn_E_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_E.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "E"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "E"
            End If
        End If
    End Sub
    Private Sub btn_F_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_F.Click
        If calc_text.Text = "0" Or edit = True Then
            edit = False
            calc_text.Text = "F"
        Else
            If calc_text.Text.Length = 8 Then
                tooltip.Show("Unnecessary to calculate values larger than 'FFFFFFFF' (4294967295).", calc_text, 4000)
            Else
                calc_text.Text += "F"
            End If
        End If
    End Sub

    'math functions
    Private Sub btn_mult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_mult.Click
        ' Only the first operator of a sequence lands here: it stores the display as oper1 and
        ' queues the symbol. A display of "0" or an empty display is ignored, so no operation
        ' starts from zero.
        If operation = Nothing Then
            If calc_text.Text = Nothing Or calc_text.Text = "0" Then
            Else
                operation = "*"
                oper1 = calc_text.Text
                edit = True
            End If
        Else
            ' With an operation already waiting, the pending one is applied before this symbol is
            ' queued. For 5 + 3 then *, calculate runs + to show 8 and store it in oper1, and only
            ' then does operation become *. Swapping the order would apply * to 5 and 3.
            oper2 = calc_text.Text
            calculate(oper1, oper2)
            edit = True
            operation = "*"
        End If
    End Sub
    Private Sub btn_divide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_divide.Click
        If operation = Nothing Then
            If calc_text.Text = Nothing Or calc_text.Text = "0" Then
            Else
                operation = "/"
                oper1 = calc_text.Text
                edit = True
            End If
        Else
            ' Division follows the same apply-then-queue order; a zero divisor is handled inside
            ' calculate.
            oper2 = calc_text.Text
            calculate(oper1, oper2)
            edit = True
            operation = "/"
        End If
    End Sub
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        If operation = Nothing Then
            If calc_text.Text = Nothing Or calc_text.Text = "0" Then
            Else
                operation = "+"
                oper1 = calc_text.Text
                edit = True
            End If
        Else
            oper2 = calc_text.Text
            calculate(oper1, oper2)
            edit = True
            operation = "+"
        End If
    End Sub
    Private Sub btn_sub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sub.Click
        If operation = Nothing Then
            If calc_text.Text = Nothing Or calc_text.Text = "0" Then
            Else
                operation = "-"
                oper1 = calc_text.Text
                edit = True
            End If
        Else
            oper2 = calc_text.Text
            calculate(oper1, oper2)
            edit = True
            operation = "-"
        End If
    End Sub
    Private Sub btn_equals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_equals.Click
        ' Acts only once an operator button has stored oper1. After a result, operation is already
        ' Nothing, so pressing = again leaves the value unchanged and only sets edit.
        If oper1 > Nothing Then
            oper2 = calc_text.Text
            calculate(oper1, oper2)
            edit = True
        End If

    End Sub
    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        ' reset empties the display and all pending state; focus returns to calc_text so keyboard
        ' entry continues.
        reset()
        calc_text.Focus()
    End Sub

    'Miscellaneous functions
    Private Sub calc_text_handler(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calc_text.KeyPress
        ' Characters typed straight into calc_text are discarded. Because the form has KeyPreview
        ' on, Hex_Calc_keypress has already seen the key and clicked the matching button, so the
        ' display only changes through the button logic.
        e.KeyChar = ChrW(Nothing)
    End Sub
    Private Sub calculate(ByVal i As String, ByVal j As String)
        Dim a As Long
        ' Operands are parsed as base 16. With at most eight digits each, no operand exceeds
        ' 4294967295, so it fits in a Long.
        Dim val As Long = Convert.ToInt64(i, 16)
        Dim val2 As Long = Convert.ToInt64(j, 16)

        Select Case operation
            Case "*"
                Try
                    ' Products above FFFFFFFF reset the calculator. For example, 10000 * 10000 in
                    ' hex is 65536 * 65536 = 4294967296. If the Long multiplication itself
                    ' overflows, the exception goes to the Catch, which shows the range tooltip
                    ' and resets.
                    a = val * val2
                    If a > 4294967295 Then
                        reset()
                    Else
                        ' Hex writes the result in uppercase without leading zeros. Storing it in
                        ' oper1 and clearing operation lets the next operator continue from it.
                        calc_text.Text = Hex(a)
                        oper1 = Hex(a)
                        oper2 = Nothing
                        operation = Nothing
                    End If
                Catch ex As Exception
                    tooltip.Show("Unnecessary to calculate values greather than '4294967295' (FFFFFFFF).", calc_text, 4000)
                    reset()
                    Exit Select
                End Try
            Case "/"
                Try
                    ' Integer division truncates: 64 \ 5 in hex is 100 \ 5 = 20, shown as 14. A
                    ' zero divisor throws and falls to the Catch, which resets.
                    a = val \ val2
                    calc_text.Text = Hex(a)
                    oper1 = Hex(a)
                    oper2 = Nothing
                    operation = Nothing
                Catch ex As Exception
                    tooltip.Show("Dunno what the fuck happened....but it was bad.  Contact Fenneza.", calc_text, 4000)
                    reset()
                    Exit Select
                End Try

            Case "+"
                Try
                    a = val + val2
                    ' Sums past FFFFFFFF are refused rather than wrapped. For example, FFFFFFFF +
                    ' 1 = 4294967296 shows the tooltip and resets.
                    If a > 4294967295 Then
                        tooltip.Show("Unnecessary to calculate values greather than '4294967295' (FFFFFFFF).", calc_text, 4000)
                        reset()
                    Else
                        calc_text.Text = Hex(a)
                        oper1 = Hex(a)
                        oper2 = Nothing
                        operation = Nothing
                    End If
                Catch ex As Exception
                    tooltip.Show("Unnecessary to calculate values greather than '4294967295' (FFFFFFFF).", calc_text, 4000)
                    reset()
                    Exit Select
                End Try

            Case "-"
                Try
                    a = val - val2
                    ' Negative differences are clamped, so 3 - 5 shows 0 instead of a negative
                    ' value.
                    If a < 0 Then
                        a = 0
                    End If
                    calc_text.Text = Hex(a)
                    oper1 = Hex(a)
                    oper2 = Nothing
                    operation = Nothing
                Catch ex As Exception
                    tooltip.Show("Dunno what the fuck happened....but it was bad.  Contact Fenneza.", calc_text, 4000)
                    reset()
                    Exit Select
                End Try

        End Select

    End Sub
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Call Me.Close()
    End Sub
    Private Sub CopyToClipboardToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem2.Click
        ' Copies the display exactly as shown: uppercase hex text with no prefix.
        Clipboard.SetText(calc_text.Text)
    End Sub
    Private Sub reset()
        ' Leaves the display empty, with no operands, no pending operation and edit off. The next
        ' digit button therefore appends to empty text and starts a new number.
        calc_text.Text = "0"
        operation = Nothing
        edit = False
        calc_text.Text = Nothing
        oper1 = Nothing
        oper2 = Nothing
    End Sub
    Private Sub Hex_Calc_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Keys typed into any converter box are left to that box. Without these checks they would
        ' also drive the calculator, since KeyPreview sends every key here first.
        If hex_text.Focused = True Then Exit Sub
        If dec_text.Focused = True Then Exit Sub
        If Dec_text2.Focused = True Then Exit Sub
        If hex_text2.Focused = True Then Exit Sub
        ' Letters in either case map to the A-F buttons, so keyboard input follows the same
        ' eight-digit and edit rules as clicks.
        If calc_text.Text.Length < 9 Then
            Select Case Asc(e.KeyChar)
                Case 97 To 102, 65 To 70 'a-f, A-F
                    Select Case Asc(e.KeyChar)
                        Case 65, 97
                            btn_A.PerformClick()
                        Case 66, 98
                            btn_B.PerformClick()
                        Case 67, 99
                            btn_C.PerformClick()
                        Case 68, 100
                            btn_D.PerformClick()
                        Case 69, 101
                            btn_E.PerformClick()
                        Case 70, 102
                            btn_F.PerformClick()
                    End Select
                Case 48 To 57 '0-9
                    Select Case Asc(e.KeyChar)
                        Case 48
                            btn_0.PerformClick()
                        Case 49
                            btn_1.PerformClick()
                        Case 50
                            btn_2.PerformClick()
                        Case 51
                            btn_3.PerformClick()
                        Case 52
                            btn_4.PerformClick()
                        Case 53
                            btn_5.PerformClick()
                        Case 54
                            btn_6.PerformClick()
                        Case 55
                            btn_7.PerformClick()
                        Case 56
                            btn_8.PerformClick()
                        Case 57
                            btn_9.PerformClick()
                    End Select
                ' The range also covers comma and period, which match no inner case and do
                ' nothing.
                Case 42 To 47, 61 ' +-*/=
                    Select Case Asc(e.KeyChar)
                        Case 43
                            btn_add.PerformClick()
                        Case 45
                            btn_sub.PerformClick()
                        Case 42
                            btn_mult.PerformClick()
                        Case 47
                            btn_divide.PerformClick()
                        Case 61
                            btn_equals.PerformClick()
                    End Select
                ' Enter works like =.
                Case 13 'enter
                    btn_equals.PerformClick()
            End Select
        End If
    End Sub
    Private Sub BaseConvertorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles base_convertor.Click

        ' Flips the menu check and its caption, then sizes the window from the new state.
        If base_convertor.Checked Then
            base_convertor.Checked = False
            base_convertor.Text = "Base Convertor"
        Else
            base_convertor.Checked = True
            base_convertor.Text = "Hide Base Convertor"
        End If

        ' The sizes below are for the 6 x 13 font the form was designed at (AutoScaleDimensions);
        ' they grow with the font the form was scaled to, as its controls did.
        Dim scale As New SizeF(CurrentAutoScaleDimensions.Width / 6, CurrentAutoScaleDimensions.Height / 13)
        If base_convertor.Checked Then
            ' The converter group boxes sit at y 271 and 312, below the 272-pixel client area set
            ' at design time. The taller height brings them into view, and 304 hides them again.
            Me.Width = 236 * scale.Width
            Me.Height = 390 * scale.Height
        Else
            calc_text.Focus()
            Me.Width = 236 * scale.Width
            Me.Height = 304 * scale.Height
        End If
    End Sub
    Private Sub dec_check(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dec_text.KeyPress
        ' Backspace (8) passes and anything outside 0-9 is dropped, so dec_text can only hold
        ' digits, up to its MaxLength of 10.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.KeyChar = ChrW(Nothing)
        End If
    End Sub
    Private Sub hex_check(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hex_text.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            ' Accepts digits, A-F, a-f and backspace; hex_text upper-cases letters itself through
            ' CharacterCasing.
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                If Asc(e.KeyChar) < 65 Or Asc(e.KeyChar) > 70 Then
                    If Asc(e.KeyChar) < 97 Or Asc(e.KeyChar) > 102 Then
                        e.KeyChar = ChrW(Nothing)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub dec_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dec_text.TextChanged
        If dec_text.Text > Nothing Then
            ' Ten digits at most fits a Long, and values above 4294967295 are clamped. Writing
            ' hex_text fires hex_text_TextChanged, which writes the parsed value back here, so
            ' typing 5000000000 ends with FFFFFFFF and 4294967295 in the two boxes.
            Dim x As Long = Convert.ToInt64(dec_text.Text, 10)
            If x > 4294967295 Then x = 4294967295
            hex_text.Text = Hex(x)
        End If
    End Sub
    Private Sub hex_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hex_text.TextChanged
        If hex_text.Text > Nothing Then
            ' Eight hex digits at most, so the value never exceeds 4294967295.
            dec_text.Text = Convert.ToInt64(hex_text.Text, 16).ToString

            If hex_text.Text.Length > 0 Then
                ' Setting dec_text runs dec_text_TextChanged, which assigns this box again from
                ' the parsed number. For example, "0A" becomes 10 and comes back as "A". The caret
                ' is then moved to the end of the text.
                hex_text.SelectionStart = hex_text.Text.Length
            End If
        End If
    End Sub

    Private Sub dec_check2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dec_text2.KeyPress
        Select Case Asc(e.KeyChar)
            ' A minus sign is kept only at caret position 0, and only when the text does not
            ' already start with one.
            Case 45 '-
                If Dec_text2.Text.Length > 0 Then
                    If Dec_text2.Text.Substring(0, 1) = "-" Then
                        e.KeyChar = ChrW(Nothing)
                    End If
                End If
                If Dec_text2.SelectionStart <> 0 Then
                    e.KeyChar = ChrW(Nothing)
                End If
            ' Only one decimal point (46) is allowed.
            Case 46
                If Dec_text2.Text.Contains(".") Then
                    e.KeyChar = ChrW(Nothing)
                End If

            Case 8
            Case 48 To 57 '0-9
            Case Else
                e.KeyChar = ChrW(Nothing)
        End Select
    End Sub
    Private Sub dec_text2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dec_text2.TextChanged
        ' A lone minus sign is still being typed, so no conversion is attempted.
        If Dec_text2.Text = "-" Then Exit Sub
        Try
            ' Reacts only to typing in this box. When hex_text2_changed writes here this box is
            ' not focused, so the two handlers never feed each other.
            If Dec_text2.Focused Then
                If Dec_text2.Text > Nothing Then
                    ' And binds tighter than Or, so this exits for a lone "-" or for any text
                    ' starting with ".".
                    If Dec_text2.Text.Length = 1 And Dec_text2.Text.Substring(0, 1) = "-" Or Dec_text2.Text.Substring(0, 1) = "." Then
                        Exit Sub
                    Else
                        Dim fc As Float
                        ' Parsing follows the current culture's number format. Text that does not
                        ' parse throws, and the Catch leaves hex_text2 unchanged.
                        Dim x As Single = Convert.ToSingle(Dec_text2.Text)
                        fc = New Float
                        hex_text2.Text = fc.FloatToHex(x)
                    End If
                Else
                    ' Emptying the box clears the hex side too.
                    hex_text2.Text = Nothing
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    Private Sub hex_check2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hex_text2.KeyPress
        ' Backspace, digits and both cases of A-F pass; everything else is dropped.
        Select Case Asc(e.KeyChar)
            Case 8
            Case 48 To 57 '0-9
            Case 65 To 70
            Case 97 To 102
            Case Else
                e.KeyChar = ChrW(Nothing)
        End Select
    End Sub
    Private Sub hex_text2_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hex_text2.TextChanged
        ' Same focus guard as dec_text2_TextChanged, so only typing in this box triggers the
        ' hex-to-float direction.
        If hex_text2.Focused Then
            Try
                If hex_text2.Text > Nothing Then
                    Dim x As New Float()
                    ' Float.HexToFloat turns the hex text into a value whose ToString form is
                    ' written to Dec_text2. Any exception from the conversion is swallowed, and
                    ' Dec_text2 keeps its old value.
                    Dec_text2.Text = (x.HexToFloat(hex_text2.Text)).ToString


                    If hex_text2.Text.Length > 0 Then
                        hex_text2.SelectionStart = hex_text2.Text.Length
                    End If
                Else
                    Dec_text2.Text = Nothing
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
