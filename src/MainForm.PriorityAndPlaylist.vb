' Menu handlers for the main form. They step the subtitle scale, set the priority of both the
' player process and this process, and keep one item checked in the DT group before calling
' RefreshFN. They also open owned child forms and move through the playlist by muting and ending
' the running player process. The OSD helpers share one sequence: stop both move timers, stop
' LTimer, set OSDLabel, show it, then restart LTimer so the display period starts again. submode
' "ass" selects ScaleUpDownV, and any other mode selects NSizeNumericUpDownV.
Imports Microsoft.Win32


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Values match the Win32 priority class flags that are passed to SetPriorityClass.
    ''' </summary>
    Public Enum PriorityClass As Integer
        REALTIME_PRIORITY_CLASS = &H100
        HIGH_PRIORITY_CLASS = &H80
        ABOVE_NORMAL_PRIORITY_CLASS = &H8000
        NORMAL_PRIORITY_CLASS = &H20
        BELOW_NORMAL_PRIORITY_CLASS = &H4000
        IDLE_PRIORITY_CLASS = &H40
    End Enum

    Public Enum DirectoryPathLength As Integer
        ''' <summary>Windows XP and earlier - 256 character limit</summary>
        WindowsXP = 256
    End Enum

    ''' <summary>
    ''' Steps the active subtitle scale down by 0.1 only while it is above 0.1, so 0.15 still steps
    ''' to 0.05 and the lowest reachable value lies between 0 and 0.1. The trailing 1 in the MPlayer
    ''' sub_scale command sets the value absolutely rather than adding it. pausing_keep_force keeps
    ''' the pause state as it was.
    ''' </summary>
    Private Sub FontSlToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontSlToolStripMenuItem.Click
        If submode = "ass" Then
            If ScaleUpDownV > 0.1 Then ScaleUpDownV = ScaleUpDownV - 0.1
            MsgSend("pausing_keep_force sub_scale " & ScaleUpDownV & " 1 ")
        Else
            If NSizeNumericUpDownV > 0.1 Then NSizeNumericUpDownV = NSizeNumericUpDownV - 0.1
            MsgSend("pausing_keep_force sub_scale " & NSizeNumericUpDownV & " 1 ")
        End If
        SScale_OSD()
    End Sub
    Private Sub FontBgToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontBgToolStripMenuItem.Click

        ' Steps up by 0.1 while the value is at most 100, so 100.0 becomes 100.1 and stops there.
        If submode = "ass" Then
            If ScaleUpDownV <= 100 Then ScaleUpDownV = ScaleUpDownV + 0.1
            MsgSend("pausing_keep_force sub_scale " & ScaleUpDownV & " 1 ")
        Else
            If NSizeNumericUpDownV <= 100 Then NSizeNumericUpDownV = NSizeNumericUpDownV + 0.1
            MsgSend("pausing_keep_force sub_scale " & NSizeNumericUpDownV & " 1 ")
        End If
        SScale_OSD()
    End Sub
    ''' <summary>
    ''' Shows the scale of whichever subtitle mode is active with one decimal, so a scale of 1 reads
    ''' "1.0".
    ''' </summary>
    Private Sub SScale_OSD()
        ' Stopping the move timers keeps them from shifting or changing the label while the scale
        ' is shown.
        LMoveTimer2.Enabled = False : If LMoveTimer.Enabled Then LMoveTimer.Enabled = False
        LTimer.Enabled = False
        If submode = "ass" Then
            OSDLabel.Text = MainFormSScaleOSD & " " & Format(ScaleUpDownV, "0.0")
        Else
            OSDLabel.Text = MainFormSScaleOSD & " " & Format(NSizeNumericUpDownV, "0.0")
        End If
        OSDLabel.Visible = True
        ' Turning LTimer off and back on restarts its interval, so each press gets a full display
        ' period.
        LTimer.Enabled = True
    End Sub

    Private Sub SubConfToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubConfToolStripMenuItem.Click
        If SubtitleForm.Visible Then Exit Sub
        ' Showing with Me as owner keeps the subtitle form tied to the main window.
        SubtitleForm.Show(Me)
    End Sub

    Private Sub MPlayerLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPlayerLogToolStripMenuItem.Click
        If MPlayerLogForm.Visible Then Exit Sub
        MPlayerLogForm.Show(Me)
        ' The log form only hides when closed, so the same box reappears and is scrolled to its
        ' caret.
        MPlayerLogForm.OutputBox2.ScrollToCaret()
    End Sub
    Private Sub VisualizeMotionVectorsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisualizeMotionVectorsToolStripMenuItem.Click
        ' The visualization items only call RefreshFN and change no state in this handler.
        RefreshFN()

    End Sub

    Private Sub VisualizeBlockTypesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisualizeBlockTypesToolStripMenuItem.Click
        RefreshFN()
    End Sub
    ''' <summary>
    ''' Each priority handler checks only its own item of the six, so exactly one stays checked.
    ''' </summary>
    Private Sub PRealtimeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PRealtimeToolStripMenuItem.Click
        PRealtimeToolStripMenuItem.Checked = True
        PHighToolStripMenuItem.Checked = False
        PAboveNormalToolStripMenuItem.Checked = False
        PNormalToolStripMenuItem.Checked = False
        PBelowNormalToolStripMenuItem.Checked = False
        PIdleToolStripMenuItem.Checked = False
        ' The class is applied only on the NT platform family, to the player process when a handle
        ' is held and to this process as well.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            If Not (ProcessHandle = Nothing) Then
                ' The handle is narrowed to Integer for the SetPriorityClass declaration used
                ' here.
                SetPriorityClass(CType(ProcessHandle, Integer), MainForm.PriorityClass.REALTIME_PRIORITY_CLASS)
            End If
            ' GetCurrentProcess returns a pseudo-handle for this process, which is nonzero.
            If GetCurrentProcess <> 0 Then SetPriorityClass(GetCurrentProcess(), MainForm.PriorityClass.REALTIME_PRIORITY_CLASS)
        End If
    End Sub
    Private Sub PHighToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PHighToolStripMenuItem.Click
        PRealtimeToolStripMenuItem.Checked = False
        PHighToolStripMenuItem.Checked = True
        PAboveNormalToolStripMenuItem.Checked = False
        PNormalToolStripMenuItem.Checked = False
        PBelowNormalToolStripMenuItem.Checked = False
        PIdleToolStripMenuItem.Checked = False
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            If Not (ProcessHandle = Nothing) Then
                ' &H80 is the high class; the same class goes to both processes.
                SetPriorityClass(CType(ProcessHandle, Integer), MainForm.PriorityClass.HIGH_PRIORITY_CLASS)
            End If
            If GetCurrentProcess <> 0 Then SetPriorityClass(GetCurrentProcess(), MainForm.PriorityClass.HIGH_PRIORITY_CLASS)
        End If
    End Sub
    Private Sub PAboveNormalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAboveNormalToolStripMenuItem.Click
        PRealtimeToolStripMenuItem.Checked = False
        PHighToolStripMenuItem.Checked = False
        PAboveNormalToolStripMenuItem.Checked = True
        PNormalToolStripMenuItem.Checked = False
        PBelowNormalToolStripMenuItem.Checked = False
        PIdleToolStripMenuItem.Checked = False
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            If Not (ProcessHandle = Nothing) Then
                ' &H8000 is the above normal class.
                SetPriorityClass(CType(ProcessHandle, Integer), MainForm.PriorityClass.ABOVE_NORMAL_PRIORITY_CLASS)
            End If
            If GetCurrentProcess <> 0 Then SetPriorityClass(GetCurrentProcess(), MainForm.PriorityClass.ABOVE_NORMAL_PRIORITY_CLASS)
        End If
    End Sub
    Private Sub PNormalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PNormalToolStripMenuItem.Click
        PRealtimeToolStripMenuItem.Checked = False
        PHighToolStripMenuItem.Checked = False
        PAboveNormalToolStripMenuItem.Checked = False
        PNormalToolStripMenuItem.Checked = True
        PBelowNormalToolStripMenuItem.Checked = False
        PIdleToolStripMenuItem.Checked = False
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            If Not (ProcessHandle = Nothing) Then
                ' &H20 is the normal class.
                SetPriorityClass(CType(ProcessHandle, Integer), MainForm.PriorityClass.NORMAL_PRIORITY_CLASS)
            End If
            If GetCurrentProcess <> 0 Then SetPriorityClass(GetCurrentProcess(), MainForm.PriorityClass.NORMAL_PRIORITY_CLASS)
        End If
    End Sub
    Private Sub PBelowNormalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBelowNormalToolStripMenuItem.Click
        PRealtimeToolStripMenuItem.Checked = False
        PHighToolStripMenuItem.Checked = False
        PAboveNormalToolStripMenuItem.Checked = False
        PNormalToolStripMenuItem.Checked = False
        PBelowNormalToolStripMenuItem.Checked = True
        PIdleToolStripMenuItem.Checked = False
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            If Not (ProcessHandle = Nothing) Then
                ' &H4000 is the below normal class.
                SetPriorityClass(CType(ProcessHandle, Integer), MainForm.PriorityClass.BELOW_NORMAL_PRIORITY_CLASS)
            End If
            If GetCurrentProcess <> 0 Then SetPriorityClass(GetCurrentProcess(), MainForm.PriorityClass.BELOW_NORMAL_PRIORITY_CLASS)
        End If
    End Sub
    Private Sub PIdleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIdleToolStripMenuItem.Click
        PRealtimeToolStripMenuItem.Checked = False
        PHighToolStripMenuItem.Checked = False
        PAboveNormalToolStripMenuItem.Checked = False
        PNormalToolStripMenuItem.Checked = False
        PBelowNormalToolStripMenuItem.Checked = False
        PIdleToolStripMenuItem.Checked = True
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            If Not (ProcessHandle = Nothing) Then
                ' &H40 is the idle class, the lowest of the six.
                SetPriorityClass(CType(ProcessHandle, Integer), MainForm.PriorityClass.IDLE_PRIORITY_CLASS)
            End If
            If GetCurrentProcess <> 0 Then SetPriorityClass(GetCurrentProcess(), MainForm.PriorityClass.IDLE_PRIORITY_CLASS)
        End If
    End Sub
    ''' <summary>
    ''' The nine DT items act as one choice: each handler checks itself and clears the other eight.
    ''' It then calls RefreshFN.
    ''' </summary>
    Private Sub DTAToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTAToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = True
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = False
        ' Checks are updated before RefreshFN runs, so anything it reads from these items already
        ' shows the new choice.
        RefreshFN()
    End Sub

    ''' <summary>
    ''' Same pattern as DTAToolStripMenuItem_Click, with DT1 as the checked item.
    ''' </summary>
    Private Sub DT1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT1ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = True
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = False
        RefreshFN()
    End Sub

    ''' <summary>
    ''' DT2 becomes the only checked item before the refresh.
    ''' </summary>
    Private Sub DT2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT2ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = True
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = False
        RefreshFN()
    End Sub

    ''' <summary>
    ''' DT3 becomes the only checked item before the refresh.
    ''' </summary>
    Private Sub DT3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT3ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = True
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = False
        RefreshFN()
    End Sub

    ''' <summary>
    ''' DT4 becomes the only checked item before the refresh.
    ''' </summary>
    Private Sub DT4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT4ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = True
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = False
        RefreshFN()
    End Sub

    ''' <summary>
    ''' DT5 becomes the only checked item before the refresh.
    ''' </summary>
    Private Sub DT5ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT5ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = True
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = False
        RefreshFN()
    End Sub

    ''' <summary>
    ''' DT6 becomes the only checked item before the refresh.
    ''' </summary>
    Private Sub DT6ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT6ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = True
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = False
        RefreshFN()
    End Sub

    ''' <summary>
    ''' DT7 becomes the only checked item before the refresh.
    ''' </summary>
    Private Sub DT7ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT7ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = True
        DT8ToolStripMenuItem.Checked = False
        RefreshFN()
    End Sub

    ''' <summary>
    ''' DT8 becomes the only checked item before the refresh.
    ''' </summary>
    Private Sub DT8ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT8ToolStripMenuItem.Click
        DTAToolStripMenuItem.Checked = False
        DT1ToolStripMenuItem.Checked = False
        DT2ToolStripMenuItem.Checked = False
        DT3ToolStripMenuItem.Checked = False
        DT4ToolStripMenuItem.Checked = False
        DT5ToolStripMenuItem.Checked = False
        DT6ToolStripMenuItem.Checked = False
        DT7ToolStripMenuItem.Checked = False
        DT8ToolStripMenuItem.Checked = True
        RefreshFN()
    End Sub


    ''' <summary>
    ''' 無効化
    ''' </summary>
    Private Sub VolumeSlider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeSlider.Click

    End Sub
    ''' <summary>
    ''' 無効化
    ''' </summary>
    Private Sub ForwardBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForwardBTN.Click

    End Sub

    Private Sub SliderPan_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SliderPan.Paint

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PlaylistToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlaylistToolStripMenuItem.Click
        ' Opens the playlist window owned by this form unless it is already visible.
        If PlaylistForm.Visible Then Exit Sub
        PlaylistForm.Show(Me)
    End Sub

    ''' <summary>
    ''' Finds the playing entry by matching column 3 against SelectPlayIndexID. It acts only when a
    ''' later entry exists and the player is open. Every list item must have at least four subitems,
    ''' or the lookup throws.
    ''' </summary>
    Private Sub NextFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextFileToolStripMenuItem.Click
        Dim L As ListView

        ' The visible playlist is used when it has items; otherwise the backing list playlistback
        ' is searched.
        If PlaylistForm.ListView1.Items.Count <> 0 Then
            L = PlaylistForm.ListView1
        Else
            L = playlistback
        End If


        If Not L.Items.Count = 0 Then
            ' The loop does not stop at a match, so entries sharing the same ID each repeat the
            ' check.
            For x As Integer = 0 To L.Items.Count - 1
                If L.Items(x).SubItems(3).Text = SelectPlayIndexID Then

                    ' With 3 items and the match at x = 2, x + 1 = 3 exceeds the last index 2, so
                    ' nothing happens.
                    If Not (x + 1 > L.Items.Count - 1) Then
                        If OpenVL Then
                            ' Volume is set to 0 before the player process is ended with exit code
                            ' 0. This handler does not change SelectPlayIndexID itself.
                            MsgSend("pausing_keep_force volume 0 1 ") : WindowsAPIs.TerminateProcess(ProcessHandle, 0)
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the next-file handler that looks for an earlier entry instead.
    ''' </summary>
    Private Sub PrevFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevFileToolStripMenuItem.Click
        Dim L As ListView

        If PlaylistForm.ListView1.Items.Count <> 0 Then
            L = PlaylistForm.ListView1
        Else
            L = playlistback
        End If
        If Not L.Items.Count = 0 Then
            For x As Integer = 0 To L.Items.Count - 1
                If L.Items(x).SubItems(3).Text = SelectPlayIndexID Then

                    ' A match at x = 0 gives -1, so the first entry has no previous item and
                    ' nothing happens.
                    If Not (x - 1 < 0) Then
                        If OpenVL Then
                            MsgSend("pausing_keep_force volume 0 1 ") : WindowsAPIs.TerminateProcess(ProcessHandle, 0)
                        End If
                        ' Unlike the next-file handler, this sets PrevListSignBool, and it does so
                        ' even when OpenVL is False.
                        PrevListSignBool = True
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub FileName_OSD()
        LMoveTimer2.Enabled = False : If LMoveTimer.Enabled Then LMoveTimer.Enabled = False
        Dim S As String = FilePathV
        ' InStr returns a position, and any nonzero position counts as True.
        If InStr(S, "/", CompareMethod.Text) Then
            S = Mid(FilePathV, InStrRev(FilePathV, "/") + 1)
        Else
            ' When there is no separator, InStrRev returns 0 and Mid starts at 1, so the whole
            ' path is shown.
            S = Mid(FilePathV, InStrRev(FilePathV, "\") + 1)
        End If

        LTimer.Enabled = False


        OSDLabel.Text = S
        OSDLabel.Visible = True
        LTimer.Enabled = True
    End Sub
    ''' <summary>
    ''' Shows MainFormRefreshOSD using the same timer sequence as the other OSD helpers, so a
    ''' previous OSD message is replaced and its display time restarts.
    ''' </summary>
    Private Sub Refresh_OSD()
        LMoveTimer2.Enabled = False : If LMoveTimer.Enabled Then LMoveTimer.Enabled = False
        LTimer.Enabled = False
        OSDLabel.Text = MainFormRefreshOSD
        OSDLabel.Visible = True
        LTimer.Enabled = True
    End Sub

    Private Sub DMVideoWindow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DMVideoWindow.MouseDown

    End Sub

    Private Sub DMVideoWindow_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DMVideoWindow.MouseMove

    End Sub

    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires once, on first display, so BottomPanel gets the initial keyboard focus
        ' instead of the first control in tab order.
        BottomPanel.Focus()
    End Sub


End Class
