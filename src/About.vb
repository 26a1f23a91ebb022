Imports TSSFL.Utility.General

Public Class About

    Public Sub New()
        ' InitializeComponent must run before LoadLangText, because LoadLangText writes to
        ' controls that InitializeComponent creates.
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie alle Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        LoadLangText()
    End Sub

    Private Sub LoadLicense()
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' An empty licenseType means no licence, so the trial branch runs.
        If licenseType.Length > 0 Then
            lLicensed.Text = GetWord("licensed_to")
            ' For this group the user name is shown, with the company as fallback when the name is
            ' blank. The next group reverses that order, and if neither check passes, lCUName
            ' keeps its text.
            If InStrings(licenseType, "SG", "PS", "HM") Then
                lCUName.Text = licUser
                If lCUName.Text.Trim.Length < 1 Then lCUName.Text = licCompany
            ElseIf InStrings(licenseType, "TM", "EP") Then
                lCUName.Text = licCompany
                If lCUName.Text.Trim.Length < 1 Then lCUName.Text = licUser
            End If
            ' The licensed branch uses one colour for both labels and the trial branch uses
            ' another, so the status can be told apart at a glance.
            lCUName.ForeColor = Color.FromArgb(0, 174, 29)
            lLicenseType.ForeColor = Color.FromArgb(0, 174, 29)
        Else
            lLicensed.Text = GetWord("trial_version")
            ' Six is the trial limit. With files at 2, the label shows the pth_left text followed
            ' by 4. At 6 or above, it switches to the run-out text.
            If My.Settings.files >= 6 Then
                lCUName.Text = GetWord("pth_run_out")
            Else
                lCUName.Text = GetWord("pth_left") & (6 - My.Settings.files).ToString
            End If
            lCUName.ForeColor = Color.FromArgb(243, 82, 37)
            lLicenseType.ForeColor = Color.FromArgb(243, 82, 37)
        End If
        DisplayLicense(Me)
    End Sub

    Private Sub Pictures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbCompLogo.Click, pbProdLogo.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' The sender's name picks company or product pages. Languages without their own setting
        ' fall back to the unsuffixed URL.
        If DirectCast(sender, Control).Name = "pbCompLogo" Then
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

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If startPath Like "*Debug" = False Then On Error Resume Next
        LoadLicense()
    End Sub

    Private Sub LoadLangText()
        If startPath Like "*Debug" = False Then On Error Resume Next
        Me.Text = GetWord("about") & EFN
        VersionLabel.Text = GetWord("version") & MAIN_VER & " (" & GetWord("build") & BUILD_VER & ")"
        lCopyright.Text = GetWord("copyright") & copyright & " ZaldaNor Software. " & GetWord("rights")
        HelpToolTip.SetToolTip(pbProdLogo, GetWord("prod_home"))
        HelpToolTip.SetToolTip(pbCompLogo, GetWord("comp_home"))
        ' Right-aligns the company logo three pixels inside MainPanel.
        pbCompLogo.Left = MainPanel.Width - pbCompLogo.Width - 3
    End Sub

End Class
