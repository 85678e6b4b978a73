<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.ni = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.bStatistics = New System.Windows.Forms.Button()
        Me.bBSet = New System.Windows.Forms.Button()
        Me.bOpt = New System.Windows.Forms.Button()
        Me.bIndicator = New System.Windows.Forms.Button()
        Me.bSwitch = New System.Windows.Forms.Button()
        Me.bMinimize = New System.Windows.Forms.Button()
        Me.bClose = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.lEFN = New System.Windows.Forms.Label()
        Me.bHelp = New System.Windows.Forms.Button()
        Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiHHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHVT = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHFAQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiODL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHTSS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHLatest = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHRecommend = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHFB = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHTwitter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.bLicense = New System.Windows.Forms.Button()
        Me.lLicense = New System.Windows.Forms.Label()
        Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLRetrieve = New System.Windows.Forms.ToolStripMenuItem()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.bLang = New System.Windows.Forms.Button()
        Me.cmsLangs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.bTools = New System.Windows.Forms.Button()
        Me.cmsTools = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiBR = New System.Windows.Forms.ToolStripMenuItem()
        Me.tBg = New System.Windows.Forms.Timer(Me.components)
        Me.cmsTray.SuspendLayout()
        Me.cmsHelp.SuspendLayout()
        Me.cmsLicense.SuspendLayout()
        Me.cmsTools.SuspendLayout()
        Me.SuspendLayout()
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 20000
        '
        'ni
        '
        Me.ni.ContextMenuStrip = Me.cmsTray
        Me.ni.Icon = CType(resources.GetObject("ni.Icon"), System.Drawing.Icon)
        Me.ni.Text = "PC WorkBreak"
        Me.ni.Visible = True
        '
        'cmsTray
        '
        Me.cmsTray.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShow, Me.tsmiOnOff, Me.tsmiExit})
        Me.cmsTray.Name = "cms"
        Me.cmsTray.Size = New System.Drawing.Size(117, 70)
        '
        'tsmiShow
        '
        Me.tsmiShow.AccessibleDescription = "show"
        Me.tsmiShow.Name = "tsmiShow"
        Me.tsmiShow.Size = New System.Drawing.Size(116, 22)
        Me.tsmiShow.Text = "Show"
        '
        'tsmiOnOff
        '
        Me.tsmiOnOff.Name = "tsmiOnOff"
        Me.tsmiOnOff.Size = New System.Drawing.Size(116, 22)
        Me.tsmiOnOff.Text = "Turn off"
        '
        'tsmiExit
        '
        Me.tsmiExit.AccessibleDescription = "exit"
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(116, 22)
        Me.tsmiExit.Text = "Exit"
        '
        'bStatistics
        '
        Me.bStatistics.AccessibleDescription = "statistics"
        Me.bStatistics.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.bStatistics.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bStatistics.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.bStatistics.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bStatistics.Location = New System.Drawing.Point(183, 9)
        Me.bStatistics.Name = "bStatistics"
        Me.bStatistics.Size = New System.Drawing.Size(80, 179)
        Me.bStatistics.TabIndex = 116
        Me.bStatistics.Text = "统计"
        Me.bStatistics.UseVisualStyleBackColor = False
        '
        'bBSet
        '
        Me.bBSet.AccessibleDescription = "break_settings"
        Me.bBSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.bBSet.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bBSet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.bBSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bBSet.ForeColor = System.Drawing.Color.Black
        Me.bBSet.Location = New System.Drawing.Point(11, 187)
        Me.bBSet.Name = "bBSet"
        Me.bBSet.Size = New System.Drawing.Size(173, 70)
        Me.bBSet.TabIndex = 117
        Me.bBSet.Text = "暂停设置"
        Me.bBSet.UseVisualStyleBackColor = False
        '
        'bOpt
        '
        Me.bOpt.AccessibleDescription = "options"
        Me.bOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.bOpt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bOpt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.bOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOpt.Location = New System.Drawing.Point(183, 256)
        Me.bOpt.Name = "bOpt"
        Me.bOpt.Size = New System.Drawing.Size(80, 178)
        Me.bOpt.TabIndex = 118
        Me.bOpt.Text = "选项"
        Me.bOpt.UseVisualStyleBackColor = False
        '
        'bIndicator
        '
        Me.bIndicator.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.bIndicator.Enabled = False
        Me.bIndicator.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bIndicator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bIndicator.Location = New System.Drawing.Point(262, 187)
        Me.bIndicator.Name = "bIndicator"
        Me.bIndicator.Size = New System.Drawing.Size(173, 70)
        Me.bIndicator.TabIndex = 119
        Me.bIndicator.Text = "当前/下一暂停："
        Me.bIndicator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bIndicator.UseVisualStyleBackColor = False
        '
        'bSwitch
        '
        Me.bSwitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.bSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bSwitch.FlatAppearance.BorderSize = 0
        Me.bSwitch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.bSwitch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bSwitch.Image = Global.My.Resources.Resources._on
        Me.bSwitch.Location = New System.Drawing.Point(184, 188)
        Me.bSwitch.Name = "bSwitch"
        Me.bSwitch.Size = New System.Drawing.Size(78, 68)
        Me.bSwitch.TabIndex = 121
        Me.bSwitch.Tag = "turn_off"
        Me.bSwitch.UseVisualStyleBackColor = False
        '
        'bMinimize
        '
        Me.bMinimize.AutoSize = True
        Me.bMinimize.BackColor = System.Drawing.Color.Transparent
        Me.bMinimize.FlatAppearance.BorderSize = 0
        Me.bMinimize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bMinimize.Image = Global.My.Resources.Resources.minimize
        Me.bMinimize.Location = New System.Drawing.Point(276, 20)
        Me.bMinimize.Name = "bMinimize"
        Me.bMinimize.Size = New System.Drawing.Size(30, 30)
        Me.bMinimize.TabIndex = 122
        Me.bMinimize.Tag = "minimize"
        Me.bMinimize.UseVisualStyleBackColor = False
        '
        'bClose
        '
        Me.bClose.AutoSize = True
        Me.bClose.BackColor = System.Drawing.Color.Transparent
        Me.bClose.FlatAppearance.BorderSize = 0
        Me.bClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bClose.Image = Global.My.Resources.Resources.close
        Me.bClose.Location = New System.Drawing.Point(304, 33)
        Me.bClose.Name = "bClose"
        Me.bClose.Size = New System.Drawing.Size(30, 30)
        Me.bClose.TabIndex = 123
        Me.bClose.Tag = "close"
        Me.bClose.UseVisualStyleBackColor = False
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'lEFN
        '
        Me.lEFN.BackColor = System.Drawing.Color.Transparent
        Me.lEFN.Font = New System.Drawing.Font("Segoe UI", 13.3!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lEFN.ForeColor = System.Drawing.Color.Black
        Me.lEFN.Location = New System.Drawing.Point(69, 139)
        Me.lEFN.Name = "lEFN"
        Me.lEFN.Size = New System.Drawing.Size(107, 19)
        Me.lEFN.TabIndex = 124
        Me.lEFN.Text = "PC WorkBreak"
        '
        'bHelp
        '
        Me.bHelp.AutoSize = True
        Me.bHelp.BackColor = System.Drawing.Color.Transparent
        Me.bHelp.FlatAppearance.BorderSize = 0
        Me.bHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bHelp.Image = Global.My.Resources.Resources.help
        Me.bHelp.Location = New System.Drawing.Point(125, 392)
        Me.bHelp.Name = "bHelp"
        Me.bHelp.Size = New System.Drawing.Size(40, 40)
        Me.bHelp.TabIndex = 127
        Me.bHelp.Tag = "help"
        Me.bHelp.UseVisualStyleBackColor = False
        '
        'cmsHelp
        '
        Me.cmsHelp.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHHelp, Me.tsmiHVT, Me.tsmiHFAQ, Me.tsmiNew, Me.tsmiHSupport, Me.tsmiODL, Me.ToolStripSeparator3, Me.tsmiHHome, Me.tsmiHTSS, Me.ToolStripSeparator2, Me.tsmiHTrans, Me.ToolStripSeparator1, Me.tsmiHLatest, Me.tsmiHRecommend, Me.ToolStripSeparator4, Me.tsmiHFB, Me.tsmiHTwitter, Me.ToolStripSeparator5, Me.tsmiHAbout})
        Me.cmsHelp.Name = "cms"
        Me.cmsHelp.Size = New System.Drawing.Size(260, 342)
        '
        'tsmiHHelp
        '
        Me.tsmiHHelp.AccessibleDescription = "online_help"
        Me.tsmiHHelp.Name = "tsmiHHelp"
        Me.tsmiHHelp.ShortcutKeyDisplayString = "F1"
        Me.tsmiHHelp.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHHelp.Text = "Online Help"
        '
        'tsmiHVT
        '
        Me.tsmiHVT.AccessibleDescription = "video_t2"
        Me.tsmiHVT.Name = "tsmiHVT"
        Me.tsmiHVT.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHVT.Text = "Video tutorial"
        '
        'tsmiHFAQ
        '
        Me.tsmiHFAQ.AccessibleDescription = "online_faq"
        Me.tsmiHFAQ.Name = "tsmiHFAQ"
        Me.tsmiHFAQ.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHFAQ.Text = "Online FAQ"
        '
        'tsmiNew
        '
        Me.tsmiNew.AccessibleDescription = "update_his"
        Me.tsmiNew.Name = "tsmiNew"
        Me.tsmiNew.Size = New System.Drawing.Size(259, 22)
        Me.tsmiNew.Text = "Update history"
        '
        'tsmiHSupport
        '
        Me.tsmiHSupport.AccessibleDescription = "support"
        Me.tsmiHSupport.Name = "tsmiHSupport"
        Me.tsmiHSupport.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHSupport.Text = "Request Support"
        '
        'tsmiODL
        '
        Me.tsmiODL.AccessibleDescription = "data_folder"
        Me.tsmiODL.Name = "tsmiODL"
        Me.tsmiODL.Size = New System.Drawing.Size(259, 22)
        Me.tsmiODL.Text = "Open Database Location"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(256, 6)
        '
        'tsmiHHome
        '
        Me.tsmiHHome.AccessibleDescription = "prod_home"
        Me.tsmiHHome.Name = "tsmiHHome"
        Me.tsmiHHome.ShortcutKeyDisplayString = ""
        Me.tsmiHHome.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHHome.Text = "Homepage"
        '
        'tsmiHTSS
        '
        Me.tsmiHTSS.AccessibleDescription = "comp_home"
        Me.tsmiHTSS.Name = "tsmiHTSS"
        Me.tsmiHTSS.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHTSS.Text = "Company Homepage"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(256, 6)
        '
        'tsmiHTrans
        '
        Me.tsmiHTrans.AccessibleDescription = "free_key"
        Me.tsmiHTrans.Name = "tsmiHTrans"
        Me.tsmiHTrans.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHTrans.Text = "Get Free License Key via Translation"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(256, 6)
        '
        'tsmiHLatest
        '
        Me.tsmiHLatest.AccessibleDescription = "check_new"
        Me.tsmiHLatest.Name = "tsmiHLatest"
        Me.tsmiHLatest.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHLatest.Text = "Check Latest Version"
        '
        'tsmiHRecommend
        '
        Me.tsmiHRecommend.AccessibleDescription = "recommend_menu"
        Me.tsmiHRecommend.Name = "tsmiHRecommend"
        Me.tsmiHRecommend.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHRecommend.Text = "Recommend to Friends"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(256, 6)
        '
        'tsmiHFB
        '
        Me.tsmiHFB.AccessibleDescription = "facebook_menu"
        Me.tsmiHFB.Name = "tsmiHFB"
        Me.tsmiHFB.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHFB.Text = "Find Us on Facebook"
        '
        'tsmiHTwitter
        '
        Me.tsmiHTwitter.AccessibleDescription = "twitter_menu"
        Me.tsmiHTwitter.Name = "tsmiHTwitter"
        Me.tsmiHTwitter.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHTwitter.Text = "Find Us on Twitter"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(256, 6)
        '
        'tsmiHAbout
        '
        Me.tsmiHAbout.AccessibleDescription = "about_menu"
        Me.tsmiHAbout.Name = "tsmiHAbout"
        Me.tsmiHAbout.Size = New System.Drawing.Size(259, 22)
        Me.tsmiHAbout.Text = "About"
        '
        'bLicense
        '
        Me.bLicense.AutoSize = True
        Me.bLicense.BackColor = System.Drawing.Color.Transparent
        Me.bLicense.FlatAppearance.BorderSize = 0
        Me.bLicense.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bLicense.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bLicense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bLicense.Image = Global.My.Resources.Resources.license
        Me.bLicense.Location = New System.Drawing.Point(90, 371)
        Me.bLicense.Name = "bLicense"
        Me.bLicense.Size = New System.Drawing.Size(40, 40)
        Me.bLicense.TabIndex = 128
        Me.bLicense.Tag = "get_license"
        Me.bLicense.UseVisualStyleBackColor = False
        '
        'lLicense
        '
        Me.lLicense.BackColor = System.Drawing.Color.Transparent
        Me.lLicense.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lLicense.ForeColor = System.Drawing.Color.DarkBlue
        Me.lLicense.Location = New System.Drawing.Point(266, 112)
        Me.lLicense.Name = "lLicense"
        Me.lLicense.Size = New System.Drawing.Size(145, 70)
        Me.lLicense.TabIndex = 129
        Me.lLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmsLicense
        '
        Me.cmsLicense.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLicense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLBuy, Me.tsmiLInput, Me.tsmiLRetrieve})
        Me.cmsLicense.Name = "cms"
        Me.cmsLicense.Size = New System.Drawing.Size(181, 70)
        '
        'tsmiLBuy
        '
        Me.tsmiLBuy.AccessibleDescription = "purchase"
        Me.tsmiLBuy.Name = "tsmiLBuy"
        Me.tsmiLBuy.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLBuy.Text = "Purchase License"
        '
        'tsmiLInput
        '
        Me.tsmiLInput.AccessibleDescription = "input_key"
        Me.tsmiLInput.Name = "tsmiLInput"
        Me.tsmiLInput.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLInput.Text = "Input License Key..."
        '
        'tsmiLRetrieve
        '
        Me.tsmiLRetrieve.AccessibleDescription = "retrieve_key"
        Me.tsmiLRetrieve.Name = "tsmiLRetrieve"
        Me.tsmiLRetrieve.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLRetrieve.Text = "Retrieve License Key"
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 19.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lProgress.ForeColor = System.Drawing.Color.Lime
        Me.lProgress.Location = New System.Drawing.Point(70, 500)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(192, 30)
        Me.lProgress.TabIndex = 135
        Me.lProgress.Text = "Testing, please wait..."
        Me.lProgress.Visible = False
        '
        'bLang
        '
        Me.bLang.AutoSize = True
        Me.bLang.BackColor = System.Drawing.Color.Transparent
        Me.bLang.FlatAppearance.BorderSize = 0
        Me.bLang.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bLang.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bLang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bLang.Image = Global.My.Resources.Resources.language
        Me.bLang.Location = New System.Drawing.Point(57, 347)
        Me.bLang.Name = "bLang"
        Me.bLang.Size = New System.Drawing.Size(40, 40)
        Me.bLang.TabIndex = 128
        Me.bLang.Tag = "lang"
        Me.bLang.UseVisualStyleBackColor = False
        '
        'cmsLangs
        '
        Me.cmsLangs.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsLangs.Name = "cms"
        Me.cmsLangs.Size = New System.Drawing.Size(61, 4)
        '
        'bTools
        '
        Me.bTools.AutoSize = True
        Me.bTools.BackColor = System.Drawing.Color.Transparent
        Me.bTools.FlatAppearance.BorderSize = 0
        Me.bTools.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bTools.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bTools.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bTools.Image = Global.My.Resources.Resources.tools32
        Me.bTools.Location = New System.Drawing.Point(34, 314)
        Me.bTools.Name = "bTools"
        Me.bTools.Size = New System.Drawing.Size(40, 40)
        Me.bTools.TabIndex = 136
        Me.bTools.Tag = "tools_t"
        Me.bTools.UseVisualStyleBackColor = False
        '
        'cmsTools
        '
        Me.cmsTools.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsTools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBR})
        Me.cmsTools.Name = "cms"
        Me.cmsTools.Size = New System.Drawing.Size(184, 26)
        '
        'tsmiBR
        '
        Me.tsmiBR.AccessibleDescription = "back_restore"
        Me.tsmiBR.Name = "tsmiBR"
        Me.tsmiBR.Size = New System.Drawing.Size(183, 22)
        Me.tsmiBR.Text = "Back up/restore data"
        '
        'tBg
        '
        Me.tBg.Enabled = True
        Me.tBg.Interval = 1000
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = Global.My.Resources.Resources.main_background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(450, 450)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.lLicense)
        Me.Controls.Add(Me.bLicense)
        Me.Controls.Add(Me.bSwitch)
        Me.Controls.Add(Me.bHelp)
        Me.Controls.Add(Me.bLang)
        Me.Controls.Add(Me.bIndicator)
        Me.Controls.Add(Me.bBSet)
        Me.Controls.Add(Me.bClose)
        Me.Controls.Add(Me.bStatistics)
        Me.Controls.Add(Me.bOpt)
        Me.Controls.Add(Me.bTools)
        Me.Controls.Add(Me.bMinimize)
        Me.Controls.Add(Me.lEFN)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PC WorkBreak"
        Me.cmsTray.ResumeLayout(False)
        Me.cmsHelp.ResumeLayout(False)
        Me.cmsLicense.ResumeLayout(False)
        Me.cmsTools.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents ni As System.Windows.Forms.NotifyIcon
    Friend WithEvents bStatistics As System.Windows.Forms.Button
    Friend WithEvents bBSet As System.Windows.Forms.Button
    Friend WithEvents bOpt As System.Windows.Forms.Button
    Friend WithEvents bIndicator As System.Windows.Forms.Button
    Friend WithEvents bSwitch As System.Windows.Forms.Button
    Friend WithEvents bMinimize As System.Windows.Forms.Button
    Friend WithEvents bClose As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents lEFN As System.Windows.Forms.Label
    Friend WithEvents bHelp As System.Windows.Forms.Button
    Friend WithEvents cmsHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiHHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHRecommend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHFAQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bLicense As System.Windows.Forms.Button
    Friend WithEvents lLicense As System.Windows.Forms.Label
    Friend WithEvents cmsLicense As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLRetrieve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHTrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHTSS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHLatest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents tsmiHFB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHTwitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiODL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bLang As System.Windows.Forms.Button
    Friend WithEvents cmsLangs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiHVT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOnOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bTools As System.Windows.Forms.Button
    Friend WithEvents cmsTools As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiBR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tBg As System.Windows.Forms.Timer

End Class
