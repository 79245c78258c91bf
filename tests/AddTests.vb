''' <summary>The context menu's add, condense, multi-code and joker jobs.</summary>
Public Class AddTests
    ''' <summary>
    ''' Flattens a code name node into "name: line | line", so one string check covers both the text
    ''' and the order of its code lines.
    ''' </summary>
    Private Function Codes(ByVal codename As TreeNode) As String
        Return codename.Text & ": " & String.Join(" | ", codename.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Function

    <Fact>
    Public Sub AddGame()
        Open("small.db")
        Pick()
        Context(Main.add_game_context)
        Assert.False(Main.Enabled)
        Forms.add_game_form.add_game_text.Text = "Arena"
        Forms.add_game_form.add_sony_text.Text = "ULUS-55555"
        Forms.add_game_form.save_game.PerformClick()
        ' The new game is labelled "name (id)" and selected; small.db starts with two games, so
        ' the total becomes 3.
        Assert.Equal("Arena (ULUS-55555)", Main.code_tree.SelectedNode.Text)
        Assert.Equal("3", Main.total_games_label.Text)
        Assert.True(Main.Enabled)
    End Sub

    <Fact>
    Public Sub AddCodename()
        Open("small.db")
        ' Pick(1) selects the second game, whose existing code name keeps index 0, so the new one
        ' lands at index 1 and the total goes from 3 to 4.
        Pick(1)
        Context(Main.add_codename_context)
        Forms.add_codename_form.codename_text.Text = "Fly"
        Forms.add_codename_form.save_btn.PerformClick()
        Assert.Equal("Fly", Main.code_tree.Nodes(0).Nodes(1).Nodes(1).Text)
        Assert.Equal("4", Main.total_codenames_label.Text)
    End Sub

    <Fact>
    Public Sub AddCodeInBothEditors()
        Open("small.db")
        Pick(0, 0)
        Context(Main.add_code_context)
        ' A dash between address and value is refused and the form stays open; the spaced entry is
        ' appended with its 0X prefixes written as 0x.
        Forms.Add_code_form.code_text.Text = "0X1234ABCD-0X0000FFFF"
        Forms.Add_code_form.save_btn.PerformClick()
        Assert.True(Forms.Add_code_form.Visible)
        Forms.Add_code_form.code_text.Text = "0X1234ABCD 0X0000FFFF"
        Forms.Add_code_form.save_btn.PerformClick()
        Assert.Equal("Infinite Money: 0x20123456 0x05F5E0FF | 0x1234ABCD 0x0000FFFF", Codes(Main.code_tree.Nodes(0).Nodes(0).Nodes(0)))
        Open("pops.db")
        ' Pick(0, 0, 0) selects a code line, so the POPS form adds to that line's parent code
        ' name, "Hp".
        Pick(0, 0, 0)
        Context(Main.add_code_context)
        ' Twelve characters with no space at index 8 fail the 13-character layout check, so the
        ' form stays visible.
        Forms.Add_pops_code.code_text.Text = "801430B8FFFF"
        Forms.Add_pops_code.save_btn.PerformClick()
        Assert.True(Forms.Add_pops_code.Visible)
        ' "80143000 0001" has 13 characters and a space at index 8, so it is appended and the form
        ' closes.
        Forms.Add_pops_code.code_text.Text = "80143000 0001"
        Forms.Add_pops_code.save_btn.PerformClick()
        Assert.False(Forms.Add_pops_code.Visible)
        Assert.Equal("Hp: 801430B8 FFFF | 80143000 0001", Codes(Main.code_tree.Nodes(0).Nodes(0).Nodes(0)))
        Assert.Equal({"80143000 0001", "code", "2"}, {Main.code_tree.SelectedNode.Text, Main.code_tree.SelectedNode.Tag, Main.total_codes_label.Text})
        Assert.True(main_form.changes AndAlso Main.Enabled)
    End Sub

    ''' <summary>
    ''' Picks the first game, fills the condensed form with address 0x00123456 stepped by 4 and
    ''' values stepped by 1, and returns the code name appended last.
    ''' </summary>
    Private Function Condense(ByVal value As String, Optional ByVal repeat As String = "10") As String
        Pick(0)
        Context(Main.create_condensed_code)
        With Forms.Code_Condense_form
            .codename_text.Text = "Run"
            .address_text.Text = "0x00123456"
            .value_text.Text = value
            .repeat_text.Text = repeat
            .address_inc.Text = "4"
            .value_inc.Text = "1"
            .create_btn.PerformClick()
        End With
        Return Codes(Main.code_tree.Nodes(0).Nodes(0).LastNode)
    End Function

    <Fact>
    Public Sub CondensedCodesIn8And16And32BitsAndPops()
        Open("small.db")
        ' With repeat 10 and address step 4 the first line ends 0x000A0004; value 0xFF keeps
        ' prefix 0x8, 0x1234 keeps it but gets 0x1000 before the value, and 0x12345 switches to
        ' 0x4.
        Assert.Equal("Run: 0x80123456 0x000A0004 | 0x000000FF 0x00000001", Condense("0x000000FF"))
        Assert.Equal("Run: 0x80123456 0x000A0004 | 0x10001234 0x00000001", Condense("0x00001234"))
        Assert.Equal("Run: 0x40123456 0x000A0004 | 0x00012345 0x00000001", Condense("0x00012345"))
        ' Pasted text that is not a number is refused, and the form stays open.
        Assert.Equal("Run: 0x40123456 0x000A0004 | 0x00012345 0x00000001", Condense("0x000000FF", "ten"))
        Assert.True(Forms.Code_Condense_form.Visible)
        Forms.Code_Condense_form.Close()
        Open("pops.db")
        Pick(0)
        Context(Main.create_condensed_code)
        With Forms.Code_Condense_pops_form
            .codename_text.Text = "Run"
            .repeat_text.Text = "ten"
            .Address_text.Text = "8001FAC0"
            .a_inc.Text = "4"
            .Value_text.Text = "00FF"
            .v_inc.Text = "16"
            .create_btn.PerformClick()
            Assert.True(.Visible)
            .repeat_text.Text = "300"
            .create_btn.PerformClick()
        End With
        ' Repeat 300 comes out as FF, so the count tops out at 255; address step 4 gives 04, value
        ' step 16 gives 0010, and the start line follows.
        Assert.Equal("Run: 5000FF04 0010 | 8001FAC0 00FF", Codes(Main.code_tree.Nodes(0).Nodes(0).LastNode))
    End Sub

    <Fact>
    Public Sub MultiCodeStepsAddressAndValueFromTheStartingNumber()
        Open("small.db")
        Pick(1)
        Context(Main.Create_Multi_Code)
        With Forms.multi_form
            ' A colon typed into a number box is dropped, and pasted text that is not a number is refused.
            For Each box As TextBox In {.code_num_text, .address_inc}
                ' Sends WM_CHAR for ':' straight to each box's window procedure, as a key press
                ' would.
                box.WindowTarget.OnMessage(Message.Create(box.Handle, &H102, New IntPtr(AscW(":"c)), IntPtr.Zero)) ' WM_CHAR
            Next
            Assert.Equal("", .code_num_text.Text & .address_inc.Text)
            .codename_text.Text = "Slot"
            .code_num_text.Text = "5"
            .repeat_text.Text = "3"
            .address_text.Text = "0x00000FFC"
            .value_text.Text = "0x00000001"
            .address_inc.Text = "4"
            .value_inc.Text = "ten"
            .create_button.PerformClick()
            Assert.True(.Visible)
            .value_inc.Text = "300"
            .create_button.PerformClick()
        End With
        Dim game As TreeNode = Main.code_tree.Nodes(0).Nodes(1)
        ' Step 300 acts as 255: values run 0x1, 0x100, 0x1FF, addresses step by 4 from 0xFFC
        ' across 0x1000, and names count up from 5.
        Assert.Equal({"Slot 5: 0x00000FFC 0x00000001", "Slot 6: 0x00001000 0x00000100", "Slot 7: 0x00001004 0x000001FF"},
                     {Codes(game.Nodes(1)), Codes(game.Nodes(2)), Codes(game.Nodes(3))})
        Assert.True(Main.Enabled)
    End Sub

    ''' <summary>
    ''' Runs the joker menu item, keeps its caption, ticks each named button by its list position
    ''' and presses create.
    ''' </summary>
    Private Function Joker(ByVal ParamArray buttons() As String) As String
        Context(Main.joker_context)
        Dim offered As String = Main.joker_context.Text
        With Forms.Add_Joker
            For Each b As String In buttons
                .checkbox_list.SetItemChecked(.checkbox_list.Items.IndexOf(b), True)
            Next
            .create.PerformClick()
        End With
        Return offered
    End Function

    <Fact>
    Public Sub JokerMasksTheButtonsAndReplacesAnEarlierActivator()
        Open("small.db")
        Dim codename As TreeNode = Pick(0, 0)
        ' With no activator yet the item offers "Joker Selected Code"; Home and Cross add a
        ' 0xD0000000 0x10014000 line before the existing line.
        Assert.Equal("Joker Selected Code", Joker("Home", "Cross"))
        Assert.Equal("Infinite Money: 0xD0000000 0x10014000 | 0x20123456 0x05F5E0FF", Codes(codename))
        ' Pick(0, 0, 1) selects the original line, now second; the caption becomes "Edit Joker
        ' Code" and the new activator replaces the old one.
        Pick(0, 0, 1)
        ' A fourth button is refused.
        Assert.Equal("Edit Joker Code", Joker("Start", "Select", "Music Note", "Volume Up"))
        Assert.Equal("Infinite Money: 0xD0000000 0x10800009 | 0x20123456 0x05F5E0FF", Codes(codename))
        Assert.True(Main.Enabled)
    End Sub
End Class
