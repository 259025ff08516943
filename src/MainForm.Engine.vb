' Drives a separate playback process through pipes and mirrors its state in the form. OutputInfo
' drains the process's output pipe and passes each chunk to WriteToOutputBox. WriteToOutputBox
' routes the text to the log boxes and parses status lines into the current time and, while the
' GETPP timer runs, the percent position. GETPP_Tick and MsgSend write commands to the input pipe,
' and SeekTimer_Tick places the slider from the parsed values. When the process handle signals,
' EndOfProcess resets the UI, releases the handles through DestroyHandles and may open the next or
' previous playlist entry.
Imports System
Imports System.Data
Imports System.IO
Imports System.Text
Imports Microsoft.Win32.SafeHandles
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Can be called from any thread: off the UI thread it re-invokes itself through Me.Invoke and
    ''' discards any exception from that call, so all parsing and control updates below run on the
    ''' UI thread.
    ''' </summary>
    Private Sub WriteToOutputBox(ByVal MsgV As String)

        If OutputBox.InvokeRequired Then
            Try
                Me.Invoke(New Action(Of String)(AddressOf WriteToOutputBox), MsgV)
            Catch ex As Exception
            End Try
        Else
            ' Line endings are rewritten in three passes, in this order: a space before a CR, then
            ' CR CR LF, and finally every remaining LF each become CRLF.
            If InStr(MsgV, " " & vbCr) Then MsgV = Replace(MsgV, " " & vbCr, vbCrLf)

            If InStr(MsgV, vbCr & vbCr & vbLf) Then MsgV = Replace(MsgV, vbCr & vbCr & vbLf, vbCrLf)
            If InStr(MsgV, vbLf) Then MsgV = Replace(MsgV, vbLf, vbCrLf)
            If GetInfoL = True Then OutputBox.AppendText(MsgV)

            ' A case-insensitive match on both "Scanning file" and ":/WINDOWS/fonts/" sends the
            ' text to FontCIForm, hides the main form and skips all status parsing for this chunk.
            If InStr(MsgV, "Scanning file", CompareMethod.Text) > 0 AndAlso InStr(MsgV, ":/WINDOWS/fonts/", CompareMethod.Text) > 0 Then
                If FontCIForm.Visible = False Then FontCIForm.Show()
                FontCIForm.InfoTextBox.AppendText(MsgV)
                Me.Hide()
                Exit Sub
            Else
                ' The first chunk without that scan text closes FontCIForm with CloseOK set and
                ' shows the main form again.
                If Me.Visible = False Then
                    FontCIForm.CloseOK = True
                    FontCIForm.Close()
                    Me.Show()
                End If
            End If

            Dim StatusEnd As Long = 1L
            Dim StatusLine As String = ""
            Dim StatusMarker As String = ""
            ' Only the last "A:" in the chunk is used, and "V:" is tried only when no "A:" exists.
            ' If the chosen marker has no CR after it, StatusLine stays empty and the chunk is
            ' treated as ordinary log text.
            If InStrRev(MsgV, "A:") Then
                Dim ps As Long = InStrRev(MsgV, "A:")
                If InStr(ps, MsgV, vbCr, CompareMethod.Text) Then
                    StatusEnd = InStr(ps, MsgV, vbCr, CompareMethod.Text) + 1
                    StatusLine = Mid(MsgV, ps, StatusEnd - ps - 1)
                    StatusMarker = "A:"
                End If
            ElseIf InStrRev(MsgV, "V:") Then
                Dim ps As Long = InStrRev(MsgV, "V:")
                If InStr(ps, MsgV, vbCr, CompareMethod.Text) Then
                    StatusEnd = InStr(ps, MsgV, vbCr, CompareMethod.Text) + 1
                    StatusLine = Mid(MsgV, ps, StatusEnd - ps - 1)
                    StatusMarker = "V:"
                End If
            Else
                StatusEnd = StatusEnd + 1
            End If
            If StatusLine <> "" Then
                Try
                    ' The first space-separated word after the marker is taken, e.g. "A:  12.3 V:
                    ' 12.3 ..." gives "12.3"; Val then turns it into the number shown in
                    ' NowTimeSec.
                    Dim SecondsStr As String = Split(LTrim(Mid(StatusLine, InStrRev(StatusLine, StatusMarker) + Len(StatusMarker))), " ")(0)
                    If SEEKSTA = False Then
                        ' Shown time is the reported position minus the start offset in
                        ' StartTimeOffset. It is not updated while SEEKSTA is set.
                        NowTimeSec.Text = Val(SecondsStr) - StartTimeOffset
                    End If
                    MPlayerLogForm.OutputBox3.Text = LTrim(RTrim(Replace(StatusLine, vbCr, Nothing)))

                    ' A percent answer is looked for only in a chunk that also holds a status
                    ' line.
                    If GETPP.Enabled Then
                        Dim AnswerEnd As Long = 1L
                        Dim AnswerLine As String = ""
                        If InStrRev(MsgV, "ANS_PERCENT_POSITION=") Then
                            Dim ps As Long = InStrRev(MsgV, "ANS_PERCENT_POSITION=")
                            If InStr(ps, MsgV, vbCr, CompareMethod.Text) Then
                                AnswerEnd = InStr(ps, MsgV, vbCr, CompareMethod.Text) + 1
                                AnswerLine = Mid(MsgV, ps, AnswerEnd - ps - 1)
                            End If
                        Else
                            AnswerEnd = AnswerEnd + 1
                        End If
                        If AnswerLine <> "" Then
                            ' 21 is the length of "ANS_PERCENT_POSITION=", so GETPPV gets the text
                            ' after the equals sign, e.g. "40" from "ANS_PERCENT_POSITION=40".
                            ' SeekTimer_Tick divides it by 100.
                            GETPPV = Mid(AnswerLine, InStrRev(AnswerLine, "ANS_PERCENT_POSITION=") + 21)
                            MsgV = Replace(MsgV, AnswerLine, Chr(0))
                        End If
                    End If

                    ' Once any status line has been parsed, ProcessV stays set, and later
                    ' non-status chunks are no longer copied to OutputBox2.
                    If ProcessV = False Then
                        ProcessV = True
                    End If
                Catch ex As Exception
                End Try
            Else
                If ProcessV = False Then
                    MPlayerLogForm.OutputBox2.AppendText(MsgV)
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' While GETPP is enabled, each tick asks the process for its percent position. The reply is
    ''' picked up by WriteToOutputBox as an ANS_PERCENT_POSITION line.
    ''' </summary>
    Private Sub GETPP_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GETPP.Tick

        Dim BytesWritten As UInteger
        Dim byteArray As Byte()

        If Not (InputHandle Is Nothing OrElse InputHandle.IsClosed) Then
            byteArray = Encoding.GetEncoding(0).GetBytes("pausing_keep_force get_percent_pos " & vbCrLf)
            BytesWritten = 0
            ' The byte count is one less than the array length, so the final LF is not written and
            ' the command ends with the CR.
            WindowsAPIs.WriteFile(InputHandle, byteArray, byteArray.Length - 1, BytesWritten, 0)
        End If

    End Sub

    ''' <summary>
    ''' Sends one command, encoded with the system default ANSI code page, and also drops the
    ''' trailing LF. Nothing is written when the input handle is missing or closed.
    ''' </summary>
    Public Sub MsgSend(ByVal msg As String)
        If Not (InputHandle Is Nothing OrElse InputHandle.IsClosed) Then
            Dim BytesWritten As UInteger
            Dim byteArray As Byte() = Encoding.GetEncoding(0).GetBytes(msg & vbCrLf)
            BytesWritten = 0
            WindowsAPIs.WriteFile(InputHandle, byteArray, byteArray.Length - 1, BytesWritten, 0)
            ' After the command, an interlaced source that is playing, not muted and has a
            ' non-zero VolVal also gets a "volume <VolVal> 1" command.
            If InterlacedVStr = "Interlaced" AndAlso MuteToolStripMenuItem.Checked = False Then
                If VolVal.Text <> 0 Then
                    If PlayVL = "PLAY" Then
                        byteArray = Encoding.GetEncoding(0).GetBytes("pausing_keep_force volume " & VolVal.Text & " 1 " & vbCrLf)
                        WindowsAPIs.WriteFile(InputHandle, byteArray, byteArray.Length - 1, BytesWritten, 0)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Polls with 10 ms sleeps until the process handle signals. It never blocks on ReadFile,
    ''' because it only reads the byte count that PeekNamedPipe reports.
    ''' </summary>
    Private Sub OutputInfo()
        While True
            Thread.Sleep(10)

            While True
                Thread.Sleep(10)

                Dim outBuf As Byte() = New Byte(0) {}
                Dim available As UInteger = 0
                Dim gotRead As UInteger = 0
                Dim MsgStatus As Boolean
                If Not OutputHandle Is Nothing Then
                    ' With no OutputHandle, MsgStatus stays False and the drain loop ends at once.
                    MsgStatus = WindowsAPIs.PeekNamedPipe(OutputHandle, Nothing, 0, Nothing, available, Nothing)
                End If
                If Not MsgStatus OrElse available <= 0 Then
                    Exit While
                End If
                outBuf = New Byte(available - 1) {}
                If Not WindowsAPIs.ReadFile(OutputHandle, outBuf, CType(outBuf.Length, UInteger), gotRead, 0) Then
                    Exit While
                End If
                ' Bytes are decoded with the default ANSI code page. A multi-byte character split
                ' across two reads may decode incorrectly.
                WriteToOutputBox(Encoding.GetEncoding(0).GetString(outBuf, 0, gotRead))
                Application.DoEvents()
            End While

            Dim [handles] As IntPtr() = New IntPtr(1) {}
            [handles](0) = ProcessHandle
            [handles](1) = ThreadSignal.SafeWaitHandle.DangerousGetHandle()

            ' The zero timeout makes this a poll. Only a return of 0, meaning the process handle
            ' is signalled, ends the loop, so a signalled ThreadSignal alone (return 1) does not
            ' stop it.
            If WindowsAPIs.WaitForMultipleObjects(2, [handles], False, 0) = 0 Then
                EndOfProcess()
                Exit While
            End If
            Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' Re-invokes itself on the UI thread when called from OutputInfo's thread.
    ''' </summary>
    Private Sub EndOfProcess()
        If OutputBox.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf EndOfProcess))
            Exit Sub
        End If

        ' With RefBool set, the UI reset and the playlist advance are both skipped, but handles
        ' are still released and OpenVL is cleared.
        If RefBool = False Then
            StartTimeOffset = 0
            NowTimeSec.Text = "0"
            TotalTimeSec.Text = "0"
            nowhms = "00:00:00"
            totalhms = "00:00:00"
            Slider.Left = 0
            PlayVL = "PAUSE"
            BackwardBTN.Enabled = False
            ForwardBTN.Enabled = False
            Backward10ToolStripMenuItem.Enabled = False
            Forward10ToolStripMenuItem.Enabled = False
            Backward60ToolStripMenuItem.Enabled = False
            Forward60ToolStripMenuItem.Enabled = False
            Backward300ToolStripMenuItem.Enabled = False
            Forward300ToolStripMenuItem.Enabled = False
            Me.Text = "LMPlayer v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
            VideoWindowInPanel.Width = VideoWindowOutPanel.Width
            VideoWindowInPanel.Height = VideoWindowOutPanel.Height
            DMVideoWindow.Width = VideoWindowInPanel.Width
            DMVideoWindow.Height = VideoWindowInPanel.Height
            NowhmsTimer.Enabled = False
            TotalhmsTimer.Enabled = False
            PlayTaskTimer.Enabled = False
            SeekTimer.Enabled = False
            GETPP.Enabled = False
            AudioSelectToolStripMenuItem.DropDownItems.Clear()
            SubSelToolStripMenuItem.DropDownItems.Clear()
            InfoLoopExit = True
            AsWidthV = 0
            AsHeightV = 0
            VideoWidth.Text = "0"
            VideoHeight.Text = "0"
            AspectOutputV = 0
            DMVideoWindow.Visible = False
            SliderPan.Enabled = False
        End If

        ' Always runs, whatever RefBool is.
        submode = ""
        DestroyHandles()
        OpenVL = False

        If RefBool = False Then
            ' Auto-advance happens only when neither PlaySign nor ExitSign is set.
            If Not (PlaySign OrElse ExitSign) Then

                Dim ActiveList As ListView

                ' The visible playlist is used when it has items; otherwise playlistback is
                ' searched.
                If PlaylistForm.ListView1.Items.Count Then
                    ActiveList = PlaylistForm.ListView1
                Else
                    ActiveList = playlistback
                End If

                If ActiveList.Items.Count <> 0 Then

                    For i As Integer = 0 To ActiveList.Items.Count - 1

                        ' Sub-item 3 holds the entry ID compared with SelectPlayIndexID, and
                        ' sub-item 2 holds the value passed on as ListValPublic.
                        If ActiveList.Items(i).SubItems(3).Text = SelectPlayIndexID Then

                            If PrevListSignBool = False Then

                                ' No wrap-around: with 3 items and the current one at index 2, i +
                                ' 1 = 3 is not below 3, so nothing opens. Likewise, going back
                                ' from index 0 fails the check -1 < -1.
                                If i + 1 < ActiveList.Items.Count Then
                                    ListSignalPublic = 1
                                    ListValPublic = ActiveList.Items(i + 1).SubItems(2).Text
                                    SelectPlayIndexID = ActiveList.Items(i + 1).SubItems(3).Text
                                    OpenFileToolStripMenuItem_Click(Nothing, Nothing)
                                End If

                            Else

                                If -1 < (i - 1) Then
                                    ListSignalPublic = 1
                                    ListValPublic = ActiveList.Items(i - 1).SubItems(2).Text
                                    SelectPlayIndexID = ActiveList.Items(i - 1).SubItems(3).Text
                                    OpenFileToolStripMenuItem_Click(Nothing, Nothing)
                                End If

                            End If

                            ' PrevListSignBool is cleared after a matching entry is found, even
                            ' when no neighbour exists, so a "previous" request applies to one
                            ' ending only.
                            PrevListSignBool = False
                            Exit For

                        End If
                    Next

                End If

            End If
        End If
        ' ExitSign is reset on every call, so it only suppresses the advance for the process that
        ' just ended.
        ExitSign = False

    End Sub

    ''' <summary>
    ''' Each handle is closed only if it is open. Afterwards the Win32 call with -1, -1 trims the
    ''' current process's working set on NT platforms.
    ''' </summary>
    Public Sub DestroyHandles()
        If ProcessHandle <> IntPtr.Zero Then
            WindowsAPIs.CloseHandle(ProcessHandle)
        End If
        If Not (InputHandle Is Nothing OrElse InputHandle.IsClosed) Then
            InputHandle.Close()
        End If
        If Not (OutputHandle Is Nothing OrElse OutputHandle.IsClosed) Then
            OutputHandle.Close()
        End If
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, -1, -1)
        End If
    End Sub

    ''' <summary>
    ''' Builds an "&amp;H" string in alpha, blue, green, red order, each part padded to two hex
    ''' digits when its value is 0–255. The Argb string is converted to the Integer that
    ''' Color.FromArgb takes.
    ''' </summary>
    Public Function ColorToHEX(ByVal Argb As String, ByVal AlphaV As Integer)
        Dim Alpha As String = "FF"
        Dim RC As String = "FF"
        Dim BC As String = "FF"
        Dim GC As String = "FF"

        ''透過度の変換
        If Len(Hex(AlphaV)) = 1 Then
            Alpha = "0" & Hex(AlphaV)
        Else
            Alpha = Hex(AlphaV)
        End If

        ''3.色のRGB
        'Hexにする
        If Len(Hex(Color.FromArgb(Argb).R)) = 1 Then
            RC = "0" & Hex(Color.FromArgb(Argb).R)
        Else
            RC = Hex(Color.FromArgb(Argb).R)
        End If
        If Len(Hex(Color.FromArgb(Argb).G)) = 1 Then
            GC = "0" & Hex(Color.FromArgb(Argb).G)
        Else
            GC = Hex(Color.FromArgb(Argb).G)
        End If
        If Len(Hex(Color.FromArgb(Argb).B)) = 1 Then
            BC = "0" & Hex(Color.FromArgb(Argb).B)
        Else
            BC = Hex(Color.FromArgb(Argb).B)
        End If

        ' For example, Argb "-65536" (opaque red, R=FF, G=00, B=00) with AlphaV 0 gives
        ' "&H000000FF".
        ColorToHEX = "&H" & Alpha & BC & GC & RC

    End Function

    ''' <summary>
    ''' 渡されたファイルのエンコードを調べ、結果を返します。 
    ''' </summary>
    Public Function UTFCHKFN(ByVal PATHV As String) As String
        ' Reads at most the first four bytes, each stored as decimal text followed by a space, and
        ' matches them against byte-order marks. A missing file returns "NotFound", and no
        ' recognised mark returns "".
        Dim b As BinaryReader
        Dim HeadBytes As String = ""
        Dim i As Short = 0

        If Dir(PATHV) = "" Then
            Return "NotFound"
        End If

        'バイナリオープン
        b = New BinaryReader(New FileStream(PATHV, FileMode.Open, FileAccess.Read))
        '先頭４バイト読み込む
        Do
            ' Read errors past the end of a short file are swallowed, so HeadBytes may hold fewer
            ' than four values.
            Try
                HeadBytes = HeadBytes & b.ReadByte() & " "
            Catch ex As Exception
            End Try
            i = i + 1
        Loop Until i > 3
        ''ASCIIは存在しないので!!
        'ファイルを閉じる
        b.Close()

        ' With fewer than four bytes, a check that reaches a missing position compares an empty
        ' string with a number. That comparison can throw, and the Catch turns it into "".
        Try
            If Split(HeadBytes, " ")(0) = 254 And Split(HeadBytes, " ")(1) = 255 Then
                Return "UTF-16BE"
            ElseIf Split(HeadBytes, " ")(0) = 255 And Split(HeadBytes, " ")(1) = 254 And Not HeadBytes.StartsWith("255 254 0 0 ") Then
                Return "UTF-16LE"
            ElseIf Split(HeadBytes, " ")(0) = 247 And Split(HeadBytes, " ")(1) = 100 And Split(HeadBytes, " ")(2) = 76 Then
                Return "UTF-1"
            ElseIf Split(HeadBytes, " ")(0) = 239 And Split(HeadBytes, " ")(1) = 187 And Split(HeadBytes, " ")(2) = 191 Then
                Return "UTF-8"
            ElseIf Split(HeadBytes, " ")(0) = 0 And Split(HeadBytes, " ")(1) = 0 And Split(HeadBytes, " ")(2) = 254 And Split(HeadBytes, " ")(3) = 255 Then
                Return "UTF-32BE"
            ElseIf Split(HeadBytes, " ")(0) = 255 And Split(HeadBytes, " ")(1) = 254 And Split(HeadBytes, " ")(2) = 0 And Split(HeadBytes, " ")(3) = 0 Then
                Return "UTF-32LE"
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Formats seconds as HH:MM:SS.ss. With PointB False, the fraction is cut off at the first ".".
    ''' Negative and infinite input give an all-zero string.
    ''' </summary>
    Public Shared Function TIME_TO_HMSMSTIME(ByVal TimeV As Single, ByVal PointB As Boolean) As String
        Dim OutputVs As String = ""
        If TimeV < 0 OrElse Single.IsInfinity(TimeV) Then
            If PointB = False Then
                Return "00:00:00"
            Else
                Return "00:00:00.00"
            End If
        End If

        ' For example, 5.5 gives "00:00:05.50".
        If TimeV < 60 Then
            If TimeV < 0 Then
                OutputVs = "00:00:00.00"
            Else
                OutputVs = "00:00:" & Format(TimeV, "00.00")
            End If
        ElseIf CDbl(Split(CStr(TimeV), ".")(0)) / 60 < 60 Then
            Dim Minutes As Single = TimeV / 60
            Dim MinSecStr As String = Split(CStr(Minutes), ".")(0) & ":" & Format(TimeV - 60 * CDbl(Split(CStr(Minutes), ".")(0)), "00.00")
            If CDbl(Split(CStr(Minutes), ".")(0)) < 10 Then
                OutputVs = "00:0" & MinSecStr
            Else
                OutputVs = "00:" & MinSecStr
            End If
        Else
            ' For example, 3725: Minutes is about 62.08, so its integer part is 62. Hours is 62 /
            ' 60, about 1.03, so its integer part is 1. The minute part is Int(62.08 - 60) = 2 and
            ' the seconds are 3725 - 3720 = 5, giving "01:02:05.00".
            Dim Minutes As Single = TimeV / 60
            Dim Hours As Single = (Split(CStr(Minutes), ".")(0) / 60)
            Dim MinSecStr As String = Int(Minutes - 60 * CDbl(Split(CStr(Hours), ".")(0))) & ":" & Format(TimeV - 60 * CDbl(Split(CStr(Minutes), ".")(0)), "00.00")
            If CDbl(Split(CStr(Hours), ".")(0)) < 10 Then
                If Int(Minutes - 60 * CDbl(Split(CStr(Hours), ".")(0))) < 10 Then
                    OutputVs = "0" & Split(CStr(Hours), ".")(0) & ":0" & MinSecStr
                Else
                    OutputVs = "0" & Split(CStr(Hours), ".")(0) & ":" & MinSecStr
                End If
            Else
                If Int(Minutes - 60 * CDbl(Split(CStr(Hours), ".")(0))) < 10 Then
                    OutputVs = Split(CStr(Hours), ".")(0) & ":0" & MinSecStr
                Else
                    OutputVs = Split(CStr(Hours), ".")(0) & ":" & MinSecStr
                End If
            End If
        End If

        If PointB = False Then
            Return Split(OutputVs, ".")(0)
        Else
            Return OutputVs
        End If

    End Function

    ''' <summary>
    ''' Moves the slider in proportion to the playback position. The percent reply is used while
    ''' GETPP runs; otherwise NowTimeSec divided by TotalTimeSec is used.
    ''' </summary>
    Private Sub SeekTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeekTimer.Tick

        Dim NowTime As Integer = Int(NowTimeSec.Text)
        Dim TotalTime As Integer = Int(TotalTimeSec.Text)
        ' A time of -1 matches neither branch and leaves the slider unchanged.
        If NowTime = 0 Or TotalTime = 0 Then
            Slider.Left = 0
        ElseIf NowTime <> -1 Then
            Dim SeekPer As Single
            If GETPP.Enabled = True Then
                SeekPer = GETPPV / 100
            Else
                SeekPer = NowTime / TotalTime
            End If
            ' The travel is the panel width minus the slider width. For example, a 500-pixel panel
            ' with a 20-pixel slider at 30 of 120 seconds gives 0.25 × 480 = 120.
            Dim SeekOut As Integer = Int((SliderPan.Width - Slider.Width) * SeekPer)

            ' While SliderDragging is set, the slider is left where it is.
            If SliderDragging = False Then
                Slider.Left = SeekOut
            End If
        End If

    End Sub

    ''' <summary>
    ''' The dropped paths are stored in DragDropV, and the same handler as the Open menu item opens
    ''' them.
    ''' </summary>
    Private Sub MainForm_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        DragDropV = e.Data.GetData(DataFormats.FileDrop)
        OpenFileToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect. Other data keeps the default effect, so it cannot be
    ''' dropped.
    ''' </summary>
    Private Sub MainForm_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
            Return
        End If
    End Sub

End Class
