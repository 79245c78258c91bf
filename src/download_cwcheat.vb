''' <summary>
''' Downloads a small version file into the temp folder, shows the label on its first line and asks
''' the user whether to install. If the user agrees, it downloads a zip archive to the temp folder
''' in the background and extracts it to the root of a detected removable drive. Control runs from
''' Load to check_version to start_download, and then WebClient events call ProgressChanged and
''' DownloadComplete; DownloadComplete calls unzip, which calls find_psp to choose the drive.
''' start_download replaces the shared wc with the download's own client, so Cancel and closing can
''' stop the running transfer. Every close path goes through download_closing, which cleans up the
''' temp files and re-enables main_form.
''' </summary>
Public Class download_cwcheat

    ''' <summary>
    ''' Retry counter shared by the bounded delete loops; it is reset to zero before each loop, and
    ''' the loop gives up after more than 10000 failed deletes.
    ''' </summary>
    Private count As Integer = 0
    ''' <summary>
    ''' Second line of the version file, parsed as a base-10 integer.
    ''' </summary>
    Private cwcheatprx As Integer = 0
    Private cwcheatpopsprx As Integer = 0
    ''' <summary>
    ''' Starts as the client for the version file; start_download assigns the download's client here
    ''' so CancelAsync in cancel_btn_Click and download_closing reaches the transfer that is
    ''' running.
    ''' </summary>
    Private wc As New Net.WebClient
    ''' <summary>
    ''' Archive path that unzip reads; start_download declares a local with the same name, so this
    ''' field is set only in DownloadComplete.
    ''' </summary>
    Private zipfile As String

    Private Sub download_cwcheat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        check_version()
    End Sub

    Private Sub check_version()

        Dim versionfile As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\version.txt"

        ' A version.txt left by an earlier run is removed first, so the File.Exists check below
        ' reflects only this download.
        If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\version.txt") = True Then
            System.IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "\version.txt")
        End If

        Try
            ' Synchronous call: the form does not respond until the file arrives or a WebException
            ' is thrown.
            wc.DownloadFile("http://downloads.example/cwcheat/version.txt", versionfile)
        Catch ex As System.Net.WebException
            Dim msg As DialogResult = MessageBox.Show("Error retrieving CWcheat program.  Retry?", "Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
            If msg = DialogResult.Retry Then
                ' Retry recurses into a fresh check and then exits, so the reading code below does
                ' not run a second time for this call.
                Call check_version()
                Exit Sub
            Else
                count = 0
                ' On Cancel the form closes first, which runs download_closing; the loop then
                ' keeps deleting, with DoEvents between attempts, and stops after 10001 failures.
                Me.Close()
                Do While IO.File.Exists(versionfile)
                    Try
                        IO.File.Delete(versionfile)
                    Catch a As Exception
                        count = count + 1
                        If count > 10000 Then
                            Exit Do
                        End If
                    End Try
                    Application.DoEvents()
                Loop
            End If
        End Try

        If System.IO.File.Exists(versionfile) = True Then
            Dim line As String
            Dim fstream As New System.IO.FileStream(versionfile, IO.FileMode.Open, IO.FileAccess.Read)
            Dim versionfilereader As New IO.StreamReader(fstream)
            ' Expected layout: a display label, then two base-10 integers; a non-numeric line
            ' makes Convert.ToInt32 throw, while a missing line gives 0.
            line = versionfilereader.ReadLine()

            cwcheatprx = Convert.ToInt32(versionfilereader.ReadLine(), 10)
            cwcheatpopsprx = Convert.ToInt32(versionfilereader.ReadLine(), 10)

            Dim answer As DialogResult = MessageBox.Show("Download & Install version: " & line & "?", "Latest Version: " & line, MessageBoxButtons.OKCancel)
            If answer = DialogResult.OK Then
                ' The reader is closed before the delete, because the open stream would otherwise
                ' block File.Delete.
                versionfilereader.Close()
                System.IO.File.Delete(versionfile)
                start_download()
            Else
                versionfilereader.Close()
                count = 0
                Me.Close()
                Do While IO.File.Exists(versionfile)
                    Try
                        IO.File.Delete(versionfile)
                    Catch a As Exception
                        count = count + 1
                        If count > 10000 Then
                            Exit Do
                        End If
                    End Try
                    Application.DoEvents()
                Loop
                versionfilereader.Close()
                fstream.Close()
            End If
        End If

    End Sub

    Private Sub start_download()

        ' Each attempt gets a new client with its own handlers, so a retry does not attach a
        ' second set of handlers to the same client.
        Dim dl_cwcheat As New System.Net.WebClient
        wc = dl_cwcheat
        Dim zipfile As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\cwcheat_temp.zip"
        AddHandler dl_cwcheat.DownloadProgressChanged, AddressOf ProgressChanged
        AddHandler dl_cwcheat.DownloadFileCompleted, AddressOf DownloadComplete
        ProgressBar1.Value = 0

        Try
            If IO.File.Exists(zipfile) Then
                IO.File.Delete(zipfile)
            End If

            If IO.File.Exists(zipfile) = True Then
                System.IO.File.Delete(zipfile)
            End If
            ' DownloadFileAsync returns at once, so this Catch only sees errors raised while
            ' starting; transfer failures arrive in DownloadComplete as e.Error.
            dl_cwcheat.DownloadFileAsync(New Uri("http://downloads.example/cwcheat/cwcheat.zip"), zipfile)
        Catch ex As System.Net.WebException
            Dim msg As DialogResult = MessageBox.Show("Error retrieving CWcheat program.  Retry?", "Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
            If msg = DialogResult.Retry Then
                Call start_download()
                Exit Sub
            Else
                Me.Close()
                count = 0
                Me.Close()
                Do While IO.File.Exists(zipfile)
                    Try
                        IO.File.Delete(zipfile)
                    Catch a As Exception
                        count = count + 1
                        If count > 10000 Then
                            Exit Do
                        End If
                    End Try
                    Application.DoEvents()
                Loop
            End If
        End Try

    End Sub

    Private Sub ProgressChanged(ByVal sender As Object, ByVal e As Net.DownloadProgressChangedEventArgs)
        ' DoEvents lets the form repaint and handle the Cancel button between progress events.
        Application.DoEvents()

        'ProgressBar
        ProgressBar1.Value = e.ProgressPercentage

        'ProgressBar Percentage
        percent.Text = "Download Progress: " & (e.ProgressPercentage).ToString() & "%"

        'Bytes Recieved
        Dim bytesin, total_to_recieve As Long
        bytesin = e.BytesReceived
        total_to_recieve = e.TotalBytesToReceive


        ' Shows the event's raw counts, e.g. 524288 of 1048576; TotalBytesToReceive is -1 when the
        ' server sends no length.
        bytes.Text = "Recieved: " & bytesin.ToString & " KB / " & total_to_recieve.ToString & " KB"

    End Sub

    Private Sub download_closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A download still running is cancelled, and its file is deleted once the download lets go of it.
        wc.CancelAsync()
        count = 0
        ' A cancelled download may still hold the archive open, so deletion is retried until it
        ' succeeds or fails more than 10000 times.
        Do While System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\cwcheat_temp.zip")
            Try
                System.IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "\cwcheat_temp.zip")
            Catch a As Exception
                count = count + 1
                If count > 10000 Then
                    Exit Do
                End If
            End Try
            Application.DoEvents()
        Loop
        If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\version.txt") = True Then
            System.IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "\version.txt")
        End If
        ' Each close path ends here, so main_form is re-enabled however this form closes.
        main_form.Enabled = True
        main_form.Focus()
    End Sub

    Private Sub DownloadComplete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' A cancelled run only resets the bar; whoever called CancelAsync also closes the form.
        If e.Cancelled Then
            'Downloaded was cancelled
            ProgressBar1.Value = 0
        ElseIf e.Error Is Nothing Then
            'Download completed successfully
            Me.Enabled = False
            zipfile = My.Computer.FileSystem.SpecialDirectories.Temp & "\cwcheat_temp.zip"
            ' Close after unzip makes download_closing delete the extracted archive from the temp
            ' folder.
            Call unzip()
            ' Enabled again first: a disabled form ignores Close under Mono.
            Me.Enabled = True
            Me.Close()

        Else
            'An error occured while downloading the file
            Me.Enabled = False
            ' The error text is shown, then closing deletes any partial archive.
            MsgBox(e.Error.Message)
            Me.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub unzip()

        Dim fastzip As New ICSharpCode.SharpZipLib.Zip.FastZip
        Dim psp_path As String = find_psp()

        ' Nothing means the user cancelled drive detection, so there is nowhere to extract to.
        If psp_path = Nothing Then
            Exit Sub
        End If

        Dim answer As DialogResult = MessageBox.Show("Ready to install.  Make sure your PSP is in USB mode." & vbNewLine & "                          Continue?", "Files Successfully Recieved", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If answer = DialogResult.OK Then
            Try
                ' Extracts every entry into the drive root with its folder layout kept, since no
                ' file filter is given.
                fastzip.ExtractZip(zipfile, psp_path, Nothing)
            Catch e As Exception
                MessageBox.Show("Unknown error occured while trying to write files to PSP." & vbNewLine & _
                                    "Error: " & e.Message, "Unknown Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Returning here skips the success message; DownloadComplete still closes the form
                ' afterwards.
                Exit Sub
            End Try
            MessageBox.Show("                      CWcheat successfully installed." & vbNewLine & vbNewLine & _
            "Be sure to enabled it using the Recovery Mode under ""Plugins""", "Operation Successful", MessageBoxButtons.OK)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns the root, such as "E:\", of the first logical drive that has PSP, VIDEO and MUSIC
    ''' folders in all upper or all lower case, and creates seplugins there; it returns Nothing if
    ''' the user cancels.
    ''' </summary>
    Private Function find_psp() As String

        Dim drives() As String
        Dim drive As String
        Dim psp_drive As String = vbNullString

' Retry jumps back here and reads the drive list again, so a drive attached in the meantime is
' found.
detection:
        drives = System.IO.Directory.GetLogicalDrives
        For Each drive In drives
            Application.DoEvents()
            If System.IO.Directory.Exists(drive & "PSP") AndAlso System.IO.Directory.Exists(drive & "VIDEO") AndAlso System.IO.Directory.Exists(drive & "MUSIC") Then
                System.IO.Directory.CreateDirectory(drive & "seplugins")
                psp_drive = drive
                Exit For
            ElseIf System.IO.Directory.Exists(drive & "psp") AndAlso System.IO.Directory.Exists(drive & "video") AndAlso System.IO.Directory.Exists(drive & "music") Then
                System.IO.Directory.CreateDirectory(drive & "seplugins")
                psp_drive = drive
                Exit For
            End If
        Next

        ' vbNullString compares equal to Nothing, so this is true when no drive matched.
        If psp_drive = Nothing Then
            Dim msg As DialogResult = MessageBox.Show("The PSP could not be detected or you are not using Firmware 3.10-OE.  Try again?", "PSP Not Found", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
            If msg = DialogResult.Retry Then
                GoTo detection
            Else
                Return Nothing
            End If
        Else
            Return psp_drive
        End If

    End Function

    Private Sub cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_btn.Click
        ' Cancelling before Close lets the delete loop in download_closing remove the partial
        ' archive once the client releases it.
        wc.CancelAsync()
        Me.Close()
    End Sub

    Private Sub download_cwcheat_visible(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' The form is centred each time it becomes visible, not only when it is first shown.
        If Me.Visible Then
            Dim center As New Center_form
            center.centerform(Me)
        End If
    End Sub
End Class
