''' <summary>
''' Asks for a save location, downloads a database file there in the background with progress shown,
''' and on success offers to open it through load_database.load_databasefile. Everything starts in
''' form_load; WebClient events then call ProgressChanged and DownloadFileCompleted. If the user
''' cancels, or the download fails to start and the user declines a retry, the file at database_file
''' is deleted. Closing always re-enables main_form.
''' </summary>
Public Class download_database


    Private wc As New Net.WebClient
    ''' <summary>
    ''' Shared, so all instances use one path; it is set only after the save dialog returns OK.
    ''' </summary>
    Public Shared database_file As String
    Private count As Integer

    ''' <summary>
    ''' Only re-enables main_form; file deletion happens in the cancel paths instead.
    ''' </summary>
    Private Sub download_closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        main_form.Enabled = True
        main_form.Focus()
    End Sub

#Region "Start File Save Dialog"

    Private Sub cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_btn.Click
        wc.CancelAsync()
        Me.Close()
        ' After cancelling, the partly written file is deleted, with retries while the cancelled
        ' client releases it, up to more than 10000 failures.
        count = 0
        Do While IO.File.Exists(database_file)
            Try
                IO.File.Delete(database_file)
            Catch a As Exception
                count = count + 1
                If count > 10000 Then
                    Exit Do
                End If
            End Try
            Application.DoEvents()
        Loop
    End Sub

    Private Sub form_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The comparison treats Nothing as an empty string, so any non-empty file name passes; And
        ' evaluates both sides.
        If save_file.ShowDialog() = Windows.Forms.DialogResult.OK And save_file.FileName > Nothing Then
            database_file = save_file.FileName
            ' The handlers are attached before the start label, so a retry through GoTo reuses
            ' them instead of adding duplicates.
            AddHandler wc.DownloadProgressChanged, AddressOf ProgressChanged
            AddHandler wc.DownloadFileCompleted, AddressOf DownloadFileCompleted
start:
            ProgressBar1.Value = 0
            Try
                ' This returns at once; transfer failures come back as e.Error in
                ' DownloadFileCompleted.
                wc.DownloadFileAsync(New Uri("http://cheats.example/croncheat/cheat.db"), database_file)
            Catch ex As System.Net.WebException
                Dim msg As DialogResult = MessageBox.Show("Error while trying to retrieve official database.", "Unknown Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
                If msg = DialogResult.Retry Then
                    GoTo start
                Else
                    count = 0
                    ' This loop has no DoEvents, so the form cannot respond until the delete
                    ' succeeds or the count runs out.
                    Me.Close()
                    Do While IO.File.Exists(database_file)
                        Try
                            IO.File.Delete(database_file)
                        Catch a As Exception
                            count = count + 1
                            If count > 10000 Then
                                Exit Do
                            End If
                        End Try
                    Loop
                End If
            End Try
        Else
            Me.Close()
        End If

    End Sub

#End Region

    Private Sub DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Cancelled Then
            'Downloaded was cancelled
            ProgressBar1.Value = 0
        ElseIf e.Error Is Nothing Then
            'Download completed successfully
            Me.Enabled = False

            Dim msg As DialogResult = MessageBox.Show("File successfully retrieved.  Open it for editing?", "Download Complete", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If msg = DialogResult.Yes Then
                ' The form is hidden before the database loads, so it is out of the way while
                ' loading runs.
                Me.Hide()
                load_database.load_databasefile(database_file)
                ' Enabled again first: a disabled form ignores Close under Mono.
                Me.Enabled = True
                Me.Close()
                ' Statistics are refreshed only when main_form reports that a database is loaded.
                If main_form.loaded = True Then
                    main_form.statistics()
                End If
            Else
                Me.Enabled = True
                Me.Close()
            End If
        Else
            'An error occured while downloading the file
            Me.Enabled = False
            MsgBox(e.Error.Message)
            Me.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub ProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        Application.DoEvents()

        'ProgressBar
        ProgressBar1.Value = e.ProgressPercentage

        'ProgressBar Percentage
        percent.Text = "Download Progress: " & (e.ProgressPercentage).ToString() & "%"

        'Bytes Recieved
        Dim bytesin, total_to_recieve As Long
        bytesin = e.BytesReceived
        total_to_recieve = e.TotalBytesToReceive


        bytes.Text = "Recieved: " & bytesin.ToString & " KB / " & total_to_recieve.ToString & " KB"

    End Sub

    Private Sub download_database_visible(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            Dim center As New Center_form
            center.centerform(Me)
        End If
    End Sub

End Class
