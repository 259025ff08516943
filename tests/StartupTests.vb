Imports System.IO
Imports System.Reflection

''' <summary>
''' Each test starts the program in a child process or drives its main window through the UI
''' module's window thread. Every child process gets a fresh home folder, so settings saved in one
''' run reach only runs given the same folder.
''' </summary>
Public Class StartupTests

    ''' <summary>
    ''' Runs Program with Arguments under Mono, with a home of its own, and gives back its process
    ''' (ended, unless Wait is False).
    ''' </summary>
    Private Shared Function Child(ByVal Program As String, ByVal Arguments As String, ByVal Home As String, Optional ByVal Wait As Boolean = True) As Process
        ' The program is resolved against the test assembly's folder and quoted, so spaces in that
        ' path survive. It runs under mono with whatever Arguments follow.
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Program) & """ " & Arguments)
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        ' Pointing both HOME and XDG_CONFIG_HOME into Home sends the program's saved settings into
        ' the per-test folder instead of the user's own.
        Info.EnvironmentVariables("HOME") = Home
        Info.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(Home, ".config")
        Dim P As Process = Process.Start(Info)
        ' With Wait False the running process is returned and the caller must kill it. Otherwise a
        ' child still running after 60000 ms (60 s) is killed before the test fails, so it is not
        ' left behind.
        If Wait AndAlso Not P.WaitForExit(60000) Then
            P.Kill()
            Assert.Fail(Program & " " & Arguments & " did not end")
        End If
        Return P
    End Function

    Private Shared Function NewHome() As String
        ' Guid format "N" gives 32 hex digits without dashes, so every call gets a folder no other
        ' test shares.
        Dim Home As String = Path.Combine(Path.GetTempPath(), "lmplayer-home-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Home)
        Return Home
    End Function

    <Fact>
    Public Sub ChoicesMadeBeforeExitComeBackAtTheNextStart()
        Dim Home As String = NewHome()
        ' The "save" and "load" runs share one Home, so the second process can only see what the
        ' first one wrote there.
        Dim Saved As Process = Child("LMPlayer.Tests.exe", "save", Home)
        Assert.Equal(0, Saved.ExitCode)
        ' Trim drops the line end that follows the printed values.
        Dim Loaded As String = Child("LMPlayer.Tests.exe", "load", Home).StandardOutput.ReadToEnd().Trim()
        ' Mute, volume, DirectX off, DirectXn on, OpenGL off, the window's bounds.
        Assert.Equal("True;35;False;True;False;{X=40,Y=30,Width=700,Height=500}", Loaded)
        Directory.Delete(Home, True)
    End Sub

    <Fact>
    Public Sub AFileGivenOnTheCommandLinePlays()
        Dim Home As String = NewHome()
        Dim Movie As String = Path.Combine(Media, "next.mkv")
        ' Wait is False because the player keeps running until it is killed below.
        Dim Player As Process = Child("LMPlayer.exe", """" & Movie & """", Home, False)
        Try
            ' Looks through /proc for a process whose parent is the player and whose command line
            ' holds the movie's path. WaitFor repeats the check on the window thread for up to 20
            ' s.
            Assert.True(WaitFor(Function() Directory.GetDirectories("/proc").Any(Function(D)
                                                                                     Try
                                                                                         ' In /proc/<pid>/stat, split on spaces, index 3 is
                                                                                         ' the parent's process id.
                                                                                         Return File.ReadAllText(D & "/stat").Split(" "c)(3) = CStr(Player.Id) AndAlso File.ReadAllText(D & "/cmdline").Contains(Movie)
                                                                                     Catch ex As Exception
                                                                                         ' A process can end between the directory listing
                                                                                         ' and the read, so a failed read counts as no match.
                                                                                         Return False
                                                                                     End Try
                                                                                 End Function)))
        Finally
            ' The kill sits in Finally, so the player is ended whether or not the assertion
            ' passes.
            Player.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingALanguageRenamesTheMenusAndAutoSelectRestoresThem()
        Dim F As LMPlayer.MainForm = MainWindow()
        ' Remembers the menu text under the starting language, so it can be compared after
        ' switching away and back.
        Dim Korean As String = Run(Function() F.OpenFileToolStripMenuItem.Text)
        Run(Sub() F.LangToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(I) I.Text = "English.xml").PerformClick())
        ' LangSel reports the program's current language choice, which should now be the clicked
        ' file's name.
        Assert.Equal("English.xml", Run(Function() LMPlayer.FunctionCls.LangSel()))
        Assert.NotEqual(Korean, Run(Function() F.OpenFileToolStripMenuItem.Text))
        Assert.Equal("Play", Field("MainFormPlayBTN"))
        ' Item 0 is the Auto-select entry, as the next assertion confirms.
        Run(Sub() F.LangToolStripMenuItem.DropDownItems(0).PerformClick())
        Assert.Equal("Auto-select", Run(Function() LMPlayer.FunctionCls.LangSel()))
        Assert.Equal(Korean, Run(Function() F.OpenFileToolStripMenuItem.Text))
        Assert.Equal("재생", Field("MainFormPlayBTN"))
    End Sub

    <Fact>
    Public Sub AMissingLanguageFileIsToldAndProgramInfoShowsTheVersion()
        Dim F As LMPlayer.MainForm = MainWindow()
        ' A menu entry is added for a file that does not exist.
        Dim Missing As ToolStripItem = Run(Function() F.LangToolStripMenuItem.DropDownItems.Add("Gone.xml"))
        ' OutSelectLang is non-public, so it is invoked by reflection with the fake item as
        ' sender. WithDialog's timer closes the message box and returns its string fields joined
        ' by spaces.
        Dim Shown As String = WithDialog(Sub() GetType(LMPlayer.MainForm).GetMethod("OutSelectLang", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F, {Missing, EventArgs.Empty}),
                                         Sub(D) D.Close())
        Assert.Contains("Gone.xml not found", Shown)
        ' Removing the fake entry and going back to Auto-select leaves the shared main window as
        ' the other tests expect it.
        Run(Sub()
                F.LangToolStripMenuItem.DropDownItems.Remove(Missing)
                F.LangToolStripMenuItem.DropDownItems(0).PerformClick()
            End Sub)
        Shown = WithDialog(Sub() F.ProgramInfoToolStripMenuItem.PerformClick(), Sub(D) D.Close())
        Assert.Contains("LMPlayer v1.0.0", Shown)
    End Sub

End Class
