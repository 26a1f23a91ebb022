Imports System.Diagnostics
Imports System.Reflection
Imports System.Text

' The forms and settings of the program are shared state: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Finds the built program and drives it as a user does.</summary>
Public Module Helpers
    ''' <summary>App.exe's build folder: src/bin/&lt;configuration&gt;/net48 beside this test's tests/bin/&lt;configuration&gt;/net48.</summary>
    Public ReadOnly AppFolder As String = FindAppFolder()
    Public ReadOnly StubsFolder As String = Path.GetFullPath(Path.Combine(AppFolder, "..", "..", "..", "..", "stubs"))

    ' Settings that this process saves go to a folder of this run, never to the user's own.
    Private ReadOnly SettingsHome As String = KeepSettingsApart()

    Private Function KeepSettingsApart() As String
        Dim folder As String = NewFolder()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", folder)
        Return folder
    End Function

    Private Function FindAppFolder() As String
        Dim here As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar))
        Return Path.Combine(here.Parent.Parent.Parent.Parent.FullName, "src", "bin", here.Parent.Name, here.Name)
    End Function

    Public Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pth-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>Loads the English texts beside App.exe as Startup does, with the settings as a first start finds them.</summary>
    Public Sub StartInProcess()
        For Each saved As String In Directory.GetDirectories(SettingsHome)
            Directory.Delete(saved, True)
        Next
        My.Settings.Reload()
        startPath = AppFolder
        ConfigDocument.Load(startPath & "\langs\en.xml")
        LangTextElement = ConfigDocument("LANG_TEXT")
    End Sub

    ''' <summary>Runs action; the first modal dialog that it opens is read (its title, texts and message) and closed: with its last button (Cancel where there is one) or, without buttons of its own, with Close.</summary>
    Public Function ReadDialog(ByVal action As Action) As String
        Dim shown As String = Nothing
        Dim poll As New Timer With {.Interval = 200}
        AddHandler poll.Tick, Sub()
                                  Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                  If dialog Is Nothing OrElse shown IsNot Nothing Then Return
                                  shown = TextsOf(dialog)
                                  Dim last As Button = dialog.Controls.OfType(Of Button)().LastOrDefault()
                                  If last Is Nothing Then dialog.Close() Else last.PerformClick()
                              End Sub
        poll.Start()
        action()
        poll.Dispose()
        Return shown
    End Function

    Private Function TextsOf(ByVal c As Control) As String
        Dim texts As New StringBuilder(c.Text & vbLf)
        Dim message As FieldInfo = c.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If message IsNot Nothing Then texts.Append(message.GetValue(c) & vbLf)
        For Each child As Control In c.Controls
            texts.Append(TextsOf(child))
        Next
        Return texts.ToString()
    End Function

    ''' <summary>Runs action with an explorer on PATH that notes each address; returns the count addresses asked for.</summary>
    Public Function AddressesOpened(ByVal action As Action, ByVal count As Integer) As String()
        Dim folder As String = NewFolder(), noted As String = Path.Combine(folder, "opened")
        File.WriteAllText(Path.Combine(folder, "explorer"), "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & noted & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "explorer")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & oldPath)
        Try
            action()
            For i As Integer = 1 To 100
                If File.Exists(noted) AndAlso File.ReadAllLines(noted).Length >= count Then Exit For
                Threading.Thread.Sleep(100)
            Next
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        Return If(File.Exists(noted), File.ReadAllLines(noted), New String() {})
    End Function

    ''' <summary>Starts App.exe as a user does: its own HOME, stubs/ on PATH, MONO_IOMAP=all and this run's X display.</summary>
    Public Function StartApp(ByVal home As String, ByVal ParamArray args() As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppFolder, "App.exe") & """ " & String.Join(" ", args.Select(Function(a) """" & a & """")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.EnvironmentVariables("HOME") = home
        info.EnvironmentVariables.Remove("XDG_CONFIG_HOME")
        info.EnvironmentVariables.Remove("XDG_DATA_HOME")
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        info.EnvironmentVariables("PATH") = StubsFolder & ":" & Environment.GetEnvironmentVariable("PATH")
        Return Process.Start(info)
    End Function

    ''' <summary>Runs App.exe to its end (a minute at most) and returns what it printed.</summary>
    Public Function RunApp(ByVal home As String, ByVal ParamArray args() As String) As String
        Using app As Process = StartApp(home, args)
            If Not app.WaitForExit(60000) Then app.Kill()
            Return app.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>Starts App.exe; true once it shows an X window titled title, within 30 seconds. The program is ended then.</summary>
    Public Function WindowShown(ByVal title As String, ByVal home As String, ByVal ParamArray args() As String) As Boolean
        Using app As Process = StartApp(home, args)
            Try
                For i As Integer = 1 To 60
                    Dim info As New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                    Using x As Process = Process.Start(info)
                        If x.StandardOutput.ReadToEnd().Contains("""" & title & """") Then Return True
                    End Using
                    Threading.Thread.Sleep(500)
                Next
                Return False
            Finally
                app.Kill()
            End Try
        End Using
    End Function

    ''' <summary>Writes a one-page PDF that shows text.</summary>
    Public Sub MakePdf(ByVal file As String, ByVal text As String)
        Dim content As String = "BT /F1 18 Tf 20 100 Td (" & text & ") Tj ET"
        Dim objects() As String = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 300 200] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
            "<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>"}
        Dim pdf As New StringBuilder("%PDF-1.4" & vbLf), xref As New StringBuilder()
        For i As Integer = 0 To objects.Length - 1
            xref.Append(pdf.Length.ToString("0000000000") & " 00000 n " & vbLf)
            pdf.Append(i + 1 & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
        Next
        Dim start As Integer = pdf.Length
        pdf.Append("xref" & vbLf & "0 6" & vbLf & "0000000000 65535 f " & vbLf & xref.ToString() & "trailer" & vbLf & "<< /Size 6 /Root 1 0 R >>" & vbLf & "startxref" & vbLf & start & vbLf & "%%EOF" & vbLf)
        IO.File.WriteAllText(file, pdf.ToString(), Encoding.ASCII)
    End Sub
End Module
