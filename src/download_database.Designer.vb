<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class download_database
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
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents cancel_btn As System.Windows.Forms.Button
    Friend WithEvents bytes As System.Windows.Forms.Label
    Friend WithEvents percent As System.Windows.Forms.Label
    Friend WithEvents save_file As System.Windows.Forms.SaveFileDialog

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(download_database))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.cancel_btn = New System.Windows.Forms.Button
        Me.bytes = New System.Windows.Forms.Label
        Me.percent = New System.Windows.Forms.Label
        Me.save_file = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 25)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(273, 18)
        Me.ProgressBar1.TabIndex = 0
        '
        'cancel_btn
        '
        Me.cancel_btn.Location = New System.Drawing.Point(212, 49)
        Me.cancel_btn.Name = "cancel_btn"
        Me.cancel_btn.Size = New System.Drawing.Size(75, 23)
        Me.cancel_btn.TabIndex = 1
        Me.cancel_btn.Text = "Cancel"
        Me.cancel_btn.UseVisualStyleBackColor = True
        '
        'bytes
        '
        Me.bytes.AutoSize = True
        Me.bytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bytes.Location = New System.Drawing.Point(11, 54)
        Me.bytes.Name = "bytes"
        Me.bytes.Size = New System.Drawing.Size(0, 13)
        Me.bytes.TabIndex = 2
        '
        'percent
        '
        Me.percent.AutoSize = True
        Me.percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.percent.Location = New System.Drawing.Point(59, 2)
        Me.percent.Name = "percent"
        Me.percent.Size = New System.Drawing.Size(182, 20)
        Me.percent.TabIndex = 3
        Me.percent.Text = "Download Progress:  0%"
        '
        'save_file
        '
        Me.save_file.FileName = "cheat.db"
        Me.save_file.Filter = "CWcheat Database File (*.db)|*.db"
        Me.save_file.Title = "Save official CWcheat database"
        '
        'download_database
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 75)
        Me.Controls.Add(Me.percent)
        Me.Controls.Add(Me.bytes)
        Me.Controls.Add(Me.cancel_btn)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "download"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Downloading Official Database"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
