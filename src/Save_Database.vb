' Writes the cheat tree under the first root node to the chosen file as a line-based text
' database. Each game gives an _S id line and a _G name line, each cheat gives a _C1 or _C0 line
' by its tag, and each code gives an _L line. Output goes first to a .tmp file beside the target,
' which is read back, deleted and copied to the target without its final line feed. On success the
' root node takes the file name and the unsaved-changes flag is cleared.
Imports System.IO
Public Class Save_Database

    Public Shared Sub save_as()
        Dim current_content As String = Nothing
        Dim game_counter As Integer = 0
        Dim codename_counter As Integer = 0
        Dim code_counter As Integer = 0
        Dim id_start As Integer

        ' Nothing is written unless the dialog returns OK with a non-empty name; a cancel leaves
        ' files, tree and flags untouched.
        If main_form.save_file.ShowDialog = Windows.Forms.DialogResult.OK And main_form.save_file.FileName <> Nothing Then

            main_form.game_num = main_form.code_tree.Nodes.Item(0).Nodes.Count


            ' The target itself is created only after the whole tree has been walked into this
            ' side file.
            Dim new_content As TextWriter = File.CreateText(main_form.save_file.FileName & ".tmp")


            'game loop
            While game_counter <> main_form.game_num

                Try
                    ' codename loop init
                    main_form.codename_num = main_form.code_tree.Nodes.Item(0).Nodes.Item(game_counter).Nodes.Count

                    ' Reset before the title is parsed, so a title that throws still lets its
                    ' cheats be walked from index 0.
                    codename_counter = 0

                    current_content = main_form.code_tree.Nodes.Item(0).Nodes.Item(game_counter).Text
                    ' Game text is "name (id)", as load_database builds it: "Game (ABCD_12345)" gives id
                    ' "ABCD_12345" and name "Game", and an id of any length is kept.
                    id_start = current_content.LastIndexOf(" (") + 2
                    ' For "Game (ABCD_12345)", 17 characters long, LastIndexOf gives 4 and
                    ' id_start is 6. The length is 17 − 6 − 1 = 10, which leaves out the closing
                    ' parenthesis.
                    new_content.Write("_S " & current_content.Substring(id_start, current_content.Length - id_start - 1) & vbLf)
                    ' id_start − 2 is the index of the space before " (", so the name is the first
                    ' 4 characters.
                    new_content.Write("_G " & current_content.Substring(0, id_start - 2) & vbLf)

                Catch ex As Exception
                End Try

                'codename loop
                While codename_counter <> main_form.codename_num

                    Try
                        current_content = main_form.code_tree.Nodes.Item(0).Nodes.Item(game_counter).Nodes.Item(codename_counter).Text

                        ' Is compares references, so only a Tag holding the same string instance
                        ' as this literal counts as enabled; any other Tag, Nothing included,
                        ' writes _C0.
                        If main_form.code_tree.Nodes.Item(0).Nodes.Item(game_counter).Nodes.Item(codename_counter).Tag Is "enabled" Then
                            new_content.Write("_C1 " & current_content & vbLf)
                        Else
                            new_content.Write("_C0 " & current_content & vbLf)
                        End If


                        ' code loop init
                        main_form.code_num = main_form.code_tree.Nodes.Item(0).Nodes.Item(game_counter).Nodes.Item(codename_counter).Nodes.Count

                        code_counter = 0

                    Catch ex As Exception
                    End Try

                    ' code loop
                    While code_counter <> main_form.code_num

                        Try
                            current_content = main_form.code_tree.Nodes.Item(0).Nodes.Item(game_counter).Nodes.Item(codename_counter).Nodes.Item(code_counter).Text
                            new_content.Write("_L " & current_content & vbLf)
                        Catch ex As Exception

                        End Try
                        ' Advancing outside the Try means a code node that throws is skipped
                        ' instead of being retried forever; the cheat and game counters below work
                        ' the same way.
                        code_counter += 1

                    End While

                    codename_counter += 1
                End While

                game_counter += 1
            End While

            ' Closing flushes the temp file before it is reopened for reading.
            new_content.Close()


            Dim temp_stream As New FileStream(main_form.save_file.FileName & ".tmp", FileMode.Open, FileAccess.Read)
            Dim temp_reader As New StreamReader(temp_stream)

            new_content = File.CreateText(main_form.save_file.FileName)
            current_content = temp_reader.ReadToEnd

            temp_stream.Close()
            temp_reader.Close()
            File.Delete(main_form.save_file.FileName & ".tmp")

            ' Drops the trailing LF; a database with no games is written empty.
            If current_content <> Nothing Then new_content.Write(current_content.Substring(0, current_content.Length - 1))

            new_content.Close()

            ' The root shows the file name without its folder; clearing changes marks the tree as
            ' saved.
            main_form.code_tree.Nodes.Item(0).Text = Path.GetFileName(main_form.save_file.FileName)
            main_form.changes = False

        End If


    End Sub
End Class
