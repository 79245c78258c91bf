Imports System.IO

''' <summary>
''' Drives the program as a user does: its default forms, and the modal windows its actions open.
''' </summary>
Module Ui
    ''' <summary>
    ''' The main window, with the events of the program's downloads brought back to this thread,
    ''' as Application.Run does.
    ''' </summary>
    Public ReadOnly Property Main As main_form
        Get
            If Not TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
                Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
            End If
            Return CWcheat_Database_Editor.My.MyProject.Forms.main_form
        End Get
    End Property

    Public ReadOnly Property Forms As CWcheat_Database_Editor.My.MyProject.MyForms
        Get
            Return CWcheat_Database_Editor.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Folder As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
    Public ReadOnly Property Data As String = Path.Combine(Folder, "data")

    ''' <summary>A fresh path in the test's own scratch folder.</summary>
    Public Function Scratch(ByVal name As String) As String
        Directory.CreateDirectory(Path.Combine(Folder, "scratch"))
        Dim file As String = Path.Combine(Folder, "scratch", name)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Return file
    End Function

    ''' <summary>
    ''' Answers the modal windows the next action opens, in turn: the text of the button to press,
    ''' an item to pick in a list, or a path typed into a file dialog. Returns the windows'
    ''' captions, for checks.
    ''' </summary>
    Public Function Answer(ByVal ParamArray replies() As String) As List(Of String)
        Dim said As New List(Of String)
        Dim pending As New Queue(Of String)(replies)
        If answering IsNot Nothing Then answering.Stop()
        Dim t As New Timer With {.Interval = 150}
        answering = t
        AddHandler t.Tick, Sub()
                               If pending.Count = 0 Then t.Stop() : Return
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible Then
                                       said.Add(f.Text)
                                       Reply(f, pending.Dequeue())
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
        Return said
    End Function

    Private answering As Timer

    ''' <summary>Right-clicks the selected node, so the menu enables its items, and picks one.</summary>
    Public Sub Context(ByVal item As ToolStripMenuItem)
        Main.tree_menu.Show(Main.code_tree, New Point(5, 5))
        item.PerformClick()
        Main.tree_menu.Close()
    End Sub

    Private Sub Reply(ByVal f As Form, ByVal reply As String)
        Dim typed As Boolean = reply.Contains(Path.DirectorySeparatorChar)
        For Each c As Control In f.Controls
            If typed AndAlso TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = reply
        Next
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso (c.Text = reply OrElse typed AndAlso (c.Text = "Open" OrElse c.Text = "Save")) Then
                CType(c, Button).PerformClick()
                Return
            End If
        Next
        For Each c As Control In f.Controls
            If TypeOf c Is ListBox AndAlso CType(c, ListBox).Items.Contains(reply) Then CType(c, ListBox).SelectedItem = reply : Return
        Next
        Throw New InvalidOperationException("No button " & reply & " on " & f.Text)
    End Sub

    ''' <summary>Lets the program's windows work until the condition holds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(seconds)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>Opens a database of tests/data through File > Open Database.</summary>
    Public Sub Open(ByVal name As String)
        main_form.changes = False
        If main_form.POPS Then Main.SwitchEditor.PerformClick()
        Main.Show()
        Answer(Path.Combine(Data, name))
        Main.open_menu.PerformClick()
    End Sub

    ''' <summary>Selects the node at the given child indexes below the root.</summary>
    Public Function Pick(ByVal ParamArray path() As Integer) As TreeNode
        Dim node As TreeNode = Main.code_tree.Nodes(0)
        For Each i As Integer In path
            node = node.Nodes(i)
        Next
        Main.code_tree.SelectedNode = node
        Return node
    End Function
End Module
