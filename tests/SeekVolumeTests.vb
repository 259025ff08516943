Imports System.Globalization
Imports System.Reflection

Public Class SeekVolumeTests

    ''' <summary>
    ''' time_pos is parsed with the invariant culture, so a dot decimal separator reads correctly
    ''' whatever the machine's locale.
    ''' </summary>
    Private Shared Function Position() As Double
        Return Double.Parse(Ask("time_pos"), CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub SeekCommandsTheSliderAndFrameStepMoveThePlayback()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' The jump is ten seconds forward from near the start; the upper bound allows for play
        ' time while the check settles.
        Run(Sub() F.Forward10ToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Position() > 9.5 AndAlso Position() < 14))
        Assert.StartsWith("탐색", Run(Function() F.OSDLabel.Text))
        Run(Sub() F.Backward10ToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Position() < 4))
        ' A click on the slider's knob seeks to where the knob stands.
        Run(Sub()
                ' The knob is centred, its left edge at half the spare width, which on the
                ' 30-second file means about 15 s, hence the range 13 to 18.
                F.Slider.Left = (F.SliderPan.Width - F.Slider.Width) \ 2
                GetType(LMPlayer.MainForm).GetMethod("Slider_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F, {F.Slider, EventArgs.Empty})
            End Sub)
        Assert.True(Settles(Function() Position() > 13 AndAlso Position() < 18))
        ' A frame step must leave the engine paused.
        Run(Sub() F.FrameStepToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("pause") = "yes"))
        StopPlaying()
    End Sub

    <Fact>
    Public Sub SpeedVolumeAndMuteReachTheEngine()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' Speed moves in steps of 0.1: one fast click gives 1.1, and two slow clicks from there
        ' give 0.9.
        Run(Sub() F.FastSpeedToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("speed").StartsWith("1.1")))
        ' A restart that applies options keeps the speed.
        Dim Before As IntPtr = F.ProcessHandle
        Run(Sub() F.RefreshFN())
        Assert.True(WaitFor(Function() F.ProcessHandle <> Before AndAlso CBool(Field("ProcessV"))))
        Assert.True(Settles(Function() Ask("speed").StartsWith("1.1")))
        Run(Sub() F.SlowSpeedToolStripMenuItem.PerformClick())
        Run(Sub() F.SlowSpeedToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("speed").StartsWith("0.9")))
        Run(Sub() F.NormalSpeedToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("speed").StartsWith("1.0")))

        ' Volume moves in steps of 5: 50 becomes 55, then goes back to 50.
        Run(Sub() F.VolVal.Text = "50")
        Run(Sub() F.VolumeUpToolStripMenuItem.PerformClick())
        Assert.Equal("55", Run(Function() F.VolVal.Text))
        Assert.True(Settles(Function() Ask("volume").StartsWith("55")))
        Run(Sub() F.VolumeDownToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("volume").StartsWith("50")))

        Run(Sub() F.MuteToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("mute") = "yes"))
        ' A new level while muted keeps the engine muted, and is heard once mute is off.
        Run(Sub() F.VolumeUpToolStripMenuItem.PerformClick())
        Assert.Equal("yes", Ask("mute"))
        Run(Sub() F.MuteToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("mute") = "no" AndAlso Ask("volume").StartsWith("55")))
        StopPlaying()
    End Sub

    <Fact>
    Public Sub TheTimeLabelShowsPositionAndLength()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' The label must show a position between 1 and 9 seconds, then the 30-second length.
        Assert.True(WaitFor(Function() F.hmssp.Text Like "00:00:0[1-9] / 00:00:30"))
        StopPlaying()
    End Sub

    <Fact>
    Public Sub TimesAreWrittenAsHoursMinutesSeconds()
        ' 3725.25 s is 1 h, 2 min and 5.25 s; True adds the hundredths.
        Assert.Equal("01:02:05.25", LMPlayer.MainForm.TIME_TO_HMSMSTIME(3725.25, True))
        ' False drops the fraction, so 75.5 s shows as 00:01:15.
        Assert.Equal("00:01:15", LMPlayer.MainForm.TIME_TO_HMSMSTIME(75.5, False))
        Assert.Equal("00:00:09.50", LMPlayer.MainForm.TIME_TO_HMSMSTIME(9.5, True))
        ' A negative time shows as zero.
        Assert.Equal("00:00:00", LMPlayer.MainForm.TIME_TO_HMSMSTIME(-1, False))
    End Sub

End Class
