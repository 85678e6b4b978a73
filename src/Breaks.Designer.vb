<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Breaks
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
        Me.gbSetter = New System.Windows.Forms.GroupBox()
        Me.bFull = New System.Windows.Forms.Button()
        Me.bRemove = New System.Windows.Forms.Button()
        Me.bSel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbFrequency = New System.Windows.Forms.RadioButton()
        Me.rbTime = New System.Windows.Forms.RadioButton()
        Me.dtpTime = New System.Windows.Forms.DateTimePicker()
        Me.nudFrequency = New System.Windows.Forms.NumericUpDown()
        Me.lMinutes = New System.Windows.Forms.Label()
        Me.bAdd = New System.Windows.Forms.Button()
        Me.nudDuration = New System.Windows.Forms.NumericUpDown()
        Me.pb = New System.Windows.Forms.PictureBox()
        Me.cbPrompt = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lPic = New System.Windows.Forms.Label()
        Me.lPrompt = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bClose = New System.Windows.Forms.Button()
        Me.bSave = New System.Windows.Forms.Button()
        Me.tlv = New TSSFL.UIControl.TListView()
        Me.chPrompt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDuration = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.bDel = New System.Windows.Forms.Button()
        Me.bDiagram = New System.Windows.Forms.Button()
        Me.bPredefined = New System.Windows.Forms.Button()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.gbSetter.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSetter
        '
        Me.gbSetter.Controls.Add(Me.bFull)
        Me.gbSetter.Controls.Add(Me.bRemove)
        Me.gbSetter.Controls.Add(Me.bSel)
        Me.gbSetter.Controls.Add(Me.Panel1)
        Me.gbSetter.Controls.Add(Me.lMinutes)
        Me.gbSetter.Controls.Add(Me.bAdd)
        Me.gbSetter.Controls.Add(Me.nudDuration)
        Me.gbSetter.Controls.Add(Me.pb)
        Me.gbSetter.Controls.Add(Me.cbPrompt)
        Me.gbSetter.Controls.Add(Me.Label1)
        Me.gbSetter.Controls.Add(Me.Label2)
        Me.gbSetter.Controls.Add(Me.lPic)
        Me.gbSetter.Controls.Add(Me.lPrompt)
        Me.gbSetter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.gbSetter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbSetter.Location = New System.Drawing.Point(9, 9)
        Me.gbSetter.Name = "gbSetter"
        Me.gbSetter.Size = New System.Drawing.Size(659, 334)
        Me.gbSetter.TabIndex = 0
        Me.gbSetter.TabStop = False
        Me.gbSetter.Text = "break_setter"
        '
        'bFull
        '
        Me.bFull.AutoSize = True
        Me.bFull.FlatAppearance.BorderSize = 0
        Me.bFull.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFull.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bFull.Image = Global.My.Resources.Resources.full16
        Me.bFull.Location = New System.Drawing.Point(162, 52)
        Me.bFull.Name = "bFull"
        Me.bFull.Size = New System.Drawing.Size(22, 22)
        Me.bFull.TabIndex = 8
        Me.bFull.UseVisualStyleBackColor = True
        '
        'bRemove
        '
        Me.bRemove.AutoSize = True
        Me.bRemove.FlatAppearance.BorderSize = 0
        Me.bRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bRemove.Image = Global.My.Resources.Resources.del16
        Me.bRemove.Location = New System.Drawing.Point(140, 52)
        Me.bRemove.Name = "bRemove"
        Me.bRemove.Size = New System.Drawing.Size(22, 22)
        Me.bRemove.TabIndex = 7
        Me.bRemove.UseVisualStyleBackColor = True
        '
        'bSel
        '
        Me.bSel.AutoSize = True
        Me.bSel.FlatAppearance.BorderSize = 0
        Me.bSel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bSel.Image = Global.My.Resources.Resources.select16
        Me.bSel.Location = New System.Drawing.Point(118, 52)
        Me.bSel.Name = "bSel"
        Me.bSel.Size = New System.Drawing.Size(22, 22)
        Me.bSel.TabIndex = 6
        Me.bSel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbFrequency)
        Me.Panel1.Controls.Add(Me.rbTime)
        Me.Panel1.Controls.Add(Me.dtpTime)
        Me.Panel1.Controls.Add(Me.nudFrequency)
        Me.Panel1.Location = New System.Drawing.Point(338, 189)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(312, 55)
        Me.Panel1.TabIndex = 11
        '
        'rbFrequency
        '
        Me.rbFrequency.AutoSize = True
        Me.rbFrequency.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rbFrequency.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbFrequency.Location = New System.Drawing.Point(0, 34)
        Me.rbFrequency.Name = "rbFrequency"
        Me.rbFrequency.Size = New System.Drawing.Size(134, 19)
        Me.rbFrequency.TabIndex = 14
        Me.rbFrequency.Text = "fixed_frequency_unit"
        Me.rbFrequency.UseVisualStyleBackColor = True
        '
        'rbTime
        '
        Me.rbTime.AutoSize = True
        Me.rbTime.Checked = True
        Me.rbTime.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rbTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTime.Location = New System.Drawing.Point(0, 2)
        Me.rbTime.Name = "rbTime"
        Me.rbTime.Size = New System.Drawing.Size(89, 19)
        Me.rbTime.TabIndex = 12
        Me.rbTime.TabStop = True
        Me.rbTime.Text = "fixed_time_s"
        Me.rbTime.UseVisualStyleBackColor = True
        '
        'dtpTime
        '
        Me.dtpTime.CalendarFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpTime.CustomFormat = "HH:mm"
        Me.dtpTime.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime.Location = New System.Drawing.Point(256, 0)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.ShowUpDown = True
        Me.dtpTime.Size = New System.Drawing.Size(56, 23)
        Me.dtpTime.TabIndex = 13
        Me.dtpTime.Value = New Date(2011, 7, 1, 10, 0, 0, 0)
        '
        'nudFrequency
        '
        Me.nudFrequency.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nudFrequency.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudFrequency.Location = New System.Drawing.Point(256, 32)
        Me.nudFrequency.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudFrequency.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFrequency.Name = "nudFrequency"
        Me.nudFrequency.Size = New System.Drawing.Size(56, 23)
        Me.nudFrequency.TabIndex = 15
        Me.nudFrequency.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lMinutes
        '
        Me.lMinutes.AutoSize = True
        Me.lMinutes.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lMinutes.Location = New System.Drawing.Point(403, 137)
        Me.lMinutes.Name = "lMinutes"
        Me.lMinutes.Size = New System.Drawing.Size(79, 15)
        Me.lMinutes.TabIndex = 59
        Me.lMinutes.Text = "= 1.5 minutes"
        '
        'bAdd
        '
        Me.bAdd.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.bAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bAdd.Image = Global.My.Resources.Resources.add48
        Me.bAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bAdd.Location = New System.Drawing.Point(338, 253)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(312, 72)
        Me.bAdd.TabIndex = 16
        Me.bAdd.Text = "add_now"
        Me.bAdd.UseVisualStyleBackColor = True
        '
        'nudDuration
        '
        Me.nudDuration.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nudDuration.Increment = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudDuration.Location = New System.Drawing.Point(338, 133)
        Me.nudDuration.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.nudDuration.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudDuration.Name = "nudDuration"
        Me.nudDuration.Size = New System.Drawing.Size(56, 23)
        Me.nudDuration.TabIndex = 10
        Me.nudDuration.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'pb
        '
        Me.pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb.ImageLocation = ""
        Me.pb.Location = New System.Drawing.Point(9, 83)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(320, 242)
        Me.pb.TabIndex = 4
        Me.pb.TabStop = False
        '
        'cbPrompt
        '
        Me.cbPrompt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cbPrompt.FormattingEnabled = True
        Me.cbPrompt.Location = New System.Drawing.Point(118, 20)
        Me.cbPrompt.MaxLength = 100
        Me.cbPrompt.Name = "cbPrompt"
        Me.cbPrompt.Size = New System.Drawing.Size(532, 23)
        Me.cbPrompt.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(338, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "time"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(338, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "duration"
        '
        'lPic
        '
        Me.lPic.AutoSize = True
        Me.lPic.Location = New System.Drawing.Point(9, 56)
        Me.lPic.Name = "lPic"
        Me.lPic.Size = New System.Drawing.Size(51, 15)
        Me.lPic.TabIndex = 0
        Me.lPic.Text = "diagram"
        Me.lPic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lPrompt
        '
        Me.lPrompt.AutoSize = True
        Me.lPrompt.Location = New System.Drawing.Point(9, 24)
        Me.lPrompt.Name = "lPrompt"
        Me.lPrompt.Size = New System.Drawing.Size(57, 15)
        Me.lPrompt.TabIndex = 4
        Me.lPrompt.Text = "prompt_s"
        Me.lPrompt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 355)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 32)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "exist_breaks"
        '
        'bClose
        '
        Me.bClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bClose.Location = New System.Drawing.Point(575, 589)
        Me.bClose.Name = "bClose"
        Me.bClose.Size = New System.Drawing.Size(93, 27)
        Me.bClose.TabIndex = 22
        Me.bClose.Text = "cancel"
        Me.bClose.UseVisualStyleBackColor = True
        '
        'bSave
        '
        Me.bSave.AutoSize = True
        Me.bSave.Location = New System.Drawing.Point(473, 589)
        Me.bSave.Name = "bSave"
        Me.bSave.Size = New System.Drawing.Size(93, 27)
        Me.bSave.TabIndex = 21
        Me.bSave.Text = "save_s"
        Me.bSave.UseVisualStyleBackColor = True
        '
        'tlv
        '
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPrompt, Me.chDuration, Me.chTime})
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 399)
        Me.tlv.Name = "tlv"
        Me.tlv.Size = New System.Drawing.Size(659, 181)
        Me.tlv.TabIndex = 20
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chPrompt
        '
        Me.chPrompt.Text = "prompt"
        Me.chPrompt.Width = 260
        '
        'chDuration
        '
        Me.chDuration.Text = "duration_m"
        Me.chDuration.Width = 165
        '
        'chTime
        '
        Me.chTime.Text = "time"
        Me.chTime.Width = 230
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'bDel
        '
        Me.bDel.AutoSize = True
        Me.bDel.FlatAppearance.BorderSize = 0
        Me.bDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDel.Image = Global.My.Resources.Resources.del32
        Me.bDel.Location = New System.Drawing.Point(536, 352)
        Me.bDel.Name = "bDel"
        Me.bDel.Size = New System.Drawing.Size(38, 38)
        Me.bDel.TabIndex = 17
        Me.bDel.UseVisualStyleBackColor = True
        '
        'bDiagram
        '
        Me.bDiagram.AutoSize = True
        Me.bDiagram.FlatAppearance.BorderSize = 0
        Me.bDiagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDiagram.Image = Global.My.Resources.Resources.diagram32
        Me.bDiagram.Location = New System.Drawing.Point(583, 352)
        Me.bDiagram.Name = "bDiagram"
        Me.bDiagram.Size = New System.Drawing.Size(38, 38)
        Me.bDiagram.TabIndex = 18
        Me.bDiagram.UseVisualStyleBackColor = True
        '
        'bPredefined
        '
        Me.bPredefined.AutoSize = True
        Me.bPredefined.FlatAppearance.BorderSize = 0
        Me.bPredefined.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPredefined.Image = Global.My.Resources.Resources.predefined32
        Me.bPredefined.Location = New System.Drawing.Point(630, 352)
        Me.bPredefined.Name = "bPredefined"
        Me.bPredefined.Size = New System.Drawing.Size(38, 38)
        Me.bPredefined.TabIndex = 19
        Me.bPredefined.UseVisualStyleBackColor = True
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.lProgress.ForeColor = System.Drawing.Color.Lime
        Me.lProgress.Location = New System.Drawing.Point(0, 900)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(630, 27)
        Me.lProgress.TabIndex = 136
        Me.lProgress.Text = "Идет сохранение параметров ваших перерывов, пожалуйста, подождите…"
        Me.lProgress.Visible = False
        '
        'Breaks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.bClose
        Me.ClientSize = New System.Drawing.Size(677, 624)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.bPredefined)
        Me.Controls.Add(Me.bDiagram)
        Me.Controls.Add(Me.bDel)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.bClose)
        Me.Controls.Add(Me.bSave)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.gbSetter)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Breaks"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "break_settings"
        Me.gbSetter.ResumeLayout(False)
        Me.gbSetter.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbSetter As System.Windows.Forms.GroupBox
    Friend WithEvents lPrompt As System.Windows.Forms.Label
    Friend WithEvents cbPrompt As System.Windows.Forms.ComboBox
    Friend WithEvents lPic As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents nudFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents lMinutes As System.Windows.Forms.Label
    Friend WithEvents rbTime As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbFrequency As System.Windows.Forms.RadioButton
    Friend WithEvents bAdd As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bClose As System.Windows.Forms.Button
    Friend WithEvents bSave As System.Windows.Forms.Button
    Friend WithEvents chPrompt As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDuration As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents bSel As System.Windows.Forms.Button
    Friend WithEvents bRemove As System.Windows.Forms.Button
    Friend WithEvents bFull As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents bDel As System.Windows.Forms.Button
    Friend WithEvents bDiagram As System.Windows.Forms.Button
    Friend WithEvents bPredefined As System.Windows.Forms.Button
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents tlv As TSSFL.UIControl.TListView

End Class
