Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Xml

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>Texts, fonts and strings before any language file was applied, for Auto-select.</summary>
    Private BuiltInTexts As Dictionary(Of String, Object)

    ''' <summary>The engine last started again only to apply options (RefreshFN), not to play a file.</summary>
    Private RestartV As Boolean

#Region " Start-up and shutdown "

    ''' <summary>
    ''' Each step here assumes the form's controls already exist. The order matters in places: menu
    ''' checks and option values come back first, then the window's size and place, then the
    ''' language menu, and only then a language is applied and command-line files are opened.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Every menu check that FormClosed saves comes back under the item's own name.
        Dim Items As Dictionary(Of String, ToolStripMenuItem) = MenuItems().ToDictionary(Function(I) I.Name)
        ' Only settings whose name equals a menu item's name set a check; any other setting, and
        ' any item without such a setting, is passed over by this loop.
        For Each P As System.Configuration.SettingsProperty In My.Settings.Properties
            If Items.ContainsKey(P.Name) Then Items(P.Name).Checked = My.Settings(P.Name)
        Next
        With My.Settings
            ' These values are read back into fields, not sent anywhere. EngineOptions reads them
            ' when the engine next starts, so changing one here takes effect only at that start.
            SwscaleResizeWToolStripTextBox.Text = .SwscaleResizeWToolStripTextBox
            SwscaleResizeHToolStripTextBox.Text = .SwscaleResizeHToolStripTextBox
            VolVal.Text = .VolVal
            AspectComboBox.Text = .AspectComboBox
            brightnessVS = .brightnessVS : contrastVS = .contrastVS : saturationVS = .saturationVS
            hueVS = .hueVS : gammaVS = .gammaVS
            EQ1V = .EQ1V : EQ2V = .EQ2V : EQ3V = .EQ3V : EQ4V = .EQ4V : EQ5V = .EQ5V
            EQ6V = .EQ6V : EQ7V = .EQ7V : EQ8V = .EQ8V : EQ9V = .EQ9V : EQ10V = .EQ10V : EQCHKV = .EQCHKV
            SizeUpDownV = .SizeUpDownV : ScaleUpDownV = .ScaleUpDownV : LineSUpDownV = .LineSUpDownV
            BoldCheckBoxV = .BoldCheckBoxV : ItalicCheckBoxV = .ItalicCheckBoxV
            PrimaryColourPanelV = .PrimaryColourPanelV : OutlineColourPanelV = .OutlineColourPanelV
            BackColourPanelV = .BackColourPanelV : PrimaryColourTrackBarV = .PrimaryColourTrackBarV
            OutlineColourTrackBarV = .OutlineColourTrackBarV : BackColourTrackBarV = .BackColourTrackBarV
            MarginVUpDownV = .MarginVUpDownV : OutlineUpDownV = .OutlineUpDownV : ShadowUpDownV = .ShadowUpDownV
            BorderStyleV = .BorderStyleV : EncComboBoxV = .EncComboBoxV : UTF8CHKV = .UTF8CHKV : UnicodeCHKV = .UnicodeCHKV
            setassCheckBoxV = .setassCheckBoxV : FontComboBoxV = .FontComboBoxV
            NSizeNumericUpDownV = .NSizeNumericUpDownV : NPosNumericUpDownV = .NPosNumericUpDownV
            NOutlineNumericUpDownV = .NOutlineNumericUpDownV : NBlurNumericUpDownV = .NBlurNumericUpDownV
            PlaylistCWidth = .PlaylistCWidth

            ' The stored size and place are strings, and an empty string means none was saved, so
            ' the designer's size stays. With Option Strict off, each string converts to an
            ' Integer for the Size and Point.
            If .MainWidth <> "" AndAlso .MainHeight <> "" Then Size = New Size(.MainWidth, .MainHeight)
            If .MainX <> "" AndAlso .MainY <> "" Then Location = New Point(.MainX, .MainY)
            ' Kept on the screen, as PlaylistForm_Load keeps its window.
            Location = New Point(Math.Max(0, Math.Min(Location.X, My.Computer.Screen.Bounds.Width - Width)), _
                                 Math.Max(0, Math.Min(Location.Y, My.Computer.Screen.Bounds.Height - Height)))
            ' The stored state is the enum's number as a string, converted back with CInt.
            If .MainWindowState <> "" Then WindowState = CInt(.MainWindowState)

            ' Auto-select is added before the files, so it is always the first entry. Every
            ' language item shares OutSelectLang, and each item's text is the file name that
            ' LangSel later hands back.
            LangToolStripMenuItem.DropDownItems.Add("Auto-select", Nothing, AddressOf OutSelectLang)
            If Directory.Exists(FunctionCls.AppInfoDirectoryPath & "\lang\") Then
                ' Each file in the lang folder becomes an item under its bare name, such as
                ' "English.xml" from "...\lang\English.xml". Nothing checks that a file is a
                ' language file.
                For Each F As String In Directory.GetFiles(FunctionCls.AppInfoDirectoryPath & "\lang\")
                    LangToolStripMenuItem.DropDownItems.Add(Path.GetFileName(F), Nothing, AddressOf OutSelectLang)
                Next
            End If
            ' At most the one item whose text equals the saved language is checked. If the saved
            ' name matches no item, none is checked.
            For Each Item As ToolStripMenuItem In LangToolStripMenuItem.DropDownItems
                Item.Checked = (Item.Text = .Language)
            Next
        End With
        ' The knob's offset is the free track times the volume fraction. With a 100-pixel pan, a
        ' 10-pixel knob and volume 50, Left is 90 × 50 / 100 = 45; VolumeSlider_MouseMove turns
        ' that back into 50.
        VolumeSlider.Left = (VolumeSliderPan.Width - VolumeSlider.Width) * Val(VolVal.Text) / 100
        ' The engine's output is marshalled through OutputBox.InvokeRequired; a hidden control has no
        ' handle of its own, and without one Mono answers False on every thread.
        Dim OutputBoxHandle As IntPtr = OutputBox.Handle
        ' The controls already show the built-in texts, so MAINLANGLOAD is needed only when a file
        ' language is chosen. Its first call also records those built-in texts for later returns
        ' to Auto-select.
        If FunctionCls.LangSel() <> "Auto-select" Then MAINLANGLOAD()

        ' Files given on the command line (MyApplication_Startup) play as opened ones do.
        If DragDropV IsNot Nothing Then OpenFileToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The engine is ended before the window goes, and StopEngine waits up to ten seconds for that.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopEngine()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ProgramInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgramInfoToolStripMenuItem.Click
        MessageBox.Show(Me, My.Application.Info.Title & " v" & My.Application.Info.Version.ToString(3), My.Application.Info.Title)
    End Sub

    ''' <summary>
    ''' Applies the chosen language file to the main window: its font, the texts of the menu items
    ''' and buttons (key "MainForm" + control name) and the strings of MainForm.Fields.vb (keyed by
    ''' their own names). Auto-select brings the built-in texts back.
    ''' </summary>
    Private Sub MAINLANGLOAD()
        ' Buttons and menu items are both handled late-bound as Object, since Translatable mixes
        ' the two types. Each one is looked up by "MainForm" plus its Name.
        Dim Translatable As New List(Of Object) From {BackwardBTN, PlayPauseBTN, StopBTN, ForwardBTN}
        ' Unnamed menu items are skipped, since every one of them would map to the single key
        ' "MainForm".
        Translatable.AddRange(MenuItems().Where(Function(I) I.Name <> ""))
        ' Only String fields whose names start with "MainForm" or end with "FilesStr" take part.
        ' Each field's own name is its key, with no prefix added.
        Dim Fields = GetType(MainForm).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public) _
                     .Where(Function(F) F.FieldType Is GetType(String) AndAlso (F.Name.StartsWith("MainForm") OrElse F.Name.EndsWith("FilesStr")))
        ' The built-in texts are recorded once, at the first call, before any file has changed
        ' them. Later calls reuse that record, so switching to Auto-select after a language always
        ' restores the originals.
        If BuiltInTexts Is Nothing Then
            BuiltInTexts = New Dictionary(Of String, Object) From {{"Font", MainPanel.Font}}
            For Each C As Object In Translatable
                BuiltInTexts("MainForm" & C.Name) = C.Text
            Next
            For Each F In Fields
                BuiltInTexts(F.Name) = F.GetValue(Me)
            Next
        End If

        ' The working set starts as a copy of the built-in texts. Any key the language file leaves
        ' out therefore keeps its built-in value, not the value from the language shown before.
        ' The copy also keeps BuiltInTexts itself unchanged.
        Dim Texts As New Dictionary(Of String, Object)(BuiltInTexts)
        Dim LangFile As String = FunctionCls.LangSel()
        If LangFile <> "Auto-select" Then
            ' A missing file leaves every text as it is now and applies nothing.
            If Not My.Computer.FileSystem.FileExists(FunctionCls.AppInfoDirectoryPath & "\lang\" & LangFile) Then
                MsgBox(LangFile & " not found")
                Exit Sub
            End If
            ' The file is always read as UTF-8, whatever its XML declaration says. A null
            ' XmlResolver keeps the reader from fetching external resources the file refers to.
            Dim Reader As New XmlTextReader(New StreamReader(FunctionCls.AppInfoDirectoryPath & "\lang\" & LangFile, Encoding.UTF8))
            Reader.XmlResolver = Nothing
            Try
                ' A text is an element's or an attribute's: the main window's many texts stand as
                ' attributes, so the other windows, which act on every element they read, have few.
                While Reader.Read()
                    ' For each element, every attribute is stored under its own name. The reader
                    ' then returns to the element, and the element's text is stored under the
                    ' element's name. For example, <MainForm PlayPauseBTN="Play">x</MainForm> sets
                    ' both "PlayPauseBTN" and "MainForm".
                    If Reader.NodeType = XmlNodeType.Element Then
                        Dim Name As String = Reader.Name
                        While Reader.MoveToNextAttribute()
                            Texts(Reader.Name) = Reader.Value
                        End While
                        Reader.MoveToElement()
                        Texts(Name) = Reader.ReadString()
                    End If
                End While
                ' On an OS whose major version is below 6, FontNameXP is used when the file has
                ' it; otherwise FontName is used. Without FontSize, the new font takes the current
                ' panel font's size.
                Dim FontKey As String = If(Environment.OSVersion.Version.Major < 6 AndAlso Texts.ContainsKey("FontNameXP"), "FontNameXP", "FontName")
                If Texts.ContainsKey(FontKey) Then
                    Texts("Font") = New Font(CStr(Texts(FontKey)), If(Texts.ContainsKey("FontSize"), CSng(Texts("FontSize")), MainPanel.Font.Size))
                End If
            Catch ex As Exception
                ' A read error is reported, yet the values read so far are still applied below, on
                ' top of the built-in texts.
                MsgBox("LANG_LOAD_ERROR :" & ex.Message)
            Finally
                Reader.Close()
            End Try
        End If

        ' The "Font" key always exists because the built-in record sets it, so this lookup never
        ' fails. The text loop below only sets keys that are present.
        MainPanel.Font = Texts("Font")
        PopupMenu.Font = Texts("Font")
        For Each C As Object In Translatable
            If Texts.ContainsKey("MainForm" & C.Name) Then C.Text = Texts("MainForm" & C.Name)
        Next
        For Each F In Fields
            ' Each value is written straight into the field. A language file can therefore change
            ' the OSD and label strings that other methods read by field name.
            If Texts.ContainsKey(F.Name) Then F.SetValue(Me, Texts(F.Name))
        Next
    End Sub

#End Region

    ''' <summary>Every item of the right-click menu and of its submenus.</summary>
    Private Function MenuItems() As List(Of ToolStripMenuItem)
        ' The search goes breadth-first: the list grows while it is walked, so each item's submenu
        ' items are added to the end and visited in turn. The result holds every top-level item
        ' first, then every deeper level.
        Dim Items As New List(Of ToolStripMenuItem)(PopupMenu.Items.OfType(Of ToolStripMenuItem))
        Dim i As Integer = 0
        While i < Items.Count
            Items.AddRange(Items(i).DropDownItems.OfType(Of ToolStripMenuItem))
            i += 1
        End While
        Return Items
    End Function

#Region " Open, play, stop "

    ''' <summary>
    ''' Opens what is asked for (a URL, a list entry, dropped files, else the file dialog), ends a
    ''' playing engine without moving on in the list and starts the engine on the first file with
    ''' the options the menus hold. New files join the play list.
    ''' </summary>
    Public Sub OpenFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFileToolStripMenuItem.Click
        ' Exactly one source is used, in this order of priority: a pending URL, then a pending
        ' list entry, then dropped files, then the dialog. The signal of the chosen source is
        ' cleared so the next call does not reuse it.
        Dim Files As New List(Of String)
        Dim FromList As Boolean = False
        If URLSignalPublic = 1 Then
            URLSignalPublic = 0
            Files.Add(URLValPublic)
        ElseIf ListSignalPublic = 1 Then
            ListSignalPublic = 0
            FromList = True
            Files.Add(ListValPublic)
        ElseIf DragDropV IsNot Nothing AndAlso DragDropV.Length > 0 Then
            Files.AddRange(DragDropV)
            DragDropV = Nothing
        Else
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = PlaylistForm.FileFilter()
            ' Cancelling the dialog returns before StopEngine, so a playing file keeps playing.
            If OpenFileDialog1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Files.AddRange(OpenFileDialog1.FileNames)
        End If

        ' A file started from the list, including a restart by RefreshFN, is already in the list
        ' and is not added again.
        If Not FromList Then
            ' The play list window's list while it is open, else the one kept for it.
            Dim L As ListView = If(PlaylistForm.Visible, PlaylistForm.ListView1, playlistback)
            ' Each new file gets the next PlayIndexID. The item's columns are the file name, an
            ' empty column, the full path and the ID. Only the first file's ID becomes the
            ' selected one, since that is the file that starts.
            For i As Integer = 0 To Files.Count - 1
                PlayIndexID += 1
                L.Items.Add(New ListViewItem({Path.GetFileName(Files(i)), "", Files(i), PlayIndexID}))
                If i = 0 Then SelectPlayIndexID = PlayIndexID
            Next
        End If

        ' Any running engine is ended first, and the wait for it to end happens before the restart
        ' reads the current position below.
        StopEngine()
        ' A restart resumes at the current time in NowTimeSec. A fresh open starts at 0, which
        ' EngineOptions leaves out of the command line.
        Dim StartPos As Single = If(RefBool, CSng(NowTimeSec.Text), 0)
        FilePathV = Files(0)
        ' The long form goes into FilePathV, which feeds the title and later restarts. Only
        ' existing local paths are converted, so URLs pass through unchanged.
        If Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso File.Exists(FilePathV) Then FilePathV = GetLongPathName(FilePathV)
        ' Both assignments belong to the If. A fresh file forgets the audio and subtitle picks,
        ' while a restart keeps them so DetailStreamInfo can pick the same streams again.
        If Not RefBool Then RefAudioStreamFStr = "" : RefSubtitleStreamFStr = ""
        InterlacedVStr = ""
        ' The scan type read here decides in EngineOptions whether any deinterlacer is added. It
        ' must equal "Interlaced" exactly. Any failure, or a URL, leaves it empty, and no
        ' deinterlacing is added.
        If File.Exists(FilePathV) Then
            Try
                Dim MI As New MediaInfo
                MI.Open(FilePathV)
                InterlacedVStr = MI.Get_(1, 0, "ScanType")
                MI.Close()
            Catch ex As Exception
            End Try
        End If

        ' The output boxes are cleared so that PlayTaskTimer and DetailStreamInfo see only the new
        ' engine's -identify lines.
        OutputBox.Clear()
        MPlayerLogForm.OutputBox2.Clear()
        ' ProcessV is cleared so PlayTaskTimer_Tick and DetailStreamInfo do nothing until
        ' something sets it again for this engine.
        ProcessV = False
        GetInfoL = True
        DetailInfoBool = False
        InfoLoopExit = False
        ThreadSignal.Reset()
        ' On failure, RefBool is cleared so the next open is not taken for a restart. The timers
        ' and OpenVL stay off.
        If Not WindowsAPIs.CreateChildProcess("mplayer", EngineOptions(StartPos), ProcessHandle, InputHandle, OutputHandle) Then
            MsgBox("mplayer not found")
            RefBool = False
            Exit Sub
        End If
        ' Each checked priority item is clicked again, which applies that priority to the new
        ' process.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            For Each P As ToolStripMenuItem In PPriorityToolStripMenuItem.DropDownItems
                If P.Checked Then P.PerformClick()
            Next
        End If
        ' OpenVL is what StopEngine, RefreshFN and the play/pause logic test to see whether an
        ' engine runs.
        OpenVL = True
        PlayVL = "PLAY"
        PlaySign = False
        ' What has no command-line option is sent once the engine runs.
        If MuteToolStripMenuItem.Checked Then MsgSend("pausing_keep_force mute 1 ")
        If LeftChToolStripMenuItem.Checked Then MsgSend("pausing_keep_force balance -1 1 ")
        If RightChToolStripMenuItem.Checked Then MsgSend("pausing_keep_force balance 1 1 ")
        If Not SubShowToolStripMenuItem.Checked Then MsgSend("pausing_keep_force sub_visibility 0 ")
        ' The reader thread is a background thread, so it does not keep the program alive once the
        ' window closes.
        Dim T As New Thread(AddressOf OutputInfo)
        T.IsBackground = True
        T.Start()

        Me.Text = Path.GetFileName(FilePathV) & " - LMPlayer"
        DMVideoWindow.Visible = True
        SliderPan.Enabled = True
        SeekTimer.Enabled = True
        GETPP.Enabled = True
        PlayTaskTimer.Enabled = True
        DetailStreamInfoTimer.Enabled = True
        ' A restart shows the refresh OSD, and a fresh open shows the file name.
        If RefBool Then Refresh_OSD() Else FileName_OSD()
        ' RestartV records whether this start was only a restart, so PlayTaskTimer_Tick does not
        ' resize the window to the video again.
        RestartV = RefBool
        RefBool = False
    End Sub

    ''' <summary>
    ''' The engine's command line, from the options the menus and the subtitle window hold.
    ''' </summary>
    Private Function EngineOptions(ByVal StartPos As Single) As String
        ' -wid hands the engine DMVideoWindow's handle to draw into. -identify makes it print the
        ' ID_ lines that IdentifyValue and DetailStreamInfo parse.
        Dim O As New StringBuilder("-slave -identify -softvol -nokeepaspect -wid " & DMVideoWindow.Handle.ToInt64())
        ' Every fractional value uses the invariant culture, so the engine always gets "1.5" and
        ' never "1,5".
        Dim Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim Vo() As String = {"directx", "directx:noaccel", "direct3d", "gl", "gl:yuv=2", "gl_tiled", "matrixview", "caca"}
        ' The first eight items of the output menu map by position to Vo. For example, the third
        ' item gives " -vo direct3d,". The first checked item wins, and with none checked no -vo
        ' is given.
        For i As Integer = 0 To 7
            If DirectCast(VideoOutputDeviceToolStripMenuItem.DropDownItems(i), ToolStripMenuItem).Checked Then
                ' A list ending in a comma lets the engine fall back to a driver it has.
                O.Append(" -vo " & Vo(i) & ",")
                Exit For
            End If
        Next
        ' Val turns the volume text into a number; text that is not numeric gives 0.
        O.Append(" -volume " & Val(VolVal.Text))
        If StartPos > 0 Then O.Append(" -ss " & StartPos.ToString(Inv))
        If rateM <> 1 Then O.Append(" -speed " & rateM.ToString(Inv))
        ' Scaler items start at menu index 2, so index i+2 maps to -sws i. For example, the item
        ' at index 5 gives " -sws 3". Every checked item appends its own flag.
        For i As Integer = 0 To 10
            If DirectCast(SwscaleToolStripMenuItem.DropDownItems(i + 2), ToolStripMenuItem).Checked Then O.Append(" -sws " & i)
        Next
        O.Append(" -brightness " & brightnessVS & " -contrast " & contrastVS & " -saturation " & saturationVS & " -hue " & hueVS & " -gamma " & gammaVS)

        ' Video filters, in the order the picture goes through them.
        Dim Vf As New List(Of String)
        Dim PP As New List(Of String)
        ' Deinterlacers apply only when the scan type read in OpenFileToolStripMenuItem_Click is
        ' exactly "Interlaced". For other files, checked deinterlacers are ignored.
        If InterlacedVStr = "Interlaced" Then
            If LinearBlendDeinterlacerToolStripMenuItem.Checked Then PP.Add("lb")
            If LinearInterpolatingDeinterlaceToolStripMenuItem.Checked Then PP.Add("li")
            If CubicInterpolatingDeinterlacerToolStripMenuItem.Checked Then PP.Add("ci")
            If MedianDeinterlacerToolStripMenuItem.Checked Then PP.Add("md")
            If FFmpegDeinterlacerToolStripMenuItem.Checked Then PP.Add("fd")
            If FIRLowpassDeinterlacerToolStripMenuItem.Checked Then PP.Add("l5")
            If YADIFToolStripMenuItem.Checked Then Vf.Add("yadif")
            If YADIFDFToolStripMenuItem.Checked Then Vf.Add("yadif=1")
            If DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem.Checked Then Vf.Add("kerndeint")
        End If
        If HorizontalDeblockingFilterToolStripMenuItem.Checked Then PP.Add("hb")
        If VerticalDeblockingFilterToolStripMenuItem.Checked Then PP.Add("vb")
        If AccurateHorizontalDeblockingFilterToolStripMenuItem.Checked Then PP.Add("ha")
        If AccurateVerticalDeblockingFilterToolStripMenuItem.Checked Then PP.Add("va")
        If ExperimentalHorizontalDeblockingFilterToolStripMenuItem.Checked Then PP.Add("h1")
        If ExperimentalVerticalDeblockingFilterToolStripMenuItem.Checked Then PP.Add("v1")
        If deringingToolStripMenuItem.Checked Then PP.Add("dr")
        If autolevelsToolStripMenuItem.Checked Then PP.Add("al")
        ' The pp filter is inserted at the front, so post-processing runs before yadif and the
        ' rest. With lb, hb and YADIF checked, the chain is "pp=lb/hb,yadif,...,eq2".
        If PP.Count > 0 Then Vf.Insert(0, "pp=" & String.Join("/", PP))
        If hqdn3dToolStripMenuItem.Checked Then Vf.Add("hqdn3d")
        If flipToolStripMenuItem.Checked Then Vf.Add("flip")
        If mirrorToolStripMenuItem.Checked Then Vf.Add("mirror")
        If rotateToolStripMenuItem.Checked Then Vf.Add("rotate=1")
        If BlurToolStripMenuItem.Checked Then Vf.Add("unsharp=l5x5:-0.8")
        If SharpenToolStripMenuItem.Checked Then Vf.Add("unsharp=l5x5:0.8")
        ' A scale is added only when both width and height parse to more than 0. For example, 640
        ' and 360 give "scale=640:360".
        If Val(SwscaleResizeWToolStripTextBox.Text) > 0 AndAlso Val(SwscaleResizeHToolStripTextBox.Text) > 0 Then
            Vf.Add("scale=" & Val(SwscaleResizeWToolStripTextBox.Text) & ":" & Val(SwscaleResizeHToolStripTextBox.Text))
        End If
        ' The software equalizer carries the picture adjustments where the output has none.
        Vf.Add("eq2")
        ' eq2 is always present, so the list is never empty and -vf is always passed.
        O.Append(" -vf " & String.Join(",", Vf))

        ' Decoder threads and the analysis views.
        Dim Lavd As New List(Of String)
        ' Thread items sit at menu indexes 1 to 8, and index i gives "threads=i". The item at
        ' index 0 adds nothing.
        For i As Integer = 1 To 8
            If DirectCast(ThreadMPEG12H264OnlyToolStripMenuItem.DropDownItems(i), ToolStripMenuItem).Checked Then Lavd.Add("threads=" & i)
        Next
        ' The two analysis views OR their bits together. With both checked the value is &H4040,
        ' written as "debug=16448", and with one checked it is 64 or 16384. Both the thread and
        ' debug options are joined into one -lavdopts, such as "threads=2:debug=64".
        Dim DebugFlags As Integer = If(VisualizeMotionVectorsToolStripMenuItem.Checked, &H40, 0) Or If(VisualizeBlockTypesToolStripMenuItem.Checked, &H4000, 0)
        If DebugFlags <> 0 Then Lavd.Add("debug=" & DebugFlags)
        If Lavd.Count > 0 Then O.Append(" -lavdopts " & String.Join(":", Lavd))
        If VisualizeMotionVectorsToolStripMenuItem.Checked Then O.Append(" -noslices")

        ' Audio: channels, sample rate and its quality, filters, delay.
        Dim Ch() As Integer = {1, 2, 3, 3, 4, 4, 5, 0, 0, 2, 3, 4, 4, 5, 5, 6, 0, 0, 0}
        For i As Integer = 0 To Ch.Length - 1
            Dim Item As ToolStripMenuItem = ChannelToolStripMenuItem.DropDownItems(i)
            If Item.Checked AndAlso Ch(i) > 0 Then O.Append(" -channels " & Ch(i))
            ' Items whose names start with "dolby" also add the surround filter, whether or not
            ' they set a channel count.
            If Item.Checked AndAlso Item.Name.StartsWith("dolby") Then O.Append(" -af-add surround")
        Next
        ' The hrtf filter takes 48 kHz only.
        If HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked Then O.Append(" -af-add lavcresample=48000,hrtf")
        ' The rate is parsed from the item's name from its third character on.
        ' "SP44100ToolStripMenuItem" gives Val("44100Tool...") = 44100. SPN, SPHQ, SPMQ and SPLQ
        ' parse to 0 and add no -srate.
        For Each Item As ToolStripItem In SamplerateToolStripMenuItem.DropDownItems
            If TypeOf Item Is ToolStripMenuItem AndAlso DirectCast(Item, ToolStripMenuItem).Checked Then
                If Val(Mid(Item.Name, 3)) > 0 Then O.Append(" -srate " & Val(Mid(Item.Name, 3)))
            End If
        Next
        ' The force level follows the quality items: SPLQ gives 2, SPMQ gives 0, and any other
        ' choice gives 1.
        O.Append(" -af-adv force=" & If(SPLQToolStripMenuItem.Checked, 2, If(SPMQToolStripMenuItem.Checked, 0, 1)))
        If scaletempoToolStripMenuItem.Checked Then O.Append(" -af-add scaletempo")
        If extrastereoToolStripMenuItem.Checked Then O.Append(" -af-add extrastereo")
        If karaokeToolStripMenuItem.Checked Then O.Append(" -af-add karaoke")
        If volnormToolStripMenuItem.Checked Then O.Append(" -af-add volnorm")
        ' The ten band values are joined with colons, such as "equalizer=0:0:3:...:0", and sent
        ' only while EQCHKV is on.
        If EQCHKV Then O.Append(" -af-add equalizer=" & String.Join(Of Integer)(":", {EQ1V, EQ2V, EQ3V, EQ4V, EQ5V, EQ6V, EQ7V, EQ8V, EQ9V, EQ10V}))
        If audio_delayV <> 0 Then O.Append(" -delay " & audio_delayV.ToString(Inv))
        If sub_delayV <> 0 Then O.Append(" -subdelay " & sub_delayV.ToString(Inv))

        ' Subtitles: the external file beside the media file, its encoding, the ASS style or the
        ' plain-text look.
        Dim SubFile As String = ""
        ' The first extension found beside the media file wins, checked in this order. For
        ' example, "C:\v\a.mkv" tries "C:\v\a.smi" first.
        For Each Ext As String In {".smi", ".srt", ".ass", ".ssa", ".sub", ".txt"}
            If File.Exists(Path.ChangeExtension(FilePathV, Ext)) Then SubFile = Path.ChangeExtension(FilePathV, Ext) : Exit For
        Next
        If SubFile <> "" Then
            ' -noautosub stops the engine from loading its own subtitle file on top of the one
            ' given.
            O.Append(" -noautosub -sub """ & SubFile & """")
            Dim Enc As String = UTFCHKFN(SubFile)
            ' The detected encoding is passed on only when its own check box allows it. Otherwise
            ' the combo box's choice is used: "Name (CP1252)" is split at "(" and ")" to give
            ' "CP1252". With no parenthesis, the enca guess is used.
            If Enc = "UTF-8" AndAlso UTF8CHKV Then
                O.Append(" -subcp UTF-8")
            ElseIf Enc.StartsWith("UTF-16") AndAlso UnicodeCHKV Then
                O.Append(" -subcp " & Enc)
            ElseIf InStr(EncComboBoxV, "(") Then
                O.Append(" -subcp " & Split(Split(EncComboBoxV, "(")(1), ")")(0))
            Else
                ' Auto Select: the engine guesses the encoding of Korean text, falling back to CP949.
                O.Append(" -subcp enca:ko:cp949")
            End If
        End If
        If setassCheckBoxV Then
            ' submode records which style applies, "ass" or empty, for whatever reads it later.
            submode = "ass"
            O.Append(" -ass -ass-font-scale " & ScaleUpDownV.ToString(Inv) & " -ass-line-spacing " & LineSUpDownV)
            ' -CInt of a Boolean gives 1 for True and 0 for False, because CInt(True) is -1.
            ' FontName joins the style only when a font is chosen.
            O.Append(" -ass-force-style ""FontSize=" & SizeUpDownV & ",Bold=" & -CInt(BoldCheckBoxV) & ",Italic=" & -CInt(ItalicCheckBoxV) & _
                     ",PrimaryColour=" & ColorToHEX(PrimaryColourPanelV, PrimaryColourTrackBarV) & ",OutlineColour=" & ColorToHEX(OutlineColourPanelV, OutlineColourTrackBarV) & _
                     ",BackColour=" & ColorToHEX(BackColourPanelV, BackColourTrackBarV) & ",MarginV=" & MarginVUpDownV & ",Outline=" & OutlineUpDownV.ToString(Inv) & _
                     ",Shadow=" & ShadowUpDownV.ToString(Inv) & ",BorderStyle=" & BorderStyleV & If(FontComboBoxV <> "", ",FontName=" & FontComboBoxV, "") & """")
        Else
            submode = ""
            O.Append(" -subfont-text-scale " & NSizeNumericUpDownV.ToString(Inv) & " -subpos " & NPosNumericUpDownV & _
                     " -subfont-outline " & NOutlineNumericUpDownV.ToString(Inv) & " -subfont-blur " & NBlurNumericUpDownV.ToString(Inv))
        End If
        ' -font is added in both the ASS and the plain-text mode.
        If FontComboBoxV <> "" Then O.Append(" -font """ & FontComboBoxV & """")

        Dim FileArg As String = FilePathV
        ' Only the command line gets the short form of an existing local path. FilePathV keeps the
        ' long form for the title and for restarts.
        If Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso File.Exists(FileArg) Then FileArg = GetShortPathName(FileArg)
        O.Append(" """ & FileArg & """")
        Return O.ToString()
    End Function

    ''' <summary>Ends a playing engine without moving on in the list, and waits until it has ended.</summary>
    Private Sub StopEngine()
        ' With no engine running, this returns at once and sets no flags.
        If Not OpenVL Then Exit Sub
        ' ExitSign is raised before the process is killed, so whatever sees the engine end can
        ' tell that this was a deliberate stop.
        ExitSign = True
        WindowsAPIs.TerminateProcess(ProcessHandle, 0)
        Dim Deadline As Date = Date.Now.AddSeconds(10)
        ' This waits for OpenVL to go False, pumping messages so work queued to this thread can
        ' still run. After ten seconds it returns anyway, with OpenVL possibly still True.
        While OpenVL AndAlso Date.Now < Deadline
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Applies changed options: while a file plays, the engine starts again with them at the
    ''' current position; otherwise they wait for the next start.
    ''' </summary>
    Public Sub RefreshFN()
        If Not OpenVL Then Exit Sub
        ' RefBool makes the restart resume at the current time and keep the stream picks.
        ' ListSignalPublic makes it skip the list and take ListValPublic as the file.
        RefBool = True
        ListSignalPublic = 1
        ListValPublic = FilePathV
        OpenFileToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub OpenURLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenURLToolStripMenuItem.Click
        Dim URL As String = InputBox("URL", "LMPlayer", "http://")
        If URL = "" OrElse URL = "http://" Then Exit Sub
        URLValPublic = URL
        URLSignalPublic = 1
        OpenFileToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Clearing FilePathV means a later Play opens the file dialog instead of starting the
        ' closed file again.
        StopEngine()
        FilePathV = ""
    End Sub

    Private Sub PlayPauseBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayPauseBTN.Click, PlayPauseToolStripMenuItem.Click
        ' While an engine runs, one "pause" command toggles it, and PlayVL is flipped to match.
        ' With no engine, the last file starts again by the list route, with no list entry added.
        ' With no file at all, the dialog opens.
        If OpenVL Then
            MsgSend("pause")
            PlayVL = If(PlayVL = "PLAY", "PAUSE", "PLAY")
        ElseIf FilePathV <> "" Then
            ListSignalPublic = 1
            ListValPublic = FilePathV
            OpenFileToolStripMenuItem_Click(Nothing, Nothing)
        Else
            OpenFileToolStripMenuItem_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub StopBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopBTN.Click, StopToolStripMenuItem.Click
        ' PlaySign is set before stopping here, unlike the other callers of StopEngine.
        ' OpenFileToolStripMenuItem_Click clears it on each start.
        PlaySign = True
        StopEngine()
    End Sub

    ''' <summary>Finishes the start once the engine's first status line has come.</summary>
    Private Sub PlayTaskTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayTaskTimer.Tick
        ' The timer keeps ticking until ProcessV is set, then turns itself off, so this body runs
        ' once per start.
        If Not ProcessV Then Exit Sub
        PlayTaskTimer.Enabled = False
        Dim Info As String = OutputBox.Text
        ' A value that is missing gives "", which Val reads as 0. A stream without video therefore
        ' leaves width, height and aspect at 0.
        TotalTimeSec.Text = Val(IdentifyValue(Info, "ID_LENGTH"))
        StartTimeOffset = Val(IdentifyValue(Info, "ID_START_TIME"))
        VideoWidth.Text = Val(IdentifyValue(Info, "ID_VIDEO_WIDTH"))
        VideoHeight.Text = Val(IdentifyValue(Info, "ID_VIDEO_HEIGHT"))
        AspectOutputV = Val(IdentifyValue(Info, "ID_VIDEO_ASPECT"))
        ' The aspect-corrected height follows from the width. For example, 720 wide at aspect
        ' 1.7778 gives AsHeightV = 405. With no aspect reported, the values from before are kept.
        If AspectOutputV > 0 Then
            AsWidthV = Val(VideoWidth.Text)
            AsHeightV = AsWidthV / AspectOutputV
        End If
        For Each Item As ToolStripMenuItem In {Backward10ToolStripMenuItem, Forward10ToolStripMenuItem, Backward60ToolStripMenuItem, _
                                               Forward60ToolStripMenuItem, Backward300ToolStripMenuItem, Forward300ToolStripMenuItem}
            Item.Enabled = True
        Next
        BackwardBTN.Enabled = True
        ForwardBTN.Enabled = True
        NowhmsTimer.Enabled = True
        TotalhmsTimer.Enabled = True
        ' The window is sized to the video only on a fresh start in a normal window, and only when
        ' the option is checked. A restart only refits the video area.
        If PlayStartOriginSizePlayToolStripMenuItem.Checked AndAlso WindowState = FormWindowState.Normal AndAlso Not RestartV Then
            NormalSizeToolStripMenuItem_Click(Nothing, Nothing)
        Else
            VideoResize()
        End If
    End Sub

    ''' <summary>The value of an -identify line such as "ID_LENGTH=12.00"; the last one counts.</summary>
    Private Function IdentifyValue(ByVal Info As String, ByVal Key As String) As String
        ' The search runs from the end, so the last report wins. The key must follow a line feed,
        ' so a key on the very first line of Info is not found.
        Dim P As Integer = InStrRev(Info, vbLf & Key & "=")
        If P = 0 Then Return ""
        ' The value starts after the line feed, the key and "=". For "\nID_LENGTH=12.00\r\n" it
        ' starts Len("ID_LENGTH") + 2 = 11 characters after the line feed and stops at the next
        ' line feed, with the trailing CR removed, giving "12.00".
        Return Split(Mid(Info, P + Len(Key) + 2), vbLf)(0).TrimEnd(vbCr)
    End Function

    ''' <summary>
    ''' Fills the audio and subtitle menus from the streams the engine reported, once its first
    ''' status line has come, and picks again the streams chosen before a restart.
    ''' </summary>
    Private Sub DetailStreamInfo()
        ' Like PlayTaskTimer_Tick, this does nothing until the first status line has come. It then
        ' turns off its own timer, so the menus are rebuilt once per start.
        If Not ProcessV Then Exit Sub
        DetailInfoBool = True
        DetailStreamInfoTimer.Enabled = False
        ' The log is kept in DetailInfoTextLog, and GetInfoL is cleared, once the streams have
        ' been read.
        DetailInfoTextLog = OutputBox.Text
        GetInfoL = False
        AudioSelectToolStripMenuItem.DropDownItems.Clear()
        SubSelToolStripMenuItem.DropDownItems.Clear()
        For Each Line As String In Split(Replace(DetailInfoTextLog, vbCr, ""), vbLf)
            ' A line "ID_AUDIO_ID=1" gives the Kind "ID_AUDIO_ID" and the Id Mid(line, 13) = "1".
            ' The item's text is then "1: " plus the value of ID_AID_1_LANG, which is empty when
            ' none was reported.
            Dim Kind As String = Split(Line, "=")(0)
            Dim Id As String = Mid(Line, Len(Kind) + 2)
            Dim Item As ToolStripMenuItem = Nothing
            If Kind = "ID_AUDIO_ID" Then
                Item = AudioSelectToolStripMenuItem.DropDownItems.Add(Id & ": " & IdentifyValue(DetailInfoTextLog, "ID_AID_" & Id & "_LANG"), Nothing, AddressOf AudioSelect_Click)
                ' The Tag holds the engine command that selects this stream; both click handlers
                ' send it as it is.
                Item.Tag = "switch_audio " & Id
            ElseIf Kind = "ID_SUBTITLE_ID" Then
                Item = SubSelToolStripMenuItem.DropDownItems.Add(Id & ": " & IdentifyValue(DetailInfoTextLog, "ID_SID_" & Id & "_LANG"), Nothing, AddressOf SubSelect_Click)
                Item.Tag = "sub_demux " & Id
            ElseIf Kind = "ID_FILE_SUB_ID" Then
                Item = SubSelToolStripMenuItem.DropDownItems.Add(Id & ": " & Path.GetFileName(IdentifyValue(DetailInfoTextLog, "ID_FILE_SUB_FILENAME")), Nothing, AddressOf SubSelect_Click)
                Item.Tag = "sub_file " & Id
            End If
        Next
        ' The item whose text equals the pick kept from before the restart is clicked. That sends
        ' its command again and re-marks the check. On a fresh file both picks are empty, so
        ' nothing is clicked.
        For Each Item As ToolStripMenuItem In AudioSelectToolStripMenuItem.DropDownItems
            If Item.Text = RefAudioStreamFStr Then Item.PerformClick()
        Next
        For Each Item As ToolStripMenuItem In SubSelToolStripMenuItem.DropDownItems
            If Item.Text = RefSubtitleStreamFStr Then Item.PerformClick()
        Next
    End Sub

    Private Sub AudioSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckOnly(sender)
        ' The item's text is remembered so a restart can pick the same stream again. sender is
        ' used late-bound here, relying on Option Strict being off.
        RefAudioStreamFStr = sender.Text
        MsgSend("pausing_keep_force " & sender.Tag)
    End Sub

    Private Sub SubSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckOnly(sender)
        RefSubtitleStreamFStr = sender.Text
        MsgSend("pausing_keep_force " & sender.Tag)
        ShowOSD(MainFormInSubOSD & " " & sender.Text)
    End Sub

    Private Sub RealtimeTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RealtimeTimer.Tick
        ' The button shows the opposite action: the pause text while playing, the play text while
        ' paused or stopped.
        PlayPauseBTN.Text = If(PlayVL = "PLAY", MainFormPauseBTN, MainFormPlayBTN)
        ' The timer ticks every millisecond; the window's stacking is touched only when it changes.
        Dim OnTop As Boolean = OnTopMostToolStripMenuItem.Checked OrElse (PlayTopMostToolStripMenuItem.Checked AndAlso OpenVL)
        If TopMost <> OnTop Then TopMost = OnTop
    End Sub

    ''' <summary>Hides the OSD label once its period is over.</summary>
    Private Sub LTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LTimer.Tick
        ' The timer is one-shot: it turns itself off when it hides the label, and ShowOSD starts
        ' it again for each message.
        LTimer.Enabled = False
        OSDLabel.Visible = False
    End Sub

#End Region

#Region " Seek, speed, volume, time "

    Private Sub Seek(ByVal Seconds As Integer)
        ' SEEKSTA stays True until MDelay ticks. Turning MDelay off and on restarts its period, so
        ' a run of seeks keeps it True until the last seek plus one period.
        SEEKSTA = True
        ' The final 0 makes the seek relative to the current position in seconds. The OSD shows
        ' "+10" for forward steps and "-10" for backward ones.
        MsgSend("pausing_keep_force seek " & Seconds & " 0")
        MDelay.Enabled = False
        MDelay.Enabled = True
        ShowOSD(MainFormMoveOSD & " " & If(Seconds > 0, "+", "") & Seconds)
    End Sub

    Private Sub Backward10ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Backward10ToolStripMenuItem.Click
        Seek(-10)
    End Sub

    Private Sub Forward10ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Forward10ToolStripMenuItem.Click
        Seek(10)
    End Sub

    Private Sub Backward60ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Backward60ToolStripMenuItem.Click
        Seek(-60)
    End Sub

    Private Sub Forward60ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Forward60ToolStripMenuItem.Click
        Seek(60)
    End Sub

    Private Sub Backward300ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Backward300ToolStripMenuItem.Click
        Seek(-300)
    End Sub

    Private Sub Forward300ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Forward300ToolStripMenuItem.Click
        Seek(300)
    End Sub

    ''' <summary>A press seeks once; while the button is held its timer keeps seeking.</summary>
    Private Sub BackwardBTN_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackwardBTN.MouseDown
        ' The first step happens on the press itself. The counter is reset so the repeat delay
        ' starts again from this press.
        Seek(-10)
        BackwardTimerMV = 0
        BackwardTimerM.Enabled = True
    End Sub

    Private Sub ForwardBTN_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ForwardBTN.MouseDown
        Seek(10)
        ForwardTimerMV = 0
        ForwardTimerM.Enabled = True
    End Sub

    Private Sub BackwardTimerM_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackwardTimerM.Tick
        BackwardTimerMV += 1
        ' The mouse buttons are polled because the release may happen off the button. Ticks 1 to 5
        ' only wait, and from the 6th tick on each tick seeks another 10 seconds until the button
        ' is released.
        If MouseButtons = MouseButtons.None Then
            BackwardTimerM.Enabled = False
        ElseIf BackwardTimerMV > 5 Then
            Seek(-10)
        End If
    End Sub

    Private Sub ForwardTimerM_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForwardTimerM.Tick
        ForwardTimerMV += 1
        If MouseButtons = MouseButtons.None Then
            ForwardTimerM.Enabled = False
        ElseIf ForwardTimerMV > 5 Then
            Seek(10)
        End If
    End Sub

    Private Sub MDelay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MDelay.Tick
        MDelay.Enabled = False
        SEEKSTA = False
    End Sub

    ''' <summary>A press takes hold of the slider's knob; moving drags it; the click seeks there.</summary>
    Private Sub Slider_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Slider.MouseDown
        SliderDragging = True
        SliderGrabX = e.X
    End Sub

    Private Sub Slider_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Slider.MouseMove
        ' The knob follows the mouse by how far the pointer has moved from where it grabbed the
        ' knob, kept between 0 and the end of the track.
        If SliderDragging Then Slider.Left = Math.Max(0, Math.Min(SliderPan.Width - Slider.Width, Slider.Left + e.X - SliderGrabX))
    End Sub

    Private Sub Slider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Slider.Click
        SliderDragging = False
        SEEKSTA = True
        ' The knob's place becomes a percentage seek, which mode 1 selects. For example, a
        ' 500-pixel pan, a 20-pixel knob and Left 240 give 100 × 240 / 480 = "50.0".
        MsgSend("pausing_keep_force seek " & (100 * Slider.Left / (SliderPan.Width - Slider.Width)).ToString("0.0", Globalization.CultureInfo.InvariantCulture) & " 1")
        MDelay.Enabled = False
        MDelay.Enabled = True
    End Sub

    Private Sub FrameStepToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameStepToolStripMenuItem.Click
        MsgSend("frame_step")
        ' A frame step leaves the engine paused, so PlayVL is set to match and the button offers
        ' Play.
        PlayVL = "PAUSE"
    End Sub

    Private Sub SetSpeed(ByVal Rate As Single)
        ' The rate is rounded to one decimal and never goes below 0.1. For example, slowing from
        ' 0.1 gives 0.0, which is raised to 0.1. A restart passes rateM back on the command line.
        rateM = Math.Max(0.1, Math.Round(Rate, 1))
        MsgSend("pausing_keep_force speed_set " & rateM.ToString(Globalization.CultureInfo.InvariantCulture))
        ShowOSD(MainFormSpeedXOSD & " " & Format(rateM, "0.0"))
    End Sub

    Private Sub NormalSpeedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalSpeedToolStripMenuItem.Click
        SetSpeed(1)
    End Sub

    Private Sub SlowSpeedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SlowSpeedToolStripMenuItem.Click
        SetSpeed(rateM - 0.1)
    End Sub

    Private Sub FastSpeedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastSpeedToolStripMenuItem.Click
        SetSpeed(rateM + 0.1)
    End Sub

    ''' <summary>VolVal holds 0–100; the slider shows it and the engine gets it.</summary>
    Private Sub SetVolume(ByVal Volume As Integer)
        ' The value is clamped to 0 to 100 before it is shown. For example, 98 + 5 gives 100, and
        ' 3 - 5 gives 0.
        VolVal.Text = Math.Max(0, Math.Min(100, Volume))
        ' While the knob is being dragged, it already sits where the user put it and is not moved.
        If Not VolumeSliderDragging Then VolumeSlider.Left = (VolumeSliderPan.Width - VolumeSlider.Width) * VolVal.Text / 100
        ' The engine's volume command would unmute it; while muted the level waits for unmuting.
        If Not MuteToolStripMenuItem.Checked Then MsgSend("pausing_keep_force volume " & VolVal.Text & " 1")
        ShowOSD(MainFormSoundOSD & " " & VolVal.Text)
    End Sub

    Private Sub VolumeUpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeUpToolStripMenuItem.Click
        ' VolVal.Text + 5 adds numerically, relying on Option Strict being off; text that is not
        ' numeric would fail the conversion.
        SetVolume(VolVal.Text + 5)
    End Sub

    Private Sub VolumeDownToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeDownToolStripMenuItem.Click
        SetVolume(VolVal.Text - 5)
    End Sub

    Private Sub VolumeSlider_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VolumeSlider.MouseDown
        VolumeSliderDragging = True
        VolumeSliderGrabX = e.X
        ' SoundM polls for the button's release, because the release may happen outside the knob.
        SoundM.Enabled = True
    End Sub

    Private Sub VolumeSlider_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VolumeSlider.MouseMove
        If Not VolumeSliderDragging Then Exit Sub
        VolumeSlider.Left = Math.Max(0, Math.Min(VolumeSliderPan.Width - VolumeSlider.Width, VolumeSlider.Left + e.X - VolumeSliderGrabX))
        ' The knob's place becomes the volume. For example, Left 45 on a 90-pixel track gives 50.
        ' The Integer parameter rounds any fraction.
        SetVolume(100 * VolumeSlider.Left / (VolumeSliderPan.Width - VolumeSlider.Width))
    End Sub

    ''' <summary>Lets go of the volume knob once the mouse button is up.</summary>
    Private Sub SoundM_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoundM.Tick
        ' The drag ends only once every mouse button is up, and the timer then turns itself off.
        If MouseButtons = MouseButtons.None Then
            VolumeSliderDragging = False
            SoundM.Enabled = False
        End If
    End Sub

    Private Sub MuteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuteToolStripMenuItem.Click
        MuteToolStripMenuItem.Checked = Not MuteToolStripMenuItem.Checked
        MsgSend("pausing_keep_force mute " & If(MuteToolStripMenuItem.Checked, 1, 0))
        ' When the sound is unmuted, the current level is sent again, because SetVolume skips
        ' sending while muted.
        If Not MuteToolStripMenuItem.Checked Then MsgSend("pausing_keep_force volume " & VolVal.Text & " 1")
        ShowOSD(If(MuteToolStripMenuItem.Checked, MainFormMuteOSD, MainFormXMuteOSD))
    End Sub

    Private Sub NowhmsTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NowhmsTimer.Tick
        ' The current time is formatted on each tick, and the total is formatted by TotalhmsTimer.
        nowhms = TIME_TO_HMSMSTIME(NowTimeSec.Text, False)
        hmssp.Text = nowhms & " / " & totalhms
    End Sub

    Private Sub TotalhmsTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TotalhmsTimer.Tick
        totalhms = TIME_TO_HMSMSTIME(TotalTimeSec.Text, False)
    End Sub

#End Region

#Region " Options, video area, window "

    Private Sub ShowOSD(ByVal Message As String)
        ' Both move timers and the hide timer stop before the new text shows. LTimer then starts
        ' again, so every message gets its full period, even one that replaces an earlier message.
        LMoveTimer2.Enabled = False : LMoveTimer.Enabled = False
        LTimer.Enabled = False
        OSDLabel.Text = Message
        OSDLabel.Visible = True
        LTimer.Enabled = True
    End Sub

    ''' <summary>Checks Item and clears the other items of its group (its part of the menu between separators).</summary>
    Private Sub CheckOnly(ByVal Item As ToolStripMenuItem)
        Dim Items As ToolStripItemCollection = Item.Owner.Items
        ' The group runs outward from the item to the nearest separator on each side. For example,
        ' in [A, B, separator, C, D, E], clicking D gives a group from C to E. Only items of type
        ' ToolStripMenuItem are touched.
        Dim First As Integer = Items.IndexOf(Item), Last As Integer = First
        While First > 0 AndAlso Not TypeOf Items(First - 1) Is ToolStripSeparator
            First -= 1
        End While
        While Last < Items.Count - 1 AndAlso Not TypeOf Items(Last + 1) Is ToolStripSeparator
            Last += 1
        End While
        For i As Integer = First To Last
            If TypeOf Items(i) Is ToolStripMenuItem Then DirectCast(Items(i), ToolStripMenuItem).Checked = Items(i) Is Item
        Next
    End Sub

    ''' <summary>Exclusive engine options: the choice is checked alone and applied by a restart.</summary>
    Private Sub EngineChoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        DirectXToolStripMenuItem.Click, DirectXnToolStripMenuItem.Click, Direct3D9RendererToolStripMenuItem.Click, OpenGLToolStripMenuItem.Click, _
        OpenGLYUVToolStripMenuItem.Click, OpenGLmtvToolStripMenuItem.Click, MatrixViewToolStripMenuItem.Click, ColourAsCiiArtlibraryToolStripMenuItem.Click, _
        FastBilinearToolStripMenuItem.Click, BilinearToolStripMenuItem.Click, BicubicToolStripMenuItem.Click, ExperimentalToolStripMenuItem.Click, _
        NearestNeighborToolStripMenuItem.Click, AreaToolStripMenuItem.Click, LBCBToolStripMenuItem.Click, GaussToolStripMenuItem.Click, _
        SincRToolStripMenuItem.Click, LanczosToolStripMenuItem.Click, NBSToolStripMenuItem.Click, _
        DeinterlaceNToolStripMenuItem.Click, LinearBlendDeinterlacerToolStripMenuItem.Click, LinearInterpolatingDeinterlaceToolStripMenuItem.Click, _
        CubicInterpolatingDeinterlacerToolStripMenuItem.Click, MedianDeinterlacerToolStripMenuItem.Click, FFmpegDeinterlacerToolStripMenuItem.Click, _
        FIRLowpassDeinterlacerToolStripMenuItem.Click, YADIFToolStripMenuItem.Click, YADIFDFToolStripMenuItem.Click, _
        DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem.Click, _
        ch10ToolStripMenuItem.Click, ch11ToolStripMenuItem.Click, ch20ToolStripMenuItem.Click, ch30ToolStripMenuItem.Click, ch30sToolStripMenuItem.Click, _
        ch40ToolStripMenuItem.Click, ch40sToolStripMenuItem.Click, ch50ToolStripMenuItem.Click, dolbysToolStripMenuItem.Click, dolbypToolStripMenuItem.Click, _
        SPNToolStripMenuItem.Click, SP8000ToolStripMenuItem.Click, SP11025ToolStripMenuItem.Click, SP12000ToolStripMenuItem.Click, _
        SP16000ToolStripMenuItem.Click, SP22050ToolStripMenuItem.Click, SP24000ToolStripMenuItem.Click, SP32000ToolStripMenuItem.Click, _
        SP44100ToolStripMenuItem.Click, SP48000ToolStripMenuItem.Click, SP96000ToolStripMenuItem.Click, SP128000ToolStripMenuItem.Click, _
        SP192000ToolStripMenuItem.Click, SPHQToolStripMenuItem.Click, SPMQToolStripMenuItem.Click, SPLQToolStripMenuItem.Click
        ' The check is set first, because the restart builds the command line from the checks.
        CheckOnly(sender)
        RefreshFN()
    End Sub

    ''' <summary>Filters that are switched on and off; those without CheckOnClick toggle their own check.</summary>
    Private Sub EngineFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        HorizontalDeblockingFilterToolStripMenuItem.Click, VerticalDeblockingFilterToolStripMenuItem.Click, _
        AccurateHorizontalDeblockingFilterToolStripMenuItem.Click, AccurateVerticalDeblockingFilterToolStripMenuItem.Click, _
        ExperimentalHorizontalDeblockingFilterToolStripMenuItem.Click, ExperimentalVerticalDeblockingFilterToolStripMenuItem.Click, _
        rotateToolStripMenuItem.Click, deringingToolStripMenuItem.Click, autolevelsToolStripMenuItem.Click
        ' This handler changes no check; it only restarts, so the item's state must already be
        ' final when it runs.
        RefreshFN()
    End Sub

    Public Sub flipToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles flipToolStripMenuItem.Click
        ToggleFilter(flipToolStripMenuItem)
    End Sub

    Public Sub mirrorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mirrorToolStripMenuItem.Click
        ToggleFilter(mirrorToolStripMenuItem)
    End Sub

    Public Sub BlurToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlurToolStripMenuItem.Click
        ToggleFilter(BlurToolStripMenuItem)
    End Sub

    Public Sub SharpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SharpenToolStripMenuItem.Click
        ToggleFilter(SharpenToolStripMenuItem)
    End Sub

    Public Sub hqdn3dToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hqdn3dToolStripMenuItem.Click
        ToggleFilter(hqdn3dToolStripMenuItem)
    End Sub

    Private Sub ToggleFilter(ByVal Item As ToolStripMenuItem)
        ' The check is flipped before the restart, so EngineOptions sees the new state.
        Item.Checked = Not Item.Checked
        RefreshFN()
    End Sub

    ''' <summary>Steps a picture adjustment within -100 to 100 and sends it to the engine.</summary>
    Private Sub PictureStep(ByRef Value As Integer, ByVal Name As String, ByVal StepV As Integer, ByVal OSD As String)
        ' The adjustment is clamped to -100 to 100. For example, 100 + 5 stays at 100. Because the
        ' field is passed ByRef, a restart later passes this same value on the command line.
        Value = Math.Max(-100, Math.Min(100, Value + StepV))
        MsgSend("pausing_keep_force " & Name & " " & Value & " 1")
        ShowOSD(OSD & " " & Value)
    End Sub

    Private Sub brightnessDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles brightnessDToolStripMenuItem.Click
        PictureStep(brightnessVS, "brightness", -5, MainFormbrightnessOSD)
    End Sub

    Private Sub brightnessUToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles brightnessUToolStripMenuItem.Click
        PictureStep(brightnessVS, "brightness", 5, MainFormbrightnessOSD)
    End Sub

    Private Sub contrastDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles contrastDToolStripMenuItem.Click
        PictureStep(contrastVS, "contrast", -5, MainFormcontrastOSD)
    End Sub

    Private Sub contrastUToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles contrastUToolStripMenuItem.Click
        PictureStep(contrastVS, "contrast", 5, MainFormcontrastOSD)
    End Sub

    Private Sub saturationDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles saturationDToolStripMenuItem.Click
        PictureStep(saturationVS, "saturation", -5, MainFormsaturationOSD)
    End Sub

    Private Sub saturationUToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles saturationUToolStripMenuItem.Click
        PictureStep(saturationVS, "saturation", 5, MainFormsaturationOSD)
    End Sub

    Private Sub hueDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hueDToolStripMenuItem.Click
        PictureStep(hueVS, "hue", -5, MainFormhueOSD)
    End Sub

    Private Sub hueUToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hueUToolStripMenuItem.Click
        PictureStep(hueVS, "hue", 5, MainFormhueOSD)
    End Sub

    Private Sub gammaDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gammaDToolStripMenuItem.Click
        PictureStep(gammaVS, "gamma", -5, MainFormgammaOSD)
    End Sub

    Private Sub gammaUToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gammaUToolStripMenuItem.Click
        PictureStep(gammaVS, "gamma", 5, MainFormgammaOSD)
    End Sub

    Private Sub ScDefToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScDefToolStripMenuItem.Click
        ' All five fields return to 0, and each is sent to the engine so the picture changes at
        ' once.
        brightnessVS = 0 : contrastVS = 0 : saturationVS = 0 : hueVS = 0 : gammaVS = 0
        For Each Name As String In {"brightness", "contrast", "saturation", "hue", "gamma"}
            MsgSend("pausing_keep_force " & Name & " 0 1")
        Next
        ShowOSD(MainFormScDefOSD)
    End Sub

    Private Sub Aspect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        AspectOriginToolStripMenuItem.Click, AspectOutputToolStripMenuItem.Click, Aspect43ToolStripMenuItem.Click, Aspect169ToolStripMenuItem.Click, _
        Aspect1610ToolStripMenuItem.Click, Aspect1851ToolStripMenuItem.Click, Aspect2351ToolStripMenuItem.Click, AspectNoToolStripMenuItem.Click
        ' The item's name without its suffix becomes the combo box text. For example,
        ' "Aspect169ToolStripMenuItem" gives "Aspect169", which VideoAspect looks up.
        AspectComboBox.Text = Replace(sender.Name, "ToolStripMenuItem", "")
    End Sub

    ''' <summary>The combo box and the Aspect menu are one choice; the video area follows it.</summary>
    Private Sub AspectComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AspectComboBox.SelectedIndexChanged
        For Each Item As ToolStripMenuItem In AspectToolStripMenuItem.DropDownItems
            ' The check goes to the item whose name is the combo box text plus
            ' "ToolStripMenuItem", and every other item is cleared.
            Item.Checked = Item.Name = AspectComboBox.Text & "ToolStripMenuItem"
        Next
        VideoResize()
    End Sub

    ''' <summary>Width over height of the video area for the chosen aspect; 0 fills the area.</summary>
    Private Function VideoAspect() As Double
        ' Stretched full screen always returns 0, so the video fills the whole area whatever
        ' aspect is chosen.
        If StrFullV <> "" Then Return 0
        Select Case AspectComboBox.Text
            Case "AspectOrigin"
                If Val(VideoHeight.Text) > 0 Then Return Val(VideoWidth.Text) / Val(VideoHeight.Text)
            Case "AspectOutput"
                ' The reported output aspect is used when known; otherwise the pixel ratio is
                ' used. With no video size at all, the result is 0 and the area is filled.
                ' AspectNo also ends in 0.
                If AspectOutputV > 0 Then Return AspectOutputV
                If Val(VideoHeight.Text) > 0 Then Return Val(VideoWidth.Text) / Val(VideoHeight.Text)
            Case "Aspect43" : Return 4 / 3
            Case "Aspect169" : Return 16 / 9
            Case "Aspect1610" : Return 16 / 10
            Case "Aspect1851" : Return 1.85
            Case "Aspect2351" : Return 2.35
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Keeps the video panel at the chosen ratio, centred in the video area, with the engine's
    ''' window moved and scaled by NewPSLeft, NewPSTop, NewPSWidth and NewPSHeight.
    ''' </summary>
    Private Sub VideoResize() Handles VideoWindowOutPanel.Resize
        Dim W As Double = VideoWindowOutPanel.Width, H As Double = VideoWindowOutPanel.Height
        Dim A As Double = VideoAspect()
        ' The panel keeps whichever side limits it. For example, an 800×600 area at 16/9 has
        ' 800/600 < 16/9, so H becomes 800 / (16/9) = 450 and the panel sits at (0, 75).
        If A > 0 AndAlso H > 0 Then
            If W / H > A Then W = H * A Else H = W / A
        End If
        VideoWindowInPanel.SetBounds((VideoWindowOutPanel.Width - W) / 2, (VideoWindowOutPanel.Height - H) / 2, W, H)
        ' The engine's window lies inside the panel. The NewPS offsets move it and grow it beyond
        ' the panel, so 0 offsets fill the panel exactly.
        DMVideoWindow.SetBounds(NewPSLeft, NewPSTop, W + NewPSWidth, H + NewPSHeight)
    End Sub

    ''' <summary>Sizes the window so that the video shows at Scale times its size.</summary>
    Private Sub SizeToVideo(ByVal Scale As Double)
        ' The aspect-corrected size from PlayTaskTimer_Tick is used when known, with the raw pixel
        ' size as the fallback.
        Dim W As Double = If(AsWidthV > 0, AsWidthV, Val(VideoWidth.Text))
        Dim H As Double = If(AsHeightV > 0, AsHeightV, Val(VideoHeight.Text))
        ' Nothing changes when the size is unknown or in full screen, which is the borderless
        ' state.
        If W = 0 OrElse H = 0 OrElse FormBorderStyle = FormBorderStyle.None Then Exit Sub
        WindowState = FormWindowState.Normal
        ' The client height adds whatever is not video, such as the bottom bar. For example,
        ' 640×360 at scale 2 with 40 pixels of bar gives 1280×760.
        ClientSize = New Size(W * Scale, H * Scale + ClientSize.Height - VideoWindowOutPanel.Height)
        VideoResize()
    End Sub

    Private Sub HalfSizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HalfSizeToolStripMenuItem.Click
        SizeToVideo(0.5)
    End Sub

    Private Sub NormalSizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalSizeToolStripMenuItem.Click
        SizeToVideo(1)
    End Sub

    Private Sub OneAndaHalfSizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OneAndaHalfSizeToolStripMenuItem.Click
        SizeToVideo(1.5)
    End Sub

    Private Sub DoubleSizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleSizeToolStripMenuItem.Click
        SizeToVideo(2)
    End Sub

    ''' <summary>Full screen, or back to the window kept in F_Left … F_WindowState.</summary>
    Private Sub FullScreen(ByVal Stretch As Boolean)
        ' Being borderless marks full screen, so each call toggles between the two states.
        If FormBorderStyle = FormBorderStyle.None Then
            FormBorderStyle = FormBorderStyle.Sizable
            StrFullV = ""
            ' The state was saved as the string "FormWindowState.Maximized" or similar. Only a
            ' Normal window gets its saved bounds back.
            WindowState = If(F_WindowState = "FormWindowState.Maximized", FormWindowState.Maximized, FormWindowState.Normal)
            If WindowState = FormWindowState.Normal Then SetBounds(F_Left, F_Top, F_Width, F_Height)
        Else
            ' The bounds and state are saved before anything changes, so leaving full screen
            ' restores them.
            F_Left = Left : F_Top = Top : F_Width = Width : F_Height = Height
            F_WindowState = "FormWindowState." & WindowState.ToString()
            StrFullV = If(Stretch, "StrFS", "")
            ' The window is made Normal before it goes borderless and takes the screen's bounds;
            ' otherwise the new bounds would be applied to a maximized window.
            WindowState = FormWindowState.Normal
            FormBorderStyle = FormBorderStyle.None
            Bounds = Screen.FromControl(Me).Bounds
        End If
        VideoResize()
    End Sub

    Private Sub FSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FSToolStripMenuItem.Click, FSToolStripMenuItem2.Click
        FullScreen(False)
    End Sub

    Private Sub StrFSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StrFSToolStripMenuItem.Click, StrFSToolStripMenuItem2.Click
        FullScreen(True)
    End Sub

    Private Sub WindowChoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BVNormalToolStripMenuItem.Click, BVFullToolStripMenuItem.Click, _
        OnTopMostToolStripMenuItem.Click, PlayTopMostToolStripMenuItem.Click, OffTopMostToolStripMenuItem.Click
        ' Only the checks change here. RealtimeTimer_Tick and BottomPanelTimer_Tick read them on
        ' their next tick.
        CheckOnly(sender)
    End Sub

    Private Sub PlayStartOriginSizePlayToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayStartOriginSizePlayToolStripMenuItem.Click
        PlayStartOriginSizePlayToolStripMenuItem.Checked = Not PlayStartOriginSizePlayToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Over full-screen video with BVFull the bottom bar shows only while the mouse is at the
    ''' bottom of the screen; otherwise it always shows.
    ''' </summary>
    Private Sub BottomPanelTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BottomPanelTimer.Tick
        ' The bar's height is remembered while it shows, so the hot zone keeps its size while the
        ' bar is hidden.
        If BottomPanel.Visible Then BottomPanelH = BottomPanel.Height
        ' The bar hides only in full screen with BVFull checked and the mouse above the hot zone.
        ' For example, with a 40-pixel bar on a 1080-pixel screen, it shows once Y ≥ 1040.
        Dim ShowBar As Boolean = FormBorderStyle <> FormBorderStyle.None OrElse Not BVFullToolStripMenuItem.Checked _
                              OrElse PointToClient(MousePosition).Y >= ClientSize.Height - BottomPanelH
        If BottomPanel.Visible <> ShowBar Then
            BottomPanel.Visible = ShowBar
            ' The video area gives up, or takes back, the bar's height, and its Resize event
            ' refits the video.
            VideoWindowOutPanel.Height = MainPanel.ClientSize.Height - If(ShowBar, BottomPanel.Height, 0)
        End If
    End Sub

    Private Sub MoveVideo(ByVal L As Double, ByVal T As Double, ByVal W As Double, ByVal H As Double)
        ' The offsets add up across calls and keep applying until reset, including after a
        ' restart.
        NewPSLeft += L : NewPSTop += T : NewPSWidth += W : NewPSHeight += H
        VideoResize()
    End Sub

    Private Sub VPResetToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VPResetToolStripMenuItem.Click
        ' Each offset is cancelled by adding its negative, which brings the video back to filling
        ' the panel.
        MoveVideo(-NewPSLeft, -NewPSTop, -NewPSWidth, -NewPSHeight)
    End Sub

    Private Sub VSPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSPToolStripMenuItem.Click
        ' The window grows by 10 and moves up and left by 5, so its centre stays where it was.
        MoveVideo(-5, -5, 10, 10)
    End Sub

    Private Sub VSMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSMToolStripMenuItem.Click
        MoveVideo(5, 5, -10, -10)
    End Sub

    Private Sub VWSPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VWSPToolStripMenuItem.Click
        MoveVideo(-5, 0, 10, 0)
    End Sub

    Private Sub VWSMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VWSMToolStripMenuItem.Click
        MoveVideo(5, 0, -10, 0)
    End Sub

    Private Sub VHSPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VHSPToolStripMenuItem.Click
        MoveVideo(0, -5, 0, 10)
    End Sub

    Private Sub VHSMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VHSMToolStripMenuItem.Click
        MoveVideo(0, 5, 0, -10)
    End Sub

    Private Sub VRMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VRMToolStripMenuItem.Click
        MoveVideo(10, 0, 0, 0)
    End Sub

    Private Sub VLMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VLMToolStripMenuItem.Click
        MoveVideo(-10, 0, 0, 0)
    End Sub

    Private Sub VTMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VTMToolStripMenuItem.Click
        MoveVideo(0, -10, 0, 0)
    End Sub

    Private Sub VBMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VBMToolStripMenuItem.Click
        MoveVideo(0, 10, 0, 0)
    End Sub

    Private Sub VCMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VCMToolStripMenuItem.Click
        ' Left becomes -NewPSWidth/2, and likewise Top. For example, Left 10 and Width 20 move by
        ' -20 to Left -10, centring the enlarged window on the panel.
        MoveVideo(-NewPSLeft - NewPSWidth / 2, -NewPSTop - NewPSHeight / 2, 0, 0)
    End Sub

    ''' <summary>A press on the video drags the window, as FontCIForm's panels do (a Windows call).</summary>
    Private Sub VideoWindowOutPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VideoWindowOutPanel.MouseDown
        ' Releasing the mouse capture and sending a caption click makes Windows drag the window as
        ' if its title bar had been pressed. This is done only on Windows NT.
        If e.Button = MouseButtons.Left AndAlso Environment.OSVersion.Platform = PlatformID.Win32NT Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_NCLBUTTONDOWN, HTCAPTION, 0)
        End If
    End Sub

    ''' <summary>Shows a hidden cursor again as soon as the mouse moves.</summary>
    Private Sub CursorTimer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CursorTimer2.Tick
        ' OldX and OldY hold the place CursorTimer1 last read. MVHide ensures each Hide is matched
        ' by one Show.
        If MVHide AndAlso (MousePosition.X <> OldX OrElse MousePosition.Y <> OldY) Then
            Cursor.Show()
            MVHide = False : MVShow = True
            CursorIdleTicks = 0
        End If
    End Sub

    ''' <summary>
    ''' Hides the cursor once it has stood still over playing video for two seconds. (Under Mono
    ''' each reading of the mouse position holds the X server, so it is read here, not every tick.)
    ''' </summary>
    Private Sub CursorTimer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CursorTimer1.Tick
        ' Nothing is read while no engine runs or while the cursor is already hidden, so no second
        ' Hide can follow.
        If Not OpenVL OrElse MVHide Then Exit Sub
        NewX = MousePosition.X : NewY = MousePosition.Y
        If NewX <> OldX OrElse NewY <> OldY Then
            OldX = NewX : OldY = NewY
            CursorIdleTicks = 0
        Else
            CursorIdleTicks += 1
        End If
        ' The cursor hides after 20 ticks without movement, and only when it is over the video
        ' area, whose client rectangle is checked in screen terms.
        If CursorIdleTicks >= 20 AndAlso VideoWindowOutPanel.ClientRectangle.Contains(VideoWindowOutPanel.PointToClient(New Point(NewX, NewY))) Then
            Cursor.Hide()
            MVHide = True : MVShow = False
        End If
    End Sub

    Private Sub FileInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileInfoToolStripMenuItem.Click
        If FileInfoForm.Visible Then
            ' An open info window is only refreshed through Info, not shown a second time.
            FileInfoForm.Info()
        Else
            FileInfoForm.Show(Me)
        End If
    End Sub

    Private Sub FileConFormToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileConFormToolStripMenuItem.Click
        ' An open window is left as it is and not shown again.
        If FileConForm.Visible Then Exit Sub
        FileConForm.Show(Me)
    End Sub

#End Region

End Class
