<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.rbTray = New System.Windows.Forms.RadioButton
        Me.rbNormal = New System.Windows.Forms.RadioButton
        Me.lPos = New System.Windows.Forms.Label
        Me.gbPeriods = New System.Windows.Forms.GroupBox
        Me.bPredefinedPeriods = New System.Windows.Forms.Button
        Me.bClsPeriods = New System.Windows.Forms.Button
        Me.bDelPeriod = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpE = New System.Windows.Forms.DateTimePicker
        Me.dtpS = New System.Windows.Forms.DateTimePicker
        Me.bAddPeriod = New System.Windows.Forms.Button
        Me.lbNoBreak = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.gbDays = New System.Windows.Forms.GroupBox
        Me.clbDays = New System.Windows.Forms.CheckedListBox
        Me.gbSounds = New System.Windows.Forms.GroupBox
        Me.bPredefinedSounds = New System.Windows.Forms.Button
        Me.tbEnd = New System.Windows.Forms.TextBox
        Me.bDelEnd = New System.Windows.Forms.Button
        Me.bDelStart = New System.Windows.Forms.Button
        Me.bStopEnd = New System.Windows.Forms.Button
        Me.bStopStart = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.bPlayEnd = New System.Windows.Forms.Button
        Me.bSelEnd = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.bPlayStart = New System.Windows.Forms.Button
        Me.bSelStart = New System.Windows.Forms.Button
        Me.cbUseSound = New System.Windows.Forms.CheckBox
        Me.tbStart = New System.Windows.Forms.TextBox
        Me.bClose = New System.Windows.Forms.Button
        Me.bSave = New System.Windows.Forms.Button
        Me.bRestore = New System.Windows.Forms.Button
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.nudDelay = New System.Windows.Forms.NumericUpDown
        Me.lDelay = New System.Windows.Forms.Label
        Me.cbAutoRun = New System.Windows.Forms.CheckBox
        Me.gbPeriods.SuspendLayout()
        Me.gbDays.SuspendLayout()
        Me.gbSounds.SuspendLayout()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbTray
        '
        Me.rbTray.AccessibleName = "sys_tra"
        Me.rbTray.AutoSize = True
        Me.rbTray.Location = New System.Drawing.Point(250, 37)
        Me.rbTray.Name = "rbTray"
        Me.rbTray.Size = New System.Drawing.Size(58, 19)
        Me.rbTray.TabIndex = 3
        Me.rbTray.Text = "sys tra"
        Me.rbTray.UseVisualStyleBackColor = True
        '
        'rbNormal
        '
        Me.rbNormal.AccessibleName = "normal"
        Me.rbNormal.AutoSize = True
        Me.rbNormal.Checked = True
        Me.rbNormal.Location = New System.Drawing.Point(127, 37)
        Me.rbNormal.Name = "rbNormal"
        Me.rbNormal.Size = New System.Drawing.Size(63, 19)
        Me.rbNormal.TabIndex = 2
        Me.rbNormal.TabStop = True
        Me.rbNormal.Text = "normal"
        Me.rbNormal.UseVisualStyleBackColor = True
        '
        'lPos
        '
        Me.lPos.AccessibleName = "sta_pos"
        Me.lPos.AutoSize = True
        Me.lPos.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lPos.Location = New System.Drawing.Point(9, 39)
        Me.lPos.Name = "lPos"
        Me.lPos.Size = New System.Drawing.Size(50, 15)
        Me.lPos.TabIndex = 1
        Me.lPos.Text = "position"
        Me.lPos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbPeriods
        '
        Me.gbPeriods.AccessibleName = "no_break_periods"
        Me.gbPeriods.Controls.Add(Me.bPredefinedPeriods)
        Me.gbPeriods.Controls.Add(Me.bClsPeriods)
        Me.gbPeriods.Controls.Add(Me.bDelPeriod)
        Me.gbPeriods.Controls.Add(Me.Label8)
        Me.gbPeriods.Controls.Add(Me.dtpE)
        Me.gbPeriods.Controls.Add(Me.dtpS)
        Me.gbPeriods.Controls.Add(Me.bAddPeriod)
        Me.gbPeriods.Controls.Add(Me.lbNoBreak)
        Me.gbPeriods.Controls.Add(Me.Label3)
        Me.gbPeriods.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.gbPeriods.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbPeriods.Location = New System.Drawing.Point(9, 96)
        Me.gbPeriods.Name = "gbPeriods"
        Me.gbPeriods.Size = New System.Drawing.Size(195, 165)
        Me.gbPeriods.TabIndex = 6
        Me.gbPeriods.TabStop = False
        Me.gbPeriods.Text = "no break periods"
        '
        'bPredefinedPeriods
        '
        Me.bPredefinedPeriods.AccessibleDescription = "load_pre_periods"
        Me.bPredefinedPeriods.AutoSize = True
        Me.bPredefinedPeriods.FlatAppearance.BorderSize = 0
        Me.bPredefinedPeriods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPredefinedPeriods.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bPredefinedPeriods.Image = Global.My.Resources.Resources.predefined16
        Me.bPredefinedPeriods.Location = New System.Drawing.Point(171, 131)
        Me.bPredefinedPeriods.Name = "bPredefinedPeriods"
        Me.bPredefinedPeriods.Size = New System.Drawing.Size(22, 22)
        Me.bPredefinedPeriods.TabIndex = 12
        Me.bPredefinedPeriods.UseVisualStyleBackColor = True
        '
        'bClsPeriods
        '
        Me.bClsPeriods.AccessibleDescription = "empty_periodsd"
        Me.bClsPeriods.AutoSize = True
        Me.bClsPeriods.FlatAppearance.BorderSize = 0
        Me.bClsPeriods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bClsPeriods.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bClsPeriods.Image = Global.My.Resources.Resources.clear16
        Me.bClsPeriods.Location = New System.Drawing.Point(171, 109)
        Me.bClsPeriods.Name = "bClsPeriods"
        Me.bClsPeriods.Size = New System.Drawing.Size(22, 22)
        Me.bClsPeriods.TabIndex = 11
        Me.bClsPeriods.UseVisualStyleBackColor = True
        '
        'bDelPeriod
        '
        Me.bDelPeriod.AccessibleDescription = "remove_period"
        Me.bDelPeriod.AutoSize = True
        Me.bDelPeriod.FlatAppearance.BorderSize = 0
        Me.bDelPeriod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDelPeriod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bDelPeriod.Image = Global.My.Resources.Resources.del16
        Me.bDelPeriod.Location = New System.Drawing.Point(171, 87)
        Me.bDelPeriod.Name = "bDelPeriod"
        Me.bDelPeriod.Size = New System.Drawing.Size(22, 22)
        Me.bDelPeriod.TabIndex = 10
        Me.bDelPeriod.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AccessibleName = ""
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(80, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = " - "
        '
        'dtpE
        '
        Me.dtpE.CalendarFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpE.CustomFormat = "HH:mm"
        Me.dtpE.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpE.Location = New System.Drawing.Point(108, 20)
        Me.dtpE.Name = "dtpE"
        Me.dtpE.ShowUpDown = True
        Me.dtpE.Size = New System.Drawing.Size(62, 23)
        Me.dtpE.TabIndex = 8
        Me.dtpE.Value = New Date(2011, 7, 1, 7, 59, 59, 0)
        '
        'dtpS
        '
        Me.dtpS.CalendarFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpS.CustomFormat = "HH:mm"
        Me.dtpS.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpS.Location = New System.Drawing.Point(9, 20)
        Me.dtpS.Name = "dtpS"
        Me.dtpS.ShowUpDown = True
        Me.dtpS.Size = New System.Drawing.Size(62, 23)
        Me.dtpS.TabIndex = 7
        Me.dtpS.Value = New Date(2011, 7, 1, 0, 0, 1, 0)
        '
        'bAddPeriod
        '
        Me.bAddPeriod.AccessibleDescription = "add_period"
        Me.bAddPeriod.FlatAppearance.BorderSize = 0
        Me.bAddPeriod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bAddPeriod.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.bAddPeriod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bAddPeriod.Image = Global.My.Resources.Resources.add32
        Me.bAddPeriod.Location = New System.Drawing.Point(171, 20)
        Me.bAddPeriod.Name = "bAddPeriod"
        Me.bAddPeriod.Size = New System.Drawing.Size(22, 22)
        Me.bAddPeriod.TabIndex = 9
        Me.bAddPeriod.UseVisualStyleBackColor = True
        '
        'lbNoBreak
        '
        Me.lbNoBreak.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbNoBreak.FormattingEnabled = True
        Me.lbNoBreak.ItemHeight = 15
        Me.lbNoBreak.Location = New System.Drawing.Point(9, 76)
        Me.lbNoBreak.Name = "lbNoBreak"
        Me.lbNoBreak.Size = New System.Drawing.Size(161, 79)
        Me.lbNoBreak.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AccessibleName = "existing_periods"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 15)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "existing periods"
        '
        'gbDays
        '
        Me.gbDays.AccessibleName = "no_break_days"
        Me.gbDays.Controls.Add(Me.clbDays)
        Me.gbDays.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.gbDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbDays.Location = New System.Drawing.Point(213, 96)
        Me.gbDays.Name = "gbDays"
        Me.gbDays.Size = New System.Drawing.Size(213, 165)
        Me.gbDays.TabIndex = 13
        Me.gbDays.TabStop = False
        Me.gbDays.Text = "no break days"
        '
        'clbDays
        '
        Me.clbDays.CheckOnClick = True
        Me.clbDays.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.clbDays.FormattingEnabled = True
        Me.clbDays.Location = New System.Drawing.Point(9, 25)
        Me.clbDays.Name = "clbDays"
        Me.clbDays.Size = New System.Drawing.Size(195, 130)
        Me.clbDays.TabIndex = 14
        '
        'gbSounds
        '
        Me.gbSounds.AccessibleName = "sound_settings"
        Me.gbSounds.Controls.Add(Me.bPredefinedSounds)
        Me.gbSounds.Controls.Add(Me.tbEnd)
        Me.gbSounds.Controls.Add(Me.bDelEnd)
        Me.gbSounds.Controls.Add(Me.bDelStart)
        Me.gbSounds.Controls.Add(Me.bStopEnd)
        Me.gbSounds.Controls.Add(Me.bStopStart)
        Me.gbSounds.Controls.Add(Me.Label5)
        Me.gbSounds.Controls.Add(Me.bPlayEnd)
        Me.gbSounds.Controls.Add(Me.bSelEnd)
        Me.gbSounds.Controls.Add(Me.Label4)
        Me.gbSounds.Controls.Add(Me.bPlayStart)
        Me.gbSounds.Controls.Add(Me.bSelStart)
        Me.gbSounds.Controls.Add(Me.cbUseSound)
        Me.gbSounds.Controls.Add(Me.tbStart)
        Me.gbSounds.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.gbSounds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbSounds.Location = New System.Drawing.Point(9, 270)
        Me.gbSounds.Name = "gbSounds"
        Me.gbSounds.Size = New System.Drawing.Size(417, 161)
        Me.gbSounds.TabIndex = 15
        Me.gbSounds.TabStop = False
        Me.gbSounds.Text = "sound settings"
        '
        'bPredefinedSounds
        '
        Me.bPredefinedSounds.AccessibleDescription = "load_pre_sounds"
        Me.bPredefinedSounds.AutoSize = True
        Me.bPredefinedSounds.FlatAppearance.BorderSize = 0
        Me.bPredefinedSounds.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPredefinedSounds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bPredefinedSounds.Image = Global.My.Resources.Resources.predefined32
        Me.bPredefinedSounds.Location = New System.Drawing.Point(370, 13)
        Me.bPredefinedSounds.Name = "bPredefinedSounds"
        Me.bPredefinedSounds.Size = New System.Drawing.Size(38, 38)
        Me.bPredefinedSounds.TabIndex = 17
        Me.bPredefinedSounds.UseVisualStyleBackColor = True
        '
        'tbEnd
        '
        Me.tbEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEnd.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tbEnd.Location = New System.Drawing.Point(9, 128)
        Me.tbEnd.Name = "tbEnd"
        Me.tbEnd.ReadOnly = True
        Me.tbEnd.Size = New System.Drawing.Size(302, 23)
        Me.tbEnd.TabIndex = 124
        '
        'bDelEnd
        '
        Me.bDelEnd.AccessibleDescription = "remove_sound"
        Me.bDelEnd.AutoSize = True
        Me.bDelEnd.FlatAppearance.BorderSize = 0
        Me.bDelEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDelEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bDelEnd.Image = Global.My.Resources.Resources.del16
        Me.bDelEnd.Location = New System.Drawing.Point(342, 128)
        Me.bDelEnd.Name = "bDelEnd"
        Me.bDelEnd.Size = New System.Drawing.Size(22, 22)
        Me.bDelEnd.TabIndex = 23
        Me.bDelEnd.UseVisualStyleBackColor = True
        '
        'bDelStart
        '
        Me.bDelStart.AccessibleDescription = "remove_sound"
        Me.bDelStart.AutoSize = True
        Me.bDelStart.FlatAppearance.BorderSize = 0
        Me.bDelStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bDelStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bDelStart.Image = Global.My.Resources.Resources.del16
        Me.bDelStart.Location = New System.Drawing.Point(342, 72)
        Me.bDelStart.Name = "bDelStart"
        Me.bDelStart.Size = New System.Drawing.Size(22, 22)
        Me.bDelStart.TabIndex = 19
        Me.bDelStart.UseVisualStyleBackColor = True
        '
        'bStopEnd
        '
        Me.bStopEnd.AccessibleDescription = "stop_play"
        Me.bStopEnd.AutoSize = True
        Me.bStopEnd.FlatAppearance.BorderSize = 0
        Me.bStopEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bStopEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bStopEnd.Image = Global.My.Resources.Resources.stop16
        Me.bStopEnd.Location = New System.Drawing.Point(386, 128)
        Me.bStopEnd.Name = "bStopEnd"
        Me.bStopEnd.Size = New System.Drawing.Size(22, 22)
        Me.bStopEnd.TabIndex = 25
        Me.bStopEnd.UseVisualStyleBackColor = True
        '
        'bStopStart
        '
        Me.bStopStart.AccessibleDescription = "stop_play"
        Me.bStopStart.AutoSize = True
        Me.bStopStart.FlatAppearance.BorderSize = 0
        Me.bStopStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bStopStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bStopStart.Image = Global.My.Resources.Resources.stop16
        Me.bStopStart.Location = New System.Drawing.Point(386, 72)
        Me.bStopStart.Name = "bStopStart"
        Me.bStopStart.Size = New System.Drawing.Size(22, 22)
        Me.bStopStart.TabIndex = 21
        Me.bStopStart.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AccessibleName = "end_sound"
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(399, 15)
        Me.Label5.TabIndex = 109
        Me.Label5.Text = "end sound"
        '
        'bPlayEnd
        '
        Me.bPlayEnd.AccessibleDescription = "play_one_sound"
        Me.bPlayEnd.AutoSize = True
        Me.bPlayEnd.FlatAppearance.BorderSize = 0
        Me.bPlayEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPlayEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bPlayEnd.Image = Global.My.Resources.Resources.play16
        Me.bPlayEnd.Location = New System.Drawing.Point(364, 128)
        Me.bPlayEnd.Name = "bPlayEnd"
        Me.bPlayEnd.Size = New System.Drawing.Size(22, 22)
        Me.bPlayEnd.TabIndex = 24
        Me.bPlayEnd.UseVisualStyleBackColor = True
        '
        'bSelEnd
        '
        Me.bSelEnd.AccessibleDescription = "sel_sound"
        Me.bSelEnd.AutoSize = True
        Me.bSelEnd.FlatAppearance.BorderSize = 0
        Me.bSelEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSelEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bSelEnd.Image = Global.My.Resources.Resources.select16
        Me.bSelEnd.Location = New System.Drawing.Point(320, 128)
        Me.bSelEnd.Name = "bSelEnd"
        Me.bSelEnd.Size = New System.Drawing.Size(22, 22)
        Me.bSelEnd.TabIndex = 22
        Me.bSelEnd.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AccessibleName = "start_sound"
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(399, 15)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "start sound"
        '
        'bPlayStart
        '
        Me.bPlayStart.AccessibleDescription = "play_one_sound"
        Me.bPlayStart.AutoSize = True
        Me.bPlayStart.FlatAppearance.BorderSize = 0
        Me.bPlayStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPlayStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bPlayStart.Image = Global.My.Resources.Resources.play16
        Me.bPlayStart.Location = New System.Drawing.Point(364, 72)
        Me.bPlayStart.Name = "bPlayStart"
        Me.bPlayStart.Size = New System.Drawing.Size(22, 22)
        Me.bPlayStart.TabIndex = 20
        Me.bPlayStart.UseVisualStyleBackColor = True
        '
        'bSelStart
        '
        Me.bSelStart.AccessibleDescription = "sel_sound"
        Me.bSelStart.AutoSize = True
        Me.bSelStart.FlatAppearance.BorderSize = 0
        Me.bSelStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSelStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bSelStart.Image = Global.My.Resources.Resources.select16
        Me.bSelStart.Location = New System.Drawing.Point(320, 72)
        Me.bSelStart.Name = "bSelStart"
        Me.bSelStart.Size = New System.Drawing.Size(22, 22)
        Me.bSelStart.TabIndex = 18
        Me.bSelStart.UseVisualStyleBackColor = True
        '
        'cbUseSound
        '
        Me.cbUseSound.AccessibleName = "play_sound"
        Me.cbUseSound.AutoSize = True
        Me.cbUseSound.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cbUseSound.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseSound.Location = New System.Drawing.Point(9, 20)
        Me.cbUseSound.Name = "cbUseSound"
        Me.cbUseSound.Size = New System.Drawing.Size(84, 19)
        Me.cbUseSound.TabIndex = 16
        Me.cbUseSound.Text = "play sound"
        Me.cbUseSound.UseVisualStyleBackColor = True
        '
        'tbStart
        '
        Me.tbStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbStart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tbStart.Location = New System.Drawing.Point(9, 72)
        Me.tbStart.Name = "tbStart"
        Me.tbStart.ReadOnly = True
        Me.tbStart.Size = New System.Drawing.Size(302, 23)
        Me.tbStart.TabIndex = 124
        '
        'bClose
        '
        Me.bClose.AccessibleName = "cancel"
        Me.bClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bClose.Location = New System.Drawing.Point(317, 440)
        Me.bClose.Name = "bClose"
        Me.bClose.Size = New System.Drawing.Size(109, 27)
        Me.bClose.TabIndex = 36
        Me.bClose.Text = "cancel"
        Me.bClose.UseVisualStyleBackColor = True
        '
        'bSave
        '
        Me.bSave.AccessibleName = "save_s"
        Me.bSave.AutoSize = True
        Me.bSave.Location = New System.Drawing.Point(81, 440)
        Me.bSave.Name = "bSave"
        Me.bSave.Size = New System.Drawing.Size(109, 27)
        Me.bSave.TabIndex = 34
        Me.bSave.Text = "save"
        Me.bSave.UseVisualStyleBackColor = True
        '
        'bRestore
        '
        Me.bRestore.AccessibleName = "restore_s"
        Me.bRestore.Location = New System.Drawing.Point(199, 440)
        Me.bRestore.Name = "bRestore"
        Me.bRestore.Size = New System.Drawing.Size(109, 27)
        Me.bRestore.TabIndex = 35
        Me.bRestore.Text = "Wiede&rherstellen"
        Me.bRestore.UseVisualStyleBackColor = True
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'nudDelay
        '
        Me.nudDelay.Location = New System.Drawing.Point(382, 65)
        Me.nudDelay.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDelay.Name = "nudDelay"
        Me.nudDelay.Size = New System.Drawing.Size(44, 23)
        Me.nudDelay.TabIndex = 5
        Me.nudDelay.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lDelay
        '
        Me.lDelay.AccessibleName = "delay_set"
        Me.lDelay.AutoSize = True
        Me.lDelay.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lDelay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lDelay.Location = New System.Drawing.Point(9, 69)
        Me.lDelay.Name = "lDelay"
        Me.lDelay.Size = New System.Drawing.Size(323, 15)
        Me.lDelay.TabIndex = 4
        Me.lDelay.Text = "Késedelem 10 percig, amikor kattintással &lt;Késik&gt; gombot."
        Me.lDelay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAutoRun
        '
        Me.cbAutoRun.AccessibleName = "auto_run"
        Me.cbAutoRun.AutoSize = True
        Me.cbAutoRun.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cbAutoRun.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cbAutoRun.Location = New System.Drawing.Point(9, 9)
        Me.cbAutoRun.Name = "cbAutoRun"
        Me.cbAutoRun.Size = New System.Drawing.Size(143, 19)
        Me.cbAutoRun.TabIndex = 0
        Me.cbAutoRun.Text = "R&un it when PC boots."
        Me.cbAutoRun.UseVisualStyleBackColor = True
        '
        'Options
        '
        Me.AccessibleName = "options"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.bClose
        Me.ClientSize = New System.Drawing.Size(436, 476)
        Me.Controls.Add(Me.cbAutoRun)
        Me.Controls.Add(Me.lDelay)
        Me.Controls.Add(Me.nudDelay)
        Me.Controls.Add(Me.bClose)
        Me.Controls.Add(Me.bSave)
        Me.Controls.Add(Me.bRestore)
        Me.Controls.Add(Me.gbSounds)
        Me.Controls.Add(Me.gbDays)
        Me.Controls.Add(Me.gbPeriods)
        Me.Controls.Add(Me.rbTray)
        Me.Controls.Add(Me.rbNormal)
        Me.Controls.Add(Me.lPos)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "OPT"
        Me.gbPeriods.ResumeLayout(False)
        Me.gbPeriods.PerformLayout()
        Me.gbDays.ResumeLayout(False)
        Me.gbSounds.ResumeLayout(False)
        Me.gbSounds.PerformLayout()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbTray As System.Windows.Forms.RadioButton
    Friend WithEvents rbNormal As System.Windows.Forms.RadioButton
    Friend WithEvents lPos As System.Windows.Forms.Label
    Friend WithEvents gbPeriods As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbNoBreak As System.Windows.Forms.ListBox
    Friend WithEvents bAddPeriod As System.Windows.Forms.Button
    Friend WithEvents dtpE As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpS As System.Windows.Forms.DateTimePicker
    Friend WithEvents gbDays As System.Windows.Forms.GroupBox
    Friend WithEvents clbDays As System.Windows.Forms.CheckedListBox
    Friend WithEvents gbSounds As System.Windows.Forms.GroupBox
    Friend WithEvents cbUseSound As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bPlayStart As System.Windows.Forms.Button
    Friend WithEvents bSelStart As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bPlayEnd As System.Windows.Forms.Button
    Friend WithEvents bSelEnd As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents bClose As System.Windows.Forms.Button
    Friend WithEvents bSave As System.Windows.Forms.Button
    Friend WithEvents bRestore As System.Windows.Forms.Button
    Friend WithEvents bStopStart As System.Windows.Forms.Button
    Friend WithEvents bStopEnd As System.Windows.Forms.Button
    Friend WithEvents bDelStart As System.Windows.Forms.Button
    Friend WithEvents bDelEnd As System.Windows.Forms.Button
    Friend WithEvents tbEnd As System.Windows.Forms.TextBox
    Friend WithEvents tbStart As System.Windows.Forms.TextBox
    Friend WithEvents bPredefinedPeriods As System.Windows.Forms.Button
    Friend WithEvents bClsPeriods As System.Windows.Forms.Button
    Friend WithEvents bDelPeriod As System.Windows.Forms.Button
    Friend WithEvents bPredefinedSounds As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents nudDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lDelay As System.Windows.Forms.Label
    Friend WithEvents cbAutoRun As System.Windows.Forms.CheckBox
End Class
