''' <summary>
''' Shows a progress window while a helper process runs, then hands control back to MainForm once
''' MainForm.OutputHandle is closed. ProcessTimer counts ticks into the elapsed-time label, and
''' ExitTimer polls the output handle. ExitTimer is the only code that sets CloseOK, so any other
''' close request kills the helper through MainForm.ProcessHandle and is cancelled. The form then
''' stays open until ExitTimer sees the handle closed. Load drops this process and the helper to
''' normal priority, and FormClosed raises them to the level checked in MainForm's menu.
''' </summary>
Public Class FontCIForm

    ''' <summary>
    ''' Hit-test code telling Windows the press landed on the caption, so the system starts its own
    ''' window-move loop.
    ''' </summary>
    Private Const HTCAPTION As Integer = 2
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1

    Private Declare Function ReleaseCapture Lib "user32" () As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageW" (ByVal hwnd As IntPtr, ByVal uMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    Private ElapsedTicks As Integer = 0

    ''' <summary>
    ''' Stays False until ExitTimer decides the run is over; FormClosing reads it to tell a finished
    ''' run from an early close.
    ''' </summary>
    Public CloseOK As Boolean = False

    Private Sub ExitBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitBtn.Click
        ' With CloseOK still False this does not close the form; it goes through FormClosing,
        ' which terminates the helper and cancels.
        Me.Close()
    End Sub

    Private Sub ProcessTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessTimer.Tick
        ' ElapsedTicks counts timer ticks, not clock time.
        ElapsedTicks += 1
        ProcessTime.Text = "경과시간: " & ElapsedTicks & "초"
    End Sub

    Private Sub ExitTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitTimer.Tick
        ' The timer is disabled before closing so it cannot fire again and show MainForm a second
        ' time while the form shuts down.
        If MainForm.OutputHandle.IsClosed = True Then
            ExitTimer.Enabled = False
            MainForm.Show()
            ' Must be set before Me.Close, or FormClosing would terminate the helper again and
            ' cancel this close.
            CloseOK = True
            Me.Close()
        End If
    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The control took mouse capture on the press; releasing it lets the system move loop
            ' track the mouse instead.
            ReleaseCapture()
            ' Sending a caption press makes a drag on the panel move the window as if it were
            ' dragged by its title bar; Label2 repeats this so the label does not block dragging.
            Call SendMessage(Me.Handle, WM_NCLBUTTONDOWN, HTCAPTION, 0)
        End If
    End Sub

    Private Sub Label2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            Call SendMessage(Me.Handle, WM_NCLBUTTONDOWN, HTCAPTION, 0)
        End If
    End Sub

    ''' <summary>
    ''' With no menu item checked, both processes stay at normal.
    ''' </summary>
    Private Sub FontCIForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Outside the NT platform no priority is touched, matching the same check in Load.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub

        ' Menu items are tested from Realtime down to Idle, so the first checked one wins. Each
        ' branch applies the same class to this process and the helper, skipping whichever handle
        ' compares equal to Nothing.
        If MainForm.PRealtimeToolStripMenuItem.Checked = True Then
            If MainForm.GetCurrentProcess <> Nothing Then
                MainForm.SetPriorityClass(MainForm.GetCurrentProcess, MainForm.PriorityClass.REALTIME_PRIORITY_CLASS)
            End If

            If MainForm.ProcessHandle <> Nothing Then
                MainForm.SetPriorityClass(MainForm.ProcessHandle, MainForm.PriorityClass.REALTIME_PRIORITY_CLASS)
            End If
        ElseIf MainForm.PHighToolStripMenuItem.Checked = True Then
            If MainForm.GetCurrentProcess <> Nothing Then
                MainForm.SetPriorityClass(MainForm.GetCurrentProcess, MainForm.PriorityClass.HIGH_PRIORITY_CLASS)
            End If

            If MainForm.ProcessHandle <> Nothing Then
                MainForm.SetPriorityClass(MainForm.ProcessHandle, MainForm.PriorityClass.HIGH_PRIORITY_CLASS)
            End If
        ElseIf MainForm.PAboveNormalToolStripMenuItem.Checked = True Then
            If MainForm.GetCurrentProcess <> Nothing Then
                MainForm.SetPriorityClass(MainForm.GetCurrentProcess, MainForm.PriorityClass.ABOVE_NORMAL_PRIORITY_CLASS)
            End If

            If MainForm.ProcessHandle <> Nothing Then
                MainForm.SetPriorityClass(MainForm.ProcessHandle, MainForm.PriorityClass.ABOVE_NORMAL_PRIORITY_CLASS)
            End If
        ElseIf MainForm.PNormalToolStripMenuItem.Checked = True Then
            If MainForm.GetCurrentProcess <> Nothing Then
                MainForm.SetPriorityClass(MainForm.GetCurrentProcess, MainForm.PriorityClass.NORMAL_PRIORITY_CLASS)
            End If

            If MainForm.ProcessHandle <> Nothing Then
                MainForm.SetPriorityClass(MainForm.ProcessHandle, MainForm.PriorityClass.NORMAL_PRIORITY_CLASS)
            End If
        ElseIf MainForm.PBelowNormalToolStripMenuItem.Checked = True Then
            If MainForm.GetCurrentProcess <> Nothing Then
                MainForm.SetPriorityClass(MainForm.GetCurrentProcess, MainForm.PriorityClass.BELOW_NORMAL_PRIORITY_CLASS)
            End If

            If MainForm.ProcessHandle <> Nothing Then
                MainForm.SetPriorityClass(MainForm.ProcessHandle, MainForm.PriorityClass.BELOW_NORMAL_PRIORITY_CLASS)
            End If
        ElseIf MainForm.PIdleToolStripMenuItem.Checked = True Then
            If MainForm.GetCurrentProcess <> Nothing Then
                MainForm.SetPriorityClass(MainForm.GetCurrentProcess, MainForm.PriorityClass.IDLE_PRIORITY_CLASS)
            End If

            If MainForm.ProcessHandle <> Nothing Then
                MainForm.SetPriorityClass(MainForm.ProcessHandle, MainForm.PriorityClass.IDLE_PRIORITY_CLASS)
            End If


        End If

    End Sub

    Private Sub FontCIForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If CloseOK = False Then
            ' The helper is killed with exit code 0, and e.Cancel keeps the window open; the real
            ' close comes later from ExitTimer.
            Call WindowsAPIs.TerminateProcess(MainForm.ProcessHandle, 0)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' While fonts are prepared, this process and the helper both run at normal priority;
    ''' FormClosed restores the chosen level.
    ''' </summary>
    Private Sub FontCIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
        ' Both processes get the same class here, so FormClosed can restore them together from a
        ' single menu choice.
        If MainForm.GetCurrentProcess <> Nothing Then
            MainForm.SetPriorityClass(MainForm.GetCurrentProcess, MainForm.PriorityClass.NORMAL_PRIORITY_CLASS)
        End If

        If MainForm.ProcessHandle <> Nothing Then
            MainForm.SetPriorityClass(MainForm.ProcessHandle, MainForm.PriorityClass.NORMAL_PRIORITY_CLASS)
        End If

    End Sub

End Class
