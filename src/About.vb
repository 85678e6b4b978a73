Option Explicit On
Imports TSSFL.RW
Imports TSSFL.Utility
Imports System.ComponentModel

Public Class About
    Public Sub New()
        ' Outside a path ending in "Debug", errors are skipped so a failed translation or setting
        ' cannot stop the dialog from opening.
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' 此为设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        LoadLangText()

    End Sub

    Private Sub Me_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        OpenRes(My.Settings.u_about)
    End Sub
    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If Not startPath Like "*Debug" Then On Error Resume Next
        OpenRes(My.Settings.u_about)
    End Sub
    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Prepends to the caption set by the designer, so this must run only once per instance.
        Me.Text = Translate("about") & Me.Text
        Me.lMember.Text = Translate("ph_solution")
        Me.lVer.Text = Translate("version") & "9.1 (" & Translate("build") & "034)"
        Me.lCopyright.Text = Translate("copyright") & "2011-2020 ZaldaNor Software. " & Translate("rights")

        tt.SetToolTip(Me.pbCompLogo, Translate("comp_home"))
        tt.SetToolTip(Me.pbProdLogo, Translate("prod_home"))
        ' Right-aligns the company logo inside panel p with a 3-pixel margin: a 400-pixel panel
        ' and a 100-pixel logo give Left = 297.
        Me.pbCompLogo.Left = Me.p.Width - Me.pbCompLogo.Width - 3
    End Sub
    Private Sub Pictures_Click(sender As Object, e As EventArgs) Handles pbProdLogo.Click, pbCompLogo.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Only pbCompLogo is matched by name, so any other sender opens the product home page.
        If CType(sender, Control).Name = "pbCompLogo" Then
            ' Languages other than de, fr, sc and tc fall back to the default URL.
            Select Case My.Settings.lang
                Case "de"
                    OpenRes(My.Settings.u_company_de)
                Case "fr"
                    OpenRes(My.Settings.u_company_fr)
                Case "sc"
                    OpenRes(My.Settings.u_company_sc)
                Case "tc"
                    OpenRes(My.Settings.u_company_tc)
                Case Else
                    OpenRes(My.Settings.u_company)
            End Select

        Else
            Select Case My.Settings.lang
                Case "de"
                    OpenRes(My.Settings.u_home_de)
                Case "fr"
                    OpenRes(My.Settings.u_home_fr)
                Case "sc"
                    OpenRes(My.Settings.u_home_sc)
                Case "tc"
                    OpenRes(My.Settings.u_home_tc)
                Case Else
                    OpenRes(My.Settings.u_home)
            End Select

        End If
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLicense()
    End Sub
    Private Sub LoadLicense()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' An empty licence type is treated as a trial.
        If licenseType.Length > 0 Then
            lLicensed.Text = Translate("licensed_to")
            ' SG, PS and HM show the user and fall back to the company when it is blank; TM and EP
            ' do the reverse. Other types leave lCUName unchanged.
            If InStrings(licenseType, "SG", "PS", "HM") Then
                Me.lCUName.Text = licUser
                If Me.lCUName.Text.Trim.Length < 1 Then
                    Me.lCUName.Text = licCompany
                End If
            ElseIf InStrings(licenseType, "TM", "EP") Then
                Me.lCUName.Text = licCompany
                If Me.lCUName.Text.Trim.Length < 1 Then
                    Me.lCUName.Text = licUser
                End If
            End If

            Me.lCUName.ForeColor = Color.FromArgb(0, 174, 29)
            Me.lLicenseType.ForeColor = Color.FromArgb(0, 174, 29)
        Else
            Me.lLicensed.Text = Translate("trial_version")
            Me.lCUName.Text = Translate("pcwb_trial")
            Me.lCUName.ForeColor = Color.FromArgb(243, 82, 37)
            Me.lLicenseType.ForeColor = Color.FromArgb(243, 82, 37)
        End If
        ' Runs for both licensed and trial states.
        DisplayLicense(Me)
    End Sub


End Class
