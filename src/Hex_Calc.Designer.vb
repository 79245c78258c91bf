<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hex_Calc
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hex_Calc))
        Me.calc_text = New System.Windows.Forms.TextBox()
        Me.btn_0 = New System.Windows.Forms.Button()
        Me.btn_1 = New System.Windows.Forms.Button()
        Me.btn_2 = New System.Windows.Forms.Button()
        Me.btn_3 = New System.Windows.Forms.Button()
        Me.btn_4 = New System.Windows.Forms.Button()
        Me.btn_6 = New System.Windows.Forms.Button()
        Me.btn_5 = New System.Windows.Forms.Button()
        Me.btn_7 = New System.Windows.Forms.Button()
        Me.btn_8 = New System.Windows.Forms.Button()
        Me.btn_A = New System.Windows.Forms.Button()
        Me.btn_9 = New System.Windows.Forms.Button()
        Me.btn_B = New System.Windows.Forms.Button()
        Me.btn_E = New System.Windows.Forms.Button()
        Me.btn_D = New System.Windows.Forms.Button()
        Me.btn_C = New System.Windows.Forms.Button()
        Me.btn_F = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_sub = New System.Windows.Forms.Button()
        Me.btn_divide = New System.Windows.Forms.Button()
        Me.btn_mult = New System.Windows.Forms.Button()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.btn_equals = New System.Windows.Forms.Button()
        Me.calc_box = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.calc_menu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.base_convertor = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hex_text = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dec_text = New System.Windows.Forms.TextBox()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.hex_text2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Dec_text2 = New System.Windows.Forms.TextBox()
        Me.calc_box.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.calc_menu.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'calc_text
        '
        Me.calc_text.BackColor = System.Drawing.Color.White
        Me.calc_text.Location = New System.Drawing.Point(5, 9)
        Me.calc_text.MaxLength = 8
        Me.calc_text.Name = "calc_text"
        Me.calc_text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.calc_text.Size = New System.Drawing.Size(211, 20)
        Me.calc_text.TabIndex = 0
        Me.calc_text.TabStop = False
        Me.calc_text.Text = "0"
        Me.calc_text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_0
        '
        Me.btn_0.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_0.Location = New System.Drawing.Point(1, 180)
        Me.btn_0.Name = "btn_0"
        Me.btn_0.Size = New System.Drawing.Size(156, 23)
        Me.btn_0.TabIndex = 0
        Me.btn_0.Text = "0"
        Me.btn_0.UseVisualStyleBackColor = True
        '
        'btn_1
        '
        Me.btn_1.Location = New System.Drawing.Point(1, 148)
        Me.btn_1.Name = "btn_1"
        Me.btn_1.Size = New System.Drawing.Size(50, 25)
        Me.btn_1.TabIndex = 1
        Me.btn_1.Text = "1"
        Me.btn_1.UseVisualStyleBackColor = True
        '
        'btn_2
        '
        Me.btn_2.Location = New System.Drawing.Point(54, 148)
        Me.btn_2.Name = "btn_2"
        Me.btn_2.Size = New System.Drawing.Size(50, 25)
        Me.btn_2.TabIndex = 2
        Me.btn_2.Text = "2"
        Me.btn_2.UseVisualStyleBackColor = True
        '
        'btn_3
        '
        Me.btn_3.Location = New System.Drawing.Point(107, 148)
        Me.btn_3.Name = "btn_3"
        Me.btn_3.Size = New System.Drawing.Size(50, 25)
        Me.btn_3.TabIndex = 3
        Me.btn_3.Text = "3"
        Me.btn_3.UseVisualStyleBackColor = True
        '
        'btn_4
        '
        Me.btn_4.Location = New System.Drawing.Point(1, 113)
        Me.btn_4.Name = "btn_4"
        Me.btn_4.Size = New System.Drawing.Size(50, 25)
        Me.btn_4.TabIndex = 5
        Me.btn_4.Text = "4"
        Me.btn_4.UseVisualStyleBackColor = True
        '
        'btn_6
        '
        Me.btn_6.Location = New System.Drawing.Point(107, 113)
        Me.btn_6.Name = "btn_6"
        Me.btn_6.Size = New System.Drawing.Size(50, 25)
        Me.btn_6.TabIndex = 6
        Me.btn_6.Text = "6"
        Me.btn_6.UseVisualStyleBackColor = True
        '
        'btn_5
        '
        Me.btn_5.Location = New System.Drawing.Point(54, 113)
        Me.btn_5.Name = "btn_5"
        Me.btn_5.Size = New System.Drawing.Size(50, 25)
        Me.btn_5.TabIndex = 7
        Me.btn_5.Text = "5"
        Me.btn_5.UseVisualStyleBackColor = True
        '
        'btn_7
        '
        Me.btn_7.Location = New System.Drawing.Point(1, 78)
        Me.btn_7.Name = "btn_7"
        Me.btn_7.Size = New System.Drawing.Size(50, 25)
        Me.btn_7.TabIndex = 8
        Me.btn_7.Text = "7"
        Me.btn_7.UseVisualStyleBackColor = True
        '
        'btn_8
        '
        Me.btn_8.Location = New System.Drawing.Point(54, 78)
        Me.btn_8.Name = "btn_8"
        Me.btn_8.Size = New System.Drawing.Size(50, 25)
        Me.btn_8.TabIndex = 9
        Me.btn_8.Text = "8"
        Me.btn_8.UseVisualStyleBackColor = True
        '
        'btn_A
        '
        Me.btn_A.Location = New System.Drawing.Point(1, 43)
        Me.btn_A.Name = "btn_A"
        Me.btn_A.Size = New System.Drawing.Size(50, 25)
        Me.btn_A.TabIndex = 10
        Me.btn_A.Text = "A"
        Me.btn_A.UseVisualStyleBackColor = True
        '
        'btn_9
        '
        Me.btn_9.Location = New System.Drawing.Point(107, 78)
        Me.btn_9.Name = "btn_9"
        Me.btn_9.Size = New System.Drawing.Size(50, 25)
        Me.btn_9.TabIndex = 11
        Me.btn_9.Text = "9"
        Me.btn_9.UseVisualStyleBackColor = True
        '
        'btn_B
        '
        Me.btn_B.Location = New System.Drawing.Point(54, 43)
        Me.btn_B.Name = "btn_B"
        Me.btn_B.Size = New System.Drawing.Size(50, 25)
        Me.btn_B.TabIndex = 11
        Me.btn_B.Text = "B"
        Me.btn_B.UseVisualStyleBackColor = True
        '
        'btn_E
        '
        Me.btn_E.Location = New System.Drawing.Point(54, 8)
        Me.btn_E.Name = "btn_E"
        Me.btn_E.Size = New System.Drawing.Size(50, 25)
        Me.btn_E.TabIndex = 14
        Me.btn_E.Text = "E"
        Me.btn_E.UseVisualStyleBackColor = True
        '
        'btn_D
        '
        Me.btn_D.Location = New System.Drawing.Point(1, 8)
        Me.btn_D.Name = "btn_D"
        Me.btn_D.Size = New System.Drawing.Size(50, 25)
        Me.btn_D.TabIndex = 13
        Me.btn_D.Text = "D"
        Me.btn_D.UseVisualStyleBackColor = True
        '
        'btn_C
        '
        Me.btn_C.Location = New System.Drawing.Point(107, 43)
        Me.btn_C.Name = "btn_C"
        Me.btn_C.Size = New System.Drawing.Size(50, 25)
        Me.btn_C.TabIndex = 12
        Me.btn_C.Text = "C"
        Me.btn_C.UseVisualStyleBackColor = True
        '
        'btn_F
        '
        Me.btn_F.Location = New System.Drawing.Point(107, 8)
        Me.btn_F.Name = "btn_F"
        Me.btn_F.Size = New System.Drawing.Size(50, 25)
        Me.btn_F.TabIndex = 15
        Me.btn_F.Text = "F"
        Me.btn_F.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(3, 78)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(50, 25)
        Me.btn_add.TabIndex = 17
        Me.btn_add.Text = "+"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_sub
        '
        Me.btn_sub.Location = New System.Drawing.Point(3, 113)
        Me.btn_sub.Name = "btn_sub"
        Me.btn_sub.Size = New System.Drawing.Size(50, 25)
        Me.btn_sub.TabIndex = 18
        Me.btn_sub.Text = "-"
        Me.btn_sub.UseVisualStyleBackColor = True
        '
        'btn_divide
        '
        Me.btn_divide.Location = New System.Drawing.Point(3, 43)
        Me.btn_divide.Name = "btn_divide"
        Me.btn_divide.Size = New System.Drawing.Size(50, 25)
        Me.btn_divide.TabIndex = 16
        Me.btn_divide.Text = "/"
        Me.btn_divide.UseVisualStyleBackColor = True
        '
        'btn_mult
        '
        Me.btn_mult.Location = New System.Drawing.Point(3, 8)
        Me.btn_mult.Name = "btn_mult"
        Me.btn_mult.Size = New System.Drawing.Size(50, 25)
        Me.btn_mult.TabIndex = 15
        Me.btn_mult.Text = "*"
        Me.btn_mult.UseVisualStyleBackColor = True
        '
        'btn_clear
        '
        Me.btn_clear.Location = New System.Drawing.Point(3, 180)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(50, 23)
        Me.btn_clear.TabIndex = 20
        Me.btn_clear.Text = "Clear"
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'btn_equals
        '
        Me.btn_equals.Location = New System.Drawing.Point(3, 148)
        Me.btn_equals.Name = "btn_equals"
        Me.btn_equals.Size = New System.Drawing.Size(50, 25)
        Me.btn_equals.TabIndex = 19
        Me.btn_equals.Text = "="
        Me.btn_equals.UseVisualStyleBackColor = True
        '
        'calc_box
        '
        Me.calc_box.Controls.Add(Me.calc_text)
        Me.calc_box.Location = New System.Drawing.Point(5, 25)
        Me.calc_box.Name = "calc_box"
        Me.calc_box.Size = New System.Drawing.Size(221, 32)
        Me.calc_box.TabIndex = 23
        Me.calc_box.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_mult)
        Me.GroupBox1.Controls.Add(Me.btn_add)
        Me.GroupBox1.Controls.Add(Me.btn_equals)
        Me.GroupBox1.Controls.Add(Me.btn_sub)
        Me.GroupBox1.Controls.Add(Me.btn_clear)
        Me.GroupBox1.Controls.Add(Me.btn_divide)
        Me.GroupBox1.Location = New System.Drawing.Point(169, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(57, 211)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_D)
        Me.GroupBox2.Controls.Add(Me.btn_0)
        Me.GroupBox2.Controls.Add(Me.btn_1)
        Me.GroupBox2.Controls.Add(Me.btn_F)
        Me.GroupBox2.Controls.Add(Me.btn_2)
        Me.GroupBox2.Controls.Add(Me.btn_C)
        Me.GroupBox2.Controls.Add(Me.btn_3)
        Me.GroupBox2.Controls.Add(Me.btn_4)
        Me.GroupBox2.Controls.Add(Me.btn_E)
        Me.GroupBox2.Controls.Add(Me.btn_6)
        Me.GroupBox2.Controls.Add(Me.btn_B)
        Me.GroupBox2.Controls.Add(Me.btn_5)
        Me.GroupBox2.Controls.Add(Me.btn_9)
        Me.GroupBox2.Controls.Add(Me.btn_7)
        Me.GroupBox2.Controls.Add(Me.btn_A)
        Me.GroupBox2.Controls.Add(Me.btn_8)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(159, 211)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        '
        'calc_menu
        '
        Me.calc_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.ToolsToolStripMenuItem})
        Me.calc_menu.Location = New System.Drawing.Point(0, 0)
        Me.calc_menu.Name = "calc_menu"
        Me.calc_menu.Size = New System.Drawing.Size(230, 24)
        Me.calc_menu.TabIndex = 26
        Me.calc_menu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboardToolStripMenuItem2, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'CopyToClipboardToolStripMenuItem2
        '
        Me.CopyToClipboardToolStripMenuItem2.Image = My.Resources.Resources.shell32_243
        Me.CopyToClipboardToolStripMenuItem2.Name = "CopyToClipboardToolStripMenuItem2"
        Me.CopyToClipboardToolStripMenuItem2.Size = New System.Drawing.Size(158, 22)
        Me.CopyToClipboardToolStripMenuItem2.Text = "Copy to clipboard"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Image = My.Resources.Resources.delete_16x
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.base_convertor})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'base_convertor
        '
        Me.base_convertor.Image = My.Resources.Resources.msvbprj_4557
        Me.base_convertor.Name = "base_convertor"
        Me.base_convertor.Size = New System.Drawing.Size(149, 22)
        Me.base_convertor.Text = "Base Convertor"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.hex_text)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.dec_text)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 271)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Decimal <-> Hexadecimal"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Decimal:"
        '
        'hex_text
        '
        Me.hex_text.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.hex_text.Location = New System.Drawing.Point(159, 14)
        Me.hex_text.MaxLength = 8
        Me.hex_text.Name = "hex_text"
        Me.hex_text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hex_text.Size = New System.Drawing.Size(57, 20)
        Me.hex_text.TabIndex = 22
        Me.hex_text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(127, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Hex:"
        '
        'dec_text
        '
        Me.dec_text.Location = New System.Drawing.Point(55, 14)
        Me.dec_text.MaxLength = 10
        Me.dec_text.Name = "dec_text"
        Me.dec_text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dec_text.Size = New System.Drawing.Size(69, 20)
        Me.dec_text.TabIndex = 21
        Me.dec_text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.Image = My.Resources.Resources.shell32_243
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy to Clipboard"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.delete_16x
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'CopyToClipboardToolStripMenuItem1
        '
        Me.CopyToClipboardToolStripMenuItem1.Image = My.Resources.Resources.shell32_243
        Me.CopyToClipboardToolStripMenuItem1.Name = "CopyToClipboardToolStripMenuItem1"
        Me.CopyToClipboardToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.CopyToClipboardToolStripMenuItem1.Text = "Copy to clipboard"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.hex_text2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Dec_text2)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 312)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Floating Point <-> Hexadecimal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(127, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Hex:"
        '
        'hex_text2
        '
        Me.hex_text2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.hex_text2.Location = New System.Drawing.Point(159, 14)
        Me.hex_text2.MaxLength = 8
        Me.hex_text2.Name = "hex_text2"
        Me.hex_text2.Size = New System.Drawing.Size(57, 20)
        Me.hex_text2.TabIndex = 24
        Me.hex_text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Decimal:"
        '
        'Dec_text2
        '
        Me.Dec_text2.Location = New System.Drawing.Point(55, 14)
        Me.Dec_text2.MaxLength = 10
        Me.Dec_text2.Name = "Dec_text2"
        Me.Dec_text2.Size = New System.Drawing.Size(69, 20)
        Me.Dec_text2.TabIndex = 23
        Me.Dec_text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Hex_Calc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 272)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.calc_box)
        Me.Controls.Add(Me.calc_menu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.calc_menu
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Hex_Calc"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hexadecimal Calculator"
        Me.calc_box.ResumeLayout(False)
        Me.calc_box.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.calc_menu.ResumeLayout(False)
        Me.calc_menu.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents calc_text As System.Windows.Forms.TextBox
    Friend WithEvents btn_0 As System.Windows.Forms.Button
    Friend WithEvents btn_1 As System.Windows.Forms.Button
    Friend WithEvents btn_2 As System.Windows.Forms.Button
    Friend WithEvents btn_3 As System.Windows.Forms.Button
    Friend WithEvents btn_4 As System.Windows.Forms.Button
    Friend WithEvents btn_6 As System.Windows.Forms.Button
    Friend WithEvents btn_5 As System.Windows.Forms.Button
    Friend WithEvents btn_7 As System.Windows.Forms.Button
    Friend WithEvents btn_8 As System.Windows.Forms.Button
    Friend WithEvents btn_A As System.Windows.Forms.Button
    Friend WithEvents btn_9 As System.Windows.Forms.Button
    Friend WithEvents btn_B As System.Windows.Forms.Button
    Friend WithEvents btn_E As System.Windows.Forms.Button
    Friend WithEvents btn_D As System.Windows.Forms.Button
    Friend WithEvents btn_C As System.Windows.Forms.Button
    Friend WithEvents btn_F As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_sub As System.Windows.Forms.Button
    Friend WithEvents btn_divide As System.Windows.Forms.Button
    Friend WithEvents btn_mult As System.Windows.Forms.Button
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents btn_equals As System.Windows.Forms.Button
    Friend WithEvents calc_box As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents calc_menu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tooltip As System.Windows.Forms.ToolTip
    Friend WithEvents CopyToClipboardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents base_convertor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hex_text As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dec_text As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Dec_text2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents hex_text2 As System.Windows.Forms.TextBox
End Class
