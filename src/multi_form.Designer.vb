<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class multi_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(multi_form))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cancel_button = New System.Windows.Forms.Button
        Me.create_button = New System.Windows.Forms.Button
        Me.code_num_text = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.value_inc = New System.Windows.Forms.TextBox
        Me.value_text = New System.Windows.Forms.TextBox
        Me.address_inc = New System.Windows.Forms.TextBox
        Me.address_text = New System.Windows.Forms.TextBox
        Me.repeat_text = New System.Windows.Forms.TextBox
        Me.codename_text = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Code Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(163, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Repeat Amount:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Initial Address:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Increment:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Initial Value:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Increment:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cancel_button)
        Me.GroupBox1.Controls.Add(Me.create_button)
        Me.GroupBox1.Controls.Add(Me.code_num_text)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.value_inc)
        Me.GroupBox1.Controls.Add(Me.value_text)
        Me.GroupBox1.Controls.Add(Me.address_inc)
        Me.GroupBox1.Controls.Add(Me.address_text)
        Me.GroupBox1.Controls.Add(Me.repeat_text)
        Me.GroupBox1.Controls.Add(Me.codename_text)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(302, 205)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Code Setup:"
        '
        'cancel_button
        '
        Me.cancel_button.Location = New System.Drawing.Point(202, 178)
        Me.cancel_button.Name = "cancel_button"
        Me.cancel_button.Size = New System.Drawing.Size(75, 23)
        Me.cancel_button.TabIndex = 16
        Me.cancel_button.Text = "Cancel"
        Me.cancel_button.UseVisualStyleBackColor = True
        '
        'create_button
        '
        Me.create_button.Location = New System.Drawing.Point(26, 178)
        Me.create_button.Name = "create_button"
        Me.create_button.Size = New System.Drawing.Size(75, 23)
        Me.create_button.TabIndex = 14
        Me.create_button.Text = "Create"
        Me.create_button.UseVisualStyleBackColor = True
        '
        'code_num_text
        '
        Me.code_num_text.Location = New System.Drawing.Point(107, 43)
        Me.code_num_text.MaxLength = 3
        Me.code_num_text.Name = "code_num_text"
        Me.code_num_text.Size = New System.Drawing.Size(29, 20)
        Me.code_num_text.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Initial Number:"
        '
        'value_inc
        '
        Me.value_inc.Location = New System.Drawing.Point(107, 148)
        Me.value_inc.MaxLength = 3
        Me.value_inc.Name = "value_inc"
        Me.value_inc.Size = New System.Drawing.Size(29, 20)
        Me.value_inc.TabIndex = 7
        '
        'value_text
        '
        Me.value_text.Location = New System.Drawing.Point(107, 126)
        Me.value_text.MaxLength = 10
        Me.value_text.Name = "value_text"
        Me.value_text.Size = New System.Drawing.Size(100, 20)
        Me.value_text.TabIndex = 6
        '
        'address_inc
        '
        Me.address_inc.Location = New System.Drawing.Point(107, 96)
        Me.address_inc.MaxLength = 3
        Me.address_inc.Name = "address_inc"
        Me.address_inc.Size = New System.Drawing.Size(29, 20)
        Me.address_inc.TabIndex = 5
        '
        'address_text
        '
        Me.address_text.Location = New System.Drawing.Point(107, 74)
        Me.address_text.MaxLength = 10
        Me.address_text.Name = "address_text"
        Me.address_text.Size = New System.Drawing.Size(100, 20)
        Me.address_text.TabIndex = 4
        '
        'repeat_text
        '
        Me.repeat_text.Location = New System.Drawing.Point(266, 43)
        Me.repeat_text.MaxLength = 3
        Me.repeat_text.Name = "repeat_text"
        Me.repeat_text.Size = New System.Drawing.Size(29, 20)
        Me.repeat_text.TabIndex = 3
        '
        'codename_text
        '
        Me.codename_text.Location = New System.Drawing.Point(107, 21)
        Me.codename_text.Name = "codename_text"
        Me.codename_text.Size = New System.Drawing.Size(188, 20)
        Me.codename_text.TabIndex = 1
        '
        'multi_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 211)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "multi_form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Multi-Code"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents codename_text As System.Windows.Forms.TextBox
    Friend WithEvents value_inc As System.Windows.Forms.TextBox
    Friend WithEvents value_text As System.Windows.Forms.TextBox
    Friend WithEvents address_inc As System.Windows.Forms.TextBox
    Friend WithEvents address_text As System.Windows.Forms.TextBox
    Friend WithEvents repeat_text As System.Windows.Forms.TextBox
    Friend WithEvents code_num_text As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cancel_button As System.Windows.Forms.Button
    Friend WithEvents create_button As System.Windows.Forms.Button
End Class
