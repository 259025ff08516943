' Menu handlers for the player's audio and subtitle settings: channel layout, balance, audio
' filters, audio and subtitle delay, subtitle visibility and subtitle track stepping. Each handler
' updates menu check marks and either calls RefreshFN or sends a "pausing_keep_force" command
' string through MsgSend. The audio and subtitle delays are kept in audio_delayV and sub_delayV,
' so each step adds to the previous value rather than to what the player reports. The subtitle
' commands and their OSD text also depend on submode and StartTimeOffset. After a command is sent,
' an OSD helper stops LMoveTimer and LMoveTimer2, writes OSDLabel.Text, shows the label and
' restarts LTimer.
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each layout handler in this group assigns all nineteen layout items, clearing eighteen and
	''' checking its own, so after any of these clicks exactly one item is checked. A new layout
	''' item needs its line added to every handler. The handler's own item ends checked even if it
	''' was already checked, because it is set to True explicitly rather than toggled.
	''' </summary>
	Private Sub ch21ToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles ch21ToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = True
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		' RefreshFN comes after every check assignment, so anything it reads from these items
		' already reflects the single new selection.
		RefreshFN()
    End Sub
	
	Private Sub ch31ToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles ch31ToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = True
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		RefreshFN()
    End Sub

	Private Sub ch31sToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles ch31sToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = True
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		RefreshFN()
    End Sub

	Private Sub ch41sToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles ch41sToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = True
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		RefreshFN()
    End Sub

  	Private Sub ch41ToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles ch41ToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = True
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		RefreshFN()
    End Sub

	Private Sub ch51ToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles ch51ToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = True
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		RefreshFN()
    End Sub

	Private Sub dolbyslfeToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles dolbyslfeToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = True
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		RefreshFN()
    End Sub

	Private Sub dolbyplfeToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles dolbyplfeToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = True
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = False
		RefreshFN()
    End Sub
    
    ''' <summary>
    ''' HRTF belongs to the same exclusive group as the channel layouts, so choosing it clears every
    ''' layout item.
    ''' </summary>
    Private Sub HeadrelatedTransferFunctionHRTFToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles HeadrelatedTransferFunctionHRTFToolStripMenuItem.Click
		ch10ToolStripMenuItem.Checked = False
		ch20ToolStripMenuItem.Checked = False
		ch30ToolStripMenuItem.Checked = False
		ch30sToolStripMenuItem.Checked = False
		ch40sToolStripMenuItem.Checked = False
		ch40ToolStripMenuItem.Checked = False
		ch50ToolStripMenuItem.Checked = False
		dolbysToolStripMenuItem.Checked = False
		dolbypToolStripMenuItem.Checked = False
		ch11ToolStripMenuItem.Checked = False
		ch21ToolStripMenuItem.Checked = False
		ch31ToolStripMenuItem.Checked = False
		ch31sToolStripMenuItem.Checked = False
		ch41sToolStripMenuItem.Checked = False
		ch41ToolStripMenuItem.Checked = False
		ch51ToolStripMenuItem.Checked = False
		dolbyslfeToolStripMenuItem.Checked = False
		dolbyplfeToolStripMenuItem.Checked = False
		HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked = True
		RefreshFN()
    End Sub
    
    ''' <summary>
    ''' The three balance items are mutually exclusive. The first balance argument is 0 for both
    ''' channels, -1 for left and 1 for right. The check marks are set before the command and the
    ''' OSD, so the menu reflects the choice even if nothing else changes.
    ''' </summary>
    Private Sub AllChToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles AllChToolStripMenuItem.Click
        AllChToolStripMenuItem.Checked = True
        LeftChToolStripMenuItem.Checked = False
        RightChToolStripMenuItem.Checked = False
        MsgSend("pausing_keep_force balance 0 1 ")
		ABalance_OSD()
    End Sub

    Private Sub LeftChToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles LeftChToolStripMenuItem.Click
        AllChToolStripMenuItem.Checked = False
        LeftChToolStripMenuItem.Checked = True
        RightChToolStripMenuItem.Checked = False
        MsgSend("pausing_keep_force balance -1 1 ")
		LBalance_OSD()
    End Sub

    Private Sub RightChToolStripMenuItem_Click( sender As System.Object,  e As System.EventArgs) Handles RightChToolStripMenuItem.Click
        AllChToolStripMenuItem.Checked = False
        LeftChToolStripMenuItem.Checked = False
        RightChToolStripMenuItem.Checked = True
        MsgSend("pausing_keep_force balance 1 1 ")
		RBalance_OSD()
    End Sub

	''' <summary>
	''' Shared OSD sequence: stop both move timers, stop LTimer, set the text, show the label, then
	''' start LTimer again. The balance helpers differ only in the text they set.
	''' </summary>
	Private Sub ABalance_OSD()
		LMoveTimer2.Enabled = False
		' Testing Enabled first gives the same result as disabling unconditionally. Either way,
		' neither move timer keeps running while the new text is shown.
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		' Turning a Windows Forms timer off and back on restarts its interval. A second OSD update
		' soon after the first therefore still gets a full interval before LTimer's next tick.
		LTimer.Enabled = False
		OSDLabel.Text = MainFormABalanceOSD
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub

	Private Sub LBalance_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		OSDLabel.Text = MainFormLBalanceOSD
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub

	Private Sub RBalance_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		OSDLabel.Text = MainFormRBalanceOSD
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub

    ''' <summary>
    ''' The filter toggles set no check state and send no command. RefreshFN is their only work.
    ''' </summary>
    Private Sub scaletempoToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles scaletempoToolStripMenuItem.Click
    	RefreshFN()
    End Sub

    Private Sub extrastereoToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles extrastereoToolStripMenuItem.Click
    	RefreshFN()
    End Sub

    Private Sub karaokeToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles karaokeToolStripMenuItem.Click
    	RefreshFN()
    End Sub

    Private Sub volnormToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles volnormToolStripMenuItem.Click
    	RefreshFN()
    End Sub

    ''' <summary>
    ''' Reset puts the delay back to zero and sends "audio_delay 0 1". Sync_OSD then shows fixed
    ''' text that does not depend on the value.
    ''' </summary>
    Private Sub SyncDefToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles SyncDefToolStripMenuItem.Click
        audio_delayV = 0
		' The number is joined into the command text, so the player receives the same rounded
		' value that is stored.
		MsgSend("pausing_keep_force audio_delay " & audio_delayV & " 1 ")
		Sync_OSD()
  	End Sub

    Private Sub SyncSlowToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles SyncSlowToolStripMenuItem.Click
        audio_delayV = audio_delayV - 0.1
        ' Format returns a string that is converted back on assignment, which rounds the total to
        ' one decimal. Without it, repeated 0.1 steps drift, for example eight steps from 0 give
        ' 0.8000001 rather than 0.8.
        audio_delayV = Format(audio_delayV, "0.0")
		MsgSend("pausing_keep_force audio_delay " & audio_delayV & " 1 ")
		SyncS_OSD()
    End Sub

    Private Sub SyncFastToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles SyncFastToolStripMenuItem.Click
        ' This mirrors the slower step. For example, -0.1 + 0.1 rounds to 0.0, and SyncF_OSD then
        ' takes its zero branch and shows the default text.
        audio_delayV = audio_delayV + 0.1
        audio_delayV = Format(audio_delayV, "0.0")
		MsgSend("pausing_keep_force audio_delay " & audio_delayV & " 1 ")
		SyncF_OSD()
    End Sub

	Private Sub Sync_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		OSDLabel.Text = MainFormSyncDOSD
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub

	''' <summary>
	''' The prefix here is MainFormSyncFOSD, but the suffix comes from the sign of the delay, not
	''' from the button pressed. Stepping faster from -0.3 to -0.2 shows the fast prefix with the
	''' slow word.
	''' </summary>
	Private Sub SyncF_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		' Format returns a string. Comparing it with 0 converts it back to a number, so each test
		' uses the one-decimal value. Only one of the three conditions can hold, so their order
		' does not matter.
		If Format(audio_delayV, "0.0") > 0 Then
			' Replace strips the minus sign so only the magnitude is shown, and the direction is
			' carried by the appended word. For example, -0.3 shows "0.3" followed by
			' MainFormSyncSlow.
			OSDLabel.Text = MainFormSyncFOSD & " " & MainFormGS & Replace(Format(audio_delayV, "0.0"), "-", "") & " " & MainFormSyncFast & MainFormGE
		End If
		If Format(audio_delayV, "0.0") < 0 Then
			OSDLabel.Text = MainFormSyncFOSD & " " & MainFormGS & Replace(Format(audio_delayV, "0.0"), "-", "") & " " & MainFormSyncSlow & MainFormGE
		End If
		If Format(audio_delayV, "0.0") = 0 Then
			OSDLabel.Text = MainFormSyncDOSD
		End If
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub

	''' <summary>
	''' This is identical to SyncF_OSD except that the prefix is MainFormSyncSOSD.
	''' </summary>
	Private Sub SyncS_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		If Format(audio_delayV, "0.0") > 0 Then
			OSDLabel.Text = MainFormSyncSOSD & " " & MainFormGS & Replace(Format(audio_delayV, "0.0"), "-", "") & " " & MainFormSyncFast & MainFormGE
		End If
		If Format(audio_delayV, "0.0") < 0 Then
			OSDLabel.Text = MainFormSyncSOSD & " " & MainFormGS & Replace(Format(audio_delayV, "0.0"), "-", "") & " " & MainFormSyncSlow & MainFormGE
		End If
		If Format(audio_delayV, "0.0") = 0 Then
			OSDLabel.Text = MainFormSyncDOSD
		End If
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub
	
	''' <summary>
	''' A second click while the equalizer form is open does nothing. Show(Me) makes MainForm its
	''' owner, so it stays above MainForm and minimizes with it.
	''' </summary>
	Private Sub AEQToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles AEQToolStripMenuItem.Click
		If AudioEQForm.Visible = True Then Exit Sub
		AudioEQForm.Show(Me)
	End Sub

    ''' <summary>
    ''' The Checked state is flipped here and the matching sub_visibility value is sent: 0 when the
    ''' item becomes unchecked and 1 when it becomes checked. The If and ElseIf cover both Boolean
    ''' values, so each click runs exactly one branch.
    ''' </summary>
    Private Sub SubShowToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles SubShowToolStripMenuItem.Click
        If SubShowToolStripMenuItem.Checked = True Then
        	SubShowToolStripMenuItem.Checked = False
            MsgSend("pausing_keep_force sub_visibility 0 ")
        ElseIf SubShowToolStripMenuItem.Checked = False Then
        	SubShowToolStripMenuItem.Checked = True
            MsgSend("pausing_keep_force sub_visibility 1 ")
        End If
        ' SubShow_OSD must run after the flip, because it picks its text from the new Checked
        ' state.
        SubShow_OSD()
    End Sub
    
    ''' <summary>
    ''' The text is chosen from the menu item's check mark, not from any reply from the player.
    ''' </summary>
    Private Sub SubShow_OSD()
    	LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
    	LTimer.Enabled = False
		If SubShowToolStripMenuItem.Checked = True Then
    		OSDLabel.Text = MainFormSubShowOnOSD
		End If
    	If SubShowToolStripMenuItem.Checked = False Then
    		OSDLabel.Text = MainFormSubShowOffOSD
		End If
		OSDLabel.Visible = True
    	LTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' DetailStreamInfo is called on each tick only while DetailInfoBool is False.
    ''' </summary>
    Private Sub DetailStreamInfoTimer_Tick(sender As System.Object,  e As System.EventArgs) Handles DetailStreamInfoTimer.Tick
        If DetailInfoBool = False Then
            DetailStreamInfo()
        End If
    End Sub

    Private Sub SDefSyncToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles SDefSyncToolStripMenuItem.Click
        ' Reset clears only the user offset, so the value sent is still -StartTimeOffset or
        ' +StartTimeOffset, not zero.
        sub_delayV = 0
        If submode = "ass" Then
            ' The value sent combines sub_delayV with StartTimeOffset: it is subtracted in "ass"
            ' mode and added otherwise. For example, sub_delayV 0.2 with StartTimeOffset 1 sends
            ' -0.8 in "ass" mode and 1.2 otherwise.
            MsgSend("pausing_keep_force sub_delay " & sub_delayV - StartTimeOffset & " 1 ")
        Else
            MsgSend("pausing_keep_force sub_delay " & sub_delayV + StartTimeOffset & " 1 ")
        End If
		SSync_OSD()
    End Sub

    ''' <summary>
    ''' sub_delayV moves by 0.1 and is not rounded here, unlike the audio steps. The sent value
    ''' still combines it with StartTimeOffset. For example, sub_delayV 0 stepped to -0.1 with
    ''' StartTimeOffset 2 sends 1.9 outside "ass" mode and -2.1 in it.
    ''' </summary>
    Private Sub SSlowSyncToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles SSlowSyncToolStripMenuItem.Click
        sub_delayV = sub_delayV - 0.1
        If submode = "ass" Then
            MsgSend("pausing_keep_force sub_delay " & sub_delayV - StartTimeOffset & " 1 ")
        Else
            MsgSend("pausing_keep_force sub_delay " & sub_delayV + StartTimeOffset & " 1 ")
        End If
        SSyncS_OSD()
    End Sub

    Private Sub SFastSyncToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles SFastSyncToolStripMenuItem.Click
        sub_delayV = sub_delayV + 0.1
        If submode = "ass" Then
            MsgSend("pausing_keep_force sub_delay " & sub_delayV - StartTimeOffset & " 1 ")
        Else
            MsgSend("pausing_keep_force sub_delay " & sub_delayV + StartTimeOffset & " 1 ")
        End If
        SSyncF_OSD()
    End Sub

	Private Sub SSync_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		OSDLabel.Text = MainFormSSyncDOSD
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub
	
	''' <summary>
	''' The value tested and shown is the same combination that was sent (difference in "ass" mode,
	''' sum otherwise), rounded to one decimal by Format. The OSD therefore reflects the effective
	''' delay, not sub_delayV alone.
	''' </summary>
	Private Sub SSyncF_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		If submode = "ass" Then
			If Format(sub_delayV - StartTimeOffset, "0.0") > 0 Then
				OSDLabel.Text = MainFormSSyncFOSD & " " & MainFormGS & Replace(Format(sub_delayV - StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncFast & MainFormGE
			End If
			If Format(sub_delayV - StartTimeOffset, "0.0") < 0 Then
				OSDLabel.Text = MainFormSSyncFOSD & " " & MainFormGS & Replace(Format(sub_delayV - StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncSlow & MainFormGE
			End If
			' The zero case can be reached even when the user offset is not zero. For example,
			' outside "ass" mode, sub_delayV -1 with StartTimeOffset 1 sums to 0.0 and shows
			' MainFormSSyncDOSD.
			If Format(sub_delayV - StartTimeOffset, "0.0") = 0 Then
				OSDLabel.Text = MainFormSSyncDOSD
			End If
		Else
			' For example, outside "ass" mode, sub_delayV 0.2 with StartTimeOffset 0 shows "0.2"
			' followed by MainFormSyncFast.
			If Format(sub_delayV + StartTimeOffset, "0.0") > 0 Then
				OSDLabel.Text = MainFormSSyncFOSD & " " & MainFormGS & Replace(Format(sub_delayV + StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncFast & MainFormGE
			End If
			If Format(sub_delayV + StartTimeOffset, "0.0") < 0 Then
				OSDLabel.Text = MainFormSSyncFOSD & " " & MainFormGS & Replace(Format(sub_delayV + StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncSlow & MainFormGE
			End If
			If Format(sub_delayV + StartTimeOffset, "0.0") = 0 Then
				OSDLabel.Text = MainFormSSyncDOSD
			End If
		End If
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub

	''' <summary>
	''' This matches SSyncF_OSD except that the prefix is MainFormSSyncSOSD. The fast or slow word
	''' again follows the sign of the combined value.
	''' </summary>
	Private Sub SSyncS_OSD()
		LMoveTimer2.Enabled = False
		If LMoveTimer.Enabled = True Then
			LMoveTimer.Enabled = False
		End If
		LTimer.Enabled = False
		If submode = "ass" Then
			If Format(sub_delayV - StartTimeOffset, "0.0") > 0 Then
				OSDLabel.Text = MainFormSSyncSOSD & " " & MainFormGS & Replace(Format(sub_delayV - StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncFast & MainFormGE
			End If
			If Format(sub_delayV - StartTimeOffset, "0.0") < 0 Then
				OSDLabel.Text = MainFormSSyncSOSD & " " & MainFormGS & Replace(Format(sub_delayV - StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncSlow & MainFormGE
			End If
			If Format(sub_delayV - StartTimeOffset, "0.0") = 0 Then
				OSDLabel.Text = MainFormSSyncDOSD
			End If
		Else
			If Format(sub_delayV + StartTimeOffset, "0.0") > 0 Then
				OSDLabel.Text = MainFormSSyncSOSD & " " & MainFormGS & Replace(Format(sub_delayV + StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncFast & MainFormGE
			End If
			If Format(sub_delayV + StartTimeOffset, "0.0") < 0 Then
				OSDLabel.Text = MainFormSSyncSOSD & " " & MainFormGS & Replace(Format(sub_delayV + StartTimeOffset, "0.0"), "-", "") & " " & MainFormSyncSlow & MainFormGE
			End If
			If Format(sub_delayV + StartTimeOffset, "0.0") = 0 Then
				OSDLabel.Text = MainFormSSyncDOSD
			End If
		End If
		OSDLabel.Visible = True
		LTimer.Enabled = True
	End Sub

    ''' <summary>
    ''' Track stepping sends only a relative step and shows no OSD. sub_delayV is untouched, so the
    ''' user's subtitle offset still applies to later delay commands after switching tracks.
    ''' </summary>
    Private Sub PreviousSubToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles PreviousSubToolStripMenuItem.Click
        MsgSend("pausing_keep_force sub_step -1 ")
    End Sub

    Private Sub NextSubToolStripMenuItem_Click(sender As System.Object,  e As System.EventArgs) Handles NextSubToolStripMenuItem.Click
        MsgSend("pausing_keep_force sub_step +1 ")
    End Sub

End Class
