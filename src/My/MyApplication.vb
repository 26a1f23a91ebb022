Imports TSSFL.Utility
Imports TSSFL.Base

Namespace My
Partial Class MyApplication

    Private Sub Me_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        ' The thread is created here but started only after the language file is loaded, since
        ' BackJobs builds its messages with GetWord.
        Dim tmpThread As New System.Threading.Thread(AddressOf BackJobs)
        startPath = AppDomain.CurrentDomain.BaseDirectory
        ' Drops the trailing separator from the base directory, so the paths below can append
        ' "\..." and the "*Debug" pattern in BackJobs matches the folder name.
        startPath = startPath.Substring(0, startPath.Length - 1)

        ' The language is read from lang.ini only when none is stored yet, and is then saved so
        ' later starts skip the ini file.
        If MySettings.Default.lang.Length < 1 Then
            MySettings.Default.lang = TFile.ReadIni(startPath & "\lang.ini", "Language", "lang")
            MySettings.Default.Save()
        End If

        ' load language in XML
        ConfigDocument.Load(startPath & "\langs\" & MySettings.Default.lang & ".xml")
        LangTextElement = ConfigDocument("LANG_TEXT")

        'upgrade settings if need
        UpgradeSettings()

        ' run backjobs
        tmpThread.Start()

        ' A "-FILES:" argument anywhere ends startup handling here, so CLI is not run.
        For Each item As String In Environment.GetCommandLineArgs
            If item.Contains("-FILES:") Then
                Exit Sub
            End If
        Next

        ' The argument array includes the executable path, so more than one entry means real
        ' arguments; startup then waits, pumping messages each second, until BackJobs sets
        ' verifiedKey.
        If Environment.GetCommandLineArgs.Length > 1 Then
            While Not verifiedKey
                Threading.Thread.Sleep(1000)
                Application.DoEvents()
            End While
            CLI()
        End If

    End Sub

    Private Sub BackJobs()
        ' Outside a folder ending in "Debug", errors here are skipped and execution continues with
        ' the next statement.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim result As String = String.Empty
        ' Online verification runs only on days 3, 9, 15, 21 and 27 and stores the "|!"-joined
        ' fields as Base64 after u_support and "/"; on other days, such as day 10, OfflineVerify
        ' reads the string saved on day 9.
        If General.InStrings(Now.Day.ToString, "3", "9", "15", "21", "27") Then
            result = General.VerifyLicense(MySettings.Default.key, "PTH", licCompany, licUser, licenseType, licensedPCs, licExpire)
            Dim tmp As String = licCompany & "|!" & licUser & "|!" & licenseType & "|!" & licensedPCs & "|!" & licExpire

            MySettings.Default.u_show_help = MySettings.Default.u_support & "/" & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(tmp))

            MySettings.Default.Save()
        Else
            result = General.OfflineVerify(MySettings.Default.u_show_help.Replace(MySettings.Default.u_support & "/", ""), licCompany, licUser, licenseType, licensedPCs, licExpire)
        End If

        If result.Length > 0 Then
            If result = "ERR_TIME" Then
                If MsgBox(GetWord("lic_expi") & vbCrLf & vbCrLf & GetWord("renew_lic"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, "PDF to HTML") = MsgBoxResult.Yes Then
                    Purchase(False)
                End If
            ElseIf result = "ERR_PCS" Then
                If MsgBox(GetWord("used_up_pcs"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                    Purchase(False)
                End If
            End If
        End If

        ' Set whatever the result, which releases the wait loop in Me_Startup.
        verifiedKey = True
        CheckLatestVer(True)
    End Sub

End Class
End Namespace
