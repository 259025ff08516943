Imports Microsoft.Win32

Public Class FileWindowsTests

    <Fact>
    Public Sub FileInfoShowsTheReportOfThePlayingFile()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' The report window's text is read in the same Run call that opens it.
        Dim Report As String = Run(Function()
                                       F.FileInfoToolStripMenuItem.PerformClick()
                                       Return LMPlayer.My.MyProject.Forms.FileInfoForm.FileInfoTextBox.Text
                                   End Function)
        Assert.Contains("Matroska", Report)
        Assert.Contains("AVC", Report)
        ' The sample lasts 30 seconds, and the whitespace before the colon may vary in width.
        Assert.Matches("Duration\s+: 30 s", Report)
        Assert.Contains("movie.mkv - ", Run(Function() LMPlayer.My.MyProject.Forms.FileInfoForm.Text))
        Run(Sub() LMPlayer.My.MyProject.Forms.FileInfoForm.Close())
        StopPlaying()
    End Sub

    <Fact>
    Public Sub ApplyWritesTheCheckedAssociationsAndRemovesTheOthers()
        Dim Extensions As String() = Nothing
        Dim Root As RegistryKey = Registry.ClassesRoot
        ' Kept records each extension's default value before the test, or Nothing where the key is
        ' absent, for the restore in Finally.
        Dim Kept As New Dictionary(Of String, Object)
        Dim Window As LMPlayer.FileConForm = Run(Function()
                                                    MainWindow().FileConFormToolStripMenuItem.PerformClick()
                                                    Return LMPlayer.My.MyProject.Forms.FileConForm
                                                End Function)
        Extensions = Run(Function() Window.ExtensionListView.Items.Cast(Of ListViewItem).Select(Function(I) I.Text).ToArray())
        Assert.Equal(18, Extensions.Length)
        For Each E As String In Extensions
            Dim Key As RegistryKey = Root.OpenSubKey(E)
            Kept(E) = If(Key Is Nothing, Nothing, Key.GetValue(""))
        Next
        Try
            ' An .avi owned by another name shows that Apply leaves a foreign association in
            ' place.
            Root.CreateSubKey(".avi").SetValue("", "Other.avi")
            Run(Sub()
                    For Each I As ListViewItem In Window.ExtensionListView.Items
                        ' Only .mkv is checked before Apply.
                        I.Checked = I.Text = ".mkv"
                    Next
                    Window.ExtensionApplyBTN.PerformClick()
                End Sub)
            Assert.Equal("LMPlayer.mkv", Root.OpenSubKey(".mkv").GetValue(""))
            ' The open command is the quoted executable path, then the quoted %l and a trailing
            ' space.
            Assert.Equal("""" & Application.ExecutablePath & """ ""%l"" ", Root.OpenSubKey("LMPlayer.mkv\shell\open\command").GetValue(""))
            ' Another program's association stays.
            Assert.Equal("Other.avi", Root.OpenSubKey(".avi").GetValue(""))
            Assert.Null(Root.OpenSubKey("LMPlayer.avi"))
            Run(Sub()
                    ' Item 6 is taken to be .mkv: unchecking it must remove the LMPlayer.mkv key
                    ' and empty the .mkv default value while that key remains.
                    Window.ExtensionListView.Items(6).Checked = False
                    Window.ExtensionApplyBTN.PerformClick()
                End Sub)
            Assert.Null(Root.OpenSubKey("LMPlayer.mkv"))
            Assert.Null(Root.OpenSubKey(".mkv").GetValue(""))
        Finally
            Run(Sub() Window.Close())
            ' Each extension's LMPlayer key is removed, and its own key is restored or deleted;
            ' DeleteSubKeyTree with False does not throw on a missing key.
            For Each E As String In Extensions
                Root.DeleteSubKeyTree("LMPlayer" & E, False)
                If Kept(E) Is Nothing Then Root.DeleteSubKeyTree(E, False) Else Root.CreateSubKey(E).SetValue("", Kept(E))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub FontScanOutputShowsTheFontCacheWindowUntilOtherOutput()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim Scan As LMPlayer.FontCIForm = Nothing
        ' Read at once: the engine's next status line closes the window again.
        Dim Shown As String = Run(Function()
                                      ' WriteToOutputBox is private, so a font-scan line is fed to
                                      ' it directly by reflection.
                                      GetType(LMPlayer.MainForm).GetMethod("WriteToOutputBox", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
                                          .Invoke(F, {"Scanning file C:/WINDOWS/fonts/arial.ttf" & vbLf})
                                      Scan = LMPlayer.My.MyProject.Forms.FontCIForm
                                      Return Scan.Visible & " " & F.Visible & " " & Scan.InfoTextBox.Text
                                  End Function)
        ' While a scan line is shown, the font window is visible and the main window hidden.
        Assert.StartsWith("True False Scanning file C:/WINDOWS/fonts/arial.ttf", Shown)
        ' Once further output arrives, the font window must be disposed and the main window
        ' visible again.
        Assert.True(WaitFor(Function() Scan.IsDisposed AndAlso F.Visible, 10), "the engine's next output did not close the font window")
        StopPlaying()
    End Sub

End Class
