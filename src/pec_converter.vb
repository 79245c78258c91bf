' Converts a text cheat file chosen in one dialog into the same _S, _G, _C and _L line format that
' save_as writes, saved to the file chosen in a second dialog. The input is read over two streams:
' the first pass only counts lines to size the progress bar, and the second converts while the
' main form is hidden and the progress form shows a percentage. Lines starting "#" become _S and
' _G game lines, and lines starting with a double quote become _C0 cheat lines, so every converted
' cheat starts disabled. The lines after a cheat become _L code lines until a blank line, the end
' of input, a header, another cheat or a marker character ends them. At the end the user may open
' the result through load_database.
Imports System.IO
Imports System.Windows.Forms.MessageBox

Public Class Pec_Converter
    Public Shared Sub convert_pec()

        Dim total_lines As Integer = 0
        Dim progress_Value As Integer = 0
        Dim include_C As Boolean = False
        Dim include_G As Boolean = False
        Dim include_S As Boolean = False
        Dim CodeName As String = Nothing
        Dim SectionName As String = Nothing
        Dim GameName As String = Nothing
        Dim CurrentLine As String = Nothing

        Dim newLineProgress As Integer = 0


        ' Both dialogs must return OK with a file name; cancelling either leaves all files and
        ' forms as they were.
        If main_form.open_pec.ShowDialog = Windows.Forms.DialogResult.OK And main_form.open_pec.FileName <> Nothing Then

            If main_form.save_pec.ShowDialog = Windows.Forms.DialogResult.OK And main_form.save_pec.FileName <> Nothing Then

                Dim originalFSR As New FileStream(main_form.open_pec.FileName, FileMode.Open, FileAccess.Read)
                ' Both opens ask only for read access, and the default share mode admits other
                ' readers, so the same file can be open twice at once.
                Dim newFSR As New FileStream(main_form.open_pec.FileName, FileMode.Open, FileAccess.Read)
                Dim newStreamReader As New StreamReader(newFSR)
                Dim OriginalStreamReader As New StreamReader(originalFSR)

                ' CreateText replaces any existing file at the target before a single input line
                ' is read.
                Dim new_database As TextWriter = File.CreateText(main_form.save_pec.FileName)

                ' This pass only counts lines; the text read here is overwritten and not used.
                While Not OriginalStreamReader.EndOfStream
                    CurrentLine = OriginalStreamReader.ReadLine
                    total_lines += 1
                End While

                OriginalStreamReader.Close()
                originalFSR.Close()

                ' Every line read in either loop below calls PerformStep once, and the shown
                ' percent is the bar's value over this maximum.
                progress_form.progressbar.Maximum = total_lines

                main_form.Hide()
                progress_form.Show()
                ' DoEvents lets the progress form paint before the conversion loop starts.
                Application.DoEvents()

                While Not newStreamReader.EndOfStream

                    ' to show progress
                    CurrentLine = newStreamReader.ReadLine


                    ' The percent is taken before the step, so it trails the bar by one step:
                    ' value 50 over maximum 200 gives 25.
                    progress_Value = Convert.ToInt32(progress_form.progressbar.Value / progress_form.progressbar.Maximum * 100)
                    progress_form.progressbar.PerformStep()


                    ' newLineProgress grows only in the code-line loop. The label refreshes when
                    ' it equals 5 and the count restarts once it passes 5, so inside a cheat the
                    ' text changes about every seventh line, and on every line from 99 percent on.
                    If newLineProgress = 5 Then
                        progress_form.Label1.Text = "Converting..." & progress_Value.ToString & "%"
                    End If

                    If progress_Value >= 99 Then
                        progress_form.Label1.Text = "Converting..." & progress_Value.ToString & "%"
                    End If

                    If newLineProgress > 5 Then
                        newLineProgress = 0
                    End If

                    Application.DoEvents()



                    ' loop through the content
                    Dim _first_char As String

                    'init
                    include_C = True
                    include_G = False

                    ' Left gives "" for a blank line, which matches no case and is skipped.
                    _first_char = Left(CurrentLine, 1)
                    ' A line starting with any other character outside a cheat is not written.
                    Select Case _first_char
                        ' Name header
                        Case "#"


                            'write the header in the new file
                            SectionName = CurrentLine.Substring(CurrentLine.Length - 10, 4) & "_" & CurrentLine.Substring(CurrentLine.Length - 5, 5)

                            ' For "#Game ABCD-12345", 16 characters long, the section is the 4
                            ' characters at index 6, "_" and the last 5, giving "ABCD_12345". The
                            ' name drops "#" and the last 11 characters, leaving "Game", and a
                            ' header shorter than 12 characters throws.
                            GameName = "_G " & CurrentLine.Substring(1, CurrentLine.Length - 12)
                            ' A name over 36 characters is cut so the whole "_G " text keeps 35
                            ' characters, 32 of them name; names of 33 to 36 characters stay
                            ' whole.
                            If CurrentLine.Substring(1, CurrentLine.Length - 12).Length > 36 Then
                                GameName = GameName.Substring(0, 35)
                            End If

                            new_database.Write("_S " & SectionName & vbLf)
                            new_database.Write(GameName & vbLf)

                        Case """"

                            ' The name is everything after the opening quote.
                            CodeName = "_C0 " & CurrentLine.Substring(1, CurrentLine.Length - 1)
                            ' Here the limit counts the prefix: "_C0 " plus a name over 32
                            ' characters is cut to 35, leaving 31 name characters.
                            If CodeName.Length > 36 Then
                                CodeName = CodeName.Substring(0, 35)
                            End If
                            new_database.Write(CodeName & vbLf)

                            'read til the end of the section
                            While include_C = True

                                ' Cleared on every line so the loop continues past a cleared
                                ' include_C only when this very line starts a new cheat.
                                include_G = False
                                ' ReadLine returns Nothing at the end of input, which ends the
                                ' section like a blank line.
                                CurrentLine = newStreamReader.ReadLine


                                progress_Value = Convert.ToInt32(progress_form.progressbar.Value / progress_form.progressbar.Maximum * 100)
                                progress_form.progressbar.PerformStep()

                                If newLineProgress = 5 Then
                                    progress_form.Label1.Text = "Converting..." & progress_Value.ToString & "%"
                                End If

                                If progress_Value >= 99 Then
                                    progress_form.Label1.Text = "Converting..." & progress_Value.ToString & "%"
                                End If

                                If newLineProgress > 5 Then
                                    newLineProgress = 0
                                End If

                                Application.DoEvents()



                                ' A VB string comparison treats an empty string as equal to
                                ' Nothing, so a blank line ends the cheat's code lines just as the
                                ' end of input does.
                                If CurrentLine <> Nothing Then


                                    Dim _next_char As String = CurrentLine.Substring(0, 1)

                                    Select Case _next_char
                                        ' Name header
                                        Case "#"
                                            ' A header inside a cheat ends its code lines and is
                                            ' written here, since the outer Select never sees this
                                            ' line.
                                            include_C = False
                                            SectionName = CurrentLine.Substring(CurrentLine.Length - 10, 4) & "_" & CurrentLine.Substring(CurrentLine.Length - 5, 5)
                                            new_database.Write("_S " & SectionName & vbLf)

                                            GameName = "_G " & CurrentLine.Substring(1, CurrentLine.Length - 12)
                                            If CurrentLine.Substring(1, CurrentLine.Length - 12).Length > 36 Then
                                                GameName = GameName.Substring(0, 35)
                                            End If
                                            new_database.Write(GameName & vbLf)


                                        Case """"
                                            include_C = False
                                            ' A new cheat ends the previous one's lines, but
                                            ' include_G switches include_C back on below, so the
                                            ' loop goes on collecting lines for this cheat.
                                            include_G = True

                                            CodeName = "_C0 " & CurrentLine.Substring(1, CurrentLine.Length - 1)
                                            If CodeName.Length > 36 Then
                                                CodeName = CodeName.Substring(0, 35)
                                            End If
                                            new_database.Write(CodeName & vbLf)

                                        ' These marker lines end the code lines and are left out
                                        ' of the output.
                                        Case "."
                                            include_C = False
                                        Case "%"
                                            include_C = False
                                        Case "?"
                                            include_C = False
                                        Case "$"
                                            include_C = False
                                        Case "§"
                                            include_C = False

                                    End Select

                                Else
                                    include_C = False
                                End If

                                ' Only lines that start with none of the listed characters reach
                                ' the output, as code lines with their text unchanged.
                                If include_C = True Then
                                    new_database.Write("_L " & CurrentLine & vbLf)
                                End If

                                If include_G = True Then
                                    include_C = True
                                End If

                                ' Counts lines for the label refresh; the outer loop never
                                ' advances it.
                                newLineProgress += 1
                            End While
                    End Select

                    ' Set after any line, so the closing prompt appears only when the input had at
                    ' least one line; an empty input only brings the main form back.
                    include_S = True

                End While

                ' The output is closed first, so it is complete before load_database may reopen
                ' it.
                new_database.Close()
                newStreamReader.Close()
                newFSR.Close()


                If include_S = True Then
                    progress_form.Hide()
                    ' The bar is reset so the next conversion starts from zero.
                    progress_form.progressbar.Value = 0

                    ' Yes loads the new file into the tree and refreshes statistics before the
                    ' main form is shown; No only shows the main form again.
                    If Show("Database converted Successfully. Open it for editing?", "Conversion Successful", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        load_database.load_databasefile(main_form.save_pec.FileName)
                        main_form.statistics()
                        main_form.Show()
                    Else
                        main_form.Show()
                    End If

                Else
                    progress_form.Hide()
                    main_form.Show()
                End If

            End If
        End If


    End Sub

End Class
