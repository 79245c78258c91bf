<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_game_form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_game_form))
        Me.save_game = New System.Windows.Forms.Button
        Me.cancel = New System.Windows.Forms.Button
        Me.add_game_text = New System.Windows.Forms.TextBox
        Me.add_sony_text = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'save_game
        '
        Me.save_game.Location = New System.Drawing.Point(124, 58)
        Me.save_game.Name = "save_game"
        Me.save_game.Size = New System.Drawing.Size(75, 23)
        Me.save_game.TabIndex = 0
        Me.save_game.Text = "Save"
        Me.save_game.UseVisualStyleBackColor = True
        '
        'cancel
        '
        Me.cancel.Location = New System.Drawing.Point(205, 58)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(75, 23)
        Me.cancel.TabIndex = 1
        Me.cancel.Text = "Cancel"
        Me.cancel.UseVisualStyleBackColor = True
        '
        'add_game_text
        '
        Me.add_game_text.Location = New System.Drawing.Point(88, 6)
        Me.add_game_text.MaxLength = 100
        Me.add_game_text.Name = "add_game_text"
        Me.add_game_text.Size = New System.Drawing.Size(192, 20)
        Me.add_game_text.TabIndex = 3
        '
        'add_sony_text
        '
        Me.add_sony_text.Location = New System.Drawing.Point(88, 32)
        Me.add_sony_text.MaxLength = 10
        Me.add_sony_text.Name = "add_sony_text"
        Me.add_sony_text.Size = New System.Drawing.Size(71, 20)
        Me.add_sony_text.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Sony Code:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Game Name:"
        '
        'add_game_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 89)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.add_sony_text)
        Me.Controls.Add(Me.add_game_text)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.save_game)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "add_game_form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Game"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents save_game As System.Windows.Forms.Button
    Friend WithEvents cancel As System.Windows.Forms.Button
    Friend WithEvents add_game_text As System.Windows.Forms.TextBox
    Friend WithEvents add_sony_text As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
