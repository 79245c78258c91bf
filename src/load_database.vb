' Loads a text cheat database into main_form's code tree, after offering to save unsaved changes.
' It counts the file's lines to size progress_form's bar, then hides the main form and reads the
' file line by line. Each "_S" entry adds a game node under a root node named after the file, "_C"
' lines add code-name nodes under the latest game, and "_L" lines add code nodes under the latest
' code name. Afterwards it switches the editor by how many game IDs have an underscore, then
' re-enables the main form's controls and marks a database as loaded.
Imports System.IO

Public Class load_database
    Public Shared Sub load_databasefile(ByVal database As String)
        ' Yes saves through Save_Database.save_as before loading, Cancel leaves the current tree
        ' untouched, and No discards the changes.
        If main_form.changes = True Then
            Select Case MessageBox.Show("Save changes to " + Path.GetFileName(database) + "?", "Save Changes?", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes
                    Save_Database.save_as()
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        End If

        main_form.changes = False

        main_form.code_tree.Nodes.Clear()
        Dim info As String = Nothing

        Dim game_id As String = Nothing
        Dim CWcode As String = Nothing
        Dim code_name As String = Nothing
        Dim game_name As String = Nothing
        Dim code_node As TreeNode = Nothing
        Dim codename_node As TreeNode = Nothing

        ' Two separate streams on the same file let the counting pass run to the end without
        ' moving the position the content reader starts from.
        Dim fs As New FileStream(database, FileMode.Open, FileAccess.Read)
        Dim fs1 As New FileStream(database, FileMode.Open, FileAccess.Read)

        Dim r As New StreamReader(fs)
        Dim linecount As New StreamReader(fs1)

        game_name = Path.GetFileName(database)
        Dim totallines As Integer = 0

        Dim game_node As TreeNode = Nothing
        Dim pops_ids As Integer = 0
        Dim label_counter As Integer = 0
        'count how many lines need to be read for the progressbar
        While Not linecount.ReadLine Is Nothing
            ' This count of every line becomes the progress bar's maximum.
            totallines = totallines + 1
        End While

        While Not linecount.EndOfStream
            info = linecount.ReadLine
            If info.Substring(0, 2) = "_S" Then
                totallines = totallines - 1
            End If

        End While
        linecount.Close()

        progress_form.progressbar.Maximum = totallines

        ' Upper-cases only the first letter, so "cheats.db" becomes "Cheats.db".
        game_name = game_name.Substring(0, 1).ToUpper + game_name.Substring(1, game_name.Length - 1)
        main_form.code_tree.Nodes.Add("database", game_name).ImageIndex = 0

        main_form.Hide()
        progress_form.Show()
        label_counter = 0

        While Not r.EndOfStream

            info = r.ReadLine
            Try

                ' The first three characters, upper-cased, pick the node type. A line shorter than
                ' three characters, or a "_C"/"_L" line before any "_S" or "_C" parent exists,
                ' throws, and the empty Catch skips that line.
                Select Case info.Substring(0, 3).ToUpper
                    Case "_S "
                        ' The game ID follows "_S ", and the next line is read at once as the
                        ' game's name, minus its first three characters. For example "_S
                        ' ABCD_12345" followed by "_G  Foo" yields "Foo (ABCD_12345)" once the
                        ' single leading space is trimmed.
                        game_id = info.Substring(3, info.Length - 3)
                        info = r.ReadLine
                        game_name = info.Substring(3, info.Length - 3) + " (" + game_id + ")"

                        If game_name.Length > 0 Then
                            If game_name.Substring(0, 1) = " " Then
                                game_name = game_name.Substring(1, game_name.Length - 1)
                            End If
                        End If

                        game_node = New TreeNode(game_name)
                        game_node.Tag = "game"
                        game_node.ImageIndex = 1

                        main_form.code_tree.Nodes(0).Nodes.Add(game_node)
                        ' An ID shorter than five characters throws here after its node was
                        ' already added, so it neither counts toward pops_ids nor advances the bar
                        ' by this extra step.
                        If game_id.Substring(4, 1) = "_" Then
                            pops_ids = pops_ids + 1
                        End If
                        progress_form.progressbar.Value = progress_form.progressbar.Value + 1
                    Case "_C0"
                        ' With a digit in the prefix, the name starts at index 4, skipping one
                        ' separator character. A "0" marks the code disabled, and a "1" marks it
                        ' enabled and highlights it with the colour from pick_color.
                        code_name = info.Substring(4, info.Length - 4)

                        If code_name.Length > 0 Then
                            If code_name.Substring(0, 1) = " " Then
                                code_name = code_name.Substring(1, code_name.Length - 1)
                            End If
                        End If
                        codename_node = New TreeNode(code_name)
                        codename_node.Tag = "disabled"
                        codename_node.ImageIndex = 3
                        game_node.Nodes.Add(codename_node)

                    Case "_C1"
                        code_name = info.Substring(4, info.Length - 4)
                        If code_name.Length > 0 Then
                            If code_name.Substring(0, 1) = " " Then
                                code_name = code_name.Substring(1, code_name.Length - 1)
                            End If
                        End If
                        codename_node = New TreeNode(code_name)
                        codename_node.Tag = "enabled"
                        codename_node.BackColor = main_form.pick_color.Color

                        codename_node.ImageIndex = 3
                        game_node.Nodes.Add(codename_node)


                    ' A code line with no digit is treated like "_C0", as disabled.
                    Case "_C "
                        code_name = info.Substring(3, info.Length - 3)
                        If code_name.Length > 0 Then
                            If code_name.Substring(0, 1) = " " Then
                                code_name = code_name.Substring(1, code_name.Length - 1)
                            End If
                        End If
                        codename_node = New TreeNode(code_name)
                        codename_node.Tag = "disabled"
                        codename_node.ImageIndex = 3
                        game_node.Nodes.Add(codename_node)

                    Case "_L "
                        CWcode = info.Substring(3, info.Length - 3)
                        If CWcode.Length > 0 Then
                            If CWcode.Substring(0, 1) = " " Then
                                CWcode = CWcode.Substring(1, CWcode.Length - 1)
                            End If
                        End If
                        code_node = New TreeNode(CWcode)
                        code_node.Tag = "code"
                        code_node.ImageIndex = 4
                        ' Code lines attach to the most recent code-name node, even if a newer
                        ' game node has since been added.
                        codename_node.Nodes.Add(code_node)

                End Select
            Catch ex As Exception

            End Try
            ' For example, Value 50 of Maximum 200 gives 25. Because "/" is floating-point
            ' division here, small fractions are not lost before the multiply.
            Dim percent As Integer = Convert.ToInt32((progress_form.progressbar.Value / progress_form.progressbar.Maximum) * 100)
            ' label_counter cycles 0, 1, 2, so the label is refreshed on every third line, and
            ' always once loading reaches 100%.
            If label_counter = 2 Or percent > 99 Then

                progress_form.Label1.Text = "Loading Database..." + percent.ToString + "%"

            End If
            label_counter = label_counter + 1
            If label_counter > 2 Then label_counter = 0

            progress_form.progressbar.PerformStep()

            ' Lets the progress form repaint while this loop runs on the UI thread.
            Application.DoEvents()

        End While

        ' The POPS editor is chosen when more than three IDs have "_" at position five, and the
        ' standard editor otherwise.
        If pops_ids > 3 Then
            ' SwitchEditor toggles the mode, so it is clicked only when the current POPS state
            ' differs from the one wanted.
            If Not main_form.POPS Then main_form.SwitchEditor.PerformClick()
        Else
            If main_form.POPS Then main_form.SwitchEditor.PerformClick()
        End If

        ' Resets the bar so the next load starts from zero.
        progress_form.progressbar.Value = 0
        r.Close()
        fs.Close()

        progress_form.Hide()
        main_form.Show()
        main_form.Text = "Fenneza's CWcheat Database Editor - " + database

        ' These controls become usable only after a database has been loaded.
        main_form.save_menu.Enabled = True
        main_form.CodeDatabaseFontToolStripMenuItem.Enabled = True
        main_form.sort_tree.Enabled = True
        main_form.stat_group.Enabled = True
        main_form.tree_menu.Enabled = True
        main_form.loaded = True

    End Sub


End Class
