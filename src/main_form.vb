Imports System.ComponentModel

''' <summary>
''' Main window that holds the whole database in code_tree: one root node (image 0), games below it
''' (image 1, shown as 2 when selected), codenames (image 3) and codes (image 4). Almost every
''' handler branches on those image indices or on node level, and the Shared fields below hold the
''' editor state as class-wide values.
''' </summary>
Public Class main_form
    'Main form for the program
    'This starts the UI and holds it all together.  Logically, this
    'is the heart and soul of the program.
    '
    '
    Public Shared changes As Boolean = False 'Keeps track of whether there have been any changes
    ''' <summary>
    ''' Checked by OpenDatabase, refresh_color, tree_menu_Opening and main_form_keydown before they
    ''' touch code_tree.Nodes(0); nothing in this class sets it.
    ''' </summary>
    Public Shared loaded As Boolean = False 'Keeps track of whether there is a database loaded
    ''' <summary>
    ''' Read by code_tree_AfterCheck to decide whether a node whose check changes is expanded, and
    ''' cleared for a while by Uncheck_all_Nodes. It starts False, as expand_menu starts unchecked.
    ''' </summary>
    Public Shared expand_on_checked As Boolean = False 'Keeps track of the "Expand Item When Checked" property
    ' Loop bounds of Save_Database.save_as: the games, a game's codenames and a codename's codes.
    Public Shared game_num As Integer
    Public Shared codename_num As Integer
    Public Shared code_num As Integer
    ''' <summary>
    ''' True selects the POPS layout: code input is checked as "801430B8 FFFF" instead of
    ''' "0x12345678 0x0000FFFF", value_lbl decodes 4 hex digits instead of 8, and the POPS add and
    ''' condense forms are used.
    ''' </summary>
    Public Shared POPS As Boolean = False 'Keeps track of POPS property, determines how to write the database
    ''' <summary>
    ''' Set by statistics(); code_delete_Click adjusts total_codes alone without a full recount.
    ''' </summary>
    Public Shared total_games As Integer
    Public Shared total_codenames As Integer
    Public Shared total_codes As Integer
    Private Sub sort_tree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sort_tree.Click
        'The Sort Game, Codename, Code button on the main form
        If MessageBox.Show("Sort the Code Database alphabetically?", "Sort Code Database", _
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            'Create a tree_node to store contents of the treeview with
            'The point of this is to replace the constant nodes with a cloned node and sort it using the nodesorter class
            Dim no As TreeNode
            ' Temporary tree; assigning TreeViewNodeSorter to it sorts its nodes, and clones are
            ' then copied back into code_tree in that order.
            Dim sorted_temp As TreeView = New TreeView
            'To sort the code_tree, you have to copy it's contents into a temporary storage area, remove all of the nodes,
            're-add them into the code_tree, then use the nodesorter class to sort them
            code_tree.BeginUpdate() 'Stop the screen from redrawing
            '
            'To manually add treenodes to treeviews, items must first be cloned
            '
            'Refers to the root nodes (the game name nodes)
            For Each no In code_tree.Nodes
                ' Clone copies each root node with its whole subtree, so games, codenames and
                ' codes all move to the temporary tree.
                sorted_temp.Nodes.Add(no.Clone())
            Next
            'Set a sort criteria
            sorted_temp.TreeViewNodeSorter = New nodesorter 'nodesorter class
            '
            code_tree.Nodes.Clear()
            ' Nodes are cloned a second time because a node can belong to only one TreeView, and
            ' the temporary tree is disposed just below.
            For Each no In sorted_temp.Nodes
                code_tree.Nodes.Add(no.Clone())
            Next
            'Free any resources used by the sorted_temp treeview
            sorted_temp.Dispose()
            ' BeginUpdate above and EndUpdate here bracket the clear and refill, so the tree
            ' repaints once.
            code_tree.EndUpdate() 'Let the screen redraw
            code_tree.Focus() 'Focus on the treeview
            ' Every node is replaced by a new object, so the node selected before the sort is no
            ' longer in the tree, and the database counts as changed even if it was already in
            ' order.
            changes = True 'Changes made
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the game node's text as "Name (SONYCODE)" from the two boxes after validation.
    ''' SelectedImageIndex tells which level is selected, so the game is found as the node itself,
    ''' its parent or its grandparent. The format matches the parse in code_tree_AfterSelect.
    ''' </summary>
    Private Sub game_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles game_apply.Click
        'The game name's apply button on the main form

        'Verify user input to insure no invalid data can be put into the code_tree (formatting)
        Select Case code_tree.SelectedNode.SelectedImageIndex
            ' A code is selected, so the game to rename is its grandparent.
            Case 4 'User clicks on code in game
                If game_text.Text = vbNullString Then
                    tooltip.Show("Game Name cannot be left blank.", game_text, 2000)
                    Exit Sub
                End If
                If sony_text.Text = vbNullString Then
                    tooltip.Show("Sony Code cannot be left blank.", sony_text, 2000)
                    Exit Sub
                End If
                ' sony_text has MaxLength 10, so this test means exactly 10 characters, e.g.
                ' "ULUS-12345".
                If sony_text.Text.Length < 10 Then
                    tooltip.Show("Invalid Sony Code.", sony_text, 2000)
                    Exit Sub
                End If
                Select Case POPS
                    Case False
                        ' Index 4 is the fifth character: "-" in standard mode ("ULUS-12345"), "_"
                        ' in POPS mode ("SLUS_12345").
                        If sony_text.Text.Substring(4, 1) <> "-" Then
                            tooltip.Show("Invalid Sony Code. Example: ULUS-12345", sony_text, 2000)
                            Exit Sub
                        End If
                    Case True
                        If sony_text.Text.Substring(4, 1) <> "_" Then
                            tooltip.Show("Invalid Sony Code.  Example: SLUS_12345", sony_text, 2000)
                            Exit Sub
                        End If
                End Select
                ' Example: game_text "Foo" and sony_text "ULUS-12345" give "Foo (ULUS-12345)", 16
                ' characters. AfterSelect later splits it back by dropping the last 13 and taking
                ' 10 from index 5.
                code_tree.SelectedNode.Parent.Parent.Text = game_text.Text & " (" & sony_text.Text & ")"
                changes = True
            ' Same checks as above, but the game is the codename's parent.
            Case 3 'User clicks on codename in game
                If game_text.Text = vbNullString Then
                    tooltip.Show("Game Name cannot be left blank.", game_text, 2000)
                    Exit Sub
                End If
                If sony_text.Text = vbNullString Then
                    tooltip.Show("Sony Code cannot be left blank.", sony_text, 2000)
                    Exit Sub
                End If
                If sony_text.Text.Length < 10 Then
                    tooltip.Show("Invalid Sony Code.", sony_text, 2000)
                    Exit Sub
                End If
                Select Case POPS
                    Case False
                        If sony_text.Text.Substring(4, 1) <> "-" Then
                            tooltip.Show("Invalid Sony Code. Example: ULUS-12345", sony_text, 2000)
                            Exit Sub
                        End If
                    Case True
                        If sony_text.Text.Substring(4, 1) <> "_" Then
                            tooltip.Show("Invalid Sony Code.  Example: SLUS_12345", sony_text, 2000)
                            Exit Sub
                        End If
                End Select
                code_tree.SelectedNode.Parent.Text = game_text.Text & " (" & sony_text.Text & ")"
                changes = True
            ' Games get SelectedImageIndex 2 in AfterSelect, so here the selected node is the game
            ' itself.
            Case 2
                If game_text.Text = vbNullString Then
                    tooltip.Show("Game Name cannot be left blank.", game_text, 2000)
                    Exit Sub
                End If
                If sony_text.Text = vbNullString Then
                    tooltip.Show("Sony Code cannot be left blank.", sony_text, 2000)
                    Exit Sub
                End If
                If sony_text.Text.Length < 10 Then
                    tooltip.Show("Invalid Sony Code.", sony_text, 2000)
                    Exit Sub
                End If
                Select Case POPS
                    Case False
                        If sony_text.Text.Substring(4, 1) <> "-" Then
                            tooltip.Show("Invalid Sony Code. Example: ULUS-12345", sony_text, 2000)
                            Exit Sub
                        End If
                    Case True
                        If sony_text.Text.Substring(4, 1) <> "_" Then
                            tooltip.Show("Invalid Sony Code.  Example: SLUS_12345", sony_text, 2000)
                            Exit Sub
                        End If
                End Select
                code_tree.SelectedNode.Text = game_text.Text & " (" & sony_text.Text & ")"
                changes = True
        End Select
    End Sub

    ''' <summary>
    ''' Removes whichever game owns the selection, after a confirmation. Remove takes the whole
    ''' subtree, so statistics() recounts all three totals afterwards.
    ''' </summary>
    Private Sub game_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles game_delete.Click
        'Game Name's delete button
        'Again, we have a select case here because we are acting per image index, we only want to delete
        'the game, while protecting future numbered cases (which will be codename and code deletion using
        'this same button).
        Select Case code_tree.SelectedNode.SelectedImageIndex
            Case 2 'User clicks on game name's delete button when looking at the game
                If MessageBox.Show("Delete Game: " & code_tree.SelectedNode.Text & "?", "Confirm Delete", _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Remove() 'Delete game from code_tree
                    statistics() 'Refresh the game and code counters
                    changes = True
                End If
            Case 3 'User clicks on game name's delete button when looking at game from codename
                If MessageBox.Show("Delete Game: " & code_tree.SelectedNode.Parent.Text & "?", "Confirm Delete", _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Parent.Remove() 'Delete game from code_tree
                    statistics() 'Refresh the game and code counters
                    changes = True
                End If
            Case 4 'User clicks on game name's delete button when looking at game from code
                If MessageBox.Show("Delete Game: " & code_tree.SelectedNode.Parent.Parent.Text & "?", "Confirm Delete", _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Parent.Parent.Remove() 'Delete game from code_tree
                    statistics() 'Refresh the game and code counters
                    changes = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Branches on ImageIndex rather than SelectedImageIndex; codenames and codes keep the same
    ''' value in both, so either works here. A game or root selection falls through and changes
    ''' nothing.
    ''' </summary>
    Private Sub codename_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles codename_apply.Click
        'Verify user input to insure no invalid data can be put into the code_tree (formatting)
        Select Case code_tree.SelectedNode.ImageIndex
            Case 4 'If the image index is 4, this is a code and we are changing the code's name
                If codename_text.Text = vbNullString Then
                    tooltip.Show("Code Name Cannot Be Left Blank.", codename_text, 2000)
                    Exit Sub
                End If
                ' Renames the codename that owns the selected code; the code text is left as it
                ' is.
                code_tree.SelectedNode.Parent.Text = codename_text.Text
                changes = True
            Case 3 'else If the image index is 3, this is a codename and we are changing the codename
                If codename_text.Text = vbNullString Then
                    tooltip.Show("Code Name Cannot Be Left Blank.", codename_text, 2000)
                    Exit Sub
                End If
                code_tree.SelectedNode.Text = codename_text.Text
                changes = True
        End Select
    End Sub

    ''' <summary>
    ''' Removes the selected codename, or the codename that owns the selected code, together with
    ''' all its codes, then recounts.
    ''' </summary>
    Private Sub codename_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles codename_delete.Click
        'If the code_tree has an Image Index of 3 (it is a codename)
        '
        'A select case here is only for future purposes.  I am making the codename delete button
        'case sensitive for easy changes are made to it in the future.  Perhaps we will find that
        'it may be better used for different things.  For now, our options are to delete both the
        'codename and the game.
        Select Case code_tree.SelectedNode.ImageIndex
            Case 3 'Codename
                If MessageBox.Show("Delete Code Name: " & code_tree.SelectedNode.Text & "?", "Confirm Delete", _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Remove() 'Delete codename
                    statistics() 'Refresh the game and code counters
                    changes = True
                End If
            Case 4 'Code
                If MessageBox.Show("Delete Code Name: " & code_tree.SelectedNode.Parent.Text & "?", "Confirm Delete", _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Parent.Remove() 'Delete codename
                    statistics() 'Refresh the game and code counters
                    changes = True
                End If
        End Select
    End Sub

   
    ''' <summary>
    ''' Standard mode accepts x, hex digits, backspace (8), '?' (63) and space (32), and turns an
    ''' upper-case X into x. POPS mode accepts the same set without x or X. Every other key is
    ''' replaced with Chr(0).
    ''' </summary>
    Private Sub code_text_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles code_text.KeyPress
        'This prevents the user from inputing invalid characters in the code input form
        'I feel that it is still possible to break through the filter, although very difficult
        If Not POPS Then
            Select Case Asc(e.KeyChar)
                ' Upper-case X becomes lower case so the prefix is typed as "0x"; code_apply
                ' accepts either case.
                Case 88 ' X
                    e.KeyChar = "x"c
                Case 120 ' x
                Case 48 To 57 'Number
                Case 97 To 102
                Case 65 To 70
                Case 8, 63, 32
                Case Else
                    e.KeyChar = Chr(0)
            End Select
        Else
            Select Case Asc(e.KeyChar)
                Case 48 To 57, 97 To 102, 65 To 70
                Case 8, 63, 32
                Case Else
                    e.KeyChar = Chr(0)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Checks the fixed layout of a code line before writing it into the selected node, then
    ''' refreshes value_lbl from the last hex group.
    ''' </summary>
    Private Sub code_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code_apply.Click
        'Code

        'This makes sure that the code is valid
        If code_text.Text = vbNullString Then
            tooltip.Show("The Code Cannot Be Left Blank", code_text, 2000)
            Exit Sub
        End If
        If POPS = False Then
            ' MaxLength is 21 in standard mode, so this means exactly 21 characters: "0x12345678
            ' 0x0000FFFF" has x at index 1 and 12 and a space at index 10.
            If code_text.Text.Length < 21 Then
                tooltip.Show("Invalid Code, Example: 0x12345678 0x0000FFFF", code_text, 2000)
                Exit Sub
            End If
            If code_text.Text.Substring(1, 1) <> "x" And code_text.Text.Substring(1, 1) <> "X" Then
                tooltip.Show("Invalid Code, Example: 0x12345678 0x0000FFFF", code_text, 2000)
                Exit Sub
            End If
            If code_text.Text.Substring(12, 1) <> "x" And code_text.Text.Substring(12, 1) <> "X" Then
                tooltip.Show("Invalid Code, Example: 0x12345678 0x0000FFFF", code_text, 2000)
                Exit Sub
            End If
            If code_text.Text.Substring(10, 1) <> " " Then
                tooltip.Show("Invalid Code, Example: 0x12345678 0x0000FFFF", code_text, 2000)
                Exit Sub
            End If
        Else
            ' change_to_pops sets MaxLength 13, so this means exactly 13 characters, e.g.
            ' "801430B8 FFFF" with its space at index 8.
            If code_text.Text.Length < 13 Then
                tooltip.Show("Invalid Code, Example: 801430B8 FFFF", code_text, 2000)
                Exit Sub
            End If
            If code_text.Text.Substring(8, 1) <> " " Then
                tooltip.Show("Invalid Code, Example: 801430B8 FFFF", code_text, 2000)
                Exit Sub
            End If
        End If
        ' Writes into the selected node at whatever level it is; AfterSelect enables code_group
        ' only when a code (image 4) is selected.
        code_tree.SelectedNode.Text = code_text.Text
        If Not POPS Then
            Try
                ' Parses the last 8 characters as base-16 Int32: "0000FFFF" gives 65535, and
                ' values from 80000000 up come out negative, e.g. "FFFFFFFF" gives -1. A '?' in
                ' those digits makes the conversion throw, and "????" is shown.
                value_lbl.Text = Convert.ToInt32(code_text.Text.Substring(code_text.Text.Length - 8, 8), 16).ToString
            Catch ex As Exception
                value_lbl.Text = "????"
            End Try
        Else
            Try
                ' POPS codes carry a 4-digit value: "801430B8 FFFF" gives 65535.
                value_lbl.Text = Convert.ToInt32(code_text.Text.Substring(code_text.Text.Length - 4, 4), 16).ToString
            Catch ex As Exception
                value_lbl.Text = "????"
            End Try
        End If
        changes = True
    End Sub


    ''' <summary>
    ''' Removes only the selected node and takes one off total_codes instead of calling
    ''' statistics(); the game and codename counts stay as they were.
    ''' </summary>
    Private Sub code_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code_delete.Click
        'Code's delete button
        If MessageBox.Show("Delete Code: " & code_tree.SelectedNode.Text & "?", "Confirm Delete", _
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            code_tree.SelectedNode.Remove() 'Delete code
            total_codes = total_codes - 1 'Subtract 1 from the total code counter
            total_codes_label.Text = total_codes.ToString 'Refresh the total code label
            changes = True
        End If
    End Sub

    Private Sub OpenDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open_menu.Click
        If open_file.ShowDialog() = Windows.Forms.DialogResult.OK And open_file.FileName <> vbNullString Then
            ' load_database.load_databasefile fills the tree from the chosen file.
            load_database.load_databasefile(open_file.FileName) 'Load databasefile
        End If
        ' statistics() runs whenever loaded is True, so it also runs when the dialog was cancelled
        ' but a database was already open.
        If loaded = True Then statistics() 'Update statistics
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exit_menu.Click
        Me.Close()
    End Sub

    Private Sub SaveDatabaseAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_menu.Click
        ' The whole write, including the choice of target file, is left to Save_Database.save_as.
        Save_Database.save_as()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles about_menu.Click
        ' Shown modeless and owned by this form; this form is disabled so input goes to the about
        ' form.
        about_form.Show()
        about_form.Owner = Me
        Me.Enabled = False
    End Sub

    Private Sub FontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles font_menu.Click
        'Allows user to pick font for treeview
        ' Only a confirmed choice is read; the tree font is replaced when the dialog's font differs
        ' from the current one in name or size. The tree gets a font of its own, since the dialog
        ' may dispose the one it returned once its choice changes.
        If choose_font.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If choose_font.Font.Name <> code_tree.Font.Name Or choose_font.Font.Size <> code_tree.Font.Size Then
            code_tree.Font = New Font(choose_font.Font, choose_font.Font.Style)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the menu check and its image, and expand_on_checked then mirrors the new state.
    ''' </summary>
    Private Sub ExpandItemWhenCheckedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expand_menu.Click
        If expand_menu.Checked = True Then
            expand_menu.Checked = False
            expand_menu.Image = My.Resources.unchecked
        Else
            expand_menu.Checked = True
            expand_menu.Image = My.Resources.checked
        End If
        If expand_menu.Checked = False Then
            expand_on_checked = False
        Else : expand_on_checked = True
        End If
    End Sub


    Private Sub EnabledCodToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles color_menu.Click
        'This is for the "Enabled Code" background color function
        If pick_color.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        refresh_color(code_tree.Nodes)
    End Sub

    ''' <summary>
    ''' Recursive walk that repaints nodes tagged "enabled" with pick_color.Color. Each call saves
    ''' the selection, moves it to the root, walks its collection and restores the selection at the
    ''' end.
    ''' </summary>
    Private Sub refresh_color(ByRef nodes As TreeNodeCollection)
        'When this sub is called, it crawls through the code_tree nodes then colors
        'any game that has a TAG of "enabled" with the new color

        'Gets currently selected node so we can put it back after
        Dim saved_node As TreeNode
        Dim nd As TreeNode
        saved_node = code_tree.SelectedNode
        If loaded <> True Then Exit Sub
        ' Setting SelectedNode raises AfterSelect, which refreshes the edit panels for the root
        ' here and again for the restored node at the end of each call.
        code_tree.SelectedNode = code_tree.Nodes(0)

        For Each nd In nodes
            ' Is compares references; tags set from the literal "enabled" in this file share the
            ' interned string, so they match.
            If nd.Tag Is "enabled" Then 'If Tag is "enabled" then change color, otherwise, don't
                nd.BackColor = pick_color.Color
            End If
            ' SelectedNode was set to the root just above, and its Level is 0, so this test always
            ' passes and the walk reaches every node that has children.
            If code_tree.SelectedNode.Level < 3 Then 'Don't go deeper than code
                If nd.Nodes.Count > 0 Then refresh_color(nd.Nodes)
            End If
        Next nd
        ' Restoring the selection runs AfterSelect again, which also repaints that node if its tag
        ' is "enabled".
        code_tree.SelectedNode = saved_node 'Return the selected-node
    End Sub

    'Starting code_tree's RightClick Menu
    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toclipboard_context.Click
        'Copies contents of treenode to the clipboard
        Clipboard.SetText(code_tree.SelectedNode.Text)
    End Sub

    ''' <summary>
    ''' Deletes by image index. The root (0) loses all its games but stays; a game (1), codename (3)
    ''' or code (4) is removed with its subtree, and the counters are recomputed.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_context.Click
        'Deletes currently selected treenode
        Select Case code_tree.SelectedNode.ImageIndex
            Case 0
                If MessageBox.Show("Delete Database: " & code_tree.SelectedNode.Text & "?", "Delete Database " & _
                                   code_tree.SelectedNode.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = _
                                   Windows.Forms.DialogResult.OK Then
                    ' Only the root's children are cleared, so the empty root stays and games can
                    ' still be added under it.
                    code_tree.SelectedNode.Nodes.Clear()
                    changes = True
                End If
            Case 1
                If MessageBox.Show("Delete Game: " & code_tree.SelectedNode.Text & "?", "Delete Game " & _
                                   code_tree.SelectedNode.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = _
                                   Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Remove()
                    changes = True
                End If
            Case 3
                If MessageBox.Show("Delete Code Name: " & code_tree.SelectedNode.Text & "?", "Delete Code Name " & _
                                   code_tree.SelectedNode.Text, MessageBoxButtons.OKCancel, _
                                   MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Remove()
                    changes = True
                End If
            Case 4
                If MessageBox.Show("Delete Code: " & code_tree.SelectedNode.Text & "?", "Delete Code " & _
                              code_tree.SelectedNode.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) _
                              = Windows.Forms.DialogResult.OK Then
                    code_tree.SelectedNode.Remove()
                    changes = True
                End If
        End Select
        statistics()
    End Sub

    Private Sub AddGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_game_context.Click
        Me.Enabled = False
        add_game_form.Show()
        add_game_form.Owner = Me
    End Sub

    Private Sub AddCodenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_codename_context.Click
        Me.Enabled = False
        add_codename_form.Show()
        add_codename_form.Owner = Me
    End Sub

    Private Sub AddCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_code_context.Click
        Me.Enabled = False
        If POPS = False Then
            Add_code_form.Show()
            Add_code_form.Owner = Me
        Else
            Add_pops_code.Show()
            Add_pops_code.Owner = Me
        End If

    End Sub

    ''' <summary>
    ''' Enables menu items by the selected node's level. The right-click MouseDown handler selects
    ''' the node under the cursor first, so SelectedNode is the clicked node. With nothing loaded,
    ''' the items keep their designer state, which is disabled.
    ''' </summary>
    Private Sub tree_menu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tree_menu.Opening
        'This determines which functions are locked on the tree_menu when
        'it is called up.

        If loaded <> True Then Exit Sub 'No database loaded, cancel

        Select Case code_tree.SelectedNode.ImageIndex
            ' On the root, only adding games, whole-tree check and uncheck, copying and deleting
            ' apply.
            Case 0 'This is the database node, have no use of adding codes/codenames, only game, delete, and multi
                delete_context.Enabled = True
                toclipboard_context.Enabled = True
                add_code_context.Enabled = False
                add_codename_context.Enabled = False
                add_game_context.Enabled = True
                delete_checked_context.Enabled = True
                Check_All_Context.Enabled = True
                Create_Multi_Code.Enabled = False
                create_condensed_code.Enabled = False
                uncheck_all_context.Enabled = True
                joker_context.Enabled = False
                joker_context.Text = "Joker Selected Code"
            Case 1 'This is the game node, have no use of adding codes, game is fine
                delete_context.Enabled = True
                toclipboard_context.Enabled = True
                add_code_context.Enabled = False
                add_codename_context.Enabled = True
                add_game_context.Enabled = True
                delete_checked_context.Enabled = True
                Check_All_Context.Enabled = True
                uncheck_all_context.Enabled = True
                Create_Multi_Code.Enabled = True
                create_condensed_code.Enabled = True
                joker_context.Enabled = False
                joker_context.Text = "Joker Selected Code"
            Case 3 'This is the codename node
                delete_context.Enabled = True
                toclipboard_context.Enabled = True
                add_code_context.Enabled = True
                add_codename_context.Enabled = True
                add_game_context.Enabled = True
                delete_checked_context.Enabled = True
                Check_All_Context.Enabled = True
                uncheck_all_context.Enabled = True
                Create_Multi_Code.Enabled = True
                create_condensed_code.Enabled = True
                joker_context.Enabled = True
                ' A codename whose first code starts with "0xD" counts as already jokered, so the
                ' item offers editing instead of adding.
                If code_tree.SelectedNode.Nodes.Count > 0 Then
                    If code_tree.SelectedNode.Nodes(0).Text.Substring(0, 3) = "0xD" Then
                        joker_context.Text = "Edit Joker Code"
                    Else
                        joker_context.Text = "Joker Selected Code"
                    End If
                End If
            Case 4 'This is the code node, condensed code is ok here
                delete_context.Enabled = True
                toclipboard_context.Enabled = True
                add_code_context.Enabled = True
                add_codename_context.Enabled = True
                add_game_context.Enabled = True
                delete_checked_context.Enabled = True
                Check_All_Context.Enabled = True
                uncheck_all_context.Enabled = True
                Create_Multi_Code.Enabled = True
                create_condensed_code.Enabled = True
                joker_context.Enabled = True
                ' Same test as for a codename, made through the parent of the selected code.
                If code_tree.SelectedNode.Parent.Nodes.Count > 0 Then
                    If code_tree.SelectedNode.Parent.Nodes(0).Text.Substring(0, 3) = "0xD" Then
                        joker_context.Text = "Edit Joker Code"
                    Else
                        joker_context.Text = "Joker Selected Code"
                    End If
                End If
        End Select
    End Sub

    Private Sub DeleteCheckedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_checked_context.Click
        'Deletes all checked codes in the treeview, this function crawls through the treeview
        'several times to check the code_tree.
        'To delete checked nodes, you need to crawl through the entire tree
        '
        If MessageBox.Show("Are you sure you would like to delete all checked objects?", "Confirm Delete", _
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Hand) = Windows.Forms.DialogResult.OK Then
            ' The same pass runs nineteen times over the whole tree; once no checked node is left,
            ' further passes remove nothing. Then the counters and the changes flag are updated.
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            delete_checked(code_tree.Nodes)
            statistics()
            changes = True
        End If
    End Sub

    ''' <summary>
    ''' A checked node is removed with its whole subtree, so its children are not visited; an
    ''' unchecked node is searched further down.
    ''' </summary>
    Private Sub delete_checked(ByRef nodes As TreeNodeCollection)
        'Crawl through code_tree and delete checked nodes, recursive
        Dim nd As TreeNode
        For Each nd In nodes
            If nd.Checked Then
                nd.Remove()
            Else
                delete_checked(nd.Nodes)
            End If
        Next nd
    End Sub

    Private Sub CheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_All_Context.Click
        Check_all_Nodes(code_tree.Nodes)
    End Sub

    ''' <summary>
    ''' Sets Checked on every node below nodes. Each change raises code_tree_AfterCheck, which also
    ''' pushes the state down to the children. BeginUpdate and EndUpdate nest through the recursion,
    ''' and DoEvents lets the window process messages between nodes.
    ''' </summary>
    Private Sub Check_all_Nodes(ByRef nodes As TreeNodeCollection)
        Dim nd As TreeNode
        code_tree.BeginUpdate()
        For Each nd In nodes
            Application.DoEvents()
            If nd.Checked = False Then nd.Checked = True
            If nd.Nodes.Count > 0 Then
                Check_all_Nodes(nd.Nodes)
            End If
        Next nd
        code_tree.EndUpdate()
    End Sub

    Private Sub UncheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uncheck_all_context.Click
        Uncheck_all_Nodes(code_tree.Nodes)
        ' After unchecking, resets the selected node's SelectedImageIndex from its level with the
        ' same mapping AfterSelect uses: a game (level 1) shows 2, a codename (level 2) 3, a code
        ' (level 3) 4.
        Select Case code_tree.SelectedNode.Level
            Case 0
                code_tree.SelectedNode.SelectedImageIndex = 0
            Case 1
                code_tree.SelectedNode.SelectedImageIndex = 2
            Case 2
                code_tree.SelectedNode.SelectedImageIndex = 3
            Case 3
                code_tree.SelectedNode.SelectedImageIndex = 4
        End Select
    End Sub

    Private Sub Uncheck_all_Nodes(ByRef nodes As TreeNodeCollection)
        Dim nd As TreeNode
        Dim current_setting As Boolean
        current_setting = expand_on_checked
        ' Forced False while unchecking so AfterCheck does not expand the nodes this loop
        ' collapses; each call restores the saved value at its end.
        expand_on_checked = False
        code_tree.BeginUpdate()
        For Each nd In nodes
            Application.DoEvents()
            If nd.Checked = True Then
                nd.Checked = False
                ' Only nodes that were checked are collapsed; unchecked nodes keep their expanded
                ' state.
                nd.Collapse()
            End If
            If nd.Nodes.Count > 0 Then
                Uncheck_all_Nodes(nd.Nodes)
            End If
        Next nd
        code_tree.EndUpdate()
        expand_on_checked = current_setting
    End Sub

    Private Sub AddArrayCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Create_Multi_Code.Click
        'All entrance routes to the multi-form will lead here
        multi_form.Show()
        multi_form.Owner = Me
        Me.Enabled = False
    End Sub

    Private Sub AddCodeCondenserMenuItem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles create_condensed_code.Click
        ' POPS mode has its own condense form; either way this form is disabled while it is open.
        If Not POPS Then
            Code_Condense_form.Show()
            Code_Condense_form.Owner = Me
            Me.Enabled = False
        Else
            Code_Condense_pops_form.Show()
            Code_Condense_pops_form.Owner = Me
            Me.Enabled = False
        End If

    End Sub

    Private Sub joker_context_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles joker_context.Click
        ' Reached only for codename or code selections, the levels where tree_menu_Opening enables
        ' the item.
        Me.Enabled = False
        Add_Joker.Show()
        Add_Joker.Owner = Me
    End Sub

    ''' <summary>
    ''' The root is skipped because it has no parent, and BeforeCheck already cancels its check. For
    ''' any other node the check state is copied to all descendants; setting child.Checked raises
    ''' this handler again for each child.
    ''' </summary>
    Private Sub code_tree_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles code_tree.AfterCheck
        Dim parent_node As TreeNode = e.Node
        'The following if statement checks to see if the node that's checked is a child node.
        If parent_node.Parent IsNot Nothing AndAlso parent_node IsNot Nothing Then
            'If it is a child node, expand the code and all of the children
            If expand_on_checked Then parent_node.Expand()
            '
            'Pass the check state of the node on to all of its children.
            '
            If parent_node.Nodes.Count > 0 Then
                ChangeCheckState(parent_node, parent_node.Checked)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Explicit recursion sets every level below tn. Together with the AfterCheck events this
    ''' reaches deep nodes more than once, but always with the same state.
    ''' </summary>
    Private Sub ChangeCheckState(ByVal tn As TreeNode, ByVal [Checked] As Boolean)
        For Each child As TreeNode In tn.Nodes
            child.Checked = [Checked]
            If child.Nodes.Count > 0 Then
                ChangeCheckState(child, [Checked])
            End If
        Next
    End Sub

    Private Sub code_tree_drag(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles code_tree.DragDrop
        ' AllowDrop is on in the designer, so a drop lands here; it only shows the event object's
        ' text and changes nothing.
        MessageBox.Show(e.ToString)
    End Sub

    Private Sub code_tree_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles code_tree.BeforeCheck
        'This is used to disallow the user from checking off the
        'database node
        If e.Node.ImageIndex = 0 Then
            ' Cancelling here also stops AfterCheck, so the root's checkbox never changes.
            ' Check-all therefore cannot mark the root, and delete_checked never removes it.
            e.Cancel = True
        End If
    End Sub

   
    ''' <summary>
    ''' Loads the selected node into the edit panels: groups are enabled by level, game text is
    ''' parsed back into name and Sony code, and a code's value is decoded into value_lbl.
    ''' </summary>
    Private Sub code_tree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles code_tree.AfterSelect
        ' Only sets the box when the tag is "enabled"; the codename and code branches below set it
        ' both ways.
        If e.Node.Tag Is "enabled" Then
            'change enabled_checkbox to true
            enabled_check.Checked = True
            e.Node.BackColor = pick_color.Color
        End If
        'This is just for aesthetic purposes, it prevents the Root Directory icon from
        'changing when you select it
        If e.Node.ImageIndex = 1 Then
            ' Games keep ImageIndex 1 but show image 2 when selected, and other nodes select with
            ' their own image, so the Select below uses 2 for games.
            e.Node.SelectedImageIndex = 2
        Else
            e.Node.SelectedImageIndex = e.Node.ImageIndex
        End If
        ' The game boxes are filled from the game that owns the selection, and stay empty when its
        ' text can't be parsed.
        game_text.Text = Nothing
        sony_text.Text = Nothing
        'Verify user input to insure no invalid data can be put into the code_tree (organization)
        Select Case e.Node.SelectedImageIndex
            Case 0
                codename_group.Enabled = False
                code_group.Enabled = False
                game_group.Enabled = False
            Case 2 'Game

                codename_group.Enabled = False
                code_group.Enabled = False
                game_group.Enabled = True
                Try
                    ' Example: "Foo (ULUS-12345)" has 16 characters; the first 3 are the name and
                    ' the 10 from index 5 are the Sony code. Text shorter than 13 characters
                    ' throws, and both boxes stay empty.
                    game_text.Text = code_tree.SelectedNode.Text.Substring(0, code_tree.SelectedNode.Text.Length - 13)
                    sony_text.Text = code_tree.SelectedNode.Text.Substring(code_tree.SelectedNode.Text.Length - 11, 10)
                Catch ex As Exception

                End Try

            Case 3 'Codename
                If code_tree.SelectedNode.Tag Is "enabled" Then
                    enabled_check.Checked = True
                Else
                    enabled_check.Checked = False
                End If
                codename_group.Enabled = True
                code_group.Enabled = False
                ' game_group stays enabled for codenames and codes so game_apply can rename the
                ' owning game from any level; its boxes are parsed from that game as above.
                game_group.Enabled = True
                codename_text.Text = code_tree.SelectedNode.Text
                Try
                    game_text.Text = e.Node.Parent.Text.Substring(0, e.Node.Parent.Text.Length - 13)
                    sony_text.Text = e.Node.Parent.Text.Substring(e.Node.Parent.Text.Length - 11, 10)
                Catch ex As Exception
                End Try

            Case 4 'Code
                ' A code's enabled state lives in its codename's Tag.
                If code_tree.SelectedNode.Parent.Tag Is "enabled" Then
                    enabled_check.Checked = True
                Else
                    enabled_check.Checked = False
                End If
                codename_group.Enabled = True
                game_group.Enabled = True
                code_group.Enabled = True
                code_text.Text = code_tree.SelectedNode.Text
                Try
                    game_text.Text = e.Node.Parent.Parent.Text.Substring(0, e.Node.Parent.Parent.Text.Length - 13)
                    sony_text.Text = e.Node.Parent.Parent.Text.Substring(e.Node.Parent.Parent.Text.Length - 11, 10)
                Catch ex As Exception
                End Try
                If Not POPS Then
                    Try
                        value_lbl.Text = Convert.ToInt32(code_text.Text.Substring(code_text.Text.Length - 8, 8), 16).ToString
                    Catch ex As Exception
                        value_lbl.Text = "????"
                    End Try
                Else
                    Try
                        value_lbl.Text = Convert.ToInt32(code_text.Text.Substring(code_text.Text.Length - 4, 4), 16).ToString
                    Catch ex As Exception
                        value_lbl.Text = "????"
                    End Try
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Right-click selects the node under the cursor, so the context menu and its Opening handler
    ''' act on the clicked node; clicks on empty space leave the selection alone.
    ''' </summary>
    Private Sub code_tree_RightClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles code_tree.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim tree_node As TreeNode = code_tree.GetNodeAt(e.X, e.Y)
            If tree_node Is Nothing Then Exit Sub
            code_tree.SelectedNode = tree_node
        End If
    End Sub
    ''' <summary>
    ''' Counts from the single root code_tree.Nodes(0): games are its children, codenames theirs,
    ''' codes one level deeper. Example: two games whose codenames hold 2 and 2 codes, and 1 and 4
    ''' codes, give 2 games, 4 codenames and 9 codes. The totals go into the Shared counters and the
    ''' labels.
    ''' </summary>
    Public Sub statistics()
        Dim total_game_count As Integer = 0
        Dim total_codename_count As Integer = 0
        Dim total_code_count As Integer = 0
        Dim game_count As Integer = 0
        Dim codename_count As Integer = 0
        Dim code_count As Integer = 0
        ' Only the first root node is counted; anything at root level beyond it is ignored.
        total_game_count = code_tree.Nodes(0).Nodes.Count
        For game_count = 0 To total_game_count - 1
            total_codename_count = total_codename_count + code_tree.Nodes(0).Nodes(game_count).Nodes.Count
            codename_count = code_tree.Nodes(0).Nodes(game_count).Nodes.Count
            For code_count = 0 To codename_count - 1
                total_code_count = total_code_count + code_tree.Nodes(0).Nodes(game_count).Nodes(code_count).Nodes.Count
            Next
        Next
        total_games = total_game_count
        total_codenames = total_codename_count
        total_codes = total_code_count
        total_games_label.Text = total_game_count.ToString
        total_codenames_label.Text = total_codename_count.ToString
        total_codes_label.Text = total_code_count.ToString
    End Sub

    ''' <summary>
    ''' Only a close made by the user asks anything. With no changes the user just confirms the
    ''' exit; with changes, Yes saves through save_as and then closes, No closes without saving, and
    ''' Cancel keeps the form open.
    ''' </summary>
    Private Sub main_form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            If changes = False Then
                If MessageBox.Show("Exit Database Editor?", "Confirm Exit", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
            If changes = True Then
                ' The name comes from open_file, which starts as "cheat.db" in the designer, so
                ' that name is shown even when no database was opened.
                Select Case MessageBox.Show("Save changes to " & System.IO.Path.GetFileName(open_file.FileName) & _
                                            " before exiting?", "Save Changes?", MessageBoxButtons.YesNoCancel)
                    Case Windows.Forms.DialogResult.Yes
                        Save_Database.save_as()
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                        Exit Sub
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also fires when AfterSelect sets the box from the codename's tag; the box then matches the
    ''' tag and nothing changes. The tag is written to the codename: the parent when a code is
    ''' selected, otherwise the selected node.
    ''' </summary>
    Private Sub enabled_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enabled_check.CheckedChanged
        Dim codename As TreeNode = code_tree.SelectedNode
        If codename.SelectedImageIndex = 4 Then codename = codename.Parent
        If (codename.Tag Is "enabled") = enabled_check.Checked Then Exit Sub
        changes = True
        If enabled_check.Checked = True Then
            If code_tree.SelectedNode.SelectedImageIndex = 4 Then
                code_tree.SelectedNode.Parent.Tag = "enabled"
                ' pick_color.Color starts as Gold from the designer; a disabled codename goes back
                ' to the window background.
                code_tree.SelectedNode.Parent.BackColor = pick_color.Color
                code_tree.Update()
            Else
                code_tree.SelectedNode.Tag = "enabled"
                code_tree.SelectedNode.BackColor = pick_color.Color
                code_tree.Update()
            End If
        Else
            If code_tree.SelectedNode.SelectedImageIndex = 4 Then
                code_tree.SelectedNode.Parent.Tag = "disabled"
                code_tree.SelectedNode.Parent.BackColor = SystemColors.Window
                code_tree.Update()
            Else
                code_tree.SelectedNode.Tag = "disabled"
                code_tree.SelectedNode.BackColor = SystemColors.Window
                code_tree.Update()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips POPS and reskins the form. The nodes are not rebuilt; only the image list is swapped,
    ''' so existing nodes show the image at the same index in the other list. The title uses the
    ''' last file chosen in open_file.
    ''' </summary>
    Private Sub SwitchEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchEditor.Click
        If POPS = True Then
            POPS = False
            Me.Enabled = False
            change_to_standard()
            Me.Text = "Fenneza's CWcheat Database Editor - " & open_file.FileName
            Me.Enabled = True
        Else
            POPS = True
            Me.Enabled = False
            change_to_pops()
            Me.Text = "Fenneza's CWcheat POPs Database Editor - " & open_file.FileName
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Standard layout: 21-character code box, standard images, and the joker and multi-code items
    ''' visible again.
    ''' </summary>
    Private Sub change_to_standard()
        code_text.Width = 132
        code_text.MaxLength = 21
        SwitchEditor.Text = "Switch to POPs Editor"
        SwitchEditor.Image = My.Resources.sony_playstation
        add_game_context.Image = My.Resources.newfolder
        add_codename_context.Image = My.Resources.UtilityText
        pic_games.Image = My.Resources.open_folder
        pic_codenames.Image = My.Resources.UtilityText
        joker_context.Visible = True
        Create_Multi_Code.Visible = True
        code_tree.ImageList = standard_images
    End Sub

    ''' <summary>
    ''' POPS layout: a 13-character box for lines like "801430B8 FFFF", pops_images with the same
    ''' index roles, and the joker and multi-code items hidden.
    ''' </summary>
    Private Sub change_to_pops()
        code_text.Width = 86
        code_text.MaxLength = 13
        SwitchEditor.Text = "Switch To Standard Editor"
        SwitchEditor.Image = My.Resources.umd
        add_game_context.Image = My.Resources.sony_playstation
        add_codename_context.Image = My.Resources.GAMESHAR
        pic_games.Image = My.Resources.sony_playstation
        pic_codenames.Image = My.Resources.GAMESHAR
        joker_context.Visible = False
        Create_Multi_Code.Visible = False
        code_tree.ImageList = pops_images
    End Sub

    Private Sub ConvertPecDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pec_menu.Click
        ' The whole conversion, including its own file dialogs, is left to
        ' Pec_Converter.convert_pec.
        Pec_Converter.convert_pec()
    End Sub

    Private Sub CreateMultiCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Enabled = False
        multi_form.Show()
    End Sub

    Private Sub HexCalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calc_menu.Click
        ' Placed at the main form's right edge, aligned with its top, before it is shown; it is
        ' owned by this form, but this form stays enabled.
        Hex_Calc.Location = New Point(Me.Right, Me.Top)
        Hex_Calc.Show()
        Hex_Calc.Owner = Me
        Hex_Calc.Focus()
    End Sub

    Private Sub DownloadOfficialDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadOfficialDatabaseToolStripMenuItem.Click
        Me.Enabled = False
        ' The status label is reset before the form is shown, and this form stays disabled while
        ' it is open.
        download_database.bytes.Text = "Attempting to connect..."
        download_database.Show()
        download_database.Owner = Me
    End Sub

    Private Sub main_form_visiblechanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        'Makes the form expand or collapse into/from the center
        'of the form instead of just showing up.  Looks nice.
        If Me.Visible Then
            'make it animate
            Animate.AnimateWindow(Me.Handle, 300, Animate.AW_ACTIVATE Or Animate.AW_CENTER)
        Else
            'make it animate
            Animate.AnimateWindow(Me.Handle, 300, Animate.AW_HIDE Or Animate.AW_CENTER)
        End If
    End Sub

    Private Sub DownloadAndInstallCWcheatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadAndInstallCWcheatToolStripMenuItem.Click
        Me.Enabled = False
        ' Same pattern as the database download, except the label is reset after Show.
        download_cwcheat.Show()
        download_cwcheat.bytes.Text = "Attempting to connect..."
        download_cwcheat.Owner = Me
    End Sub

    Private Sub DatabaseEditorHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles help_file.Click
        Try
            Dim help_path As String = Nothing
            ' The help file is looked for in the program's startup folder.
            help_path = Application.StartupPath & "\CWcheatDBE Help.chm"
            Dim i As ProcessStartInfo
            i = New ProcessStartInfo(help_path)
            i.WindowStyle = ProcessWindowStyle.Maximized
            ' Process.Start opens the file with its associated viewer, maximized; any failure,
            ' such as a missing file, lands in the Catch below and is shown in a message box.
            Process.Start(i)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Help file not found.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' KeyPreview is set in the designer, so these keys reach the form even while the tree or a
    ''' text box has focus. F1 works without a database; F2 adds a game, F3 a codename (from a game
    ''' down) and F4 a code (from a codename down), matching the context menu items.
    ''' </summary>
    Private Sub main_form_keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then help_file.PerformClick()

        If loaded <> True Then Exit Sub

        'This is a select case determining what to do when we push one of the function keys on the keyboard.
        'The entire function controller checks the image index in the code_tree, then uses F2 F3 and F4 for function keys.
        Select Case code_tree.SelectedNode.ImageIndex
            Case 0 'It is database
                Select Case e.KeyCode
                    Case Keys.F2 'Add Game
                        Me.Enabled = False
                        add_game_form.Show()
                        add_game_form.Owner = Me
                End Select
            ' Game nodes keep ImageIndex 1 even while they show image 2.
            Case 1 'It is game
                Select Case e.KeyCode
                    Case Keys.F2 'Add Game
                        Me.Enabled = False
                        add_game_form.Show()
                        add_game_form.Owner = Me
                    Case Keys.F3 'Add Codename
                        Me.Enabled = False
                        add_codename_form.Show()
                        add_codename_form.Owner = Me
                End Select
            Case 3 'It is codename (same as game, only here we add Add Code)
                Select Case e.KeyCode
                    Case Keys.F2 'Add Game
                        Me.Enabled = False
                        add_game_form.Show()
                        add_game_form.Owner = Me
                    Case Keys.F3 'Add Codename
                        Me.Enabled = False
                        add_codename_form.Show()
                        add_codename_form.Owner = Me
                    Case Keys.F4 'Add Code
                        Me.Enabled = False
                        If POPS = False Then
                            Add_code_form.Show()
                            Add_code_form.Owner = Me
                        Else
                            Add_pops_code.Show()
                            Add_pops_code.Owner = Me
                        End If
                End Select
            Case 4 'It is code (same as the above)
                Select Case e.KeyCode
                    Case Keys.F2 'Add Game
                        Me.Enabled = False
                        add_game_form.Show()
                        add_game_form.Owner = Me
                    Case Keys.F3 'Add Codename
                        Me.Enabled = False
                        add_codename_form.Show()
                        add_codename_form.Owner = Me
                    Case Keys.F4 'Add Code
                        Me.Enabled = False
                        If POPS = False Then
                            Add_code_form.Show()
                            Add_code_form.Owner = Me
                        Else
                            Add_pops_code.Show()
                            Add_pops_code.Owner = Me
                        End If
                End Select
        End Select


    End Sub

End Class
