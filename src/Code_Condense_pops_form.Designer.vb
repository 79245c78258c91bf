<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Code_Condense_pops_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Code_Condense_pops_form))
        Me.codename_text = New System.Windows.Forms.TextBox()
        Me.repeat_text = New System.Windows.Forms.TextBox()
        Me.Address_text = New System.Windows.Forms.TextBox()
        Me.Value_text = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.a_inc = New System.Windows.Forms.TextBox()
        Me.v_inc = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.create_btn = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'codename_text
        '
        Me.codename_text.Location = New System.Drawing.Point(81, 16)
        Me.codename_text.MaxLength = 32
        Me.codename_text.Name = "codename_text"
        Me.codename_text.Size = New System.Drawing.Size(128, 20)
        Me.codename_text.TabIndex = 0
        '
        'repeat_text
        '
        Me.repeat_text.Location = New System.Drawing.Point(260, 16)
        Me.repeat_text.MaxLength = 3
        Me.repeat_text.Name = "repeat_text"
        Me.repeat_text.Size = New System.Drawing.Size(25, 20)
        Me.repeat_text.TabIndex = 1
        '
        'Address_text
        '
        Me.Address_text.Location = New System.Drawing.Point(81, 42)
        Me.Address_text.MaxLength = 8
        Me.Address_text.Name = "Address_text"
        Me.Address_text.Size = New System.Drawing.Size(71, 20)
        Me.Address_text.TabIndex = 2
        '
        'Value_text
        '
        Me.Value_text.Location = New System.Drawing.Point(81, 68)
        Me.Value_text.MaxLength = 4
        Me.Value_text.Name = "Value_text"
        Me.Value_text.Size = New System.Drawing.Size(38, 20)
        Me.Value_text.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Codename:"
        '
        'a_inc
        '
        Me.a_inc.Location = New System.Drawing.Point(260, 42)
        Me.a_inc.Name = "a_inc"
        Me.a_inc.Size = New System.Drawing.Size(25, 20)
        Me.a_inc.TabIndex = 3
        '
        'v_inc
        '
        Me.v_inc.Location = New System.Drawing.Point(260, 68)
        Me.v_inc.Name = "v_inc"
        Me.v_inc.Size = New System.Drawing.Size(25, 20)
        Me.v_inc.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Start Address:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Start Value"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(212, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Repeat:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(200, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Increment:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(200, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Increment:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Cancel_btn)
        Me.GroupBox1.Controls.Add(Me.create_btn)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.codename_text)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.repeat_text)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Address_text)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Value_text)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.a_inc)
        Me.GroupBox1.Controls.Add(Me.v_inc)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 118)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Code Setup:"
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Location = New System.Drawing.Point(210, 92)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_btn.TabIndex = 7
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'create_btn
        '
        Me.create_btn.Location = New System.Drawing.Point(119, 92)
        Me.create_btn.Name = "create_btn"
        Me.create_btn.Size = New System.Drawing.Size(75, 23)
        Me.create_btn.TabIndex = 6
        Me.create_btn.Text = "Create"
        Me.create_btn.UseVisualStyleBackColor = True
        '
        'Code_Condense_pops_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(295, 124)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Code_Condense_pops_form"
        Me.Text = "Code Condenser"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents codename_text As System.Windows.Forms.TextBox
    Friend WithEvents repeat_text As System.Windows.Forms.TextBox
    Friend WithEvents Address_text As System.Windows.Forms.TextBox
    Friend WithEvents Value_text As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents a_inc As System.Windows.Forms.TextBox
    Friend WithEvents v_inc As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents create_btn As System.Windows.Forms.Button
End Class
