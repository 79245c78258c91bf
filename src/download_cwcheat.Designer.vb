<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class download_cwcheat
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
    Friend WithEvents bytes As Label
    Friend WithEvents percent As Label
    Friend WithEvents save_file As SaveFileDialog
    Friend WithEvents cancel_btn As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents backg As System.ComponentModel.BackgroundWorker

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(download_cwcheat))
        Me.bytes = New System.Windows.Forms.Label
        Me.percent = New System.Windows.Forms.Label
        Me.save_file = New System.Windows.Forms.SaveFileDialog
        Me.cancel_btn = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.backg = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'bytes
        '
        Me.bytes.AutoSize = True
        Me.bytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bytes.Location = New System.Drawing.Point(11, 53)
        Me.bytes.Name = "bytes"
        Me.bytes.Size = New System.Drawing.Size(0, 13)
        Me.bytes.TabIndex = 6
        '
        'percent
        '
        Me.percent.AutoSize = True
        Me.percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.percent.Location = New System.Drawing.Point(59, 1)
        Me.percent.Name = "percent"
        Me.percent.Size = New System.Drawing.Size(182, 20)
        Me.percent.TabIndex = 7
        Me.percent.Text = "Download Progress:  0%"
        '
        'save_file
        '
        Me.save_file.FileName = "cheat.db"
        Me.save_file.Filter = "CWcheat Database File (*.db)|*.db"
        Me.save_file.Title = "Save official CWcheat database"
        '
        'cancel_btn
        '
        Me.cancel_btn.Location = New System.Drawing.Point(212, 48)
        Me.cancel_btn.Name = "cancel_btn"
        Me.cancel_btn.Size = New System.Drawing.Size(75, 23)
        Me.cancel_btn.TabIndex = 5
        Me.cancel_btn.Text = "Cancel"
        Me.cancel_btn.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 24)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(273, 18)
        Me.ProgressBar1.TabIndex = 4
        '
        'download_cwcheat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 73)
        Me.Controls.Add(Me.bytes)
        Me.Controls.Add(Me.percent)
        Me.Controls.Add(Me.cancel_btn)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "download_cwcheat"
        Me.Text = "Download CWcheat"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
