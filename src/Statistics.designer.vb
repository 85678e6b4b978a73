<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Statistics
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.chStartTime = New System.Windows.Forms.ColumnHeader
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.tlv = New TSSFL.UIControl.TListView
        Me.chGrade = New System.Windows.Forms.ColumnHeader
        Me.chScore = New System.Windows.Forms.ColumnHeader
        Me.chEndTime = New System.Windows.Forms.ColumnHeader
        Me.chPrompt = New System.Windows.Forms.ColumnHeader
        Me.chSDuration = New System.Windows.Forms.ColumnHeader
        Me.chADuration = New System.Windows.Forms.ColumnHeader
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.bDel = New System.Windows.Forms.Button
        Me.bCancel = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lGradeP = New System.Windows.Forms.Label
        Me.lGrade = New System.Windows.Forms.Label
        Me.lScoreP = New System.Windows.Forms.Label
        Me.lScore = New System.Windows.Forms.Label
        Me.lTimesP = New System.Windows.Forms.Label
        Me.lTimes = New System.Windows.Forms.Label
        Me.lSDurationP = New System.Windows.Forms.Label
        Me.lSDuration = New System.Windows.Forms.Label
        Me.lADurationP = New System.Windows.Forms.Label
        Me.lADuration = New System.Windows.Forms.Label
        Me.dtpT = New System.Windows.Forms.DateTimePicker
        Me.dtpF = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pb = New System.Windows.Forms.PictureBox
        CType(Me.pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chStartTime
        '
        Me.chStartTime.Tag = "start_time"
        Me.chStartTime.Text = "start_time"
        Me.chStartTime.Width = 130
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 60000
        '
        'tlv
        '
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chGrade, Me.chScore, Me.chStartTime, Me.chEndTime, Me.chPrompt, Me.chSDuration, Me.chADuration})
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 166)
        Me.tlv.Name = "tlv"
        Me.tlv.Size = New System.Drawing.Size(953, 392)
        Me.tlv.SmallImageList = Me.il
        Me.tlv.TabIndex = 11
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chGrade
        '
        Me.chGrade.Tag = "grade"
        Me.chGrade.Text = "grade"
        Me.chGrade.Width = 93
        '
        'chScore
        '
        Me.chScore.Tag = "score"
        Me.chScore.Text = "score"
        Me.chScore.Width = 73
        '
        'chEndTime
        '
        Me.chEndTime.Tag = "end_time"
        Me.chEndTime.Text = "end_time"
        Me.chEndTime.Width = 130
        '
        'chPrompt
        '
        Me.chPrompt.Tag = "prompt"
        Me.chPrompt.Text = "prompt"
        Me.chPrompt.Width = 160
        '
        'chSDuration
        '
        Me.chSDuration.Tag = "should_duration"
        Me.chSDuration.Text = "should_duration"
        Me.chSDuration.Width = 170
        '
        'chADuration
        '
        Me.chADuration.Tag = "actual_duration"
        Me.chADuration.Text = "actual_duration"
        Me.chADuration.Width = 170
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(24, 24)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'bDel
        '
        Me.bDel.Location = New System.Drawing.Point(663, 567)
        Me.bDel.Name = "bDel"
        Me.bDel.Size = New System.Drawing.Size(145, 27)
        Me.bDel.TabIndex = 12
        Me.bDel.Text = "del_rows"
        Me.bDel.UseVisualStyleBackColor = True
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(817, 567)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(145, 27)
        Me.bCancel.TabIndex = 13
        Me.bCancel.Text = "cancel"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "detail"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(9, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 15)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "summary"
        '
        'lGradeP
        '
        Me.lGradeP.AutoSize = True
        Me.lGradeP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lGradeP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lGradeP.Location = New System.Drawing.Point(9, 104)
        Me.lGradeP.Name = "lGradeP"
        Me.lGradeP.Size = New System.Drawing.Size(37, 15)
        Me.lGradeP.TabIndex = 27
        Me.lGradeP.Text = "grade"
        '
        'lGrade
        '
        Me.lGrade.AutoSize = True
        Me.lGrade.Location = New System.Drawing.Point(110, 104)
        Me.lGrade.Name = "lGrade"
        Me.lGrade.Size = New System.Drawing.Size(84, 15)
        Me.lGrade.TabIndex = 27
        Me.lGrade.Text = "Ausgezeichnet"
        '
        'lScoreP
        '
        Me.lScoreP.AutoSize = True
        Me.lScoreP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lScoreP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lScoreP.Location = New System.Drawing.Point(206, 104)
        Me.lScoreP.Name = "lScoreP"
        Me.lScoreP.Size = New System.Drawing.Size(35, 15)
        Me.lScoreP.TabIndex = 27
        Me.lScoreP.Text = "score"
        '
        'lScore
        '
        Me.lScore.AutoSize = True
        Me.lScore.Location = New System.Drawing.Point(292, 104)
        Me.lScore.Name = "lScore"
        Me.lScore.Size = New System.Drawing.Size(25, 15)
        Me.lScore.TabIndex = 27
        Me.lScore.Text = "100"
        '
        'lTimesP
        '
        Me.lTimesP.AutoSize = True
        Me.lTimesP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lTimesP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lTimesP.Location = New System.Drawing.Point(329, 104)
        Me.lTimesP.Name = "lTimesP"
        Me.lTimesP.Size = New System.Drawing.Size(70, 15)
        Me.lTimesP.TabIndex = 27
        Me.lTimesP.Text = "break_times"
        '
        'lTimes
        '
        Me.lTimes.AutoSize = True
        Me.lTimes.Location = New System.Drawing.Point(447, 104)
        Me.lTimes.Name = "lTimes"
        Me.lTimes.Size = New System.Drawing.Size(19, 15)
        Me.lTimes.TabIndex = 27
        Me.lTimes.Text = "12"
        '
        'lSDurationP
        '
        Me.lSDurationP.AutoSize = True
        Me.lSDurationP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lSDurationP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lSDurationP.Location = New System.Drawing.Point(503, 104)
        Me.lSDurationP.Name = "lSDurationP"
        Me.lSDurationP.Size = New System.Drawing.Size(93, 15)
        Me.lSDurationP.TabIndex = 27
        Me.lSDurationP.Text = "should_duration"
        '
        'lSDuration
        '
        Me.lSDuration.AutoSize = True
        Me.lSDuration.Location = New System.Drawing.Point(624, 104)
        Me.lSDuration.Name = "lSDuration"
        Me.lSDuration.Size = New System.Drawing.Size(31, 15)
        Me.lSDuration.TabIndex = 27
        Me.lSDuration.Text = "1000"
        '
        'lADurationP
        '
        Me.lADurationP.AutoSize = True
        Me.lADurationP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lADurationP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lADurationP.Location = New System.Drawing.Point(706, 104)
        Me.lADurationP.Name = "lADurationP"
        Me.lADurationP.Size = New System.Drawing.Size(89, 15)
        Me.lADurationP.TabIndex = 27
        Me.lADurationP.Text = "actual_duration"
        '
        'lADuration
        '
        Me.lADuration.AutoSize = True
        Me.lADuration.Location = New System.Drawing.Point(864, 104)
        Me.lADuration.Name = "lADuration"
        Me.lADuration.Size = New System.Drawing.Size(31, 15)
        Me.lADuration.TabIndex = 27
        Me.lADuration.Text = "1000"
        '
        'dtpT
        '
        Me.dtpT.CustomFormat = ""
        Me.dtpT.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpT.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpT.Location = New System.Drawing.Point(323, 33)
        Me.dtpT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpT.Name = "dtpT"
        Me.dtpT.Size = New System.Drawing.Size(285, 23)
        Me.dtpT.TabIndex = 32
        '
        'dtpF
        '
        Me.dtpF.CustomFormat = ""
        Me.dtpF.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpF.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpF.Location = New System.Drawing.Point(9, 33)
        Me.dtpF.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpF.Name = "dtpF"
        Me.dtpF.Size = New System.Drawing.Size(285, 23)
        Me.dtpF.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(303, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 15)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 15)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "fil"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(-5, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1200, 1)
        Me.Label1.TabIndex = 34
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(-130, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1200, 1)
        Me.Label6.TabIndex = 35
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(77, 99)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(24, 24)
        Me.pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb.TabIndex = 26
        Me.pb.TabStop = False
        '
        'Statistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(971, 601)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpT)
        Me.Controls.Add(Me.dtpF)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lADuration)
        Me.Controls.Add(Me.lSDuration)
        Me.Controls.Add(Me.lADurationP)
        Me.Controls.Add(Me.lTimes)
        Me.Controls.Add(Me.lSDurationP)
        Me.Controls.Add(Me.lScore)
        Me.Controls.Add(Me.lTimesP)
        Me.Controls.Add(Me.lGrade)
        Me.Controls.Add(Me.lScoreP)
        Me.Controls.Add(Me.lGradeP)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.bDel)
        Me.Controls.Add(Me.bCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Statistics"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "statistics"
        CType(Me.pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chStartTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents chEndTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPrompt As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSDuration As System.Windows.Forms.ColumnHeader
    Friend WithEvents chADuration As System.Windows.Forms.ColumnHeader
    Friend WithEvents chScore As System.Windows.Forms.ColumnHeader
    Friend WithEvents bDel As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents chGrade As System.Windows.Forms.ColumnHeader
    Friend WithEvents pb As System.Windows.Forms.PictureBox
    Friend WithEvents lGradeP As System.Windows.Forms.Label
    Friend WithEvents lGrade As System.Windows.Forms.Label
    Friend WithEvents lScoreP As System.Windows.Forms.Label
    Friend WithEvents lScore As System.Windows.Forms.Label
    Friend WithEvents lTimesP As System.Windows.Forms.Label
    Friend WithEvents lTimes As System.Windows.Forms.Label
    Friend WithEvents lSDurationP As System.Windows.Forms.Label
    Friend WithEvents lSDuration As System.Windows.Forms.Label
    Friend WithEvents lADurationP As System.Windows.Forms.Label
    Friend WithEvents lADuration As System.Windows.Forms.Label
    Friend WithEvents dtpT As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpF As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tlv As TSSFL.UIControl.TListView
End Class
