Imports System.Reflection

''' <summary>The main window and the About dialog, in this process, as Startup leaves them.</summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts from first-start settings and English texts, then shows the default Main
    ''' instance so that its menu items can be clicked.
    ''' </summary>
    Public Sub New()
        StartInProcess()
        My.Forms.Main.Show()
    End Sub

    ''' <summary>
    ''' Clearing the default instances disposes these forms, so the next test's My.Forms access
    ''' builds new ones.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        My.Forms.Main = Nothing
        My.Forms.About = Nothing
    End Sub

    <Fact>
    Public Sub AboutShowsVersionCopyrightAndTrialState()
        ' ReadDialog clicks About, gathers every text of the modal dialog it opens, and then
        ' closes it.
        Dim shown As String = ReadDialog(Sub() My.Forms.Main.mAbout.PerformClick())

        Assert.Contains("About PDF to HTML", shown)
        Assert.Contains("Version 9.1 (Build 045)", shown)
        Assert.Contains("2010-" & Now.Year & " ZaldaNor Software. ", shown)
        Assert.Contains("Trial Version", shown)
        Assert.Contains("Conversions left: 6", shown)
    End Sub

    <Fact>
    Public Sub ChoosingALanguageRetextsTheWindowAndTheAboutDialog()
        ' About is opened once first so that its default instance exists before the language
        ' changes; the later check shows that it is retexted too.
        ReadDialog(Sub() My.Forms.Main.mAbout.PerformClick())

        My.Forms.Main.miDE.PerformClick()

        Assert.Equal("de", My.Settings.lang)
        Assert.Equal("PDF to HTML - Testversion - verbleibende Umwandlungen: 6", My.Forms.Main.Text)
        Assert.Equal("Sprache", My.Forms.Main.mLanguage.Text)
        Assert.Equal("Über PDF to HTML", My.Forms.Main.mAbout.Text)
        Dim shown As String = ReadDialog(Sub() My.Forms.Main.mAbout.PerformClick())
        Assert.Contains("Über PDF to HTML", shown)
        Assert.Contains("Verbleibende Umwandlungen: 6", shown)
    End Sub

    <Fact>
    Public Sub EveryLanguageEntryHasAFileWithEveryText()
        ' Each of the 13 entries has a Tag that must name a file under langs with the same text
        ' keys, in the same order, as en.xml, and no empty text.
        Dim entries = My.Forms.Main.mLanguage.DropDownItems.Cast(Of ToolStripItem)()
        Dim english() As String = TextsIn("en").Keys.ToArray()

        Assert.Equal(13, entries.Count())
        For Each entry As ToolStripItem In entries
            Dim texts As Dictionary(Of String, String) = TextsIn(CStr(entry.Tag))
            Assert.Equal(english, texts.Keys.ToArray())
            Assert.DoesNotContain("", texts.Values)
        Next
    End Sub

    ''' <summary>
    ''' ToDictionary throws on a repeated element name, so a duplicate key in a language file fails
    ''' the test.
    ''' </summary>
    Private Shared Function TextsIn(ByVal code As String) As Dictionary(Of String, String)
        Dim file As New Xml.XmlDocument()
        file.Load(Path.Combine(AppFolder, "langs", code & ".xml"))
        Return file.DocumentElement.ChildNodes.OfType(Of Xml.XmlElement)().ToDictionary(Function(e) e.Name, Function(e) e.GetAttribute("text"))
    End Function

    <Fact>
    Public Sub BuyAndTheAboutLogosOpenTheirPages()
        ' The logos have no PerformClick, so their protected OnClick is invoked by reflection to
        ' raise Click.
        Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim opened() As String = AddressesOpened(Sub()
                                                     My.Forms.Main.mBuy.PerformClick()
                                                     click.Invoke(My.Forms.About.pbCompLogo, {EventArgs.Empty})
                                                     click.Invoke(My.Forms.About.pbProdLogo, {EventArgs.Empty})
                                                 End Sub, 3)

        ' The addresses are sorted before they are compared, because each one is noted by a
        ' separate process in no fixed order.
        Assert.Equal({"https://www.docutools.example/order-pth.htm?source=ui", "https://www.docutools.example/pdf-to-html/?source=ui", "https://www.softhouse.example/?source=pth-ui"}, opened.OrderBy(Function(a) a))
    End Sub

    <Theory>
    <InlineData("9.1", "no_new_ver")>
    <InlineData("9.2", "new_ver_found")>
    <InlineData("Version 9.2 is out", "cannot_connect")>
    <InlineData(Nothing, "cannot_connect")>
    Public Sub UpdateCheckAnswersFromTheUVerAddress(ByVal reply As String, ByVal expected As String)
        ' u_ver points at a local file URI: 9.1, the shown version, gives no_new_ver; 9.2 gives
        ' new_ver_found; and text that is not a version, or no file at all, gives cannot_connect.
        Dim latest As String = Path.Combine(NewFolder(), "latestver.txt")
        If reply IsNot Nothing Then File.WriteAllText(latest, reply)
        My.Settings.u_ver = New Uri(latest).AbsoluteUri

        Dim shown As String = ReadDialog(Sub() My.Forms.Main.mUpdate.PerformClick())

        Assert.Contains(GetWord(expected), shown)
        ' Whatever the answer, AfterPrompt must leave the window enabled again and lWait hidden.
        Assert.True(My.Forms.Main.Enabled)
        Assert.False(My.Forms.Main.lWait.Visible)
    End Sub
End Class
