''' <summary>
''' Adds a run of numbered cheats under one game in the main tree, each with a single code line
''' whose address and value step by fixed amounts. array_maker resolves the game from the selected
''' node, builds the cheat and code nodes, and raises the main form's cheat and code totals. The two
''' private helpers turn a prefixed eight-digit hex string plus an offset into a zero-padded
''' eight-digit hex string, so the nth cheat is offset by n − 1 times each increment.
''' </summary>
Public Class code_array


    ''' <summary>
    ''' Adds repeater cheat nodes named "code_name N" from code_number on, each holding exactly one
    ''' code line. Address and value need a two-character prefix followed by eight hex digits.
    ''' </summary>
    Public Shared Sub array_maker(ByVal code_name As String, ByVal code_number As Integer, ByVal repeater As Integer, ByVal address As String, ByVal value As String, ByVal address_increment As Integer, ByVal value_increment As Integer)

        Dim code_node As TreeNode
        Dim codename_node As TreeNode = Nothing
        code_node = Nothing
        Dim game_node As TreeNode = Nothing
        Dim i As Integer
        Dim new_address_string As String = Nothing
        Dim address_increment_variable As Integer
        Dim new_value_string As String = Nothing
        ' These running offsets start at one increment for the second cheat and grow by one
        ' increment after each later one.
        Dim value_increment_variable As Integer = value_increment
        address_increment_variable = address_increment

        ' Image index 2, 3 or 4 marks a game, cheat or code node, and each resolves to the game
        ' node. With any other index the parent stays Nothing and the first Add throws.
        Select Case main_form.code_tree.SelectedNode.SelectedImageIndex
            Case 2
                game_node = main_form.code_tree.SelectedNode

            Case 3
                game_node = main_form.code_tree.SelectedNode.Parent

            Case 4
                game_node = main_form.code_tree.SelectedNode.Parent.Parent
        End Select

        For i = 1 To repeater 'repeat array
            ' Numbering starts at code_number: 5 with a repeater of 3 gives "name 5", "name 6" and
            ' "name 7".
            codename_node = New TreeNode(code_name & " " & (code_number + i - 1).ToString)

            If i = 1 Then 'if first instance
                ' The first code line keeps address and value exactly as passed, prefix included;
                ' later lines are rebuilt with "0x".
                code_node = New TreeNode(address & " " & value)


                game_node.Nodes.Add(codename_node)
                codename_node.ImageIndex = 3
                codename_node.SelectedImageIndex = 3
                codename_node.Nodes.Add(code_node)

                code_node.SelectedImageIndex = 4
                code_node.ImageIndex = 4
                ' The "code" Tag is what nodesorter checks to keep code lines in their position
                ' instead of ordering them by text.
                code_node.Tag = "code"
            Else 'if repeating instance
                ' With address "0x00100000" and increment 4, the second cheat gets 00100004 and
                ' the third 00100008.
                new_address_string = increment_address(address, address_increment_variable)
                new_value_string = increment_value(value, value_increment_variable)


                code_node = New TreeNode("0x" & new_address_string & " 0x" & new_value_string)

                game_node.Nodes.Add(codename_node)
                codename_node.SelectedImageIndex = 3
                codename_node.ImageIndex = 3
                codename_node.Nodes.Add(code_node)

                code_node.SelectedImageIndex = 4
                code_node.ImageIndex = 4
                code_node.Tag = "code"

                value_increment_variable = value_increment_variable + value_increment
                address_increment_variable = address_increment_variable + address_increment
            End If
        Next


        ' Each cheat holds one name and one code line, so both totals rise by repeater.
        main_form.total_codenames = main_form.total_codenames + repeater
        main_form.total_codes = main_form.total_codes + repeater
    End Sub


    Private Shared Function increment_address(ByVal address As String, ByVal inc As Integer) As String
        Dim new_add As String = Nothing

        Try

            ' The eight characters after the prefix parse as a 32-bit number, so 80000000 and
            ' above are negative: "0xFFFFFFFF" is −1, and adding 1 gives 0, written "00000000".
            new_add = Hex(Convert.ToInt32(address.Substring(2, 8), 16) + inc)

            ' Hex drops leading zeros and these cases pad back to eight digits: 0x100000 + 4 is
            ' 1048580, Hex gives "100004" and the result is "00100004".
            Select Case new_add.Length
                Case 1
                    increment_address = "0000000" & new_add
                Case 2
                    increment_address = "000000" & new_add
                Case 3
                    increment_address = "00000" & new_add
                Case 4
                    increment_address = "0000" & new_add
                Case 5
                    increment_address = "000" & new_add
                Case 6
                    increment_address = "00" & new_add
                Case 7
                    increment_address = "0" & new_add
                Case 8
                    increment_address = new_add
            End Select

        Catch ex As Exception

        End Try

        ' A string under 10 characters or non-hex digits throw inside the Try; the error is
        ' discarded and the function returns Nothing, which concatenates as an empty string.
        Return increment_address
    End Function
    Private Shared Function increment_value(ByVal value As String, ByVal inc As Integer) As String
        Dim new_value As String = Nothing
        Try


            ' Same parsing, wrapping and padding as increment_address, applied to the value.
            new_value = Hex(Convert.ToInt32(value.Substring(2, 8), 16) + inc)

            Select Case new_value.Length
                Case 1
                    increment_value = "0000000" & new_value
                Case 2
                    increment_value = "000000" & new_value
                Case 3
                    increment_value = "00000" & new_value
                Case 4
                    increment_value = "0000" & new_value
                Case 5
                    increment_value = "000" & new_value
                Case 6
                    increment_value = "00" & new_value
                Case 7
                    increment_value = "0" & new_value
                Case 8
                    increment_value = new_value
            End Select

        Catch ex As Exception

        End Try

        Return increment_value
    End Function


End Class
