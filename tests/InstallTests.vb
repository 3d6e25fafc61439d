Public Class InstallTests
    ''' <summary>
    ''' Bytes count from 0 to 250 and then start again, so over 50000 bytes the pattern does not
    ''' line up with 256-byte blocks, and a lost, doubled or shifted byte makes the comparison fail.
    ''' </summary>
    Private Shared ReadOnly Files As New Dictionary(Of String, Byte()) From {
        {"programm.exe", Enumerable.Range(0, 50000).Select(Function(i) CByte(i Mod 251)).ToArray()},
        {"liesmich.txt", Text.Encoding.UTF8.GetBytes("Liesmich")}}

    ''' <summary>Points the desktop and ApplicationData (Mono reads them from XDG's variables) into a new folder.</summary>
    Private Shared Function NewHome() As String
        Dim home As String = NewFolder()
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(home, "Desktop"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(home, ".config"))
        ' GetFolderPath already reads the variable set just above, so the folder is made in the
        ' new home. The shortcut stub's Save fails when its folder is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Return home
    End Function

    <Fact>
    Public Sub InstallDownloadsEachListedFileIntoTheFolder()
        Dim home As String = NewHome()
        Dim target As String = Path.Combine(NewFolder(), "Ziel")
        Dim served As String = Serve(Files, signed:=False)
        File.AppendAllText(Path.Combine(served, "filelist.txt"), vbCrLf)    ' a line end after the last name is no entry
        WithForm(Sub(form)
                     form.sw_s2_desktop.Status = MetroSuite.MetroSwitch.CurrentStatus.Right
                     form.sw_s2_start.Status = MetroSuite.MetroSwitch.CurrentStatus.Right
                     Install(form, served, target)
                     Assert.Equal(form.pb_s3_progress.Maximum, form.pb_s3_progress.Value)
                 End Sub)
        For Each entry In Files
            Assert.Equal(entry.Value, File.ReadAllBytes(Path.Combine(target, entry.Key)))
        Next
        Assert.Empty(Directory.GetFiles(home, "*.lnk", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub SignedInstallVerifiesTheListAndEachFile()
        NewHome()
        Dim target As String = NewFolder()
        WithForm(Sub(form)
                     form.sw_s2_signatur.Status = MetroSuite.MetroSwitch.CurrentStatus.Left
                     Install(form, Serve(Files, signed:=True), target)
                 End Sub)
        Assert.True(File.Exists(Path.Combine(target, "liesmich.txt")))
    End Sub

    <Fact>
    Public Sub InstallMakesTheDesktopAndStartMenuShortcuts()
        Dim home As String = NewHome()
        Dim target As String = NewFolder()
        WithForm(Sub(form) Install(form, Serve(Files, signed:=False), target))
        For Each link In {Path.Combine(home, "Desktop"), Path.Combine(home, ".config", "Microsoft", "Windows", "Start Menu", Programmname)}
            Dim lines As String() = File.ReadAllLines(Path.Combine(link, Programmname & ".lnk"))
            Assert.Contains("TargetPath=" & target & "\programm.exe", lines)
            Assert.Contains("WorkingDirectory=" & target, lines)
        Next
    End Sub

    <Fact>
    Public Sub IsInsideFolderRefusesNamesOutsideTheFolder()
        Dim folder As String = NewFolder()
        WithForm(Sub(form)
                     Dim isInside = Function(name As String) CBool(GetType(Form1).GetMethod("IsInsideFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {folder, name}))
                     Assert.True(isInside("programm.exe"))
                     Assert.True(isInside("daten\liesmich.txt"))
                     ' A name that climbs out with .. is refused, and so is one holding a NUL
                     ' character.
                     Assert.False(isInside("..\x"))
                     Assert.False(isInside("x" & vbNullChar))
                 End Sub)
    End Sub
End Class
