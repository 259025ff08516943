Imports System.IO
Imports System.Net
Imports System.Reflection

Public Class PlaybackTests

    <Fact>
    Public Sub AFileDroppedOnTheWindowPlaysInItAndJoinsTheList()
        Dim F As LMPlayer.MainForm = MainWindow()
        ' The drop handler is private, so it is called by reflection with a file-drop DataObject
        ' holding the full path.
        Dim Drop As MethodInfo = GetType(LMPlayer.MainForm).GetMethod("MainForm_DragDrop", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim Data As New DataObject(DataFormats.FileDrop, {Path.Combine(Media, "movie.mkv")})
        Run(Sub() Drop.Invoke(F, {F, New DragEventArgs(Data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)}))
        ' Playback has started once the shown time passes 1.5 s and the slider knob has moved off
        ' the left edge.
        Assert.True(WaitFor(Function() Val(F.NowTimeSec.Text) > 1.5 AndAlso F.Slider.Left > 0))
        ' The command line must pass -wid with the handle of the form's video panel.
        Assert.Contains("-wid " & Run(Function() F.DMVideoWindow.Handle.ToInt64()), CommandLine())
        Run(Sub()
                Assert.StartsWith("movie.mkv", F.Text)
                ' The newest playlist entry holds the full path in column 2 and the play index in
                ' column 3.
                Dim Entry As ListViewItem = F.playlistback.Items(F.playlistback.Items.Count - 1)
                Assert.Equal(Path.Combine(Media, "movie.mkv"), Entry.SubItems(2).Text)
                Assert.Equal(CStr(F.SelectPlayIndexID), Entry.SubItems(3).Text)
            End Sub)
        StopPlaying()
    End Sub

    <Fact>
    Public Sub TheURLBoxPlaysALoopbackAddress()
        Dim Port As Integer
        ' Binding to port 0 lets the system pick a free port, which is then released for the HTTP
        ' listener.
        Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        Port = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
        Using Server As New HttpListener
            Server.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            Server.Start()
            ' Exactly one request is answered, with the bytes of next.mkv.
            Server.BeginGetContext(Sub(R)
                                       Dim C As HttpListenerContext = Server.EndGetContext(R)
                                       Dim Body As Byte() = File.ReadAllBytes(Path.Combine(Media, "next.mkv"))
                                       C.Response.ContentType = "video/x-matroska"
                                       C.Response.OutputStream.Write(Body, 0, Body.Length)
                                       C.Response.Close()
                                   End Sub, Nothing)
            Dim F As LMPlayer.MainForm = MainWindow()
            Dim URL As String = "http://127.0.0.1:" & Port & "/next.mkv"
            WithDialog(Sub() F.OpenURLToolStripMenuItem.PerformClick(),
                       Sub(D)
                           ' The URL box is the first TextBox among the dialog's controls or their
                           ' direct children.
                           D.Controls.OfType(Of TextBox).Concat(D.Controls.OfType(Of Control).SelectMany(Function(C) C.Controls.OfType(Of TextBox))).First().Text = URL
                           D.AcceptButton.PerformClick()
                       End Sub)
            ' Playback counts as started when the file path equals the URL and ProcessV is set.
            Assert.True(WaitFor(Function() F.FilePathV = URL AndAlso CBool(Field("ProcessV"))))
        End Using
        StopPlaying()
    End Sub

    <Fact>
    Public Sub PauseStopAndCloseActOnThePlayback()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim Id As Integer = F.SelectPlayIndexID
        ' The button and the menu item each toggle pause, as the engine's pause property shows.
        Run(Sub() F.PlayPauseBTN.PerformClick())
        Assert.True(Settles(Function() Ask("pause") = "yes"))
        Run(Sub() F.PlayPauseToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("pause") = "no"))
        ' Stop ends playback but keeps the file and its play index, so Play starts the same file
        ' again.
        Run(Sub() F.StopBTN.PerformClick())
        Assert.True(WaitFor(Function() Not F.OpenVL))
        Assert.Equal(Id, F.SelectPlayIndexID)
        Assert.EndsWith("movie.mkv", F.FilePathV)
        Run(Sub() F.PlayPauseBTN.PerformClick())
        Assert.True(WaitFor(Function() F.OpenVL AndAlso CBool(Field("ProcessV"))))
        Run(Sub() F.CloseToolStripMenuItem.PerformClick())
        ' Close clears the open state and the path at once, so these checks need no wait.
        Assert.False(F.OpenVL)
        Assert.Equal("", F.FilePathV)
    End Sub

    <Fact>
    Public Sub AtTheEndTheNextFileOfTheListPlays()
        ' next.mkv is queued first and movie.mkv second.
        Play("next.mkv", "movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim First As Integer = F.SelectPlayIndexID
        ' When next.mkv ends, movie.mkv must play and the play index must move one place on.
        Assert.True(WaitFor(Function() F.FilePathV.EndsWith("movie.mkv") AndAlso F.OpenVL, 20))
        Assert.Equal(First + 1, F.SelectPlayIndexID)
        StopPlaying()
    End Sub

    <Fact>
    Public Sub RefreshRestartsTheEngineWhereItWas()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' seek 12 2 asks the engine for an absolute seek to 12 seconds.
        Run(Sub() F.MsgSend("seek 12 2"))
        Assert.True(WaitFor(Function() Val(F.NowTimeSec.Text) >= 12))
        Dim Before As IntPtr = F.ProcessHandle
        Run(Sub() F.RefreshFN())
        Assert.NotEqual(Before, F.ProcessHandle)
        ' The restart begins at the last position, so -ss followed by a value of 12 or more starts
        ' with "-ss 1".
        Assert.Contains("-ss 1", CommandLine())
        Assert.True(WaitFor(Function() CBool(Field("ProcessV")) AndAlso Val(F.NowTimeSec.Text) >= 12))
        Assert.EndsWith("movie.mkv", F.FilePathV)
        StopPlaying()
    End Sub

    <Fact>
    Public Sub StatusLinesSetTheTimeUnlessASeekSettles()
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim Write As MethodInfo = GetType(LMPlayer.MainForm).GetMethod("WriteToOutputBox", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim SEEKSTA As FieldInfo = GetType(LMPlayer.MainForm).GetField("SEEKSTA", BindingFlags.Instance Or BindingFlags.NonPublic)
        Run(Sub()
                ' The A: field of a status line becomes the shown time, here 12.5.
                Write.Invoke(F, {"A:  12.5 V:  12.4 A-V:  0.001 ct:  0.000 " & vbCr})
                Assert.Equal(12.5, Val(F.NowTimeSec.Text))
                ' Two lines arrive in one chunk, split by carriage returns, and the later line's
                ' 7.0 is the one shown.
                Write.Invoke(F, {"V:   3.0 0/0 " & vbCr & "A:   7.0 V:   7.0 " & vbCr})
                Assert.Equal(7, Val(F.NowTimeSec.Text))
                ' With SEEKSTA set, the status line is ignored and the time stays at 7.
                SEEKSTA.SetValue(F, True)
                Write.Invoke(F, {"A:  20.0 V:  20.0 " & vbCr})
                SEEKSTA.SetValue(F, False)
                Assert.Equal(7, Val(F.NowTimeSec.Text))
                F.NowTimeSec.Text = "0"
            End Sub)
    End Sub

End Class
