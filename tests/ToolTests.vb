''' <summary>The hex calculator and its converters, the help file and the about box.</summary>
Public Class ToolTests
    ''' <summary>
    ''' Opens the calculator, clears it, turns each space-separated key into a button name,
    ''' operators by their own names and the rest as "btn_" plus the key, and returns the display.
    ''' </summary>
    Private Function Keys(ByVal buttons As String) As String
        Main.calc_menu.PerformClick()
        With Forms.Hex_Calc
            .btn_clear.PerformClick()
            For Each key As String In buttons.Split(" "c)
                Dim name As String = If(key = "+", "btn_add", If(key = "-", "btn_sub", If(key = "*", "btn_mult", If(key = "/", "btn_divide", If(key = "=", "btn_equals", "btn_" & key)))))
                CType(.Controls.Find(name, True)(0), Button).PerformClick()
            Next
            Return .calc_text.Text
        End With
    End Function

    <Fact>
    Public Sub HexCalculatorKeepsToItsRange()
        Main.Show()
        ' Hex arithmetic: FF + 1 gives 100, FFFFFFFF + 1 passes 32 bits and blanks the display, 3
        ' - 5 stops at 0, dividing by 0 blanks it, and 7 + 8 - 1 chains to E.
        Assert.Equal("100", Keys("F F + 1 ="))
        Assert.Equal("", Keys("F F F F F F F F + 1 ="))
        Assert.Equal("0", Keys("3 - 5 ="))
        Assert.Equal("", Keys("8 / 0 ="))
        Assert.Equal("E", Keys("7 + 8 - 1 ="))
    End Sub

    <Fact>
    Public Sub ANumberTypedAfterAResultStartsTheNextSum()
        ' FF * 2 gives 1FE; the 1F typed next starts afresh, and 1F + A is 31 + 10 = 41, or 29 in
        ' hex.
        Assert.Equal("29", Keys("F F * 2 = 1 F + A ="))
    End Sub

    <Fact>
    Public Sub KeyboardTypesIntoTheCalculatorAfterClear()
        Keys("clear")
        With Forms.Hex_Calc.calc_text
            ' Delivers WM_CHAR for '3' to the display's window procedure, as a key press would.
            .WindowTarget.OnMessage(Message.Create(.Handle, &H102, New IntPtr(AscW("3"c)), IntPtr.Zero)) ' WM_CHAR
            Assert.Equal("3", .Text)
        End With
        Forms.Hex_Calc.Close()
    End Sub

    <Fact>
    Public Sub BaseConvertorFitsTheScaledCalculator()
        Main.calc_menu.PerformClick()
        With Forms.Hex_Calc
            ' True when each control's rectangle, mapped to the form's client coordinates, lies
            ' inside its client area.
            Dim inside As Func(Of Control(), Boolean) = Function(cs) cs.All(Function(c) .ClientRectangle.Contains(.RectangleToClient(c.RectangleToScreen(c.ClientRectangle))))
            Dim operators() As Control = {.btn_mult, .btn_divide, .btn_add, .btn_sub, .btn_equals, .btn_clear}
            .base_convertor.PerformClick()
            Assert.True(inside(operators.Concat({.GroupBox3, .GroupBox4}).ToArray()))
            .base_convertor.PerformClick()
            Assert.True(inside(operators))
            .Close()
        End With
    End Sub

    <Fact>
    Public Sub ConvertersTurnDecimalAndFloatsIntoHexAndBack()
        Main.calc_menu.PerformClick()
        Forms.Hex_Calc.dec_text.Text = "5000000000"
        ' 5000000000 is above the 32-bit maximum, so both boxes show 4294967295, FFFFFFFF in hex.
        Assert.Equal({"FFFFFFFF", "4294967295"}, {Forms.Hex_Calc.hex_text.Text, Forms.Hex_Calc.dec_text.Text})
        Dim f As New Float
        Assert.Equal("BFC00000", f.FloatToHex(-1.5))
        Assert.Equal(-1.5F, f.HexToFloat("BFC00000"))
        ' Short hex is read as if padded with leading zeros.
        Assert.Equal(f.HexToFloat("000003F8"), f.HexToFloat("3F8"))
        Forms.Hex_Calc.Close()
    End Sub

    <Fact>
    Public Sub HelpFileShipsBesideTheProgram()
        Dim said As List(Of String) = Answer("OK")
        Main.help_file.PerformClick()
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "CWcheatDBE Help.chm")))
        ' Mono hands no document to a viewer, so the handler reports it.
        Assert.StartsWith("Help file not found.", said(0))
    End Sub

    <Fact>
    Public Sub AboutBoxDisablesTheMainWindowUntilClosed()
        Main.Show()
        Main.about_menu.PerformClick()
        Assert.Equal("Fenneza's CWcheat Database Editor", Forms.about_form.Label1.Text)
        Assert.False(Main.Enabled)
        Forms.about_form.ok_btn.PerformClick()
        Assert.True(Main.Enabled)
    End Sub
End Class
