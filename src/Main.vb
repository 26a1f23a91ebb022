''' <summary>
''' Main window whose menu drives the program: on load it fills its menu texts through GetWord and
''' calls DisplayLicense, and its handlers switch language, check for updates, buy and show About. A
''' language entry saves its Tag to My.Settings.lang, loads that XML file under langs\ into
''' ConfigDocument and retexts the open interfaces. Every handler turns on On Error Resume Next
''' unless startPath ends in Debug, so in other builds a failing step is skipped and the next one
''' runs.
''' </summary>
Public Class Main

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If startPath Like "*Debug" = False Then On Error Resume Next
        LoadLangText()
        DisplayLicense(Me)
    End Sub

    Public Sub LoadLangText()
        If startPath Like "*Debug" = False Then On Error Resume Next
        mLanguage.Text = GetWord("language")
        mUpdate.Text = GetWord("check_update")
        mBuy.Text = GetWord("buy_now")
        mAbout.Text = GetWord("about") & EFN
    End Sub

    ' Each entry's Tag is its language code, the file name under langs\.
    Private Sub Languages_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miDE.Click, miEN.Click, miES.Click, miIT.Click, miNL.Click, miPT_BR.Click, miRU.Click, miSL.Click, miSC.Click, miTC.Click, miFR.Click, miJA.Click, miKO.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        My.Settings.lang = CStr(DirectCast(sender, ToolStripMenuItem).Tag)
        My.Settings.Save()
        ConfigDocument.Load(startPath & "\langs\" & My.Settings.lang & ".xml")
        ' LangTextElement must come from the newly loaded document before ReloadInterfacesWithLang
        ' runs, since the retexting follows it.
        LangTextElement = ConfigDocument("LANG_TEXT")
        ReloadInterfacesWithLang()
    End Sub

    Private Sub mUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mUpdate.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        WaitPrompt(GetWord("checking_update"), Me, lWait)
        CheckLatestVer()
        AfterPrompt(Me, lWait)
    End Sub

    Private Sub mBuy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mBuy.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        Purchase()
    End Sub

    Private Sub mAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mAbout.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' The default instance, since DisplayLicense writes to it.
        About.ShowDialog(Me)
    End Sub

End Class
