''' <summary>The edit panels, tree check boxes, sort, font, colour and the context menu's tree jobs.</summary>
Public Class PanelTests
    ''' <summary>
    ''' Applies the game panel and returns the first game's text, so a refused entry shows as the
    ''' old text.
    ''' </summary>
    Private Function Apply(ByVal game As String, ByVal sony As String) As String
        Main.game_text.Text = game
        Main.sony_text.Text = sony
        Main.game_apply.PerformClick()
        Return Main.code_tree.Nodes(0).Nodes(0).Text
    End Function

    ''' <summary>
    ''' Applies the code panel and returns the selected line with its value label, joined by " = ".
    ''' </summary>
    Private Function Apply(ByVal code As String) As String
        Main.code_text.Text = code
        Main.code_apply.PerformClick()
        Return Main.code_tree.SelectedNode.Text & " = " & Main.value_lbl.Text
    End Function

    <Fact>
    Public Sub GamePanelChecksTheSonyCodeInBothEditorsAndDeletes()
        Open("small.db")
        Pick(0, 0, 0)
        ' The default editor wants a dash in a ten-character ID: an underscore, the nine-character
        ' "ULUS-1004" and an empty name each leave the text unchanged.
        Assert.Equal("Racer (ULUS-10041)", Apply("Racer", "ULUS_10041"))
        Assert.Equal("Racer (ULUS-10041)", Apply("Racer", "ULUS-1004"))
        Assert.Equal("Racer (ULUS-10041)", Apply("", "ULUS-10041"))
        Assert.Equal("Drift (ULUS-99999)", Apply("Drift", "ULUS-99999"))
        ' A code name picked straight from another game fills the boxes with that game.
        Pick(1, 0)
        ' With a code name of the second game picked, applying the boxes as filled keeps that
        ' game's text.
        Main.game_apply.PerformClick()
        Assert.Equal("Quest (ULES-00151)", Main.code_tree.Nodes(0).Nodes(1).Text)
        Main.SwitchEditor.PerformClick()
        Pick(0)
        ' After the switch the rule flips: the dashed ID is refused and the underscored one
        ' accepted.
        Assert.Equal("Drift (ULUS-99999)", Apply("Drift", "SLUS-12345"))
        Assert.Equal("Drift (SLUS_12345)", Apply("Drift", "SLUS_12345"))
        Answer("OK")
        ' Deleting the first game removes its two code names and three lines, taking small.db's 2,
        ' 3 and 4 totals to 1, 1 and 1.
        Main.game_delete.PerformClick()
        Assert.Equal({"1", "1", "1"}, {Main.total_games_label.Text, Main.total_codenames_label.Text, Main.total_codes_label.Text})
    End Sub

    <Fact>
    Public Sub CodenamePanelRenamesEnablesAndDeletes()
        Open("small.db")
        Dim node As TreeNode = Pick(0, 1)
        Main.codename_text.Text = "Top Speed"
        Main.codename_apply.PerformClick()
        ' Ticking enabled tags the code name "enabled" and paints it with pick_color.
        Main.enabled_check.Checked = True
        Assert.Equal({"Top Speed", "enabled"}, {node.Text, node.Tag})
        Assert.Equal(Main.pick_color.Color, node.BackColor)
        Answer("OK")
        ' Deleting leaves Racer one code name, takes the total from 3 to 2 and marks the database
        ' changed.
        Main.codename_delete.PerformClick()
        Assert.Equal(1, Main.code_tree.Nodes(0).Nodes(0).Nodes.Count)
        Assert.Equal("2", Main.total_codenames_label.Text)
        Assert.True(main_form.changes)
    End Sub

    <Fact>
    Public Sub CodePanelChecksTheLineInBothEditorsShowsItsValueAndDeletes()
        Open("small.db")
        Pick(0, 1, 0)
        ' An underscore or a seven-digit value is refused; 0x0000FFFF shows as 65535, and "??"
        ' digits are kept with "????" as the value.
        Assert.Equal("0x00234567 0x000000FF = 255", Apply("0x00234567_0x0000FFFF"))
        Assert.Equal("0x00234567 0x000000FF = 255", Apply("0x00234567 0x0000FFF"))
        Assert.Equal("0x00234567 0x0000FFFF = 65535", Apply("0x00234567 0x0000FFFF"))
        Assert.Equal("0x00234567 0x0000FF?? = ????", Apply("0x00234567 0x0000FF??"))
        Main.SwitchEditor.PerformClick()
        ' The POPS editor refuses the underscore too, leaving the previous text, and reads 00FF as
        ' 255.
        Assert.Equal("0x00234567 0x0000FF?? = ????", Apply("801430B8_FFFF"))
        Assert.Equal("801430B8 00FF = 255", Apply("801430B8 00FF"))
        Answer("OK")
        ' Removing the line leaves its code name one line and the code total at 3.
        Main.code_delete.PerformClick()
        Assert.Equal(1, Main.code_tree.Nodes(0).Nodes(0).Nodes(1).Nodes.Count)
        Assert.Equal("3", Main.total_codes_label.Text)
    End Sub

    <Fact>
    Public Sub CheckingANodeChecksItsChildrenButNotTheRoot()
        Open("small.db")
        main_form.expand_on_checked = False
        ' The menu item flips expand_on_checked from False to True, so checking a game below
        ' expands it and checks every level under it; the root refuses a check.
        Main.expand_menu.PerformClick()
        Assert.True(main_form.expand_on_checked)
        Dim game As TreeNode = Main.code_tree.Nodes(0).Nodes(0)
        game.Checked = True
        Assert.True(game.IsExpanded)
        Assert.True(game.Nodes(1).Checked AndAlso game.Nodes(1).Nodes(1).Checked)
        Main.code_tree.Nodes(0).Checked = True
        Assert.False(Main.code_tree.Nodes(0).Checked)
    End Sub

    <Fact>
    Public Sub CheckAllAndUncheckAll()
        Open("small.db")
        Pick()
        ' Check all from the root reaches the code lines but leaves the root itself unchecked.
        Context(Main.Check_All_Context)
        Assert.True(Main.code_tree.Nodes(0).Nodes(1).Nodes(0).Nodes(0).Checked)
        Assert.False(Main.code_tree.Nodes(0).Checked)
        Context(Main.uncheck_all_context)
        Assert.False(Main.code_tree.Nodes(0).Nodes(0).Nodes(1).Nodes(0).Checked)
    End Sub

    <Fact>
    Public Sub DeleteSelectedAndDeleteChecked()
        Open("small.db")
        Pick(0, 1)
        Answer("OK")
        Context(Main.delete_context)
        Assert.Equal("Infinite Money", Main.code_tree.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Single().Text)
        Main.code_tree.Nodes(0).Nodes(1).Checked = True
        ' changes is cleared first so the check below shows that deleting checked nodes sets it.
        main_form.changes = False
        Answer("OK")
        Context(Main.delete_checked_context)
        Assert.Equal("Racer (ULUS-10041)", Main.code_tree.Nodes(0).Nodes.Cast(Of TreeNode).Single().Text)
        Assert.True(main_form.changes)
        Assert.Equal("1", Main.total_games_label.Text)
    End Sub

    ''' <summary>Each code name of the tree as "game | code name | its lines", in tree order.</summary>
    Private Function CodeNames() As List(Of String)
        Return (From game As TreeNode In Main.code_tree.Nodes(0).Nodes, name As TreeNode In game.Nodes
                Select game.Text & " | " & name.Text & " | " & String.Join(" ", name.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))).ToList()
    End Function

    <Fact>
    Public Sub SortOrdersGamesAndCodeNamesButKeepsCodeLines()
        Open("sort.db")
        Dim before As List(Of String) = CodeNames()
        Answer("OK")
        Main.sort_tree.PerformClick()
        Assert.StartsWith("Alpha", Main.code_tree.Nodes(0).Nodes(0).Text)
        ' Sorting the flattened list ordinally must equal flattening the sorted tree, so games and
        ' code names reorder while each name's lines keep their order.
        Assert.Equal(before.OrderBy(Function(s) s, StringComparer.Ordinal), CodeNames())
        Assert.True(main_form.changes)
    End Sub

    <Fact>
    Public Sub FontIsChosenForTheTreeOnlyWhenConfirmed()
        Open("small.db")
        Dim before As Font = Main.code_tree.Font
        Answer("Cancel")
        Main.font_menu.PerformClick()
        ' Cancel keeps the very same Font object.
        Assert.Same(before, Main.code_tree.Font)
        Answer("14", "OK")
        Main.font_menu.PerformClick()
        Answer("20", "OK")
        ' Two confirmed choices in a row: the later size, 20, wins.
        Main.font_menu.PerformClick()
        Assert.Equal(20, Main.code_tree.Font.Size)
        Assert.True(Main.code_tree.Font.Height > 0)
    End Sub

    <Fact>
    Public Sub EnabledColourRepaintsEnabledCodeNames()
        Open("small.db")
        Main.pick_color.Color = Color.Red
        Answer("OK")
        Main.color_menu.PerformClick()
        ' Compared as ARGB because Color equality also weighs the colour's name; only the enabled
        ' first code name takes the new colour.
        Assert.Equal(Color.Red.ToArgb(), Main.code_tree.Nodes(0).Nodes(0).Nodes(0).BackColor.ToArgb())
        Assert.NotEqual(Color.Red.ToArgb(), Main.code_tree.Nodes(0).Nodes(0).Nodes(1).BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub CopyPutsTheNodeTextOnTheClipboard()
        Open("small.db")
        Pick(1)
        ' Pick(1) selects the second game, so its text is copied.
        Context(Main.toclipboard_context)
        Assert.Equal("Quest (ULES-00151)", Clipboard.GetText())
    End Sub
End Class
