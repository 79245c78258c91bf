Public Class code_condense
    ''' <summary>
    ''' Set anew by condense on every call from the value's size, then read only by its Select Case.
    ''' </summary>
    Dim value_type As Byte = 0
    ''' <summary>
    ''' Expects value as "0x" plus eight hex digits, and address in the same ten-character 0x form;
    ''' Substring throws on anything shorter and Convert throws on non-hex digits.
    ''' </summary>
    Public Sub condense(ByVal codename As String, ByVal address As String, ByVal value As String, ByVal repeat As Integer, ByVal a_inc As Integer, ByVal v_inc As Integer)
        Dim num As UInt32

        num = Convert.ToUInt32(value.Substring(2, 8), 16)
        ' The smallest width that holds the number picks the encoder: "0x000000FF" (255) gives
        ' 8-bit, "0x00000100" (256) gives 16-bit, and "0x00010000" gives 32-bit.
        If num <= 255 Then
            value_type = 0
        ElseIf num <= 65535 Then
            value_type = 1
        ElseIf num > 65535 Then
            value_type = 2
        End If
        Select Case value_type
            Case 0
                eightbit_condense(codename, address, value, repeat, a_inc, v_inc)
            Case 1
                sixteenbit_condense(codename, address, value, repeat, a_inc, v_inc)
            Case 2
                thirtytwobit_condense(codename, address, value, repeat, a_inc, v_inc)
        End Select
    End Sub
    ''' <summary>
    ''' Builds a different layout with no 0x prefixes, padding each count to two hex digits only, so
    ''' a count of 256 or more widens the line. For repeat 10, a_inc 4 and v_inc 1 the first line is
    ''' "50000A04 0001"; address and value are copied unchanged into the second.
    ''' </summary>
    Public Sub condense_pops(ByVal codename As String, ByVal address As String, ByVal value As String, ByVal repeat As Integer, ByVal a_inc As Integer, ByVal v_inc As Integer)
        Dim l1 As String = Nothing, l2 As String = Nothing, ainc As String = Nothing, vinc As String = Nothing, num As String = Nothing
        If Hex(a_inc).Length < 2 Then
            ainc = "0" & Hex(a_inc)
        Else
            ainc = Hex(a_inc)
        End If
        If Hex(v_inc).Length < 2 Then
            vinc = "0" & Hex(v_inc)
        Else
            vinc = Hex(v_inc)
        End If
        If Hex(repeat).Length < 2 Then
            num = "0" & Hex(repeat)
        Else
            num = Hex(repeat)
        End If
        l1 = "5000" & num & ainc & " 00" & vinc
        l2 = address & " " & value
        add_code(codename, l1, l2)
    End Sub
    Private Sub eightbit_condense(ByVal codename As String, ByVal address As String, ByVal value As String, ByVal repeat As Integer, ByVal a_inc As Integer, ByVal v_inc As Integer)
        ' Keeps the last seven address digits behind a leading 8, so "0x00123456" becomes
        ' "0x80123456 ".
        Dim line1 As String = "0x8" & address.Substring(3, 7) & " ",
            line2 As String,
            rpt As String = Hex(repeat),
            a_incr As String = Hex(a_inc),
            v_incr As String = Hex(v_inc)

        ' Pads each count to four hex digits; values of five or more digits pass through as they
        ' are and lengthen the line.
        Select Case v_incr.Length
            Case 1
                v_incr = "000" & v_incr
            Case 2
                v_incr = "00" & v_incr
            Case 3
                v_incr = "0" & v_incr
        End Select

        Select Case rpt.Length
            Case 1
                rpt = "000" & rpt
            Case 2
                rpt = "00" & rpt
            Case 3
                rpt = "0" & rpt
        End Select

        Select Case a_incr.Length
            Case 1
                a_incr = "000" & a_incr
            Case 2
                a_incr = "00" & a_incr
            Case 3
                a_incr = "0" & a_incr
        End Select

        ' Repeat 10 and address step 4 give "0x000A0004"; the second line holds the full value
        ' word and the per-step value increase.
        line1 = line1 & "0x" & rpt & a_incr
        line2 = "0x" & value.Substring(2, 8) & " 0x0000" & v_incr

        add_code(codename, line1, line2)
    End Sub
    ''' <summary>
    ''' Shares the 0x8 first line with the 8-bit form; only the 1 leading the value word sets the
    ''' two apart.
    ''' </summary>
    Private Sub sixteenbit_condense(ByVal codename As String, ByVal address As String, ByVal value As String, ByVal repeat As Integer, ByVal a_inc As Integer, ByVal v_inc As Integer)
        Dim line1 As String = "0x8" & address.Substring(3, 7) & " ",
            line2 As String,
            rpt As String = Hex(repeat),
            a_incr As String = Hex(a_inc),
            v_incr As String = Hex(v_inc)

        Select Case v_incr.Length
            Case 1
                v_incr = "000" & v_incr
            Case 2
                v_incr = "00" & v_incr
            Case 3
                v_incr = "0" & v_incr
        End Select

        Select Case rpt.Length
            Case 1
                rpt = "000" & rpt
            Case 2
                rpt = "00" & rpt
            Case 3
                rpt = "0" & rpt
        End Select

        Select Case a_incr.Length
            Case 1
                a_incr = "000" & a_incr
            Case 2
                a_incr = "00" & a_incr
            Case 3
                a_incr = "0" & a_incr
        End Select

        line1 = line1 & "0x" & rpt & a_incr
        ' Keeps the low four value digits, so "0x00001234" gives "0x10001234".
        line2 = "0x1000" & value.Substring(6, 4) & " 0x0000" & v_incr

        add_code(codename, line1, line2)
    End Sub
    ''' <summary>
    ''' Same layout as the 8-bit form but with a 4 in front of the address; the three encoders
    ''' repeat their padding, so a format change must be made in each of them.
    ''' </summary>
    Private Sub thirtytwobit_condense(ByVal codename As String, ByVal address As String, ByVal value As String, ByVal repeat As Integer, ByVal a_inc As Integer, ByVal v_inc As Integer)
        Dim line1 As String = "0x4" & address.Substring(3, 7) & " ",
            line2 As String,
            rpt As String = Hex(repeat),
            a_incr As String = Hex(a_inc),
            v_incr As String = Hex(v_inc)

        Select Case v_incr.Length
            Case 1
                v_incr = "000" & v_incr
            Case 2
                v_incr = "00" & v_incr
            Case 3
                v_incr = "0" & v_incr
        End Select

        Select Case rpt.Length
            Case 1
                rpt = "000" & rpt
            Case 2
                rpt = "00" & rpt
            Case 3
                rpt = "0" & rpt
        End Select

        Select Case a_incr.Length
            Case 1
                a_incr = "000" & a_incr
            Case 2
                a_incr = "00" & a_incr
            Case 3
                a_incr = "0" & a_incr
        End Select

        line1 = line1 & "0x" & rpt & a_incr
        line2 = "0x" & value.Substring(2, 8) & " 0x0000" & v_incr

        add_code(codename, line1, line2)
    End Sub
    ''' <summary>
    ''' Needs a selected node. Image indexes mark the level, as this method itself assigns them: 2
    ''' is a game, 3 a code name and 4 a code line, so the code is always filed under the owning
    ''' game. Any other index leaves game_node Nothing, and the Add below throws.
    ''' </summary>
    Private Sub add_code(ByVal codename As String, ByVal line1 As String, ByVal line2 As String)
        Dim game_node As TreeNode = Nothing,
            codename_node As TreeNode = Nothing,
            line1_node As TreeNode = Nothing,
            line2_node As TreeNode = Nothing
        Select Case main_form.code_tree.SelectedNode.SelectedImageIndex
            Case 2
                game_node = main_form.code_tree.SelectedNode
            Case 3
                game_node = main_form.code_tree.SelectedNode.Parent
            Case 4
                game_node = main_form.code_tree.SelectedNode.Parent.Parent
        End Select
        codename_node = New TreeNode(codename)
        line1_node = New TreeNode(line1)
        codename_node.ImageIndex = 3
        codename_node.SelectedImageIndex = 3
        line1_node.ImageIndex = 4
        line1_node.SelectedImageIndex = 4
        ' The new code goes after the game's existing codes, with line1 before line2 beneath it.
        game_node.Nodes.Add(codename_node)
        codename_node.Nodes.Add(line1_node)
        line2_node = New TreeNode(line2)
        line2_node.SelectedImageIndex = 4
        line2_node.ImageIndex = 4
        codename_node.Nodes.Add(line2_node)
    End Sub
End Class
