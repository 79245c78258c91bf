''' <summary>
''' Dialog that checks a typed code pair and adds it as a new code node in the main form's code
''' tree. Where the node goes depends on the image index of the tree's selected node. A successful
''' save reformats the text, adds the node, raises the shared code count and its label, selects the
''' new node and marks the main form as changed. The buttons and the FormClosed handler each
''' re-enable the main form and return focus to its tree.
''' </summary>
Public Class Add_code_form

    Private Sub save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_btn.Click
        Dim new_index As Integer = 0
        'If code name was selected then proceed
        Select Case main_form.code_tree.SelectedNode.ImageIndex

            'Code name is selected.
            Case 3  'Add secondary codes to codename
                ' Image index 3 marks a code name, so the new code becomes its child. In this
                ' comparison Nothing and an empty string are equal, so both are rejected.
                If code_text.Text = Nothing Then
                    main_form.tooltip.Show("Code cannot be left blank", code_text, 2000)
                    Exit Sub
                ElseIf code_text.Text.Length < 21 Then
                    ' Text shorter than 21 characters cannot hold two ten-character fields and a
                    ' separator. The Substring calls below and in format_code would throw on it.
                    main_form.tooltip.Show("Invalid Code entry.  Correct Format:" + vbNewLine + "0x00000000 0x00000000", code_text, 2000)
                    Exit Sub
                Else
                    ' Only the "0x" prefixes at positions 0 and 11 and the space at position 10
                    ' are tested, not the digits. And evaluates all three tests, which cannot
                    ' throw once the length is at least 21.
                    If code_text.Text.Substring(0, 2).ToLower = "0x" And code_text.Text.Substring(10, 1) = " " And code_text.Text.Substring(11, 2).ToLower = "0x" Then

                    Else
                        main_form.tooltip.Show("Invalid Code entry.  Correct Format:" + vbNewLine + "0x00000000 0x00000000", code_text, 2000)
                        Exit Sub
                    End If

                End If

                ' For example, "0XABCDEF12 0x12345678 extra" is saved as "0xABCDEF12 0x12345678".
                Dim new_code As New TreeNode(format_code(code_text.Text))
                new_code.Tag = "code"
                new_code.ImageIndex = 4
                main_form.code_tree.SelectedNode.Nodes.Add(new_code)
                main_form.total_codes += 1
                main_form.total_codes_label.Text = main_form.total_codes.ToString
                ' The new node was appended, so it is the last child and its index is Count - 1.
                new_index = (main_form.code_tree.SelectedNode.Nodes.Count - 1)
                main_form.code_tree.SelectedNode = main_form.code_tree.SelectedNode.Nodes(new_index)
                main_form.changes = True
                Me.Close()
                main_form.Enabled = True
                main_form.code_tree.Focus()

            ' With a code selected, the new code becomes a sibling in the parent's collection.
            ' SelectedNode still refers to the old code until it is reassigned, so the Count read
            ' below uses that same collection.
            Case 4  'Code is selected.  Add code to its code name
                If code_text.Text = Nothing Then
                    main_form.tooltip.Show("Code cannot be left blank", code_text, 2000)
                    Exit Sub
                ElseIf code_text.Text.Length < 21 Then
                    main_form.tooltip.Show("Invalid Code entry.  Correct Format:" + vbNewLine + "0x00000000 0x00000000", code_text, 2000)
                    Exit Sub
                Else
                    If code_text.Text.Substring(0, 2).ToLower = "0x" And code_text.Text.Substring(10, 1) = " " And code_text.Text.Substring(11, 2).ToLower = "0x" Then

                    Else
                        main_form.tooltip.Show("Invalid Code entry.  Correct Format:" + vbNewLine + "0x00000000 0x00000000", code_text, 2000)
                        Exit Sub
                    End If

                End If

                Dim new_code As New TreeNode(format_code(code_text.Text))
                new_code.Tag = "code"
                new_code.ImageIndex = 4
                main_form.code_tree.SelectedNode.Parent.Nodes.Add(new_code)
                main_form.total_codes += 1
                main_form.total_codes_label.Text = main_form.total_codes.ToString
                new_index = (main_form.code_tree.SelectedNode.Parent.Nodes.Count - 1)
                main_form.code_tree.SelectedNode = main_form.code_tree.SelectedNode.Parent.Nodes(new_index)
                main_form.changes = True
                Me.Close()
                main_form.Enabled = True
                main_form.code_tree.Focus()

            ' Any other selection does nothing and leaves the dialog open.
            Case Else

        End Select

    End Sub

    Private Sub cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_btn.Click
        'Hide ToolTIp
        Try
            ' A failure while hiding the tooltip is ignored, so Cancel still closes the dialog.
            main_form.tooltip.Hide(code_text)
        Catch ex As Exception


        End Try

        Me.Close()
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    ''' <summary>
    ''' Expects text already checked by save_btn_Click. It lowercases both prefixes and drops
    ''' anything after position 20.
    ''' </summary>
    Private Function format_code(ByVal code As String) As String
        code = "0x" + code.Substring(2, 8) + " 0x" + code.Substring(13, 8)
        Return code
    End Function

    Private Sub add_code_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This also re-enables the main form when the dialog is closed from the title bar.
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    Private Sub addcode_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Center form on main window
        Dim center_form As New Center_form
        center_form.centerform(Me)
    End Sub

    Private Sub addcode_form_visible(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        'Center form on main window
        If Me.Visible = True Then
            Dim center_form As New Center_form
            ' Re-centers the dialog each time it is shown, not only on Load.
            center_form.centerform(Me)
        End If
    End Sub
End Class
