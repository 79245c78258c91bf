''' <summary>
''' Dialog that adds a code name node, drawn with image index 3, to the main form's code tree. Where
''' it goes depends on what kind of node is selected. Save rejects a blank name, adds the node,
''' raises the shared code name count and its label, and marks the main form as changed. It then
''' selects the new node. Cancel, a successful save and the FormClosed handler each re-enable the
''' main form and focus its tree.
''' </summary>
Public Class add_codename_form
   
    Private Sub cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_btn.Click
        Try
            ' A failure while hiding the tooltip is ignored, so Cancel still reaches Close.
            main_form.tooltip.Hide(codename_text)
        Catch ex As Exception

        End Try

        Me.Close()
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    Private Sub save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_btn.Click
        Dim new_index As Integer = 0
        'If "Code Library" is selected
        Select Case main_form.code_tree.SelectedNode.ImageIndex
            ' Image index 1, the library node, takes the new code name as a direct child.
            Case 1
                If codename_text.Text = Nothing Then
                    main_form.tooltip.Show("Code Name cannot be blank.", codename_text, 2000)
                    Exit Sub

                Else
                    ' The name is used as both the node's key and its text. Unlike code nodes, no
                    ' Tag is set here.
                    main_form.code_tree.SelectedNode.Nodes.Add(codename_text.Text, codename_text.Text).ImageIndex = 3
                    main_form.total_codenames += 1
                    main_form.total_codenames_label.Text = main_form.total_codenames.ToString
                    main_form.changes = True
                    ' The dialog closes before the new node is selected. SelectedNode still refers
                    ' to the node that was selected when Save was pressed. The appended node is
                    ' therefore the last entry of that node's collection, at Count - 1.
                    Me.Close()
                    main_form.Enabled = True
                    new_index = (main_form.code_tree.SelectedNode.Nodes.Count - 1)
                    main_form.code_tree.SelectedNode = main_form.code_tree.SelectedNode.Nodes(new_index)
                    main_form.code_tree.Focus()

                End If
            ' With a code name selected, the new one becomes a sibling in the same parent
            ' collection.
            Case 3
                If codename_text.Text = Nothing Then
                    main_form.tooltip.Show("Code Name cannot be blank.", codename_text, 2000)
                    Exit Sub

                Else
                    main_form.code_tree.SelectedNode.Parent.Nodes.Add(codename_text.Text, codename_text.Text).ImageIndex = 3
                    main_form.total_codenames += 1
                    main_form.total_codenames_label.Text = main_form.total_codenames.ToString
                    main_form.changes = True
                    Me.Close()
                    main_form.Enabled = True
                    new_index = (main_form.code_tree.SelectedNode.Parent.Nodes.Count - 1)
                    main_form.code_tree.SelectedNode = main_form.code_tree.SelectedNode.Parent.Nodes(new_index)
                    main_form.code_tree.Focus()

                End If

            ' With a code selected, the code names sit in its grandparent's collection. Under
            ' library > name > code, the new name is added beneath library. Any other image index
            ' matches no case and leaves the dialog open.
            Case 4
                If codename_text.Text = Nothing Then
                    main_form.tooltip.Show("Code Name cannot be blank.", codename_text, 2000)
                    Exit Sub

                Else
                    main_form.code_tree.SelectedNode.Parent.Parent.Nodes.Add(codename_text.Text, codename_text.Text).ImageIndex = 3
                    main_form.total_codenames += 1
                    main_form.total_codenames_label.Text = main_form.total_codenames.ToString
                    main_form.changes = True
                    Me.Close()
                    main_form.Enabled = True
                    new_index = (main_form.code_tree.SelectedNode.Parent.Parent.Nodes.Count - 1)
                    main_form.code_tree.SelectedNode = main_form.code_tree.SelectedNode.Parent.Parent.Nodes(new_index)
                    main_form.code_tree.Focus()

                End If


        End Select

    End Sub

    Private Sub add_codename_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        main_form.Enabled = True
        main_form.code_tree.Focus()
    End Sub

    Private Sub addcodename_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Center form on main window
        Dim center_form As New Center_form
        center_form.centerform(Me)

    End Sub

    Private Sub addcodename_form_visible(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        'Center form on main window
        If Me.Visible = True Then
            Dim center_form As New Center_form
            ' Re-centers the dialog each time it becomes visible, as well as on Load.
            center_form.centerform(Me)

        End If
    End Sub

End Class
