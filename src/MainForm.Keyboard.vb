' Maps keystrokes on the main form to the same click handlers that the menus and buttons use, and
' records the window's size and position while it is in its normal state. Each KeyDown first moves
' focus to BottomPanel. It then tests the key against a flat run of independent If blocks and
' calls every handler whose key and modifier condition matches, passing Nothing for sender and
' arguments. Modifier checks split one key between two actions, such as Space for play/pause and
' Ctrl+Space for stop. The SizeChanged and LocationChanged handlers keep RzWidth, RzHeight, RzX
' and RzY current as strings.
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The blocks are not chained with ElseIf, so every test runs for each keystroke. The modifier
    ''' conditions keep paired bindings apart, but keys tested without any modifier still fire when
    ''' Ctrl, Shift or Alt is held. Every handler is called with Nothing as sender and event args,
    ''' so any handler reached from here must not use either.
    ''' </summary>
    Private Sub MainForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown

        ' This runs for every key, mapped or not, before any action, so after any key down the
        ' focus sits on BottomPanel rather than on the control that had it.
        BottomPanel.Focus()

        If e.KeyCode = Keys.F2 Then
            OpenFileToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F3 Then
            OpenURLToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F4 Then
            CloseToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' Space splits on Ctrl: plain Space toggles play/pause and Ctrl+Space stops. Shift and Alt
        ' are not checked.
        If e.Control = False AndAlso e.KeyCode = Keys.Space Then
            PlayPauseBTN_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.Space Then
            StopBTN_Click(Nothing, Nothing)
        End If

        ' The digit keys 1 to 4 select the four size entries with no modifier test.
        If e.KeyCode = Keys.D1 Then
            HalfSizeToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.D2 Then
            NormalSizeToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.D3 Then
            OneAndaHalfSizeToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.D4 Then
            DoubleSizeToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' The arrow seeks use Ctrl and Shift to pick the step. Neither gives the 10 items, Ctrl
        ' alone the 60 items and Shift alone the 300 items, while Ctrl+Shift matches none. Alt is
        ' not checked, so Alt+Left still reaches the 10 item. Each test is also gated on the menu
        ' item's Enabled flag, so the keyboard cannot seek when the menu would not allow it.
        If e.Control = False AndAlso e.Shift = False AndAlso _
        e.KeyCode = Keys.Left AndAlso Backward10ToolStripMenuItem.Enabled = True Then
            Backward10ToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.Shift = False AndAlso _
        e.KeyCode = Keys.Right AndAlso Forward10ToolStripMenuItem.Enabled = True Then
            Forward10ToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control AndAlso Not e.Shift AndAlso _
        e.KeyCode = Keys.Left AndAlso Backward60ToolStripMenuItem.Enabled = True Then
            Backward60ToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control AndAlso Not e.Shift AndAlso _
        e.KeyCode = Keys.Right AndAlso Forward60ToolStripMenuItem.Enabled = True Then
            Forward60ToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.Shift = True AndAlso _
        e.KeyCode = Keys.Left AndAlso Backward300ToolStripMenuItem.Enabled = True Then
            Backward300ToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.Shift = True AndAlso _
        e.KeyCode = Keys.Right AndAlso Forward300ToolStripMenuItem.Enabled = True Then
            Forward300ToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' Up and Down split on Alt: without it they change the volume, and with it they reach the
        ' font handlers further down.
        If e.Alt = False AndAlso e.KeyCode = Keys.Up Then
            VolumeUpToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Alt = False AndAlso e.KeyCode = Keys.Down Then
            VolumeDownToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' Each numeric keypad key has one action without Ctrl and another with it. For example,
        ' NumPad5 without Ctrl goes to VPResetToolStripMenuItem_Click, and with Ctrl it goes to
        ' VCMToolStripMenuItem_Click. These key codes arrive only with Num Lock on; with it off
        ' the pad sends arrow codes instead, which reach the seek and volume tests.
        If e.Control = False AndAlso e.KeyCode = Keys.NumPad5 Then
            VPResetToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.NumPad6 Then
            VRMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.NumPad4 Then
            VLMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.NumPad8 Then
            VTMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.NumPad2 Then
            VBMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.NumPad5 Then
            VCMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.NumPad9 Then
            VSPToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.NumPad1 Then
            VSMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.NumPad6 Then
            VWSPToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.NumPad4 Then
            VWSMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.NumPad8 Then
            VHSPToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.NumPad2 Then
            VHSMToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' Enter and F1 each split on Ctrl: the plain key calls the first handler and the Ctrl
        ' chord calls the second.
        If e.Control = False AndAlso e.KeyCode = Keys.Enter Then
            FSToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.Enter Then
            StrFSToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.F1 Then
            ProgramInfoToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            FileInfoToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' F checks no modifier, so Ctrl+F or Alt+F also frame-steps.
        If e.KeyCode = Keys.F Then
            FrameStepToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' Z and R are shared with Ctrl bindings below. Ctrl+Z reaches mirror and not normal speed,
        ' and Ctrl+R reaches sharpen and not contrast down, because these plain-key tests require
        ' Control to be False.
        If e.Control = False AndAlso e.KeyCode = Keys.Z Then
            NormalSpeedToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.X Then
            SlowSpeedToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.C Then
            FastSpeedToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.M Then
            MuteToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.V Then
            flipToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.Z Then
            mirrorToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.B Then
            BlurToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.R Then
            SharpenToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.N Then
            hqdn3dToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' The picture adjustment letters W, E, T, Y, U, I, O, L, P and Q check no modifier, so
        ' Ctrl, Shift or Alt with them still fires the action.
        If e.KeyCode = Keys.W Then
            brightnessDToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.E Then
            brightnessUToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Control = False AndAlso e.KeyCode = Keys.R Then
            contrastDToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.T Then
            contrastUToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.Y Then
            saturationDToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.U Then
            saturationUToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.I Then
            hueDToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.O Then
            hueUToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.L Then
            gammaDToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.P Then
            gammaUToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.Q Then
            ScDefToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' The slash, comma and period keys split on Shift. With Shift they call the Sync handlers
        ' here, and without it they call SDefSync, SSlowSync and SFastSync further down.
        ' OemQuestion, Oemcomma and OemPeriod name physical key positions, so on non-US layouts
        ' these keys may sit elsewhere.
        If e.Shift AndAlso e.KeyCode = Keys.OemQuestion Then
            SyncDefToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Shift AndAlso e.KeyCode = Keys.Oemcomma Then
            SyncSlowToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Shift AndAlso e.KeyCode = Keys.OemPeriod Then
            SyncFastToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Shift AndAlso e.KeyCode = Keys.A Then
            AEQToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Alt AndAlso e.KeyCode = Keys.H Then
            SubShowToolStripMenuItem_Click(Nothing, Nothing)
            ' Setting SuppressKeyPress also marks the event handled and stops the matching
            ' KeyPress, so the Alt chord is not passed on as a character.
            e.SuppressKeyPress = True
        End If

        If e.Shift = False AndAlso e.KeyCode = Keys.OemQuestion Then
            SDefSyncToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Shift = False AndAlso e.KeyCode = Keys.Oemcomma Then
            SSlowSyncToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Shift = False AndAlso e.KeyCode = Keys.OemPeriod Then
            SFastSyncToolStripMenuItem_Click(Nothing, Nothing)
        End If

        ' The bracket keys step through subtitles with no modifier test.
        If e.KeyCode = Keys.OemOpenBrackets Then
            PreviousSubToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.OemCloseBrackets Then
            NextSubToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Alt = True AndAlso e.KeyCode = Keys.Up Then
            FontBgToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Alt = True AndAlso e.KeyCode = Keys.Down Then
            FontSlToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.Alt AndAlso e.KeyCode = Keys.S Then
            SubConfToolStripMenuItem_Click(Nothing, Nothing)
            ' Alt+S is suppressed for the same reason as Alt+H. Plain S has no binding.
            e.SuppressKeyPress = True
        End If

        ' PageUp and PageDown step to the previous or next file regardless of modifiers.
        If e.KeyCode = Keys.PageUp Then
            PrevFileToolStripMenuItem_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.PageDown Then
            NextFileToolStripMenuItem_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub MainForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.SizeChanged
        ' Only normal-state sizes are stored, so maximizing or minimizing does not overwrite the
        ' values for restored dimensions. For example, after an 800 by 600 window is maximized,
        ' RzWidth and RzHeight keep "800" and "600". CStr stores them as strings.
        If WindowState = FormWindowState.Normal Then
            RzWidth = CStr(Size.Width)
            RzHeight = CStr(Size.Height)
        End If
    End Sub

    Private Sub MainForm_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.LocationChanged
        ' Minimized windows are moved far off-screen by Windows (coordinates around -32000). This
        ' guard keeps such positions, and maximized ones, out of RzX and RzY.
        If WindowState = FormWindowState.Normal Then
            RzX = CStr(Location.X)
            RzY = CStr(Location.Y)
        End If
    End Sub

End Class
