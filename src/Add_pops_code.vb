Public Class Add_pops_code

    Private Sub save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_btn.Click
        Dim codename_node As TreeNode
        'If code name was selected then proceed
        Select Case main_form.code_tree.SelectedNode.ImageIndex
            Case 3  'Add secondary codes to codename
                codename_node = main_form.code_tree.SelectedNode
            Case 4  'Code is selected.  Add code to its code name
                codename_node = main_form.code_tree.SelectedNode.Parent
            Case Else
                Exit Sub
        End Select

        ' Same layout that main_form's code_apply checks in POPS mode: "801430B8 FFFF", 13
        ' characters with the space at index 8.
        If code_text.Text = Nothing Then
            main_form.tooltip.Show("Code cannot be left blank", code_text, 2000)
            Exit Sub
        ElseIf code_text.Text.Length < 13 OrElse code_text.Text.Substring(8, 1) <> " " Then
            main_form.tooltip.Show("Invalid Code entry.  Correct Format:" + vbNewLine + "801430B8 FFFF", code_text, 2000)
            Exit Sub
        End If

        Dim new_code As New TreeNode(code_text.Text)
        new_code.Tag = "code"
        new_code.ImageIndex = 4
        codename_node.Nodes.Add(new_code)
        main_form.total_codes += 1
        main_form.total_codes_label.Text = main_form.total_codes.ToString
        main_form.code_tree.SelectedNode = new_code
        main_form.changes = True
        Me.Close()
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    Private Sub cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_btn.Click
        'Hide ToolTIp
        Try
            main_form.tooltip.Hide(code_text)
        Catch ex As Exception
        End Try

        Me.Close()
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    Private Sub add_pops_code_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    Private Sub add_pops_code_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Center form on main window
        Dim center_form As New Center_form
        center_form.centerform(Me)
    End Sub

    Private Sub add_pops_code_visible(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        'Center form on main window
        If Me.Visible = True Then
            Dim center_form As New Center_form
            center_form.centerform(Me)
        End If
    End Sub
End Class
