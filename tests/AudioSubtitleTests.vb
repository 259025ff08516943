Imports System.IO

''' <summary>
''' Each test drives the main window through its menus or handlers, then checks the engine's answers
''' to Ask, its command line or the window's controls.
''' </summary>
Public Class AudioSubtitleTests

    <Fact>
    Public Sub AudioTracksAndSubtitlesAreListedSwitchAndSurviveARestart()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' The menu is polled until both audio entries exist, and only then are the texts of both
        ' menus read.
        Assert.True(WaitFor(Function() F.AudioSelectToolStripMenuItem.DropDownItems.Count = 2))
        Assert.Equal({"0: eng", "1: kor"}, Run(Function() F.AudioSelectToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(I) I.Text).ToArray()))
        ' The subtitle menu lists the embedded English track and the external movie.srt, each
        ' numbered from 0 within its own kind.
        Assert.Equal({"0: eng", "0: movie.srt"}, Run(Function() F.SubSelToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(I) I.Text).ToArray()))
        ' Clicking the second audio entry must make the engine's switch_audio property read 1.
        Run(Sub() F.AudioSelectToolStripMenuItem.DropDownItems(1).PerformClick())
        Assert.True(Settles(Function() Ask("switch_audio") = "1"))
        ' The first subtitle entry selects embedded track 0, and the on-screen label then names
        ' it.
        Run(Sub() F.SubSelToolStripMenuItem.DropDownItems(0).PerformClick())
        Assert.True(Settles(Function() Ask("sub_demux") = "0"))
        Assert.Contains("0: eng", Run(Function() F.OSDLabel.Text))

        ' Shifts the subtitle delay; after the restart, sub_delay is expected to start with 0.1.
        Run(Sub() F.SFastSyncToolStripMenuItem.PerformClick())

        ' A restart counts as done once the process handle differs from the one held here and
        ' DetailInfoBool is set.
        Dim Before As IntPtr = F.ProcessHandle
        Run(Sub() F.RefreshFN())
        Assert.True(WaitFor(Function() F.ProcessHandle <> Before AndAlso CBool(Field("DetailInfoBool"))))
        ' The checked audio entry must survive the restart, as must the engine's track, subtitle
        ' and delay values checked next.
        Assert.True(Run(Function() CType(F.AudioSelectToolStripMenuItem.DropDownItems(1), ToolStripMenuItem).Checked))
        Assert.True(Settles(Function() Ask("switch_audio") = "1" AndAlso Ask("sub_demux") = "0" AndAlso Ask("sub_delay").StartsWith("0.1")))
        Run(Sub() F.SDefSyncToolStripMenuItem.PerformClick())
        StopPlaying()
    End Sub

    <Fact>
    Public Sub TheSubtitleWindowAndTheAudioMenusRestartTheEngineWithTheirOptions()
        Play("movie.mkv")
        Dim F As LMPlayer.MainForm = MainWindow()
        ' The subtitle settings window is opened through its menu item and returned from the same
        ' Run call.
        Dim Subtitle As LMPlayer.SubtitleForm = Run(Function()
                                                        F.SubConfToolStripMenuItem.PerformClick()
                                                        Return LMPlayer.My.MyProject.Forms.SubtitleForm
                                                    End Function)
        ' Apply restarts the engine, and the old handle tells the new process apart.
        Dim Before As IntPtr = F.ProcessHandle
        Run(Sub()
                Subtitle.SizeUpDown.Value = 30
                Subtitle.BoldCheckBox.Checked = True
                Subtitle.ApplyButton.PerformClick()
                Subtitle.Close()
            End Sub)
        Assert.True(WaitFor(Function() F.ProcessHandle <> Before AndAlso CBool(Field("ProcessV"))))
        ' Size 30 and bold reach the command line in this form.
        Assert.Contains("FontSize=30,Bold=1", CommandLine())
        ' Each item passed to Restart must add the asserted piece to the command line that Restart
        ' returns.
        Assert.Contains("-channels 6", Restart(Function() F.ch51ToolStripMenuItem))
        Assert.Contains("-srate 48000", Restart(Function() F.SP48000ToolStripMenuItem))
        Assert.Contains("-af-adv force=2", Restart(Function() F.SPLQToolStripMenuItem))
        Assert.Contains("-af-add karaoke", Restart(Function() F.karaokeToolStripMenuItem))
        Assert.Contains("-lavdopts threads=4", Restart(Function() F.DT4ToolStripMenuItem))
        Assert.Contains("debug=64", Restart(Function() F.VisualizeMotionVectorsToolStripMenuItem))
        ' The default items are clicked, karaoke and motion vectors are clicked a second time, and
        ' the subtitle size and bold values are set back, so the options return to where they
        ' began.
        Run(Sub()
                F.ch20ToolStripMenuItem.PerformClick()
                F.SPNToolStripMenuItem.PerformClick()
                F.SPHQToolStripMenuItem.PerformClick()
                F.karaokeToolStripMenuItem.PerformClick()
                F.DTAToolStripMenuItem.PerformClick()
                F.VisualizeMotionVectorsToolStripMenuItem.PerformClick()
                Subtitle = LMPlayer.My.MyProject.Forms.SubtitleForm
                F.SizeUpDownV = 18
                F.BoldCheckBoxV = False
            End Sub)

        ' The equalizer window: switching it on restarts with the ten bands; a slider sends them
        ' and the engine's 440 Hz tone, written to a file, gets quieter.
        Dim Config As String = Path.Combine(Environment.GetEnvironmentVariable("MPLAYER_HOME"), "config")
        ' The engine reads the config under MPLAYER_HOME when it starts, so this pcm line sends
        ' the restarted engine's sound into Wav.
        Dim Wav As String = Path.GetTempFileName()
        File.WriteAllText(Config, "ao=pcm:file=" & Wav & vbLf)
        Dim EQ As LMPlayer.AudioEQForm = Run(Function()
                                                 F.AEQToolStripMenuItem.PerformClick()
                                                 Return LMPlayer.My.MyProject.Forms.AudioEQForm
                                             End Function)
        Before = F.ProcessHandle
        Run(Sub()
                EQ.EQ3.Value = 6
                EQ.EQChk.Checked = True
                ' Setting Checked raises no Click event, so the click handler is invoked by
                ' reflection to bring about the restart.
                GetType(LMPlayer.AudioEQForm).GetMethod("EQChk_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(EQ, {EQ.EQChk, EventArgs.Empty})
            End Sub)
        Assert.True(WaitFor(Function() F.ProcessHandle <> Before AndAlso CBool(Field("ProcessV"))))
        ' EQ3 is the third of the ten bands, so its value 6 lands in the third place.
        Assert.Contains("equalizer=0:0:6:0:0:0:0:0:0:0", CommandLine())
        ' Rewritten only once the pcm engine is running, so later restarts play to no output and
        ' leave Wav alone.
        File.WriteAllText(Config, "ao=null" & vbLf)
        ' Level is the root mean square of a run of samples.
        Dim Level = Function(Part As Single()) Math.Sqrt(Part.Average(Function(X) X * X))
        Dim Written = Function() As Single()
                          Dim Bytes As Byte() = File.ReadAllBytes(Wav)
                          ' Skips the 44-byte WAV header and reads the rest as 4-byte floats;
                          ' integer division drops a partial last sample, so 54 bytes give 2
                          ' samples.
                          Return Enumerable.Range(0, (Bytes.Length - 44) \ 4).Select(Function(I) BitConverter.ToSingle(Bytes, 44 + I * 4)).ToArray()
                      End Function
        ' More than 24000 samples must exist before the bands are cut, so a stretch of the
        ' unchanged tone is on record.
        Assert.True(WaitFor(Function() Written().Length > 24000), "no sound was written")
        Run(Sub()
                EQ.EQ4.Value = -12
                EQ.EQ5.Value = -12
                ' Only EQ5's scroll handler is invoked; the quieter tail asserted later depends on
                ' it sending the cut bands.
                GetType(LMPlayer.AudioEQForm).GetMethod("EQ5_Scroll", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(EQ, {EQ.EQ5, EventArgs.Empty})
            End Sub)
        Dim Sent As Integer = Written().Length
        ' 48000 more samples after the change give the engine time to apply it before the tail is
        ' measured.
        Assert.True(WaitFor(Function() Written().Length > Sent + 48000), "the sound stopped")
        StopPlaying()
        Dim Samples As Single() = Written()
        ' The last 12000 samples must be at most half as loud as the first 12000; for a first
        ' level of 0.4, the tail must lie between 0 and 0.2.
        Assert.InRange(Level(Samples.Skip(Samples.Length - 12000).ToArray()), 0, Level(Samples.Take(12000).ToArray()) / 2)
        ' The window and the main form's stored equalizer values are cleared, so the next engine
        ' start runs without the equalizer.
        Run(Sub()
                EQ.EQChk.Checked = False
                EQ.Close()
                F.EQCHKV = False
                F.EQ3V = 0 : F.EQ4V = 0 : F.EQ5V = 0
            End Sub)
        File.Delete(Wav)

        ' HRTF takes 48 kHz only: a 44.1 kHz track plays through a resample. "Auto Select" lets the
        ' engine guess a subtitle's encoding.
        Run(Sub()
                F.HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = True
                F.EncComboBoxV = "Auto Select"
            End Sub)
        Play("next.mkv")
        Assert.EndsWith("next.mkv", F.FilePathV)
        ' With Auto Select, the engine is told to detect the encoding with enca, taking ko as the
        ' language and cp949 as the fallback.
        Assert.Contains("-subcp enca:ko:cp949", CommandLine())
        Run(Sub() F.HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False)
        StopPlaying()
    End Sub

    <Fact>
    Public Sub ThePlayListWindowPreviousNextAndTheLogWindow()
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim List As ListView = Run(Function()
                                       F.PlaylistToolStripMenuItem.PerformClick()
                                       Return LMPlayer.My.MyProject.Forms.PlaylistForm.ListView1
                                   End Function)
        Try
            ' The checks run inside Try, so the engine is stopped and both windows closed even
            ' when one of them fails.
            PreviousAndNext(F, List)
        Finally
            StopPlaying()
            Run(Sub()
                    LMPlayer.My.MyProject.Forms.MPlayerLogForm.Close()
                    LMPlayer.My.MyProject.Forms.PlaylistForm.Close()
                End Sub)
        End Try
    End Sub

    Private Sub PreviousAndNext(ByVal F As LMPlayer.MainForm, ByVal List As ListView)
        Play("movie.mkv", "next.mkv")
        Dim First As Integer = F.SelectPlayIndexID
        ' Both files join the list with play indexes from First upward, so exactly two entries
        ' have an index of First or more.
        Assert.Equal(2, Run(Function() List.Items.Cast(Of ListViewItem).Count(Function(I) CInt(I.SubItems(3).Text) >= First)))
        Run(Sub() F.NextFileToolStripMenuItem.PerformClick())
        ' Next must play the second file; Previous must return to the first file with its original
        ' index.
        Assert.True(WaitFor(Function() F.FilePathV.EndsWith("next.mkv") AndAlso F.OpenVL))
        Run(Sub() F.PrevFileToolStripMenuItem.PerformClick())
        Assert.True(WaitFor(Function() F.FilePathV.EndsWith("movie.mkv") AndAlso F.SelectPlayIndexID = First AndAlso F.OpenVL))
        Run(Sub() F.MPlayerLogToolStripMenuItem.PerformClick())
        ' The log window must show the engine's output, where status lines begin with A:.
        Assert.True(WaitFor(Function() LMPlayer.My.MyProject.Forms.MPlayerLogForm.Visible AndAlso LMPlayer.My.MyProject.Forms.MPlayerLogForm.OutputBox3.Text.StartsWith("A:")))
    End Sub

    <Fact>
    Public Sub SubtitleEncodingsComeFromTheByteOrderMark()
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim Sample As String = Path.GetTempFileName()
        Dim Check = Function(Bytes As Byte()) As String
                        File.WriteAllBytes(Sample, Bytes)
                        Return F.UTFCHKFN(Sample)
                    End Function
        ' Each byte order mark names its encoding, and four bytes without one give an empty
        ' answer.
        Assert.Equal("UTF-8", Check({&HEF, &HBB, &HBF, &H31}))
        Assert.Equal("UTF-16LE", Check({&HFF, &HFE, &H31, 0}))
        Assert.Equal("UTF-16BE", Check({&HFE, &HFF, 0, &H31}))
        Assert.Equal("", Check({&H31, &H32, &H33, &H34}))
        ' A file another program holds open for reading only.
        Using Held As New FileStream(Sample, FileMode.Open, FileAccess.Read, FileShare.Read)
            ' A file that is open elsewhere with read sharing only also gives an empty answer.
            Assert.Equal("", F.UTFCHKFN(Sample))
        End Using
        File.Delete(Sample)
        ' A missing file gives NotFound rather than an empty string.
        Assert.Equal("NotFound", F.UTFCHKFN(Sample))
        ' ASS colours are &HAABBGGRR.
        Assert.Equal("&H800000FF", F.ColorToHEX(Color.Red.ToArgb(), 128))
        Assert.Equal("&H00FF0000", F.ColorToHEX(Color.Blue.ToArgb(), 0))
    End Sub

End Class
