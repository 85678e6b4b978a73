<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Break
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
        Me.components = New System.ComponentModel.Container
        Me.b = New System.Windows.Forms.Button
        Me.pb = New System.Windows.Forms.PictureBox
        Me.lPrompt = New System.Windows.Forms.Label
        Me.lCountdown = New System.Windows.Forms.Label
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.l = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.bDelay = New System.Windows.Forms.Button
        CType(Me.pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'b
        '
        Me.b.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.b.ForeColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.b.Location = New System.Drawing.Point(479, 507)
        Me.b.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.b.Name = "b"
        Me.b.Size = New System.Drawing.Size(129, 40)
        Me.b.TabIndex = 1
        Me.b.Text = "Dừng lại"
        Me.b.UseVisualStyleBackColor = True
        '
        'pb
        '
        Me.pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb.Location = New System.Drawing.Point(8, 48)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(600, 450)
        Me.pb.TabIndex = 1
        Me.pb.TabStop = False
        '
        'lPrompt
        '
        Me.lPrompt.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.lPrompt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.lPrompt.Location = New System.Drawing.Point(9, 9)
        Me.lPrompt.Name = "lPrompt"
        Me.lPrompt.Size = New System.Drawing.Size(600, 30)
        Me.lPrompt.TabIndex = 2
        Me.lPrompt.Text = "It's time to have a break."
        Me.lPrompt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lCountdown
        '
        Me.lCountdown.AutoSize = True
        Me.lCountdown.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.lCountdown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lCountdown.Location = New System.Drawing.Point(223, 512)
        Me.lCountdown.Name = "lCountdown"
        Me.lCountdown.Size = New System.Drawing.Size(66, 30)
        Me.lCountdown.TabIndex = 3
        Me.lCountdown.Text = "00:00"
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 1000
        '
        'l
        '
        Me.l.AutoSize = True
        Me.l.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.l.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.l.Location = New System.Drawing.Point(9, 512)
        Me.l.Name = "l"
        Me.l.Size = New System.Drawing.Size(204, 30)
        Me.l.TabIndex = 4
        Me.l.Text = "Оставшееся время"
        Me.l.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(89, 150)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(73, 23)
        Me.TextBox1.TabIndex = 0
        '
        'bDelay
        '
        Me.bDelay.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.bDelay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.bDelay.Location = New System.Drawing.Point(341, 507)
        Me.bDelay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bDelay.Name = "bDelay"
        Me.bDelay.Size = New System.Drawing.Size(129, 40)
        Me.bDelay.TabIndex = 5
        Me.bDelay.Text = "Задерживать"
        Me.bDelay.UseVisualStyleBackColor = True
        '
        'Break
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(619, 556)
        Me.ControlBox = False
        Me.Controls.Add(Me.bDelay)
        Me.Controls.Add(Me.l)
        Me.Controls.Add(Me.lCountdown)
        Me.Controls.Add(Me.lPrompt)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.b)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Break"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        CType(Me.pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b As System.Windows.Forms.Button
    Friend WithEvents pb As System.Windows.Forms.PictureBox
    Friend WithEvents lPrompt As System.Windows.Forms.Label
    Friend WithEvents lCountdown As System.Windows.Forms.Label
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents l As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents bDelay As System.Windows.Forms.Button
End Class
