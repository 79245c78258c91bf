Imports System.IO

Public Class StartTests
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
        Assert.Equal("enabled", Main.code_tree.Nodes(0).Nodes(0).Nodes(0).Tag)
        Assert.Equal("0x00234568 0x000000FF", Main.code_tree.Nodes(0).Nodes(0).Nodes(1).Nodes(1).Text)
        Assert.Equal({"2", "3", "4"}, {Main.total_games_label.Text, Main.total_codenames_label.Text, Main.total_codes_label.Text})
        Assert.True(main_form.loaded AndAlso Main.save_menu.Enabled)
    End Sub
End Class
