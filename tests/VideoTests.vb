Imports System.Reflection

''' <summary>
''' Plays files from the media folder and checks each choice in three ways: in the engine's command
''' line read from /proc, in property answers through Ask, or in the window's own controls.
''' </summary>
Public Class VideoTests

    <Fact>
    Public Sub OutputScalerFiltersAndDeinterlaceRestartTheEngineWithTheirOptions()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' Restart clicks the item, waits until a new engine process handle appears, then returns
        ' that process's command line.
        Assert.Contains("-vo matrixview,", Restart(Function() F.MatrixViewToolStripMenuItem))
        Assert.Contains("-sws 9", Restart(Function() F.LanczosToolStripMenuItem))
        ' The Run returns "" only so that setting Checked happens before the flip restart.
        ' Checking the item directly starts no engine, so one restart must carry both filters, in
        ' the order pp=hb,flip,eq2.
        Assert.Contains("-vf pp=hb,flip,eq2", Run(Function()
                                                      F.HorizontalDeblockingFilterToolStripMenuItem.Checked = True
                                                      Return ""
                                                  End Function) & Restart(Function() F.flipToolStripMenuItem))
        ' movie.mkv is not interlaced, so choosing YADIF must leave it out of the command line.
        Assert.DoesNotContain("yadif", Restart(Function() F.YADIFToolStripMenuItem))
        ' These clicks undo the choices made above before the next file plays. The check that
        ' follows expects exactly -vf yadif,eq2, so flip and the deblocking filter must no longer
        ' apply.
        Run(Sub()
                F.OpenGLToolStripMenuItem.PerformClick()
                F.BicubicToolStripMenuItem.PerformClick()
                F.HorizontalDeblockingFilterToolStripMenuItem.PerformClick()
                F.flipToolStripMenuItem.PerformClick()
            End Sub)
        ' Interlaced video goes through the chosen deinterlacer.
        Play("interlaced.mkv")
        Assert.Equal("Interlaced", Field("InterlacedVStr"))
        Assert.Contains("-vf yadif,eq2", CommandLine())
        ' Switching to the FFmpeg deinterlacer leaves YADIF unselected for later tests.
        Run(Sub() F.FFmpegDeinterlacerToolStripMenuItem.PerformClick())
        StopPlaying()
    End Sub

    <Fact>
    Public Sub PictureAdjustmentsReachTheEngine()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        Run(Sub()
                ' Two brightness-up clicks and one contrast-down click are expected to read back
                ' as 10 and -5. That is a step of 5 each: 2 × 5 = 10 and 1 × -5 = -5.
                F.brightnessUToolStripMenuItem.PerformClick()
                F.brightnessUToolStripMenuItem.PerformClick()
                F.contrastDToolStripMenuItem.PerformClick()
            End Sub)
        ' Settles polls from the test thread while Ask itself works on the window thread, because
        ' the engine applies the change some time after the click.
        Assert.True(Settles(Function() Ask("brightness") = "10" AndAlso Ask("contrast") = "-5"))
        ' The on-screen label shows the latest adjustment, which is the contrast change.
        Assert.StartsWith("영상 대비", Run(Function() F.OSDLabel.Text))
        Run(Sub() F.ScDefToolStripMenuItem.PerformClick())
        Assert.True(Settles(Function() Ask("brightness") = "0"))
        Assert.Equal(0, F.brightnessVS)
        StopPlaying()
    End Sub

    <Fact>
    Public Sub AspectSizePositionAndFullScreenShapeTheVideoArea()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' 16:9 is about 1.778, hence the 1.75–1.8 range.
        Run(Sub() F.Aspect169ToolStripMenuItem.PerformClick())
        Run(Sub()
                Assert.Equal("Aspect169", F.AspectComboBox.Text)
                Assert.True(F.Aspect169ToolStripMenuItem.Checked AndAlso Not F.AspectOutputToolStripMenuItem.Checked)
                Dim P As Panel = F.VideoWindowInPanel, O As Panel = F.VideoWindowOutPanel
                Assert.InRange(P.Width / P.Height, 1.75, 1.8)
                ' Left×2 + Width − outer Width is zero when the left and right margins match. ±1
                ' allows an odd leftover pixel.
                Assert.InRange(P.Left * 2 + P.Width - O.Width, -1, 1)
                Assert.InRange(P.Top * 2 + P.Height - O.Height, -1, 1)
            End Sub)
        Run(Sub() F.AspectNoToolStripMenuItem.PerformClick())
        Assert.Equal(Run(Function() F.VideoWindowOutPanel.Size), Run(Function() F.VideoWindowInPanel.Size))
        Run(Sub() F.AspectComboBox.Text = "AspectOutput")

        Run(Sub() F.DoubleSizeToolStripMenuItem.PerformClick())
        Assert.Equal(New Size(640, 480), Run(Function() F.VideoWindowOutPanel.Size))
        ' A restart that applies options keeps the window's size.
        Restart(Function() F.flipToolStripMenuItem)
        ' The size is read only after PlayTaskTimer stops, once the restart's work is done.
        Assert.True(WaitFor(Function() Not F.PlayTaskTimer.Enabled))
        Assert.Equal(New Size(640, 480), Run(Function() F.VideoWindowOutPanel.Size))
        Run(Sub() F.flipToolStripMenuItem.Checked = False)

        Run(Sub() F.VSPToolStripMenuItem.PerformClick())
        ' 650 = 640 + 2×5 and 490 = 480 + 2×5, with the corner at −5, so the video grows by 5 px
        ' on every side and stays centred.
        Assert.Equal(New Rectangle(-5, -5, 650, 490), Run(Function() F.DMVideoWindow.Bounds))
        Run(Sub() F.VRMToolStripMenuItem.PerformClick())
        Assert.Equal(5, Run(Function() F.DMVideoWindow.Left))
        Run(Sub() F.VPResetToolStripMenuItem.PerformClick())
        Assert.Equal(New Rectangle(0, 0, 640, 480), Run(Function() F.DMVideoWindow.Bounds))

        ' Saves the normal bounds to compare with after leaving full screen.
        Dim Window As Rectangle = Run(Function() F.Bounds)
        Run(Sub()
                F.BVFullToolStripMenuItem.PerformClick()
                F.FSToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal(Run(Function() Screen.PrimaryScreen.Bounds), Run(Function() F.Bounds))
        Assert.Equal(FormBorderStyle.None, F.FormBorderStyle)
        ' With the cursor away from the bottom, full screen hides the bottom panel after a while,
        ' hence WaitFor.
        Run(Sub() Cursor.Position = New Point(5, 5))
        Assert.True(WaitFor(Function() Not F.BottomPanel.Visible))
        Run(Sub()
                ' The cursor goes back to the corner before leaving full screen, for the same
                ' reason MainWindow keeps it off the window.
                Cursor.Position = New Point(Screen.PrimaryScreen.Bounds.Right - 1, Screen.PrimaryScreen.Bounds.Bottom - 1)
                F.FSToolStripMenuItem2.PerformClick()
            End Sub)
        Assert.Equal(Window, Run(Function() F.Bounds))
        Assert.True(WaitFor(Function() F.BottomPanel.Visible))
        Run(Sub() F.BVNormalToolStripMenuItem.PerformClick())

        Run(Sub() F.OnTopMostToolStripMenuItem.PerformClick())
        ' TopMost can change after the click returns, so it is polled.
        Assert.True(WaitFor(Function() F.TopMost))
        Run(Sub() F.OffTopMostToolStripMenuItem.PerformClick())
        Assert.True(WaitFor(Function() Not F.TopMost))
        Run(Sub() F.PlayTopMostToolStripMenuItem.PerformClick())

        ' The first click unchecks the option and the second puts it back, so it is left as found.
        Run(Sub() F.PlayStartOriginSizePlayToolStripMenuItem.PerformClick())
        Assert.False(F.PlayStartOriginSizePlayToolStripMenuItem.Checked)
        Run(Sub() F.PlayStartOriginSizePlayToolStripMenuItem.PerformClick())
        ' The process priority: here only the menu's check changes.
        Run(Sub() F.PNormalToolStripMenuItem.PerformClick())
        Assert.True(F.PNormalToolStripMenuItem.Checked AndAlso Not F.PHighToolStripMenuItem.Checked)
        Run(Sub() F.PHighToolStripMenuItem.PerformClick())
        StopPlaying()
    End Sub

    <Fact>
    Public Sub KeysReachTheirHandlers()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' MainForm_KeyDown is private, so keys reach it by reflection with the form as sender, not
        ' through the keyboard.
        Dim KeyDown As MethodInfo = GetType(LMPlayer.MainForm).GetMethod("MainForm_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim Press = Sub(K As Keys) Run(Sub() KeyDown.Invoke(F, {F, New KeyEventArgs(K)}))
        ' M is pressed twice, so mute is seen as yes and then switched off again.
        Press(Keys.M)
        Assert.True(Settles(Function() Ask("mute") = "yes"))
        Press(Keys.M)
        Run(Sub() F.VolVal.Text = "50")
        Press(Keys.Up)
        ' From 50, Up should give 55. StartsWith allows the engine to answer with decimals.
        Assert.True(Settles(Function() Ask("volume").StartsWith("55")))
        ' Ctrl+Enter sets StrFullV to "StrFS". A plain Enter then brings back the sizable border.
        Press(Keys.Control Or Keys.Enter)
        Assert.Equal("StrFS", Field("StrFullV"))
        Press(Keys.Enter)
        Assert.Equal(FormBorderStyle.Sizable, F.FormBorderStyle)
        Press(Keys.D4)
        Assert.Equal(New Size(640, 480), Run(Function() F.VideoWindowOutPanel.Size))
        Press(Keys.Space)
        Assert.True(Settles(Function() Ask("pause") = "yes"))
        ' Ctrl+Space ends playback, which is checked through OpenVL, so no StopPlaying follows.
        Press(Keys.Control Or Keys.Space)
        Assert.True(WaitFor(Function() Not F.OpenVL))
    End Sub

End Class
