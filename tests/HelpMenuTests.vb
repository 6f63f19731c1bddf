Imports System.IO

''' <summary>
''' Each test here takes a frmMain or frmAbout from Forms.Shown and checks what its menus and
''' buttons do. The programs those menus start are replaced by logging scripts that LoggedPrograms
''' puts ahead of the real ones on PATH.
''' </summary>
Public Class HelpMenuTests

    ''' <summary>Puts programs named as given first on PATH, each writing its name and arguments to the returned log.</summary>
    Private Shared Function LoggedPrograms(ParamArray names As String()) As String
        ' A new random folder per call means each log starts empty. Because the newest folder is
        ' put first on PATH, its scripts win over those of earlier calls.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim log = Path.Combine(folder, "log")
        For Each name In names
            ' Each script appends one line made of the name it was started by and its arguments,
            ' so starting msra.exe with /novice logs "msra.exe /novice".
            File.WriteAllText(Path.Combine(folder, name), "#!/bin/sh" & vbLf & "echo ""$(basename ""$0"") $*"" >> '" & log & "'" & vbLf)
            ' The script must be executable to be started by name, and waiting makes sure chmod
            ' has finished before any test starts it.
            Process.Start("chmod", "+x " & Path.Combine(folder, name)).WaitForExit()
        Next
        ' Processes started after this point take the changed PATH from this process.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return log
    End Function

    Private Shared Function LinesOf(ByVal log As String, ByVal count As Integer) As String()
        Dim waited = Stopwatch.StartNew()
        ' The programs run on their own, so this polls. AndAlso binds tighter than OrElse, so the
        ' wait ends once the log has count lines or after 10 seconds. If it times out before the
        ' log exists, ReadAllLines throws.
        Do Until File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count OrElse waited.Elapsed.TotalSeconds > 10
            Threading.Thread.Sleep(100)
        Loop
        Return File.ReadAllLines(log)
    End Function

    <Fact>
    Public Sub HelpMenusStartRemoteSupportMailAndTheWeb()
        Dim log = LoggedPrograms("msra.exe", "xdg-open")
        Using main = Shown(Of frmMain)()
            main.mnuHelpRemote.PerformClick()
            Assert.Equal({"msra.exe /novice"}, LinesOf(log, 1))
        End Using
        Using about = Shown(Of frmAbout)()
            Assert.True(about.sysAbout.HasInternetAccess)
            about.mnuAppHelpEMail.PerformClick()
            about.mnuAppHelpOnlineSupport.PerformClick()
            ' Both forms write to the same log, so the remote-support line from the first form is
            ' still first and three lines are awaited.
            Assert.Equal({"msra.exe /novice", "xdg-open mailto:support@vendorsupport.example", "xdg-open http://www.vendorsupport.example"}, LinesOf(log, 3))
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndThisYearsDisclaimer()
        Using about = Shown(Of frmAbout)()
            Assert.StartsWith("About ", about.Text)
            ' The expected year is taken from the clock so the test keeps passing in later years.
            Assert.Contains("Copyright © " & Now.Year, about.sysAbout.Disclaimer)
            about.mnuAppFileExit.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ExitIsRefusedWhileAStartedProgramRuns()
        Using main = Shown(Of frmMain)()
            Using child = Process.Start("sleep", "30")
                ' The sleep process is a child of the test process that the form runs in. While it
                ' runs, Exit must show exactly one box with this caption and leave the form open.
                Assert.Equal({"OBVOTIX/Bailiff"}, MessagesOf(AddressOf main.mnuAppFileExit.PerformClick))
                Assert.False(main.IsDisposed)
                ' Waiting for the child to end makes sure it is gone before Exit is tried again.
                child.Kill()
                child.WaitForExit()
            End Using
            Assert.Empty(MessagesOf(AddressOf main.mnuAppFileExit.PerformClick))
            Assert.True(main.IsDisposed)
        End Using
    End Sub

End Class
