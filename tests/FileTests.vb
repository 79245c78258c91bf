Imports System.IO

''' <summary>Start, open, save, exit, the POPS switch and the PEC conversion.</summary>
Public Class FileTests
    <Fact>
    Public Sub MainWindowStarts()
        Main.Show()
        Assert.True(Main.Visible)
        Assert.Equal("File", Main.menu_strip.Items(0).Text)
    End Sub

    <Fact>
    Public Sub OpenDatabaseFillsTreeAndTotals()
        Open("small.db")
        Assert.Equal("Small.db", Main.code_tree.Nodes(0).Text)
        Assert.Equal("Racer (ULUS-10041)", Main.code_tree.Nodes(0).Nodes(0).Text)
        Assert.Equal("0x00234568 0x000000FF", Main.code_tree.Nodes(0).Nodes(0).Nodes(1).Nodes(1).Text)
        Assert.Equal({"2", "3", "4"}, {Main.total_games_label.Text, Main.total_codenames_label.Text, Main.total_codes_label.Text})
        Assert.True(main_form.loaded AndAlso Main.save_menu.Enabled)
    End Sub

    <Fact>
    Public Sub DatabaseFormatIsRead()
        Open("format.db")
        Dim games As TreeNodeCollection = Main.code_tree.Nodes(0).Nodes
        Assert.Equal({"Spaced Game (SLUS_00001)", "B (SLUS_00002)", "C (SLUS_00003)"}, games.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("Two Spaces", games(0).Nodes(0).Text)
        Assert.Equal({"enabled", "disabled", "disabled", "enabled"}, {games(0).Nodes(0).Tag, games(0).Nodes(1).Tag, games(1).Nodes(0).Tag, games(2).Nodes(0).Tag})
        ' "_L" alone and "x" are too short or unknown and are skipped; the last line has no newline.
        Assert.Equal("0x00000003 0x00000004", games(0).Nodes(1).Nodes.Cast(Of TreeNode).Single().Text)
        Assert.Equal("0x00000005 0x00000006", games(2).Nodes(0).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheDatabaseFormat()
        ' short.db's second game has an ID shorter than ten characters.
        For Each name As String In {"small.db", "short.db"}
            Open(name)
            Dim target As String = Scratch("saved.db")
            Answer(target)
            Main.save_menu.PerformClick()
            ' LF endings and no final newline; enabled code names are written as _C1.
            Assert.Equal(File.ReadAllText(Path.Combine(Data, name)).TrimEnd(ChrW(10)), File.ReadAllText(target))
            Assert.Equal("saved.db", Main.code_tree.Nodes(0).Text)
            Assert.False(main_form.changes)
        Next
        ' With every game deleted, the file is written empty.
        Pick()
        Answer("OK")
        Context(Main.delete_context)
        Dim empty As String = Scratch("empty.db")
        Answer(empty)
        Main.save_menu.PerformClick()
        Assert.Equal("", File.ReadAllText(empty))
    End Sub

    <Fact>
    Public Sub ExitWithChangesAsksToSaveAndCancelKeepsTheWindow()
        Open("small.db")
        main_form.changes = True
        Dim said As List(Of String) = Answer("Cancel")
        Main.exit_menu.PerformClick()
        Assert.StartsWith("Save Changes?", said(0))
        Assert.False(Main.IsDisposed)
        Assert.True(Main.Visible)
    End Sub

    <Fact>
    Public Sub PopsEditorIsChosenAboveThreePopsIdsAndSwitchesBack()
        Open("format.db")
        Assert.False(main_form.POPS)
        Open("pops.db")
        Assert.True(main_form.POPS)
        Assert.Equal(13, Main.code_text.MaxLength)
        Assert.False(Main.joker_context.Visible)
        ' Reopening a POPS database keeps the POPS editor.
        main_form.changes = False
        Answer(Path.Combine(Data, "pops.db"))
        Main.open_menu.PerformClick()
        Assert.True(main_form.POPS)
        Main.SwitchEditor.PerformClick()
        Assert.False(main_form.POPS)
        Assert.Equal(21, Main.code_text.MaxLength)
        Assert.StartsWith("Fenneza's CWcheat Database Editor", Main.Text)
    End Sub

    <Fact>
    Public Sub PecDatabaseIsConvertedAndOpened()
        Open("small.db")
        Dim target As String = Scratch("converted.db")
        Answer(Path.Combine(Data, "sample.inf"), target, "Yes")
        Main.pec_menu.PerformClick()
        ' "$" and "." lines end a cheat and are dropped; a line outside a cheat, or a blank one, is skipped.
        Assert.Equal("_S SLUS_00557|_G Racer|_C0 Infinite HP|_L 801430B8 FFFF|_L 801430BA 0063|_C0 Max Money|_L 80143000 FFFF|" &
                     "_S SLES_01234|_G Quest|_C0 Speed|_L 80150000 0001|", File.ReadAllText(target).Replace(vbLf, "|"))
        Assert.Equal("Converted.db", Main.code_tree.Nodes(0).Text)
        Assert.Equal("3", Main.total_codenames_label.Text)
        Assert.True(Main.Visible)
        ' An empty file gives an empty database, and the main window comes back.
        Dim empty As String = Scratch("empty.inf")
        File.WriteAllText(empty, "")
        Answer(empty, Scratch("empty.db"))
        Main.pec_menu.PerformClick()
        Assert.True(Main.Visible)
        Assert.False(Forms.progress_form.Visible)
    End Sub
End Class
