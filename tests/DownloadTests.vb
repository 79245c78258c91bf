''' <summary>Both download jobs, against the stand-in that tests/run.sh starts.</summary>
Public Class DownloadTests
    <Fact>
    Public Sub OfficialDatabaseDownloadsAndOpens()
        Open("small.db")
        ' Answers the save dialog with a scratch path and the next prompt with Yes; the download
        ' finishes later, so WaitFor pumps messages until the new root shows and the window is
        ' enabled.
        Answer(Scratch("official.db"), "Yes")
        Main.DownloadOfficialDatabaseToolStripMenuItem.PerformClick()
        WaitFor(Function() Main.code_tree.Nodes(0).Text = "Official.db" AndAlso Main.Enabled)
        Assert.Equal("Example Racer (ULUS-10041)", Main.code_tree.Nodes(0).Nodes(0).Text)
        Assert.Equal("4", Main.total_codes_label.Text)
    End Sub

    <Fact>
    Public Sub CWcheatIsOfferedDownloadedAndLooksForThePsp()
        Main.Show()
        Dim said As List(Of String) = Answer("OK", "Cancel")
        Main.DownloadAndInstallCWcheatToolStripMenuItem.PerformClick()
        ' Waits until both prompts have been answered and the main window is enabled again.
        WaitFor(Function() said.Count = 2 AndAlso Main.Enabled)
        Assert.StartsWith("Latest Version: 1.2.0", said(0))
        Assert.StartsWith("PSP Not Found", said(1))
    End Sub
End Class
