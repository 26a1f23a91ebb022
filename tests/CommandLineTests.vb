''' <summary>App.exe started as a process, the way a user runs it.</summary>
Public Class CommandLineTests
    ''' <summary>
    ''' Each test instance gets its own HOME for App.exe and its own folder for the PDF, because
    ''' xUnit creates a new instance for every test.
    ''' </summary>
    Private ReadOnly home As String = NewFolder()
    Private ReadOnly folder As String = NewFolder()
    Private ReadOnly pdf As String = Path.Combine(folder, "Report.pdf")

    ''' <summary>
    ''' StartInProcess loads the English texts into this process, so GetWord yields the same strings
    ''' the app writes to its logs.
    ''' </summary>
    Public Sub New()
        StartInProcess()
        MakePdf(pdf, "Hello PDF")
    End Sub

    <Fact>
    Public Sub StartOpensTheMainWindowTitledWithTheTrialInTheLanguageOfLangIni()
        ' A fresh HOME starts with six conversions left, the same count
        ' TrialStopsAfterSixConversions uses up.
        Assert.True(WindowShown("PDF to HTML - Trial - conversions left: 6", home))
    End Sub

    <Fact>
    Public Sub VersionSwitchShowsTheVersionBox()
        Assert.True(WindowShown("About PDF to HTML CLI", home, "-v"))
    End Sub

    <Fact>
    Public Sub HelpSwitchOpensTheCommandLineHelpPage()
        Assert.Equal("https://www.docutools.example/pdf-to-html/help.htm?selectedTab=cli", RunApp(home, "-?").Trim())
    End Sub

    <Fact>
    Public Sub ConvertsBesideThePdfAndNeverOverwrites()
        ' The same PDF is converted twice: the first run writes Report.html and Report_files, and
        ' the second finds Report.html taken and writes Report-0.html instead.
        RunApp(home, "-i:" & pdf)
        RunApp(home, "-i:" & pdf)

        Assert.Contains("Hello PDF", File.ReadAllText(Path.Combine(folder, "Report.html")))
        Assert.True(Directory.Exists(Path.Combine(folder, "Report_files")))
        Assert.Contains("Hello PDF", File.ReadAllText(Path.Combine(folder, "Report-0.html")))
        ' With no -l, the log sits beside the PDF under its lower-cased name; its first four lines
        ' are the start, the command, the cli_s text and the finish.
        Dim log() As String = File.ReadAllLines(Path.Combine(folder, "report.log"))
        Assert.StartsWith("--Started: ", log(0))
        Assert.StartsWith("CMD: ", log(1))
        Assert.Equal(GetWord("cli_s"), log(2))
        Assert.StartsWith("--Finished: ", log(3))
    End Sub

    <Fact>
    Public Sub WritesToTheOutputFolderAndLogThatItIsGiven()
        ' With -o and -l, the HTML and the log go where they are given, and no report.log appears
        ' beside the PDF.
        Dim output As String = NewFolder(), log As String = Path.Combine(NewFolder(), "run.log")

        RunApp(home, "-i:" & pdf, "-o:" & output, "-l:" & log)

        Assert.True(File.Exists(Path.Combine(output, "Report.html")))
        Assert.Contains(GetWord("cli_s"), File.ReadAllText(log))
        Assert.False(File.Exists(Path.Combine(folder, "report.log")))
    End Sub

    <Fact>
    Public Sub LogsWhyNothingWasConverted()
        ' An output folder that does not exist is logged as the cli_e1 text followed by its path.
        Dim missing As String = Path.Combine(folder, "missing")
        RunApp(home, "-i:" & pdf, "-o:" & missing)
        Assert.Contains(GetWord("cli_e1") & missing, File.ReadAllLines(Path.Combine(folder, "report.log")))

        Dim notPdf As String = Path.Combine(folder, "notes.pdf")
        File.WriteAllText(notPdf, "plain text")
        RunApp(home, "-i:" & notPdf)
        ' A file that is not a PDF, whatever its extension, logs cli_e2_ptt and yields no HTML.
        Assert.Contains(GetWord("cli_e2_ptt"), File.ReadAllLines(Path.Combine(folder, "notes.log")))
        Assert.False(File.Exists(Path.Combine(folder, "notes.html")))
    End Sub

    <Fact>
    Public Sub TrialStopsAfterSixConversions()
        ' Six runs use up the trial: the first writes Report.html and the next five write Report-0
        ' to Report-4.
        For i As Integer = 1 To 6
            RunApp(home, "-i:" & pdf)
        Next
        Assert.True(File.Exists(Path.Combine(folder, "Report-4.html")))

        ' The seventh run is refused with E3 and the pth_run_out text, so Report-5.html is never
        ' written.
        RunApp(home, "-i:" & pdf)

        Assert.Contains("E3: " & GetWord("pth_run_out"), File.ReadAllLines(Path.Combine(folder, "report.log")))
        Assert.False(File.Exists(Path.Combine(folder, "Report-5.html")))
    End Sub

    <Fact>
    Public Sub NonAsciiNamesGoThroughOutfileAndTheTempFolder()
        ' With non-ASCII characters in both the PDF name and the output folder, the page is named
        ' outfile.html, its images go to outfile_files, and the page links to them through that
        ' relative folder.
        Dim named As String = Path.Combine(folder, "Bericht ü.pdf"), output As String = Path.Combine(folder, "Ausgabe é")
        File.Copy(pdf, named)
        Directory.CreateDirectory(output)

        RunApp(home, "-i:" & named, "-o:" & output)

        Dim html As String = File.ReadAllText(Path.Combine(output, "outfile.html"))
        Assert.Contains("Hello PDF", html)
        Assert.Contains("<img src=""outfile_files\", html)
        Assert.NotEmpty(Directory.GetFiles(Path.Combine(output, "outfile_files")))

        ' A non-ASCII folder on another file system than the temp folder (/dev/shm is in memory) gets the images too.
        Dim elsewhere As String = Directory.CreateDirectory(Path.Combine("/dev/shm", Guid.NewGuid().ToString("N"), "Ausgabe é")).FullName
        RunApp(home, "-i:" & pdf, "-o:" & elsewhere)

        Assert.NotEmpty(Directory.GetFiles(Path.Combine(elsewhere, "Report_files")))
        ' The same log must not report cli_e2_ptt, the error the not-a-PDF case writes.
        Assert.DoesNotContain(GetWord("cli_e2_ptt"), File.ReadAllLines(Path.Combine(folder, "report.log")))
    End Sub
End Class
