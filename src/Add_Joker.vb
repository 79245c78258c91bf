' A dialog that turns up to three checked button names into a code line and puts it at the top of
' the code group selected in main_form's code_tree. Checking items in checkbox_list is capped at
' three by the ItemCheck handler. When create is clicked, check_values maps each checked name to a
' bit value, and create_Click adds the bits and pads them to a hex word. It then rebuilds the
' selected group's children so the new "0xD0000000" line comes first and any earlier such line is
' dropped. Closing the dialog re-enables main_form.
Imports System.Windows.Forms
Public Class Add_Joker
    ''' <summary>
    ''' Bit values for the first, second and third checked button, in list order; zero when fewer
    ''' items are checked. check_values rewrites them on each call.
    ''' </summary>
    Public value1 As ULong = &H0
    Public value2 As ULong = &H0
    Public value3 As ULong = &H0
    ''' <summary>
    ''' Off-screen scratch tree that holds copies of the group's children while the group is cleared
    ''' and refilled; create_Click empties it each time.
    ''' </summary>
    Private temptree As New TreeView
    ''' <summary>
    ''' ItemCheck fires before the change, so CheckedItems.Count is still the old count. With three
    ''' already checked, any new check is forced back to Unchecked. Unchecking one of three also
    ''' lands here and gets the Unchecked it asked for.
    ''' </summary>
    Private Sub checkbox_list_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles checkbox_list.ItemCheck
        If (checkbox_list.CheckedItems.Count + 1 > 3) Then
            e.NewValue = CheckState.Unchecked
        End If
    End Sub
    ''' <summary>
    ''' Runs on every close, including the Me.Close at the end of create_Click, so main_form always
    ''' gets input back.
    ''' </summary>
    Private Sub closing_form(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        main_form.Enabled = True
    End Sub
    ''' <summary>
    ''' Walks CheckedItems in list order, using v as the position, and fills value1, value2 and
    ''' value3 from the first three entries. A name not in the table leaves its slot at zero. Each
    ''' name maps to a single distinct bit, so adding the three values gives the same result as
    ''' OR-ing them.
    ''' </summary>
    Private Sub check_values()
        value1 = 0
        value2 = 0
        value3 = 0
        Dim v As Integer = 1
        For Each item As Object In checkbox_list.CheckedItems
            Select Case v
                Case 1
                    Select Case item.ToString
                        Case "Select"
                            value1 = &H1
                        Case "Start"
                            value1 = &H8
                        Case "D-Pad Up"
                            value1 = &H10
                        Case "D-Pad Down"
                            value1 = &H40
                        Case "D-Pad Right"
                            value1 = &H20
                        Case "D-Pad Left"
                            value1 = &H80
                        Case "Left Trigger"
                            value1 = &H100
                        Case "Right Trigger"
                            value1 = &H200
                        Case "Triangle"
                            value1 = &H1000
                        Case "Circle"
                            value1 = &H2000
                        Case "Square"
                            value1 = &H8000
                        Case "Cross"
                            value1 = &H4000
                        Case "Home"
                            value1 = &H10000
                        Case "Hold Switch"
                            value1 = &H20000
                        Case "WLAN Switch"
                            value1 = &H40000
                        Case "Volume Up"
                            value1 = &H100000
                        Case "Volume Down"
                            value1 = &H200000
                        Case "Brightness"
                            value1 = &H400000
                        Case "Music Note"
                            value1 = &H800000
                    End Select
                Case 2
                    Select Case item.ToString
                        Case "Select"
                            value2 = &H1
                        Case "Start"
                            value2 = &H8
                        Case "D-Pad Up"
                            value2 = &H10
                        Case "D-Pad Down"
                            value2 = &H40
                        Case "D-Pad Right"
                            value2 = &H20
                        Case "D-Pad Left"
                            value2 = &H80
                        Case "Left Trigger"
                            value2 = &H100
                        Case "Right Trigger"
                            value2 = &H200
                        Case "Triangle"
                            value2 = &H1000
                        Case "Circle"
                            value2 = &H2000
                        Case "Square"
                            value2 = &H8000
                        Case "Cross"
                            value2 = &H4000
                        Case "Home"
                            value2 = &H10000
                        Case "Hold Switch"
                            value2 = &H20000
                        Case "WLAN Switch"
                            value2 = &H40000
                        Case "Volume Up"
                            value2 = &H100000
                        Case "Volume Down"
                            value2 = &H200000
                        Case "Brightness"
                            value2 = &H400000
                        Case "Music Note"
                            value2 = &H800000
                    End Select
                Case 3
                    Select Case item.ToString
                        Case "Select"
                            value3 = &H1
                        Case "Start"
                            value3 = &H8
                        Case "D-Pad Up"
                            value3 = &H10
                        Case "D-Pad Down"
                            value3 = &H40
                        Case "D-Pad Right"
                            value3 = &H20
                        Case "D-Pad Left"
                            value3 = &H80
                        Case "Left Trigger"
                            value3 = &H100
                        Case "Right Trigger"
                            value3 = &H200
                        Case "Triangle"
                            value3 = &H1000
                        Case "Circle"
                            value3 = &H2000
                        Case "Square"
                            value3 = &H8000
                        Case "Cross"
                            value3 = &H4000
                        Case "Home"
                            value3 = &H10000
                        Case "Hold Switch"
                            value3 = &H20000
                        Case "WLAN Switch"
                            value3 = &H40000
                        Case "Volume Up"
                            value3 = &H100000
                        Case "Volume Down"
                            value3 = &H200000
                        Case "Brightness"
                            value3 = &H400000
                        Case "Music Note"
                            value3 = &H800000
                    End Select
            End Select
            v += 1
        Next
    End Sub
    ''' <summary>
    ''' temptree is cleared first so copies from an earlier click do not get re-added.
    ''' </summary>
    Private Sub create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles create.Click
        temptree.Nodes.Clear()
        check_values()
        Dim tempnode As TreeNode = Nothing
        ' Hex gives no leading zeros. The Select below left-pads to eight characters with a
        ' leading "1" and zeros. For example, Start plus Cross is &H8 + &H4000 = "4008" (length
        ' 4), which becomes "1000" & "4008" = "10004008". With nothing checked, Hex(0) = "0"
        ' becomes "10000000". The largest sum of three table values is &HE00000, six digits, so
        ' eight-digit results never occur.
        Dim totalc As String = Hex(value1 + value2 + value3)
        Select Case totalc.Length
            Case 1
                totalc = "1000000" & totalc
            Case 2
                totalc = "100000" & totalc
            Case 3
                totalc = "10000" & totalc
            Case 4
                totalc = "1000" & totalc
            Case 5
                totalc = "100" & totalc
            Case 6
                totalc = "10" & totalc
            Case 7
                totalc = "1" & totalc
        End Select
        ' ImageIndex 3 means the group node itself is selected. Index 4 is one of its code lines,
        ' so that case first moves the selection up to the parent. Any other index adds nothing,
        ' and the form just closes.
        Select Case main_form.code_tree.SelectedNode.ImageIndex
            Case 3
                Dim newnode As New TreeNode("0xD0000000 0x" & totalc)
                newnode.ImageIndex = 4
                If main_form.code_tree.SelectedNode.Nodes.Count > 0 Then
                    ' An existing "0xD"/"0xd" line at the top of the group is removed, so the
                    ' group keeps only one such line, and it stays first.
                    If main_form.code_tree.SelectedNode.Nodes.Item(0).Text.Substring(0, 3) = "0xD" Or main_form.code_tree.SelectedNode.Nodes.Item(0).Text.Substring(0, 3) = "0xd" Then
                        main_form.code_tree.SelectedNode.Nodes.Item(0).Remove()
                    End If
                End If
                ' Only the text of each remaining child is copied. The children are rebuilt below
                ' with Tag "code" and ImageIndex 4, so other per-node data is not carried over.
                For Each treenode As TreeNode In main_form.code_tree.SelectedNode.Nodes
                    tempnode = New TreeNode(treenode.Text)
                    temptree.Nodes.Add(tempnode)
                    tempnode = Nothing
                Next
                ' BeginUpdate/EndUpdate stop the tree redrawing between the Clear and the re-adds.
                ' The new line is added before the copies so it becomes the group's first child.
                main_form.code_tree.BeginUpdate()
                main_form.code_tree.SelectedNode.Nodes.Clear()
                main_form.code_tree.SelectedNode.Nodes.Add(newnode)
                For Each treenode As TreeNode In temptree.Nodes
                    tempnode = New TreeNode(treenode.Text)
                    tempnode.Tag = "code"
                    tempnode.ImageIndex = 4
                    main_form.code_tree.SelectedNode.Nodes.Add(tempnode)
                Next
                main_form.code_tree.EndUpdate()
                ' Marks main_form as modified and counts one more code, even when an older top
                ' line was just replaced.
                main_form.changes = True
                main_form.total_codes += 1
            Case 4
                ' Selecting the parent changes main_form's visible selection as well as the node
                ' the steps below act on.
                main_form.code_tree.SelectedNode = main_form.code_tree.SelectedNode.Parent
                Dim newnode As New TreeNode("0xD0000000 0x" & totalc)
                newnode.ImageIndex = 4
                If main_form.code_tree.SelectedNode.Nodes.Count > 0 Then
                    If main_form.code_tree.SelectedNode.Nodes.Item(0).Text.Substring(0, 3) = "0xD" Or main_form.code_tree.SelectedNode.Nodes.Item(0).Text.Substring(0, 3) = "0xd" Then
                        main_form.code_tree.SelectedNode.Nodes.Item(0).Remove()
                    End If
                End If
                For Each treenode As TreeNode In main_form.code_tree.SelectedNode.Nodes
                    tempnode = New TreeNode(treenode.Text)
                    temptree.Nodes.Add(tempnode)
                    tempnode = Nothing
                Next
                main_form.code_tree.BeginUpdate()
                main_form.code_tree.SelectedNode.Nodes.Clear()
                main_form.code_tree.SelectedNode.Nodes.Add(newnode)
                For Each treenode As TreeNode In temptree.Nodes
                    tempnode = New TreeNode(treenode.Text)
                    tempnode.Tag = "code"
                    tempnode.ImageIndex = 4
                    main_form.code_tree.SelectedNode.Nodes.Add(tempnode)
                Next
                main_form.code_tree.EndUpdate()
                main_form.changes = True
                main_form.total_codes += 1
        End Select
        Me.Close()
    End Sub
    ''' <summary>
    ''' Centers the dialog on first load. The VisibleChanged handler below repeats this whenever the
    ''' same instance is shown again.
    ''' </summary>
    Private Sub addjoker_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c As New Center_form
        c.centerform(Me)
    End Sub
    Private Sub addjoker_form_visible(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged also fires on hide, so centering is done only when the form becomes
        ' visible.
        If Me.Visible = True Then
            Dim c As New Center_form
            c.centerform(Me)
        End If
    End Sub
End Class
