<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Joker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Joker))
        Me.activator_group = New System.Windows.Forms.GroupBox
        Me.create = New System.Windows.Forms.Button
        Me.checkbox_list = New System.Windows.Forms.CheckedListBox
        Me.activator_group.SuspendLayout()
        Me.SuspendLayout()
        '
        'activator_group
        '
        Me.activator_group.Controls.Add(Me.create)
        Me.activator_group.Controls.Add(Me.checkbox_list)
        Me.activator_group.Location = New System.Drawing.Point(6, -1)
        Me.activator_group.Name = "activator_group"
        Me.activator_group.Size = New System.Drawing.Size(371, 128)
        Me.activator_group.TabIndex = 3
        Me.activator_group.TabStop = False
        Me.activator_group.Text = "Activator:"
        '
        'create
        '
        Me.create.Location = New System.Drawing.Point(246, 97)
        Me.create.Name = "create"
        Me.create.Size = New System.Drawing.Size(75, 23)
        Me.create.TabIndex = 2
        Me.create.Text = "Create"
        Me.create.UseVisualStyleBackColor = True
        '
        'checkbox_list
        '
        Me.checkbox_list.BackColor = System.Drawing.SystemColors.Control
        Me.checkbox_list.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.checkbox_list.CheckOnClick = True
        Me.checkbox_list.FormattingEnabled = True
        Me.checkbox_list.Items.AddRange(New Object() {"Select", "Start", "D-Pad Up", "D-Pad Down", "D-Pad Right", "D-Pad Left", "Left Trigger", "Right Trigger", "Triangle", "Circle", "Square", "Cross", "Home", "Music Note", "Brightness", "Volume Up", "Volume Down", "WLAN Switch", "Hold Switch"})
        Me.checkbox_list.Location = New System.Drawing.Point(6, 15)
        Me.checkbox_list.MultiColumn = True
        Me.checkbox_list.Name = "checkbox_list"
        Me.checkbox_list.Size = New System.Drawing.Size(364, 105)
        Me.checkbox_list.TabIndex = 0
        Me.checkbox_list.ThreeDCheckBoxes = True
        '
        'Add_Joker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(381, 130)
        Me.Controls.Add(Me.activator_group)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Joker"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Joker Code"
        Me.activator_group.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents activator_group As System.Windows.Forms.GroupBox
    Friend WithEvents create As System.Windows.Forms.Button
    Friend WithEvents checkbox_list As System.Windows.Forms.CheckedListBox
End Class
