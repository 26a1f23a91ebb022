' Holds the application's shared helpers: localized text lookup, licence labels, the update check,
' the command-line PDF-to-HTML conversion, wait prompts, settings upgrade and opening web pages.
' Every prompt and label gets its text through GetWord, which falls back to the key itself when no
' translation exists. Most helpers turn on On Error Resume Next unless startPath ends in "Debug",
' so outside debug runs a failing line is skipped and the next one runs. Trial state lives in
' My.Settings.files: CLI raises it after each successful unlicensed conversion, and DisplayLicense
' and CLI compare it against 6. Web addresses come from My.Settings, are chosen by
' My.Settings.lang, and are opened through OpenRes.
Imports TSSFL.Utility.General

Module SelfService
    ''' <summary>
    ''' Native converter taking the input PDF path and the output HTML path. Strings are marshalled
    ''' as ANSI, and CLI substitutes temporary copies for any path that PureAscii rejects.
    ''' </summary>
    Public Declare Ansi Sub PDF_to_HTML_VB6 Lib "tpth.dll" (ByVal inFile As String, ByVal outFile As String)

    ''' <summary>Performs a check for the latest version of the application and updates it.</summary>
    ''' <param name="silent">Performs a silent check without warnings.</param>
    Public Sub CheckLatestVer(Optional ByVal silent As Boolean = False)
        ' webLastUpdated keeps the whole downloaded text, which is compared as-is against
        ' MAIN_VER.
        Dim webLastUpdated As String = String.Empty
        Dim updater As Net.WebClient = New Net.WebClient()
        Dim updateError As String = GetWord("cannot_connect") & vbNewLine & vbNewLine & GetWord("set_proxy")

        Try
            webLastUpdated = updater.DownloadString(My.Settings.u_ver)
            ' Only a response of 3 to 9 characters counts as a version string. Anything shorter or
            ' longer, such as an HTML error page, gets the same connection message as a network
            ' failure.
            If webLastUpdated.Length > 2 AndAlso webLastUpdated.Length < 10 Then
                ' Any version string other than MAIN_VER is treated as newer.
                If webLastUpdated <> MAIN_VER Then
                    ' On OK, opens the update page for "sc", "tc" or any other language, then the
                    ' installer address, and closes the application. Cancel leaves everything as
                    ' it is.
                    If (MsgBox(GetWord("new_ver_found"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, EFN)) = MsgBoxResult.Ok Then
                        Select Case My.Settings.lang
                            Case "sc"
                                OpenRes(My.Settings.u_updates_sc)
                            Case "tc"
                                OpenRes(My.Settings.u_updates_tc)
                            Case Else
                                OpenRes(My.Settings.u_updates)
                        End Select
                        OpenRes(My.Settings.u_installer)
                        Application.Exit()
                    End If
                Else
                    If Not silent Then MsgBox(GetWord("no_new_ver"), MsgBoxStyle.Information, EFN)
                End If
            Else
                If Not silent Then MsgBox(updateError, MsgBoxStyle.Exclamation, EFN)
            End If
        Catch ex As Exception
            ' Download exceptions and malformed responses give the same message. Silent callers
            ' see neither, nor the "no new version" notice.
            If Not silent Then MsgBox(updateError, MsgBoxStyle.Exclamation, EFN)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the lower-cased key and returns its "text" attribute. An unknown key comes back
    ''' unchanged, so GetWord("Foo") returns "Foo" when no "foo" entry exists.
    ''' </summary>
    Public Function GetWord(ByVal entry As String) As String
        ' Outside debug runs, errors in the lookup are skipped rather than raised.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If Declarer.LangTextElement(entry.ToLower()) IsNot Nothing Then
            GetWord = Declarer.LangTextElement(entry.ToLower()).GetAttribute("text")
        Else
            GetWord = entry
        End If
    End Function

    ''' <summary>
    ''' Disposes the About form and clears the reference, so later code needs a new About instance.
    ''' Main then reloads its language text, and DisplayLicense rebuilds its title bar in the new
    ''' language.
    ''' </summary>
    Public Sub ReloadInterfacesWithLang()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        About.Dispose()
        About = Nothing
        Main.LoadLangText()
        DisplayLicense(Main)
    End Sub

    ''' <summary>
    ''' Picks the licence text from licenseType. For Main it becomes the title "EFN - text"; for any
    ''' other form it goes into About.lLicenseType.
    ''' </summary>
    Public Sub DisplayLicense(ByVal inter As Windows.Forms.Form)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Dim licenseText As String = String.Empty

        Select Case licenseType
            Case "SG"
                licenseText = GetWord("single_license")
            Case "PS"
                licenseText = GetWord("personal_license")
            Case "HM"
                licenseText = GetWord("home_license")
            Case "TM"
                ' Team and enterprise texts replace the placeholder "XXXX" with the PC count,
                ' grouped by thousands. For example, 1500 becomes "1,500" under an English
                ' culture.
                licenseText = GetWord("team_license_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))
            Case "EP"
                licenseText = GetWord("enter_license_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))
            Case Else
                ' Unlicensed: Main shows the remaining conversions as 6 minus files, so after 4
                ' conversions it shows 2. Other forms get the plain trial text.
                If inter.Name = "Main" Then
                    licenseText = GetWord("trial_title_pth") & (6 - My.Settings.files).ToString
                Else
                    licenseText = GetWord("trial_version")
                End If
        End Select

        If inter.Name = "Main" Then
            Main.Text = EFN & " - " & licenseText
        Else
            About.lLicenseType.Text = licenseText
        End If
    End Sub

    ''' <summary>
    ''' Runs the command-line mode. It parses the -i:, -o: and -l: switches, converts one PDF,
    ''' writes a UTF-8 log, then removes the temporary folder. Every path ends with End, so the
    ''' process terminates instead of returning.
    ''' </summary>
    Public Sub CLI()
        Dim logFileName, destinationPath, sourcePDF, newFile, oldFile As String
        Dim sw As System.IO.StreamWriter = Nothing

        ' UBound of 1 means exactly one argument after the executable path. "-?" opens the help
        ' page for the current language and ends the process.
        If UBound(Environment.GetCommandLineArgs) = 1 AndAlso Environment.GetCommandLineArgs(1) = "-?" Then
            Select Case My.Settings.lang
                Case "de"
                    OpenRes(My.Settings.u_cli_de)
                Case "fr"
                    OpenRes(My.Settings.u_cli_fr)
                Case "sc"
                    OpenRes(My.Settings.u_cli_sc)
                Case "tc"
                    OpenRes(My.Settings.u_cli_tc)
                Case Else
                    OpenRes(My.Settings.u_cli)
            End Select
            End
        End If
        ' "-v" alone shows the version and licence box built from GetLicense, then ends.
        If UBound(Environment.GetCommandLineArgs) = 1 AndAlso Environment.GetCommandLineArgs(1) = "-v" Then
            MsgBox(EFN & " " & GetWord("cli") & vbNewLine & vbNewLine _
                   & GetLicense() & vbNewLine & vbNewLine _
                   & GetWord("version") & MAIN_VER & " (" & GetWord("build") & BUILD_VER & ")" _
                   & vbNewLine & vbNewLine & GetWord("copyright") _
                   & copyright & " ZaldaNor Software. " & GetWord("rights"), MsgBoxStyle.Information, GetWord("about") & EFN & " CLI")
            End
        End If

        sourcePDF = String.Empty
        destinationPath = String.Empty
        logFileName = String.Empty
        oldFile = String.Empty

        ' Prefixes match case-insensitively, but values keep their original case. A later switch
        ' overrides an earlier one, and unknown arguments, including the executable path, are
        ' ignored. For example, "-O:D:\Out" sets destinationPath to "D:\Out".
        For Each aArg As String In Environment.GetCommandLineArgs
            Select Case Left(aArg, 3).ToLower
                Case "-i:"
                    sourcePDF = aArg.Substring(3)
                Case "-o:"
                    destinationPath = aArg.Substring(3)
                Case "-l:"
                    logFileName = aArg.Substring(3)
                Case Else
            End Select
        Next

        If sourcePDF.Length < 1 Then
            MsgBox(GetWord("need_pdf"), MsgBoxStyle.Information, EFN)
        ElseIf Right(sourcePDF, 4).ToLower <> ".pdf" Then
            MsgBox(GetWord("not_pdf") & vbNewLine & sourcePDF, MsgBoxStyle.Information, EFN)
        Else
            If Not FileIO.FileSystem.FileExists(sourcePDF) Then
                MsgBox(GetWord("pdf_no_exist") & vbNewLine & sourcePDF, MsgBoxStyle.Information, EFN)
            Else
                ' The default log name is lower-cased and every ".pdf" is replaced. For example,
                ' "C:\Docs\Report.pdf" gives "c:\docs\report.log".
                If logFileName.Length < 1 Then logFileName = sourcePDF.ToLower.Replace(".pdf", ".log")
                Try
                    sw = New System.IO.StreamWriter(logFileName, False, Text.Encoding.UTF8)
                Catch
                    MsgBox(GetWord("log_invalid") & vbNewLine & logFileName, MsgBoxStyle.Information, EFN)
                    ' If the log cannot be opened, control jumps to cleanup with sw still Nothing,
                    ' so nothing is logged and no conversion happens.
                    GoTo eog_point

                End Try

                If Not FileIO.FileSystem.FileExists(logFileName) Then
                    MsgBox(GetWord("log_invalid") & vbNewLine & logFileName, MsgBoxStyle.Information, EFN)
                Else
                    sw.WriteLine("--" & GetWord("started") & Format(Now, "D") & " " & Format(Now, "T") & " --")
                    sw.WriteLine("CMD: " & Environment.CommandLine)
                    ' Without -o:, output goes next to the source PDF.
                    If destinationPath.Length < 1 Then destinationPath = FileIO.FileSystem.GetParentPath(sourcePDF)
                    If Not FileIO.FileSystem.DirectoryExists(destinationPath) Then
                        sw.WriteLine(GetWord("cli_e1") & destinationPath)
                    Else
                        ' With no licence, a sixth or later conversion is refused and only "E3" is
                        ' logged.
                        If licenseType.Length < 1 AndAlso My.Settings.files >= 6 Then
                            sw.WriteLine("E3: " & GetWord("pth_run_out"))
                        Else
                            newFile = String.Empty
                            ' A source file name that PureAscii rejects produces "outfile.html"
                            ' instead of a name derived from the PDF.
                            If PureAscii(IO.Path.GetFileName(sourcePDF)) Then
                                newFile = IO.Path.GetFileNameWithoutExtension(sourcePDF) & ".html"
                            Else
                                newFile = "outfile.html"
                            End If

                            newFile = destinationPath & "\" & newFile
                            ' Tries base-0.html through base-9999.html and takes the first free
                            ' one. If report.html and report-0.html exist, the result is
                            ' report-1.html. If all 10000 are taken, newFile keeps the existing
                            ' name.
                            If FileIO.FileSystem.FileExists(newFile) Then
                                Dim renameBase As String
                                renameBase = IO.Path.GetDirectoryName(newFile) & "\" & IO.Path.GetFileNameWithoutExtension(newFile)
                                For i As Integer = 0 To 9999
                                    If Not FileIO.FileSystem.FileExists(renameBase & "-" & i.ToString & ".html") Then
                                        newFile = renameBase & "-" & i.ToString & ".html"
                                        Exit For
                                    End If
                                Next
                            End If

                            Try


                                Dim HTMLin, HTMLout As String

                                HTMLin = sourcePDF
                                HTMLout = newFile
                                ' oldFile tracks where the converter actually writes. It equals
                                ' newFile unless the output path needs the temporary folder.
                                oldFile = newFile

                                ' A source path that PureAscii rejects is copied to a fixed
                                ' temporary name, overwriting any earlier copy.
                                If Not PureAscii(HTMLin) Then
                                    HTMLin = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTH_Temp_Data\infile.pdf"
                                    FileIO.FileSystem.CopyFile(sourcePDF, HTMLin, True)
                                End If
                                ' For an output path that PureAscii rejects, the converter writes
                                ' outfile.html in the temporary folder. That folder is created
                                ' first.
                                If Not PureAscii(HTMLout) Then
                                    HTMLout = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTH_Temp_Data\outfile.html"
                                    FileIO.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTH_Temp_Data")
                                    oldFile = HTMLout
                                End If

                                PDF_to_HTML_VB6(HTMLin, HTMLout)


                                ' Success is judged only by whether a file exists at oldFile
                                ' afterwards.
                                If Not FileIO.FileSystem.FileExists(oldFile) Then
                                    sw.WriteLine(GetWord("cli_e2_ptt"))
                                Else
                                    sw.WriteLine(GetWord("cli_s"))
                                    ' After a temporary output, image references still point at
                                    ' "outfile_files\". They are rewritten to the final base name
                                    ' through a .tmp file, which then replaces the original,
                                    ' before the move. For a final name "Résumé.html", references
                                    ' become "Résumé_files\".
                                    If oldFile.ToLower <> newFile.ToLower Then
                                        Dim source As New IO.StreamReader(oldFile, Text.Encoding.UTF8)
                                        Dim dest As New IO.StreamWriter(oldFile & ".tmp", False, Text.Encoding.UTF8)
                                        Dim part As String = source.ReadToEnd()
                                        part = part.Replace("<img src=""" & IO.Path.GetFileNameWithoutExtension(oldFile) & "_files\", "<img src=""" & IO.Path.GetFileNameWithoutExtension(newFile) & "_files\")
                                        dest.WriteLine(part)
                                        source.Close()
                                        dest.Close()
                                        FileIO.FileSystem.DeleteFile(oldFile)
                                        Rename(oldFile & ".tmp", oldFile)


                                        ' Moves the rewritten HTML from the temporary folder to
                                        ' its final path.
                                        Rename(oldFile, newFile)
                                        ' Replace changes every ".html" in the path, so
                                        ' "...\TSSPTH_Temp_Data\outfile.html" becomes
                                        ' "...\TSSPTH_Temp_Data\outfile_files".
                                        ' A PDF without images leaves no folder; MoveDirectory also moves it to another drive.
                                        If FileIO.FileSystem.DirectoryExists(Replace(oldFile, ".html", "_files")) Then
                                            FileIO.FileSystem.MoveDirectory(Replace(oldFile, ".html", "_files"), IO.Path.GetDirectoryName(newFile) & "\" & IO.Path.GetFileNameWithoutExtension(newFile) & "_files")
                                        End If
                                    End If

                                    ' Only unlicensed runs that produced output count. The counter
                                    ' is saved at once so the limit holds across runs.
                                    If licenseType.Length < 1 Then
                                        My.Settings.files += 1
                                        My.Settings.Save()
                                    End If
                                End If
                            Catch ex As Exception
                                ' Exceptions while converting, rewriting or moving are logged with
                                ' the same message as missing output.
                                sw.WriteLine(GetWord("cli_e2_ptt"))
                            End Try
                        End If
                    End If
                End If
            End If
        End If
eog_point:
        ' The closing line is written only when the log was opened.
        If sw IsNot Nothing Then
            sw.WriteLine("--" & GetWord("finished") & Format(Now, "D") & " " & Format(Now, "T") & " --")
            sw.Close()
        End If

        ' The temporary folder, including any copied input, is deleted on every path that reaches
        ' here.
        If FileIO.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTH_Temp_Data") Then
            FileIO.FileSystem.DeleteDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTH_Temp_Data", FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
        End
    End Sub

    ''' <summary>
    ''' Same mapping as DisplayLicense, except that the unlicensed case returns a fixed trial text
    ''' without the remaining count.
    ''' </summary>
    Public Function GetLicense() As String
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        GetLicense = String.Empty

        Select Case licenseType
            Case "SG"
                GetLicense = GetWord("single_license")
            Case "PS"
                GetLicense = GetWord("personal_license")
            Case "HM"
                GetLicense = GetWord("home_license")
            Case "TM"
                GetLicense = GetWord("team_license_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))
            Case "EP"
                GetLicense = GetWord("enter_license_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))
            Case Else
                GetLicense = GetWord("trial_title_pth2")
        End Select
    End Function

    ''' <summary>Displays a Wait cursor and prompt.</summary>
    ''' <param name="prompt">What does the user need to wait for?</param>
    ''' <param name="f">What form is visually affected?</param>
    Public Sub WaitPrompt(ByVal prompt As String, ByRef f As Windows.Forms.Form, ByRef l As Windows.Forms.Label)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Shows the wait cursor, disables the form and centres the label on it. With a 400x300
        ' client area and a 200x20 label, the label lands at (100,140). Refresh repaints
        ' immediately, so the prompt is visible even if the caller then blocks the UI thread.
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        f.Enabled = False
        l.Visible = True
        l.Text = prompt
        l.Location = New Drawing.Point(CInt((f.ClientSize.Width - l.Width) / 2), CInt((f.ClientSize.Height - l.Height) / 2))
        l.BringToFront()
        f.Refresh()
    End Sub

    ''' <summary>Dismisses a Wait cursor and prompt.</summary>
    ''' <param name="f">What form is visually affected?</param>
    Public Sub AfterPrompt(ByRef f As Windows.Forms.Form, ByRef l As Windows.Forms.Label)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Undoes WaitPrompt; it is meant to be called after it with the same form and label.
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        l.Visible = False
        f.Enabled = True
    End Sub

    Public Sub UpgradeSettings()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Copies values from the previous version's settings once. The saved upgraded flag stops
        ' later starts from repeating the copy.
        If My.Settings.upgraded = False Then
            My.Settings.Upgrade()
            My.Settings.upgraded = True
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>Launches a URI in a new window.</summary>
    ''' <param name="uri">The target URI.</param>
    Public Sub OpenRes(ByVal uri As String)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Opens the address through explorer, quoted so spaces survive, and returns without
        ' waiting.
        Shell("explorer " & """" & uri & """", AppWinStyle.NormalFocus, False)
    End Sub

    Public Sub Purchase(Optional ByVal bPiao As Boolean = False)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Select Case My.Settings.lang
            Case "de"
                ' When bPiao is True, "source=ui" in the order address becomes "source=bpiao".
                ' ToString is needed because IIf returns Object.
                OpenRes(My.Settings.u_order_de.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case "fr"
                OpenRes(My.Settings.u_order_fr.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case "sc"
                OpenRes(My.Settings.u_order_sc.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case "tc"
                OpenRes(My.Settings.u_order_tc.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case Else
                OpenRes(My.Settings.u_order.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
        End Select
    End Sub

    Public Sub VGetFileSize()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Yes opens the purchase page with the bpiao source. Whatever the answer, End then
        ' terminates the process.
        If MsgBox(GetWord("bpiao"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, "PDF to HTML") = MsgBoxResult.Yes Then Purchase(True)
        End
        Application.Exit()
    End Sub

End Module
