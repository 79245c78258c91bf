''' <summary>
''' Validates a Sony code and game name, then adds the game as a node under the first root of
''' main_form's code tree. On a successful save it also raises the game count, selects the new node
''' and flags unsaved changes. main_form is re-enabled on save, cancel or close, and the dialog
''' recenters itself whenever it loads or becomes visible.
''' </summary>
Public Class add_game_form

    Private Sub save_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_game.Click
        Dim new_index As Integer = 0

        ' Rejecting codes shorter than 10 characters also keeps Substring(4, 1) below within
        ' range.
        If add_sony_text.Text.Length < 10 Then
            main_form.tooltip.Show("Invalid Sony Code.", add_sony_text, 2000)
            Exit Sub
        End If

        ' In POPS mode index 4 must be an underscore (SLUS_12345); otherwise it must be a hyphen
        ' (ULUS-12345).
        If main_form.POPS = False Then
            If add_sony_text.Text.Substring(4, 1) <> "-" Then
                main_form.tooltip.Show("Invalid Sony Code. Example: ULUS-12345", add_sony_text, 2000)
                Exit Sub
            End If
        ElseIf main_form.POPS = True Then
            If add_sony_text.Text.Substring(4, 1) <> "_" Then
                main_form.tooltip.Show("Invalid Sony Code. Example: SLUS_12345", add_sony_text, 2000)
                Exit Sub
            End If
        End If

        If add_game_text.Text = Nothing Then
            main_form.tooltip.Show("Game Name cannot be blank.", add_game_text, 2000)
            Exit Sub

        ElseIf add_game_text.Text > Nothing And add_sony_text.Text.Length = 10 Then

            ' Node text and key are both "Name (CODE)", e.g. "Game (ULUS-12345)".
            main_form.code_tree.Nodes.Item(0).Nodes.Add(add_game_text.Text & " (" & add_sony_text.Text & ")", add_game_text.Text & " (" & add_sony_text.Text & ")").ImageIndex = 1

            main_form.total_games += 1
            main_form.total_games_label.Text = main_form.total_games.ToString

            ' The node just added is the last child, so its index is Count - 1.
            new_index = main_form.code_tree.Nodes.Item(0).Nodes.Count - 1

            main_form.code_tree.SelectedNode = main_form.code_tree.Nodes.Item(0).Nodes.Item(new_index)

            main_form.Enabled = True
            main_form.changes = True

            Me.Close()
        End If
    End Sub

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click

        ' Any exception from hiding the tooltips is ignored, so cancel always closes.
        Try
            main_form.tooltip.Hide(add_game_text)
            main_form.tooltip.Hide(add_sony_text)

        Catch ex As Exception

        End Try

        main_form.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after every close, including save and cancel, and returns focus to the tree.
    ''' </summary>
    Private Sub add_game_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        main_form.Enabled = True
        main_form.code_tree.Focus()

    End Sub

    Private Sub add_game_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim center As New Center_form

        center.centerform(Me)
    End Sub

    Private Sub add_game_form_visible(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Dim center As New Center_form

            center.centerform(Me)
        End If
    End Sub
End Class
