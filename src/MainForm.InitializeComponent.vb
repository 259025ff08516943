Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "

    '이 프로젝트에서는 Windows Form 디자이너가 필요합니다.
    'Windows Form 디자이너를 사용하여 수정하십시오.  
    'Windows Form 디자이너를 사용하여 수정할 때는
    '코드 편집기를 사용하여 어떠한 정보도 변경하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.StopBTN = New System.Windows.Forms.Button
        Me.PopupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.PlayControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayPauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FrameStepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.PrevFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator
        Me.NormalSpeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SlowSpeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FastSpeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.Backward10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Forward10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Backward60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Forward60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Backward300ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Forward300ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SubtitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SubShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SubSelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.SDefSyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SSlowSyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SFastSyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator
        Me.PreviousSubToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NextSubToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator
        Me.FontSlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontBgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator
        Me.SubConfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VideoControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VideoOutputDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DirectXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DirectXnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Direct3D9RendererToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenGLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenGLYUVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenGLmtvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MatrixViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColourAsCiiArtlibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SwscaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SwscaleSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SwscaleResizeWToolStripTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.HeightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SwscaleResizeHToolStripTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator
        Me.FastBilinearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BilinearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BicubicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExperimentalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NearestNeighborToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AreaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LBCBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GaussToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanczosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NBSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeinterlaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeinterlaceNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinearBlendDeinterlacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinearInterpolatingDeinterlaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CubicInterpolatingDeinterlacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MedianDeinterlacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FFmpegDeinterlacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FIRLowpassDeinterlacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YADIFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YADIFDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeblockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HorizontalDeblockingFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerticalDeblockingFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccurateHorizontalDeblockingFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccurateVerticalDeblockingFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExperimentalHorizontalDeblockingFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExperimentalVerticalDeblockingFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PostProcessingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.flipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mirrorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.rotateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SharpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.hqdn3dToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.deringingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.autolevelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator
        Me.ScDefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.brightnessDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.brightnessUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.contrastDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.contrastUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.saturationDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.saturationUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.hueDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.hueUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.gammaDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.gammaUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AudioSelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllChToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LeftChToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RightChToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChannelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch30sToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch40sToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dolbysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dolbypToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch21ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch31ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch31sToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch41sToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch41ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ch51ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dolbyslfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dolbyplfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeadrelatedTransferFunctionHRTFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SamplerateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SPNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP8000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP11025ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP12000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP16000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP22050ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP24000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP32000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP44100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP48000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP96000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP128000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SP192000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator
        Me.SPHQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SPMQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SPLQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator
        Me.scaletempoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.extrastereoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.karaokeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.volnormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator
        Me.VolumeUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VolumeDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator
        Me.SyncDefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SyncSlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SyncFastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator
        Me.AEQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnalyzeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VisualizeMotionVectorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VisualizeBlockTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MPlayerLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.AspectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AspectOriginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AspectOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Aspect43ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Aspect169ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Aspect1610ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Aspect1851ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Aspect2351ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AspectNoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScreenSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HalfSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NormalSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OneAndaHalfSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DoubleSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.FSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StrFSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VPResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.VSPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VSMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VWSPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VWSMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VHSPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VHSMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.VRMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VLMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VTMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VBMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VCMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ETCConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TopMostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OnTopMostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayTopMostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OffTopMostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BottomBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BVNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BVFullToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PPriorityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PRealtimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PHighToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PAboveNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PBelowNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PIdleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThreadMPEG12H264OnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DT8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.FileConFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.PlayStartOriginSizePlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FSToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.StrFSToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.PlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgramInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayPauseBTN = New System.Windows.Forms.Button
        Me.VideoWindowOutPanel = New System.Windows.Forms.Panel
        Me.OSDLabel = New System.Windows.Forms.Label
        Me.VideoWindowInPanel = New System.Windows.Forms.Panel
        Me.DMVideoWindow = New System.Windows.Forms.Panel
        Me.StyleInfo = New System.Windows.Forms.Label
        Me.OutputBox = New System.Windows.Forms.TextBox
        Me.BottomPanel = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ForwardBTN = New System.Windows.Forms.Button
        Me.BackwardBTN = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.hmssp = New System.Windows.Forms.Label
        Me.VolumeSliderPan = New System.Windows.Forms.Panel
        Me.VolumeSlider = New System.Windows.Forms.PictureBox
        Me.VolumeSliderSS = New System.Windows.Forms.PictureBox
        Me.VolumeSliderES = New System.Windows.Forms.PictureBox
        Me.SliderPan = New System.Windows.Forms.Panel
        Me.Slider = New System.Windows.Forms.PictureBox
        Me.SliderSS = New System.Windows.Forms.PictureBox
        Me.SliderES = New System.Windows.Forms.PictureBox
        Me.VolVal = New System.Windows.Forms.Label
        Me.AspectComboBox = New System.Windows.Forms.ComboBox
        Me.SeekTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NowTimeSec = New System.Windows.Forms.Label
        Me.TotalTimeSec = New System.Windows.Forms.Label
        Me.RealtimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.VideoHeight = New System.Windows.Forms.Label
        Me.VideoWidth = New System.Windows.Forms.Label
        Me.NowhmsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TotalhmsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ForwardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BackwardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.XHalfSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XNormalSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XOneAndaHalfSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XDoubleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayTaskTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BottomPanelTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CursorTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CursorTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.LTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LMoveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MDelay = New System.Windows.Forms.Timer(Me.components)
        Me.DetailStreamInfoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ForwardTimerM = New System.Windows.Forms.Timer(Me.components)
        Me.BackwardTimerM = New System.Windows.Forms.Timer(Me.components)
        Me.LMoveTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SoundM = New System.Windows.Forms.Timer(Me.components)
        Me.GETPP = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.PopupMenu.SuspendLayout()
        Me.VideoWindowOutPanel.SuspendLayout()
        Me.VideoWindowInPanel.SuspendLayout()
        Me.BottomPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.VolumeSliderPan.SuspendLayout()
        CType(Me.VolumeSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeSliderSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeSliderES, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SliderPan.SuspendLayout()
        CType(Me.Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderES, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'StopBTN
        '
        Me.StopBTN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StopBTN.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.StopBTN, "StopBTN")
        Me.StopBTN.Name = "StopBTN"
        Me.StopBTN.UseVisualStyleBackColor = False
        '
        'PopupMenu
        '
        Me.PopupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFileToolStripMenuItem, Me.OpenURLToolStripMenuItem, Me.CloseToolStripMenuItem, Me.ToolStripMenuItem1, Me.PlayControlToolStripMenuItem, Me.SubtitleToolStripMenuItem, Me.VideoControlToolStripMenuItem, Me.SoundControlToolStripMenuItem, Me.AnalyzeToolStripMenuItem, Me.ToolStripMenuItem2, Me.AspectToolStripMenuItem, Me.ScreenSizeToolStripMenuItem, Me.PSToolStripMenuItem, Me.ETCConfigureToolStripMenuItem, Me.LangToolStripMenuItem, Me.FSToolStripMenuItem2, Me.StrFSToolStripMenuItem2, Me.ToolStripMenuItem5, Me.PlaylistToolStripMenuItem, Me.FileInfoToolStripMenuItem, Me.ProgramInfoToolStripMenuItem, Me.ToolStripMenuItem9, Me.ExitToolStripMenuItem})
        Me.PopupMenu.Name = "ContextMenuStrip"
        resources.ApplyResources(Me.PopupMenu, "PopupMenu")
        '
        'OpenFileToolStripMenuItem
        '
        Me.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem"
        resources.ApplyResources(Me.OpenFileToolStripMenuItem, "OpenFileToolStripMenuItem")
        '
        'OpenURLToolStripMenuItem
        '
        Me.OpenURLToolStripMenuItem.Name = "OpenURLToolStripMenuItem"
        resources.ApplyResources(Me.OpenURLToolStripMenuItem, "OpenURLToolStripMenuItem")
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        resources.ApplyResources(Me.CloseToolStripMenuItem, "CloseToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'PlayControlToolStripMenuItem
        '
        Me.PlayControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayPauseToolStripMenuItem, Me.StopToolStripMenuItem, Me.FrameStepToolStripMenuItem, Me.ToolStripMenuItem3, Me.PrevFileToolStripMenuItem, Me.NextFileToolStripMenuItem, Me.ToolStripMenuItem23, Me.NormalSpeedToolStripMenuItem, Me.SlowSpeedToolStripMenuItem, Me.FastSpeedToolStripMenuItem, Me.ToolStripMenuItem11, Me.Backward10ToolStripMenuItem, Me.Forward10ToolStripMenuItem, Me.Backward60ToolStripMenuItem, Me.Forward60ToolStripMenuItem, Me.Backward300ToolStripMenuItem, Me.Forward300ToolStripMenuItem})
        Me.PlayControlToolStripMenuItem.Name = "PlayControlToolStripMenuItem"
        resources.ApplyResources(Me.PlayControlToolStripMenuItem, "PlayControlToolStripMenuItem")
        '
        'PlayPauseToolStripMenuItem
        '
        Me.PlayPauseToolStripMenuItem.Name = "PlayPauseToolStripMenuItem"
        resources.ApplyResources(Me.PlayPauseToolStripMenuItem, "PlayPauseToolStripMenuItem")
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        resources.ApplyResources(Me.StopToolStripMenuItem, "StopToolStripMenuItem")
        '
        'FrameStepToolStripMenuItem
        '
        Me.FrameStepToolStripMenuItem.Name = "FrameStepToolStripMenuItem"
        resources.ApplyResources(Me.FrameStepToolStripMenuItem, "FrameStepToolStripMenuItem")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'PrevFileToolStripMenuItem
        '
        Me.PrevFileToolStripMenuItem.Name = "PrevFileToolStripMenuItem"
        resources.ApplyResources(Me.PrevFileToolStripMenuItem, "PrevFileToolStripMenuItem")
        '
        'NextFileToolStripMenuItem
        '
        Me.NextFileToolStripMenuItem.Name = "NextFileToolStripMenuItem"
        resources.ApplyResources(Me.NextFileToolStripMenuItem, "NextFileToolStripMenuItem")
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        resources.ApplyResources(Me.ToolStripMenuItem23, "ToolStripMenuItem23")
        '
        'NormalSpeedToolStripMenuItem
        '
        Me.NormalSpeedToolStripMenuItem.Name = "NormalSpeedToolStripMenuItem"
        resources.ApplyResources(Me.NormalSpeedToolStripMenuItem, "NormalSpeedToolStripMenuItem")
        '
        'SlowSpeedToolStripMenuItem
        '
        Me.SlowSpeedToolStripMenuItem.Name = "SlowSpeedToolStripMenuItem"
        resources.ApplyResources(Me.SlowSpeedToolStripMenuItem, "SlowSpeedToolStripMenuItem")
        '
        'FastSpeedToolStripMenuItem
        '
        Me.FastSpeedToolStripMenuItem.Name = "FastSpeedToolStripMenuItem"
        resources.ApplyResources(Me.FastSpeedToolStripMenuItem, "FastSpeedToolStripMenuItem")
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        resources.ApplyResources(Me.ToolStripMenuItem11, "ToolStripMenuItem11")
        '
        'Backward10ToolStripMenuItem
        '
        resources.ApplyResources(Me.Backward10ToolStripMenuItem, "Backward10ToolStripMenuItem")
        Me.Backward10ToolStripMenuItem.Name = "Backward10ToolStripMenuItem"
        '
        'Forward10ToolStripMenuItem
        '
        resources.ApplyResources(Me.Forward10ToolStripMenuItem, "Forward10ToolStripMenuItem")
        Me.Forward10ToolStripMenuItem.Name = "Forward10ToolStripMenuItem"
        '
        'Backward60ToolStripMenuItem
        '
        resources.ApplyResources(Me.Backward60ToolStripMenuItem, "Backward60ToolStripMenuItem")
        Me.Backward60ToolStripMenuItem.Name = "Backward60ToolStripMenuItem"
        '
        'Forward60ToolStripMenuItem
        '
        resources.ApplyResources(Me.Forward60ToolStripMenuItem, "Forward60ToolStripMenuItem")
        Me.Forward60ToolStripMenuItem.Name = "Forward60ToolStripMenuItem"
        '
        'Backward300ToolStripMenuItem
        '
        resources.ApplyResources(Me.Backward300ToolStripMenuItem, "Backward300ToolStripMenuItem")
        Me.Backward300ToolStripMenuItem.Name = "Backward300ToolStripMenuItem"
        '
        'Forward300ToolStripMenuItem
        '
        resources.ApplyResources(Me.Forward300ToolStripMenuItem, "Forward300ToolStripMenuItem")
        Me.Forward300ToolStripMenuItem.Name = "Forward300ToolStripMenuItem"
        '
        'SubtitleToolStripMenuItem
        '
        Me.SubtitleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SubShowToolStripMenuItem, Me.SubSelToolStripMenuItem, Me.ToolStripMenuItem10, Me.SDefSyncToolStripMenuItem, Me.SSlowSyncToolStripMenuItem, Me.SFastSyncToolStripMenuItem, Me.ToolStripMenuItem20, Me.PreviousSubToolStripMenuItem, Me.NextSubToolStripMenuItem, Me.ToolStripMenuItem21, Me.FontSlToolStripMenuItem, Me.FontBgToolStripMenuItem, Me.ToolStripMenuItem22, Me.SubConfToolStripMenuItem})
        Me.SubtitleToolStripMenuItem.Name = "SubtitleToolStripMenuItem"
        resources.ApplyResources(Me.SubtitleToolStripMenuItem, "SubtitleToolStripMenuItem")
        '
        'SubShowToolStripMenuItem
        '
        Me.SubShowToolStripMenuItem.Checked = True
        Me.SubShowToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubShowToolStripMenuItem.Name = "SubShowToolStripMenuItem"
        resources.ApplyResources(Me.SubShowToolStripMenuItem, "SubShowToolStripMenuItem")
        '
        'SubSelToolStripMenuItem
        '
        Me.SubSelToolStripMenuItem.Name = "SubSelToolStripMenuItem"
        resources.ApplyResources(Me.SubSelToolStripMenuItem, "SubSelToolStripMenuItem")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'SDefSyncToolStripMenuItem
        '
        Me.SDefSyncToolStripMenuItem.Name = "SDefSyncToolStripMenuItem"
        resources.ApplyResources(Me.SDefSyncToolStripMenuItem, "SDefSyncToolStripMenuItem")
        '
        'SSlowSyncToolStripMenuItem
        '
        Me.SSlowSyncToolStripMenuItem.Name = "SSlowSyncToolStripMenuItem"
        resources.ApplyResources(Me.SSlowSyncToolStripMenuItem, "SSlowSyncToolStripMenuItem")
        '
        'SFastSyncToolStripMenuItem
        '
        Me.SFastSyncToolStripMenuItem.Name = "SFastSyncToolStripMenuItem"
        resources.ApplyResources(Me.SFastSyncToolStripMenuItem, "SFastSyncToolStripMenuItem")
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        resources.ApplyResources(Me.ToolStripMenuItem20, "ToolStripMenuItem20")
        '
        'PreviousSubToolStripMenuItem
        '
        Me.PreviousSubToolStripMenuItem.Name = "PreviousSubToolStripMenuItem"
        resources.ApplyResources(Me.PreviousSubToolStripMenuItem, "PreviousSubToolStripMenuItem")
        '
        'NextSubToolStripMenuItem
        '
        Me.NextSubToolStripMenuItem.Name = "NextSubToolStripMenuItem"
        resources.ApplyResources(Me.NextSubToolStripMenuItem, "NextSubToolStripMenuItem")
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        resources.ApplyResources(Me.ToolStripMenuItem21, "ToolStripMenuItem21")
        '
        'FontSlToolStripMenuItem
        '
        Me.FontSlToolStripMenuItem.Name = "FontSlToolStripMenuItem"
        resources.ApplyResources(Me.FontSlToolStripMenuItem, "FontSlToolStripMenuItem")
        '
        'FontBgToolStripMenuItem
        '
        Me.FontBgToolStripMenuItem.Name = "FontBgToolStripMenuItem"
        resources.ApplyResources(Me.FontBgToolStripMenuItem, "FontBgToolStripMenuItem")
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        resources.ApplyResources(Me.ToolStripMenuItem22, "ToolStripMenuItem22")
        '
        'SubConfToolStripMenuItem
        '
        Me.SubConfToolStripMenuItem.Name = "SubConfToolStripMenuItem"
        resources.ApplyResources(Me.SubConfToolStripMenuItem, "SubConfToolStripMenuItem")
        '
        'VideoControlToolStripMenuItem
        '
        Me.VideoControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VideoOutputDeviceToolStripMenuItem, Me.SwscaleToolStripMenuItem, Me.DeinterlaceToolStripMenuItem, Me.DeblockToolStripMenuItem, Me.PostProcessingToolStripMenuItem, Me.ToolStripMenuItem16, Me.ScDefToolStripMenuItem, Me.brightnessDToolStripMenuItem, Me.brightnessUToolStripMenuItem, Me.contrastDToolStripMenuItem, Me.contrastUToolStripMenuItem, Me.saturationDToolStripMenuItem, Me.saturationUToolStripMenuItem, Me.hueDToolStripMenuItem, Me.hueUToolStripMenuItem, Me.gammaDToolStripMenuItem, Me.gammaUToolStripMenuItem})
        Me.VideoControlToolStripMenuItem.Name = "VideoControlToolStripMenuItem"
        resources.ApplyResources(Me.VideoControlToolStripMenuItem, "VideoControlToolStripMenuItem")
        '
        'VideoOutputDeviceToolStripMenuItem
        '
        Me.VideoOutputDeviceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DirectXToolStripMenuItem, Me.DirectXnToolStripMenuItem, Me.Direct3D9RendererToolStripMenuItem, Me.OpenGLToolStripMenuItem, Me.OpenGLYUVToolStripMenuItem, Me.OpenGLmtvToolStripMenuItem, Me.MatrixViewToolStripMenuItem, Me.ColourAsCiiArtlibraryToolStripMenuItem})
        Me.VideoOutputDeviceToolStripMenuItem.Name = "VideoOutputDeviceToolStripMenuItem"
        resources.ApplyResources(Me.VideoOutputDeviceToolStripMenuItem, "VideoOutputDeviceToolStripMenuItem")
        '
        'DirectXToolStripMenuItem
        '
        Me.DirectXToolStripMenuItem.Name = "DirectXToolStripMenuItem"
        resources.ApplyResources(Me.DirectXToolStripMenuItem, "DirectXToolStripMenuItem")
        '
        'DirectXnToolStripMenuItem
        '
        Me.DirectXnToolStripMenuItem.Name = "DirectXnToolStripMenuItem"
        resources.ApplyResources(Me.DirectXnToolStripMenuItem, "DirectXnToolStripMenuItem")
        '
        'Direct3D9RendererToolStripMenuItem
        '
        Me.Direct3D9RendererToolStripMenuItem.Name = "Direct3D9RendererToolStripMenuItem"
        resources.ApplyResources(Me.Direct3D9RendererToolStripMenuItem, "Direct3D9RendererToolStripMenuItem")
        '
        'OpenGLToolStripMenuItem
        '
        Me.OpenGLToolStripMenuItem.Checked = True
        Me.OpenGLToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OpenGLToolStripMenuItem.Name = "OpenGLToolStripMenuItem"
        resources.ApplyResources(Me.OpenGLToolStripMenuItem, "OpenGLToolStripMenuItem")
        '
        'OpenGLYUVToolStripMenuItem
        '
        Me.OpenGLYUVToolStripMenuItem.Name = "OpenGLYUVToolStripMenuItem"
        resources.ApplyResources(Me.OpenGLYUVToolStripMenuItem, "OpenGLYUVToolStripMenuItem")
        '
        'OpenGLmtvToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenGLmtvToolStripMenuItem, "OpenGLmtvToolStripMenuItem")
        Me.OpenGLmtvToolStripMenuItem.Name = "OpenGLmtvToolStripMenuItem"
        '
        'MatrixViewToolStripMenuItem
        '
        resources.ApplyResources(Me.MatrixViewToolStripMenuItem, "MatrixViewToolStripMenuItem")
        Me.MatrixViewToolStripMenuItem.Name = "MatrixViewToolStripMenuItem"
        '
        'ColourAsCiiArtlibraryToolStripMenuItem
        '
        Me.ColourAsCiiArtlibraryToolStripMenuItem.Name = "ColourAsCiiArtlibraryToolStripMenuItem"
        resources.ApplyResources(Me.ColourAsCiiArtlibraryToolStripMenuItem, "ColourAsCiiArtlibraryToolStripMenuItem")
        '
        'SwscaleToolStripMenuItem
        '
        Me.SwscaleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwscaleSizeToolStripMenuItem, Me.ToolStripMenuItem17, Me.FastBilinearToolStripMenuItem, Me.BilinearToolStripMenuItem, Me.BicubicToolStripMenuItem, Me.ExperimentalToolStripMenuItem, Me.NearestNeighborToolStripMenuItem, Me.AreaToolStripMenuItem, Me.LBCBToolStripMenuItem, Me.GaussToolStripMenuItem, Me.SincRToolStripMenuItem, Me.LanczosToolStripMenuItem, Me.NBSToolStripMenuItem})
        Me.SwscaleToolStripMenuItem.Name = "SwscaleToolStripMenuItem"
        resources.ApplyResources(Me.SwscaleToolStripMenuItem, "SwscaleToolStripMenuItem")
        '
        'SwscaleSizeToolStripMenuItem
        '
        Me.SwscaleSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WidthToolStripMenuItem, Me.SwscaleResizeWToolStripTextBox, Me.HeightToolStripMenuItem, Me.SwscaleResizeHToolStripTextBox})
        Me.SwscaleSizeToolStripMenuItem.Name = "SwscaleSizeToolStripMenuItem"
        resources.ApplyResources(Me.SwscaleSizeToolStripMenuItem, "SwscaleSizeToolStripMenuItem")
        '
        'WidthToolStripMenuItem
        '
        resources.ApplyResources(Me.WidthToolStripMenuItem, "WidthToolStripMenuItem")
        Me.WidthToolStripMenuItem.Name = "WidthToolStripMenuItem"
        '
        'SwscaleResizeWToolStripTextBox
        '
        Me.SwscaleResizeWToolStripTextBox.Name = "SwscaleResizeWToolStripTextBox"
        resources.ApplyResources(Me.SwscaleResizeWToolStripTextBox, "SwscaleResizeWToolStripTextBox")
        '
        'HeightToolStripMenuItem
        '
        resources.ApplyResources(Me.HeightToolStripMenuItem, "HeightToolStripMenuItem")
        Me.HeightToolStripMenuItem.Name = "HeightToolStripMenuItem"
        '
        'SwscaleResizeHToolStripTextBox
        '
        Me.SwscaleResizeHToolStripTextBox.Name = "SwscaleResizeHToolStripTextBox"
        resources.ApplyResources(Me.SwscaleResizeHToolStripTextBox, "SwscaleResizeHToolStripTextBox")
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        resources.ApplyResources(Me.ToolStripMenuItem17, "ToolStripMenuItem17")
        '
        'FastBilinearToolStripMenuItem
        '
        Me.FastBilinearToolStripMenuItem.Name = "FastBilinearToolStripMenuItem"
        resources.ApplyResources(Me.FastBilinearToolStripMenuItem, "FastBilinearToolStripMenuItem")
        '
        'BilinearToolStripMenuItem
        '
        Me.BilinearToolStripMenuItem.Name = "BilinearToolStripMenuItem"
        resources.ApplyResources(Me.BilinearToolStripMenuItem, "BilinearToolStripMenuItem")
        '
        'BicubicToolStripMenuItem
        '
        Me.BicubicToolStripMenuItem.Checked = True
        Me.BicubicToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BicubicToolStripMenuItem.Name = "BicubicToolStripMenuItem"
        resources.ApplyResources(Me.BicubicToolStripMenuItem, "BicubicToolStripMenuItem")
        '
        'ExperimentalToolStripMenuItem
        '
        Me.ExperimentalToolStripMenuItem.Name = "ExperimentalToolStripMenuItem"
        resources.ApplyResources(Me.ExperimentalToolStripMenuItem, "ExperimentalToolStripMenuItem")
        '
        'NearestNeighborToolStripMenuItem
        '
        Me.NearestNeighborToolStripMenuItem.Name = "NearestNeighborToolStripMenuItem"
        resources.ApplyResources(Me.NearestNeighborToolStripMenuItem, "NearestNeighborToolStripMenuItem")
        '
        'AreaToolStripMenuItem
        '
        Me.AreaToolStripMenuItem.Name = "AreaToolStripMenuItem"
        resources.ApplyResources(Me.AreaToolStripMenuItem, "AreaToolStripMenuItem")
        '
        'LBCBToolStripMenuItem
        '
        Me.LBCBToolStripMenuItem.Name = "LBCBToolStripMenuItem"
        resources.ApplyResources(Me.LBCBToolStripMenuItem, "LBCBToolStripMenuItem")
        '
        'GaussToolStripMenuItem
        '
        Me.GaussToolStripMenuItem.Name = "GaussToolStripMenuItem"
        resources.ApplyResources(Me.GaussToolStripMenuItem, "GaussToolStripMenuItem")
        '
        'SincRToolStripMenuItem
        '
        Me.SincRToolStripMenuItem.Name = "SincRToolStripMenuItem"
        resources.ApplyResources(Me.SincRToolStripMenuItem, "SincRToolStripMenuItem")
        '
        'LanczosToolStripMenuItem
        '
        Me.LanczosToolStripMenuItem.Name = "LanczosToolStripMenuItem"
        resources.ApplyResources(Me.LanczosToolStripMenuItem, "LanczosToolStripMenuItem")
        '
        'NBSToolStripMenuItem
        '
        Me.NBSToolStripMenuItem.Name = "NBSToolStripMenuItem"
        resources.ApplyResources(Me.NBSToolStripMenuItem, "NBSToolStripMenuItem")
        '
        'DeinterlaceToolStripMenuItem
        '
        Me.DeinterlaceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeinterlaceNToolStripMenuItem, Me.LinearBlendDeinterlacerToolStripMenuItem, Me.LinearInterpolatingDeinterlaceToolStripMenuItem, Me.CubicInterpolatingDeinterlacerToolStripMenuItem, Me.MedianDeinterlacerToolStripMenuItem, Me.FFmpegDeinterlacerToolStripMenuItem, Me.FIRLowpassDeinterlacerToolStripMenuItem, Me.YADIFToolStripMenuItem, Me.YADIFDFToolStripMenuItem, Me.DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem})
        Me.DeinterlaceToolStripMenuItem.Name = "DeinterlaceToolStripMenuItem"
        resources.ApplyResources(Me.DeinterlaceToolStripMenuItem, "DeinterlaceToolStripMenuItem")
        '
        'DeinterlaceNToolStripMenuItem
        '
        Me.DeinterlaceNToolStripMenuItem.Name = "DeinterlaceNToolStripMenuItem"
        resources.ApplyResources(Me.DeinterlaceNToolStripMenuItem, "DeinterlaceNToolStripMenuItem")
        '
        'LinearBlendDeinterlacerToolStripMenuItem
        '
        Me.LinearBlendDeinterlacerToolStripMenuItem.Name = "LinearBlendDeinterlacerToolStripMenuItem"
        resources.ApplyResources(Me.LinearBlendDeinterlacerToolStripMenuItem, "LinearBlendDeinterlacerToolStripMenuItem")
        '
        'LinearInterpolatingDeinterlaceToolStripMenuItem
        '
        Me.LinearInterpolatingDeinterlaceToolStripMenuItem.Name = "LinearInterpolatingDeinterlaceToolStripMenuItem"
        resources.ApplyResources(Me.LinearInterpolatingDeinterlaceToolStripMenuItem, "LinearInterpolatingDeinterlaceToolStripMenuItem")
        '
        'CubicInterpolatingDeinterlacerToolStripMenuItem
        '
        Me.CubicInterpolatingDeinterlacerToolStripMenuItem.Name = "CubicInterpolatingDeinterlacerToolStripMenuItem"
        resources.ApplyResources(Me.CubicInterpolatingDeinterlacerToolStripMenuItem, "CubicInterpolatingDeinterlacerToolStripMenuItem")
        '
        'MedianDeinterlacerToolStripMenuItem
        '
        Me.MedianDeinterlacerToolStripMenuItem.Name = "MedianDeinterlacerToolStripMenuItem"
        resources.ApplyResources(Me.MedianDeinterlacerToolStripMenuItem, "MedianDeinterlacerToolStripMenuItem")
        '
        'FFmpegDeinterlacerToolStripMenuItem
        '
        Me.FFmpegDeinterlacerToolStripMenuItem.Checked = True
        Me.FFmpegDeinterlacerToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FFmpegDeinterlacerToolStripMenuItem.Name = "FFmpegDeinterlacerToolStripMenuItem"
        resources.ApplyResources(Me.FFmpegDeinterlacerToolStripMenuItem, "FFmpegDeinterlacerToolStripMenuItem")
        '
        'FIRLowpassDeinterlacerToolStripMenuItem
        '
        Me.FIRLowpassDeinterlacerToolStripMenuItem.Name = "FIRLowpassDeinterlacerToolStripMenuItem"
        resources.ApplyResources(Me.FIRLowpassDeinterlacerToolStripMenuItem, "FIRLowpassDeinterlacerToolStripMenuItem")
        '
        'YADIFToolStripMenuItem
        '
        Me.YADIFToolStripMenuItem.Name = "YADIFToolStripMenuItem"
        resources.ApplyResources(Me.YADIFToolStripMenuItem, "YADIFToolStripMenuItem")
        '
        'YADIFDFToolStripMenuItem
        '
        Me.YADIFDFToolStripMenuItem.Name = "YADIFDFToolStripMenuItem"
        resources.ApplyResources(Me.YADIFDFToolStripMenuItem, "YADIFDFToolStripMenuItem")
        '
        'DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem
        '
        Me.DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem.Name = "DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem"
        resources.ApplyResources(Me.DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem, "DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem")
        '
        'DeblockToolStripMenuItem
        '
        Me.DeblockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HorizontalDeblockingFilterToolStripMenuItem, Me.VerticalDeblockingFilterToolStripMenuItem, Me.AccurateHorizontalDeblockingFilterToolStripMenuItem, Me.AccurateVerticalDeblockingFilterToolStripMenuItem, Me.ExperimentalHorizontalDeblockingFilterToolStripMenuItem, Me.ExperimentalVerticalDeblockingFilterToolStripMenuItem})
        Me.DeblockToolStripMenuItem.Name = "DeblockToolStripMenuItem"
        resources.ApplyResources(Me.DeblockToolStripMenuItem, "DeblockToolStripMenuItem")
        '
        'HorizontalDeblockingFilterToolStripMenuItem
        '
        Me.HorizontalDeblockingFilterToolStripMenuItem.CheckOnClick = True
        Me.HorizontalDeblockingFilterToolStripMenuItem.Name = "HorizontalDeblockingFilterToolStripMenuItem"
        resources.ApplyResources(Me.HorizontalDeblockingFilterToolStripMenuItem, "HorizontalDeblockingFilterToolStripMenuItem")
        '
        'VerticalDeblockingFilterToolStripMenuItem
        '
        Me.VerticalDeblockingFilterToolStripMenuItem.CheckOnClick = True
        Me.VerticalDeblockingFilterToolStripMenuItem.Name = "VerticalDeblockingFilterToolStripMenuItem"
        resources.ApplyResources(Me.VerticalDeblockingFilterToolStripMenuItem, "VerticalDeblockingFilterToolStripMenuItem")
        '
        'AccurateHorizontalDeblockingFilterToolStripMenuItem
        '
        Me.AccurateHorizontalDeblockingFilterToolStripMenuItem.CheckOnClick = True
        Me.AccurateHorizontalDeblockingFilterToolStripMenuItem.Name = "AccurateHorizontalDeblockingFilterToolStripMenuItem"
        resources.ApplyResources(Me.AccurateHorizontalDeblockingFilterToolStripMenuItem, "AccurateHorizontalDeblockingFilterToolStripMenuItem")
        '
        'AccurateVerticalDeblockingFilterToolStripMenuItem
        '
        Me.AccurateVerticalDeblockingFilterToolStripMenuItem.CheckOnClick = True
        Me.AccurateVerticalDeblockingFilterToolStripMenuItem.Name = "AccurateVerticalDeblockingFilterToolStripMenuItem"
        resources.ApplyResources(Me.AccurateVerticalDeblockingFilterToolStripMenuItem, "AccurateVerticalDeblockingFilterToolStripMenuItem")
        '
        'ExperimentalHorizontalDeblockingFilterToolStripMenuItem
        '
        Me.ExperimentalHorizontalDeblockingFilterToolStripMenuItem.CheckOnClick = True
        Me.ExperimentalHorizontalDeblockingFilterToolStripMenuItem.Name = "ExperimentalHorizontalDeblockingFilterToolStripMenuItem"
        resources.ApplyResources(Me.ExperimentalHorizontalDeblockingFilterToolStripMenuItem, "ExperimentalHorizontalDeblockingFilterToolStripMenuItem")
        '
        'ExperimentalVerticalDeblockingFilterToolStripMenuItem
        '
        Me.ExperimentalVerticalDeblockingFilterToolStripMenuItem.CheckOnClick = True
        Me.ExperimentalVerticalDeblockingFilterToolStripMenuItem.Name = "ExperimentalVerticalDeblockingFilterToolStripMenuItem"
        resources.ApplyResources(Me.ExperimentalVerticalDeblockingFilterToolStripMenuItem, "ExperimentalVerticalDeblockingFilterToolStripMenuItem")
        '
        'PostProcessingToolStripMenuItem
        '
        Me.PostProcessingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.flipToolStripMenuItem, Me.mirrorToolStripMenuItem, Me.rotateToolStripMenuItem, Me.BlurToolStripMenuItem, Me.SharpenToolStripMenuItem, Me.hqdn3dToolStripMenuItem, Me.deringingToolStripMenuItem, Me.autolevelsToolStripMenuItem})
        Me.PostProcessingToolStripMenuItem.Name = "PostProcessingToolStripMenuItem"
        resources.ApplyResources(Me.PostProcessingToolStripMenuItem, "PostProcessingToolStripMenuItem")
        '
        'flipToolStripMenuItem
        '
        Me.flipToolStripMenuItem.Name = "flipToolStripMenuItem"
        resources.ApplyResources(Me.flipToolStripMenuItem, "flipToolStripMenuItem")
        '
        'mirrorToolStripMenuItem
        '
        Me.mirrorToolStripMenuItem.Name = "mirrorToolStripMenuItem"
        resources.ApplyResources(Me.mirrorToolStripMenuItem, "mirrorToolStripMenuItem")
        '
        'rotateToolStripMenuItem
        '
        Me.rotateToolStripMenuItem.CheckOnClick = True
        Me.rotateToolStripMenuItem.Name = "rotateToolStripMenuItem"
        resources.ApplyResources(Me.rotateToolStripMenuItem, "rotateToolStripMenuItem")
        '
        'BlurToolStripMenuItem
        '
        Me.BlurToolStripMenuItem.Name = "BlurToolStripMenuItem"
        resources.ApplyResources(Me.BlurToolStripMenuItem, "BlurToolStripMenuItem")
        '
        'SharpenToolStripMenuItem
        '
        Me.SharpenToolStripMenuItem.Name = "SharpenToolStripMenuItem"
        resources.ApplyResources(Me.SharpenToolStripMenuItem, "SharpenToolStripMenuItem")
        '
        'hqdn3dToolStripMenuItem
        '
        Me.hqdn3dToolStripMenuItem.Name = "hqdn3dToolStripMenuItem"
        resources.ApplyResources(Me.hqdn3dToolStripMenuItem, "hqdn3dToolStripMenuItem")
        '
        'deringingToolStripMenuItem
        '
        Me.deringingToolStripMenuItem.CheckOnClick = True
        Me.deringingToolStripMenuItem.Name = "deringingToolStripMenuItem"
        resources.ApplyResources(Me.deringingToolStripMenuItem, "deringingToolStripMenuItem")
        '
        'autolevelsToolStripMenuItem
        '
        Me.autolevelsToolStripMenuItem.CheckOnClick = True
        Me.autolevelsToolStripMenuItem.Name = "autolevelsToolStripMenuItem"
        resources.ApplyResources(Me.autolevelsToolStripMenuItem, "autolevelsToolStripMenuItem")
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        resources.ApplyResources(Me.ToolStripMenuItem16, "ToolStripMenuItem16")
        '
        'ScDefToolStripMenuItem
        '
        Me.ScDefToolStripMenuItem.Name = "ScDefToolStripMenuItem"
        resources.ApplyResources(Me.ScDefToolStripMenuItem, "ScDefToolStripMenuItem")
        '
        'brightnessDToolStripMenuItem
        '
        Me.brightnessDToolStripMenuItem.Name = "brightnessDToolStripMenuItem"
        resources.ApplyResources(Me.brightnessDToolStripMenuItem, "brightnessDToolStripMenuItem")
        '
        'brightnessUToolStripMenuItem
        '
        Me.brightnessUToolStripMenuItem.Name = "brightnessUToolStripMenuItem"
        resources.ApplyResources(Me.brightnessUToolStripMenuItem, "brightnessUToolStripMenuItem")
        '
        'contrastDToolStripMenuItem
        '
        Me.contrastDToolStripMenuItem.Name = "contrastDToolStripMenuItem"
        resources.ApplyResources(Me.contrastDToolStripMenuItem, "contrastDToolStripMenuItem")
        '
        'contrastUToolStripMenuItem
        '
        Me.contrastUToolStripMenuItem.Name = "contrastUToolStripMenuItem"
        resources.ApplyResources(Me.contrastUToolStripMenuItem, "contrastUToolStripMenuItem")
        '
        'saturationDToolStripMenuItem
        '
        Me.saturationDToolStripMenuItem.Name = "saturationDToolStripMenuItem"
        resources.ApplyResources(Me.saturationDToolStripMenuItem, "saturationDToolStripMenuItem")
        '
        'saturationUToolStripMenuItem
        '
        Me.saturationUToolStripMenuItem.Name = "saturationUToolStripMenuItem"
        resources.ApplyResources(Me.saturationUToolStripMenuItem, "saturationUToolStripMenuItem")
        '
        'hueDToolStripMenuItem
        '
        Me.hueDToolStripMenuItem.Name = "hueDToolStripMenuItem"
        resources.ApplyResources(Me.hueDToolStripMenuItem, "hueDToolStripMenuItem")
        '
        'hueUToolStripMenuItem
        '
        Me.hueUToolStripMenuItem.Name = "hueUToolStripMenuItem"
        resources.ApplyResources(Me.hueUToolStripMenuItem, "hueUToolStripMenuItem")
        '
        'gammaDToolStripMenuItem
        '
        Me.gammaDToolStripMenuItem.Name = "gammaDToolStripMenuItem"
        resources.ApplyResources(Me.gammaDToolStripMenuItem, "gammaDToolStripMenuItem")
        '
        'gammaUToolStripMenuItem
        '
        Me.gammaUToolStripMenuItem.Name = "gammaUToolStripMenuItem"
        resources.ApplyResources(Me.gammaUToolStripMenuItem, "gammaUToolStripMenuItem")
        '
        'SoundControlToolStripMenuItem
        '
        Me.SoundControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AudioSelectToolStripMenuItem, Me.BalanceToolStripMenuItem, Me.ChannelToolStripMenuItem, Me.SamplerateToolStripMenuItem, Me.ToolStripMenuItem15, Me.scaletempoToolStripMenuItem, Me.extrastereoToolStripMenuItem, Me.karaokeToolStripMenuItem, Me.volnormToolStripMenuItem, Me.ToolStripMenuItem14, Me.VolumeUpToolStripMenuItem, Me.VolumeDownToolStripMenuItem, Me.MuteToolStripMenuItem, Me.ToolStripMenuItem18, Me.SyncDefToolStripMenuItem, Me.SyncSlowToolStripMenuItem, Me.SyncFastToolStripMenuItem, Me.ToolStripMenuItem19, Me.AEQToolStripMenuItem})
        Me.SoundControlToolStripMenuItem.Name = "SoundControlToolStripMenuItem"
        resources.ApplyResources(Me.SoundControlToolStripMenuItem, "SoundControlToolStripMenuItem")
        '
        'AudioSelectToolStripMenuItem
        '
        Me.AudioSelectToolStripMenuItem.Name = "AudioSelectToolStripMenuItem"
        resources.ApplyResources(Me.AudioSelectToolStripMenuItem, "AudioSelectToolStripMenuItem")
        '
        'BalanceToolStripMenuItem
        '
        Me.BalanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllChToolStripMenuItem, Me.LeftChToolStripMenuItem, Me.RightChToolStripMenuItem})
        Me.BalanceToolStripMenuItem.Name = "BalanceToolStripMenuItem"
        resources.ApplyResources(Me.BalanceToolStripMenuItem, "BalanceToolStripMenuItem")
        '
        'AllChToolStripMenuItem
        '
        Me.AllChToolStripMenuItem.Checked = True
        Me.AllChToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AllChToolStripMenuItem.Name = "AllChToolStripMenuItem"
        resources.ApplyResources(Me.AllChToolStripMenuItem, "AllChToolStripMenuItem")
        '
        'LeftChToolStripMenuItem
        '
        Me.LeftChToolStripMenuItem.Name = "LeftChToolStripMenuItem"
        resources.ApplyResources(Me.LeftChToolStripMenuItem, "LeftChToolStripMenuItem")
        '
        'RightChToolStripMenuItem
        '
        Me.RightChToolStripMenuItem.Name = "RightChToolStripMenuItem"
        resources.ApplyResources(Me.RightChToolStripMenuItem, "RightChToolStripMenuItem")
        '
        'ChannelToolStripMenuItem
        '
        Me.ChannelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ch10ToolStripMenuItem, Me.ch20ToolStripMenuItem, Me.ch30ToolStripMenuItem, Me.ch30sToolStripMenuItem, Me.ch40sToolStripMenuItem, Me.ch40ToolStripMenuItem, Me.ch50ToolStripMenuItem, Me.dolbysToolStripMenuItem, Me.dolbypToolStripMenuItem, Me.ch11ToolStripMenuItem, Me.ch21ToolStripMenuItem, Me.ch31ToolStripMenuItem, Me.ch31sToolStripMenuItem, Me.ch41sToolStripMenuItem, Me.ch41ToolStripMenuItem, Me.ch51ToolStripMenuItem, Me.dolbyslfeToolStripMenuItem, Me.dolbyplfeToolStripMenuItem, Me.HeadrelatedTransferFunctionHRTFToolStripMenuItem})
        Me.ChannelToolStripMenuItem.Name = "ChannelToolStripMenuItem"
        resources.ApplyResources(Me.ChannelToolStripMenuItem, "ChannelToolStripMenuItem")
        '
        'ch10ToolStripMenuItem
        '
        Me.ch10ToolStripMenuItem.Name = "ch10ToolStripMenuItem"
        resources.ApplyResources(Me.ch10ToolStripMenuItem, "ch10ToolStripMenuItem")
        '
        'ch20ToolStripMenuItem
        '
        Me.ch20ToolStripMenuItem.Checked = True
        Me.ch20ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ch20ToolStripMenuItem.Name = "ch20ToolStripMenuItem"
        resources.ApplyResources(Me.ch20ToolStripMenuItem, "ch20ToolStripMenuItem")
        '
        'ch30ToolStripMenuItem
        '
        Me.ch30ToolStripMenuItem.Name = "ch30ToolStripMenuItem"
        resources.ApplyResources(Me.ch30ToolStripMenuItem, "ch30ToolStripMenuItem")
        '
        'ch30sToolStripMenuItem
        '
        Me.ch30sToolStripMenuItem.Name = "ch30sToolStripMenuItem"
        resources.ApplyResources(Me.ch30sToolStripMenuItem, "ch30sToolStripMenuItem")
        '
        'ch40sToolStripMenuItem
        '
        Me.ch40sToolStripMenuItem.Name = "ch40sToolStripMenuItem"
        resources.ApplyResources(Me.ch40sToolStripMenuItem, "ch40sToolStripMenuItem")
        '
        'ch40ToolStripMenuItem
        '
        Me.ch40ToolStripMenuItem.Name = "ch40ToolStripMenuItem"
        resources.ApplyResources(Me.ch40ToolStripMenuItem, "ch40ToolStripMenuItem")
        '
        'ch50ToolStripMenuItem
        '
        Me.ch50ToolStripMenuItem.Name = "ch50ToolStripMenuItem"
        resources.ApplyResources(Me.ch50ToolStripMenuItem, "ch50ToolStripMenuItem")
        '
        'dolbysToolStripMenuItem
        '
        Me.dolbysToolStripMenuItem.Name = "dolbysToolStripMenuItem"
        resources.ApplyResources(Me.dolbysToolStripMenuItem, "dolbysToolStripMenuItem")
        '
        'dolbypToolStripMenuItem
        '
        Me.dolbypToolStripMenuItem.Name = "dolbypToolStripMenuItem"
        resources.ApplyResources(Me.dolbypToolStripMenuItem, "dolbypToolStripMenuItem")
        '
        'ch11ToolStripMenuItem
        '
        Me.ch11ToolStripMenuItem.Name = "ch11ToolStripMenuItem"
        resources.ApplyResources(Me.ch11ToolStripMenuItem, "ch11ToolStripMenuItem")
        '
        'ch21ToolStripMenuItem
        '
        Me.ch21ToolStripMenuItem.Name = "ch21ToolStripMenuItem"
        resources.ApplyResources(Me.ch21ToolStripMenuItem, "ch21ToolStripMenuItem")
        '
        'ch31ToolStripMenuItem
        '
        Me.ch31ToolStripMenuItem.Name = "ch31ToolStripMenuItem"
        resources.ApplyResources(Me.ch31ToolStripMenuItem, "ch31ToolStripMenuItem")
        '
        'ch31sToolStripMenuItem
        '
        Me.ch31sToolStripMenuItem.Name = "ch31sToolStripMenuItem"
        resources.ApplyResources(Me.ch31sToolStripMenuItem, "ch31sToolStripMenuItem")
        '
        'ch41sToolStripMenuItem
        '
        Me.ch41sToolStripMenuItem.Name = "ch41sToolStripMenuItem"
        resources.ApplyResources(Me.ch41sToolStripMenuItem, "ch41sToolStripMenuItem")
        '
        'ch41ToolStripMenuItem
        '
        Me.ch41ToolStripMenuItem.Name = "ch41ToolStripMenuItem"
        resources.ApplyResources(Me.ch41ToolStripMenuItem, "ch41ToolStripMenuItem")
        '
        'ch51ToolStripMenuItem
        '
        Me.ch51ToolStripMenuItem.Name = "ch51ToolStripMenuItem"
        resources.ApplyResources(Me.ch51ToolStripMenuItem, "ch51ToolStripMenuItem")
        '
        'dolbyslfeToolStripMenuItem
        '
        Me.dolbyslfeToolStripMenuItem.Name = "dolbyslfeToolStripMenuItem"
        resources.ApplyResources(Me.dolbyslfeToolStripMenuItem, "dolbyslfeToolStripMenuItem")
        '
        'dolbyplfeToolStripMenuItem
        '
        Me.dolbyplfeToolStripMenuItem.Name = "dolbyplfeToolStripMenuItem"
        resources.ApplyResources(Me.dolbyplfeToolStripMenuItem, "dolbyplfeToolStripMenuItem")
        '
        'HeadrelatedTransferFunctionHRTFToolStripMenuItem
        '
        Me.HeadrelatedTransferFunctionHRTFToolStripMenuItem.Name = "HeadrelatedTransferFunctionHRTFToolStripMenuItem"
        resources.ApplyResources(Me.HeadrelatedTransferFunctionHRTFToolStripMenuItem, "HeadrelatedTransferFunctionHRTFToolStripMenuItem")
        '
        'SamplerateToolStripMenuItem
        '
        Me.SamplerateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SPNToolStripMenuItem, Me.SP8000ToolStripMenuItem, Me.SP11025ToolStripMenuItem, Me.SP12000ToolStripMenuItem, Me.SP16000ToolStripMenuItem, Me.SP22050ToolStripMenuItem, Me.SP24000ToolStripMenuItem, Me.SP32000ToolStripMenuItem, Me.SP44100ToolStripMenuItem, Me.SP48000ToolStripMenuItem, Me.SP96000ToolStripMenuItem, Me.SP128000ToolStripMenuItem, Me.SP192000ToolStripMenuItem, Me.ToolStripMenuItem13, Me.SPHQToolStripMenuItem, Me.SPMQToolStripMenuItem, Me.SPLQToolStripMenuItem})
        Me.SamplerateToolStripMenuItem.Name = "SamplerateToolStripMenuItem"
        resources.ApplyResources(Me.SamplerateToolStripMenuItem, "SamplerateToolStripMenuItem")
        '
        'SPNToolStripMenuItem
        '
        Me.SPNToolStripMenuItem.Checked = True
        Me.SPNToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SPNToolStripMenuItem.Name = "SPNToolStripMenuItem"
        resources.ApplyResources(Me.SPNToolStripMenuItem, "SPNToolStripMenuItem")
        '
        'SP8000ToolStripMenuItem
        '
        Me.SP8000ToolStripMenuItem.Name = "SP8000ToolStripMenuItem"
        resources.ApplyResources(Me.SP8000ToolStripMenuItem, "SP8000ToolStripMenuItem")
        '
        'SP11025ToolStripMenuItem
        '
        Me.SP11025ToolStripMenuItem.Name = "SP11025ToolStripMenuItem"
        resources.ApplyResources(Me.SP11025ToolStripMenuItem, "SP11025ToolStripMenuItem")
        '
        'SP12000ToolStripMenuItem
        '
        Me.SP12000ToolStripMenuItem.Name = "SP12000ToolStripMenuItem"
        resources.ApplyResources(Me.SP12000ToolStripMenuItem, "SP12000ToolStripMenuItem")
        '
        'SP16000ToolStripMenuItem
        '
        Me.SP16000ToolStripMenuItem.Name = "SP16000ToolStripMenuItem"
        resources.ApplyResources(Me.SP16000ToolStripMenuItem, "SP16000ToolStripMenuItem")
        '
        'SP22050ToolStripMenuItem
        '
        Me.SP22050ToolStripMenuItem.Name = "SP22050ToolStripMenuItem"
        resources.ApplyResources(Me.SP22050ToolStripMenuItem, "SP22050ToolStripMenuItem")
        '
        'SP24000ToolStripMenuItem
        '
        Me.SP24000ToolStripMenuItem.Name = "SP24000ToolStripMenuItem"
        resources.ApplyResources(Me.SP24000ToolStripMenuItem, "SP24000ToolStripMenuItem")
        '
        'SP32000ToolStripMenuItem
        '
        Me.SP32000ToolStripMenuItem.Name = "SP32000ToolStripMenuItem"
        resources.ApplyResources(Me.SP32000ToolStripMenuItem, "SP32000ToolStripMenuItem")
        '
        'SP44100ToolStripMenuItem
        '
        Me.SP44100ToolStripMenuItem.Name = "SP44100ToolStripMenuItem"
        resources.ApplyResources(Me.SP44100ToolStripMenuItem, "SP44100ToolStripMenuItem")
        '
        'SP48000ToolStripMenuItem
        '
        Me.SP48000ToolStripMenuItem.Name = "SP48000ToolStripMenuItem"
        resources.ApplyResources(Me.SP48000ToolStripMenuItem, "SP48000ToolStripMenuItem")
        '
        'SP96000ToolStripMenuItem
        '
        Me.SP96000ToolStripMenuItem.Name = "SP96000ToolStripMenuItem"
        resources.ApplyResources(Me.SP96000ToolStripMenuItem, "SP96000ToolStripMenuItem")
        '
        'SP128000ToolStripMenuItem
        '
        Me.SP128000ToolStripMenuItem.Name = "SP128000ToolStripMenuItem"
        resources.ApplyResources(Me.SP128000ToolStripMenuItem, "SP128000ToolStripMenuItem")
        '
        'SP192000ToolStripMenuItem
        '
        Me.SP192000ToolStripMenuItem.Name = "SP192000ToolStripMenuItem"
        resources.ApplyResources(Me.SP192000ToolStripMenuItem, "SP192000ToolStripMenuItem")
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        resources.ApplyResources(Me.ToolStripMenuItem13, "ToolStripMenuItem13")
        '
        'SPHQToolStripMenuItem
        '
        Me.SPHQToolStripMenuItem.Checked = True
        Me.SPHQToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SPHQToolStripMenuItem.Name = "SPHQToolStripMenuItem"
        resources.ApplyResources(Me.SPHQToolStripMenuItem, "SPHQToolStripMenuItem")
        '
        'SPMQToolStripMenuItem
        '
        Me.SPMQToolStripMenuItem.Name = "SPMQToolStripMenuItem"
        resources.ApplyResources(Me.SPMQToolStripMenuItem, "SPMQToolStripMenuItem")
        '
        'SPLQToolStripMenuItem
        '
        Me.SPLQToolStripMenuItem.Name = "SPLQToolStripMenuItem"
        resources.ApplyResources(Me.SPLQToolStripMenuItem, "SPLQToolStripMenuItem")
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        resources.ApplyResources(Me.ToolStripMenuItem15, "ToolStripMenuItem15")
        '
        'scaletempoToolStripMenuItem
        '
        Me.scaletempoToolStripMenuItem.Checked = True
        Me.scaletempoToolStripMenuItem.CheckOnClick = True
        Me.scaletempoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.scaletempoToolStripMenuItem.Name = "scaletempoToolStripMenuItem"
        resources.ApplyResources(Me.scaletempoToolStripMenuItem, "scaletempoToolStripMenuItem")
        '
        'extrastereoToolStripMenuItem
        '
        Me.extrastereoToolStripMenuItem.CheckOnClick = True
        Me.extrastereoToolStripMenuItem.Name = "extrastereoToolStripMenuItem"
        resources.ApplyResources(Me.extrastereoToolStripMenuItem, "extrastereoToolStripMenuItem")
        '
        'karaokeToolStripMenuItem
        '
        Me.karaokeToolStripMenuItem.CheckOnClick = True
        Me.karaokeToolStripMenuItem.Name = "karaokeToolStripMenuItem"
        resources.ApplyResources(Me.karaokeToolStripMenuItem, "karaokeToolStripMenuItem")
        '
        'volnormToolStripMenuItem
        '
        Me.volnormToolStripMenuItem.CheckOnClick = True
        Me.volnormToolStripMenuItem.Name = "volnormToolStripMenuItem"
        resources.ApplyResources(Me.volnormToolStripMenuItem, "volnormToolStripMenuItem")
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        resources.ApplyResources(Me.ToolStripMenuItem14, "ToolStripMenuItem14")
        '
        'VolumeUpToolStripMenuItem
        '
        Me.VolumeUpToolStripMenuItem.Name = "VolumeUpToolStripMenuItem"
        resources.ApplyResources(Me.VolumeUpToolStripMenuItem, "VolumeUpToolStripMenuItem")
        '
        'VolumeDownToolStripMenuItem
        '
        Me.VolumeDownToolStripMenuItem.Name = "VolumeDownToolStripMenuItem"
        resources.ApplyResources(Me.VolumeDownToolStripMenuItem, "VolumeDownToolStripMenuItem")
        '
        'MuteToolStripMenuItem
        '
        Me.MuteToolStripMenuItem.Name = "MuteToolStripMenuItem"
        resources.ApplyResources(Me.MuteToolStripMenuItem, "MuteToolStripMenuItem")
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        resources.ApplyResources(Me.ToolStripMenuItem18, "ToolStripMenuItem18")
        '
        'SyncDefToolStripMenuItem
        '
        Me.SyncDefToolStripMenuItem.Name = "SyncDefToolStripMenuItem"
        resources.ApplyResources(Me.SyncDefToolStripMenuItem, "SyncDefToolStripMenuItem")
        '
        'SyncSlowToolStripMenuItem
        '
        Me.SyncSlowToolStripMenuItem.Name = "SyncSlowToolStripMenuItem"
        resources.ApplyResources(Me.SyncSlowToolStripMenuItem, "SyncSlowToolStripMenuItem")
        '
        'SyncFastToolStripMenuItem
        '
        Me.SyncFastToolStripMenuItem.Name = "SyncFastToolStripMenuItem"
        resources.ApplyResources(Me.SyncFastToolStripMenuItem, "SyncFastToolStripMenuItem")
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        resources.ApplyResources(Me.ToolStripMenuItem19, "ToolStripMenuItem19")
        '
        'AEQToolStripMenuItem
        '
        Me.AEQToolStripMenuItem.Name = "AEQToolStripMenuItem"
        resources.ApplyResources(Me.AEQToolStripMenuItem, "AEQToolStripMenuItem")
        '
        'AnalyzeToolStripMenuItem
        '
        Me.AnalyzeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisualizeMotionVectorsToolStripMenuItem, Me.VisualizeBlockTypesToolStripMenuItem, Me.MPlayerLogToolStripMenuItem})
        Me.AnalyzeToolStripMenuItem.Name = "AnalyzeToolStripMenuItem"
        resources.ApplyResources(Me.AnalyzeToolStripMenuItem, "AnalyzeToolStripMenuItem")
        '
        'VisualizeMotionVectorsToolStripMenuItem
        '
        Me.VisualizeMotionVectorsToolStripMenuItem.CheckOnClick = True
        Me.VisualizeMotionVectorsToolStripMenuItem.Name = "VisualizeMotionVectorsToolStripMenuItem"
        resources.ApplyResources(Me.VisualizeMotionVectorsToolStripMenuItem, "VisualizeMotionVectorsToolStripMenuItem")
        '
        'VisualizeBlockTypesToolStripMenuItem
        '
        Me.VisualizeBlockTypesToolStripMenuItem.CheckOnClick = True
        Me.VisualizeBlockTypesToolStripMenuItem.Name = "VisualizeBlockTypesToolStripMenuItem"
        resources.ApplyResources(Me.VisualizeBlockTypesToolStripMenuItem, "VisualizeBlockTypesToolStripMenuItem")
        '
        'MPlayerLogToolStripMenuItem
        '
        Me.MPlayerLogToolStripMenuItem.Name = "MPlayerLogToolStripMenuItem"
        resources.ApplyResources(Me.MPlayerLogToolStripMenuItem, "MPlayerLogToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'AspectToolStripMenuItem
        '
        Me.AspectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AspectOriginToolStripMenuItem, Me.AspectOutputToolStripMenuItem, Me.Aspect43ToolStripMenuItem, Me.Aspect169ToolStripMenuItem, Me.Aspect1610ToolStripMenuItem, Me.Aspect1851ToolStripMenuItem, Me.Aspect2351ToolStripMenuItem, Me.AspectNoToolStripMenuItem})
        Me.AspectToolStripMenuItem.Name = "AspectToolStripMenuItem"
        resources.ApplyResources(Me.AspectToolStripMenuItem, "AspectToolStripMenuItem")
        '
        'AspectOriginToolStripMenuItem
        '
        Me.AspectOriginToolStripMenuItem.Name = "AspectOriginToolStripMenuItem"
        resources.ApplyResources(Me.AspectOriginToolStripMenuItem, "AspectOriginToolStripMenuItem")
        '
        'AspectOutputToolStripMenuItem
        '
        Me.AspectOutputToolStripMenuItem.Name = "AspectOutputToolStripMenuItem"
        resources.ApplyResources(Me.AspectOutputToolStripMenuItem, "AspectOutputToolStripMenuItem")
        '
        'Aspect43ToolStripMenuItem
        '
        Me.Aspect43ToolStripMenuItem.Name = "Aspect43ToolStripMenuItem"
        resources.ApplyResources(Me.Aspect43ToolStripMenuItem, "Aspect43ToolStripMenuItem")
        '
        'Aspect169ToolStripMenuItem
        '
        Me.Aspect169ToolStripMenuItem.Name = "Aspect169ToolStripMenuItem"
        resources.ApplyResources(Me.Aspect169ToolStripMenuItem, "Aspect169ToolStripMenuItem")
        '
        'Aspect1610ToolStripMenuItem
        '
        Me.Aspect1610ToolStripMenuItem.Name = "Aspect1610ToolStripMenuItem"
        resources.ApplyResources(Me.Aspect1610ToolStripMenuItem, "Aspect1610ToolStripMenuItem")
        '
        'Aspect1851ToolStripMenuItem
        '
        Me.Aspect1851ToolStripMenuItem.Name = "Aspect1851ToolStripMenuItem"
        resources.ApplyResources(Me.Aspect1851ToolStripMenuItem, "Aspect1851ToolStripMenuItem")
        '
        'Aspect2351ToolStripMenuItem
        '
        Me.Aspect2351ToolStripMenuItem.Name = "Aspect2351ToolStripMenuItem"
        resources.ApplyResources(Me.Aspect2351ToolStripMenuItem, "Aspect2351ToolStripMenuItem")
        '
        'AspectNoToolStripMenuItem
        '
        Me.AspectNoToolStripMenuItem.Name = "AspectNoToolStripMenuItem"
        resources.ApplyResources(Me.AspectNoToolStripMenuItem, "AspectNoToolStripMenuItem")
        '
        'ScreenSizeToolStripMenuItem
        '
        Me.ScreenSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HalfSizeToolStripMenuItem, Me.NormalSizeToolStripMenuItem, Me.OneAndaHalfSizeToolStripMenuItem, Me.DoubleSizeToolStripMenuItem, Me.ToolStripMenuItem4, Me.FSToolStripMenuItem, Me.StrFSToolStripMenuItem})
        Me.ScreenSizeToolStripMenuItem.Name = "ScreenSizeToolStripMenuItem"
        resources.ApplyResources(Me.ScreenSizeToolStripMenuItem, "ScreenSizeToolStripMenuItem")
        '
        'HalfSizeToolStripMenuItem
        '
        Me.HalfSizeToolStripMenuItem.Name = "HalfSizeToolStripMenuItem"
        resources.ApplyResources(Me.HalfSizeToolStripMenuItem, "HalfSizeToolStripMenuItem")
        '
        'NormalSizeToolStripMenuItem
        '
        Me.NormalSizeToolStripMenuItem.Name = "NormalSizeToolStripMenuItem"
        resources.ApplyResources(Me.NormalSizeToolStripMenuItem, "NormalSizeToolStripMenuItem")
        '
        'OneAndaHalfSizeToolStripMenuItem
        '
        Me.OneAndaHalfSizeToolStripMenuItem.Name = "OneAndaHalfSizeToolStripMenuItem"
        resources.ApplyResources(Me.OneAndaHalfSizeToolStripMenuItem, "OneAndaHalfSizeToolStripMenuItem")
        '
        'DoubleSizeToolStripMenuItem
        '
        Me.DoubleSizeToolStripMenuItem.Name = "DoubleSizeToolStripMenuItem"
        resources.ApplyResources(Me.DoubleSizeToolStripMenuItem, "DoubleSizeToolStripMenuItem")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'FSToolStripMenuItem
        '
        Me.FSToolStripMenuItem.Name = "FSToolStripMenuItem"
        resources.ApplyResources(Me.FSToolStripMenuItem, "FSToolStripMenuItem")
        '
        'StrFSToolStripMenuItem
        '
        Me.StrFSToolStripMenuItem.Name = "StrFSToolStripMenuItem"
        resources.ApplyResources(Me.StrFSToolStripMenuItem, "StrFSToolStripMenuItem")
        '
        'PSToolStripMenuItem
        '
        Me.PSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VPResetToolStripMenuItem, Me.ToolStripMenuItem6, Me.VSPToolStripMenuItem, Me.VSMToolStripMenuItem, Me.VWSPToolStripMenuItem, Me.VWSMToolStripMenuItem, Me.VHSPToolStripMenuItem, Me.VHSMToolStripMenuItem, Me.ToolStripMenuItem7, Me.VRMToolStripMenuItem, Me.VLMToolStripMenuItem, Me.VTMToolStripMenuItem, Me.VBMToolStripMenuItem, Me.VCMToolStripMenuItem})
        Me.PSToolStripMenuItem.Name = "PSToolStripMenuItem"
        resources.ApplyResources(Me.PSToolStripMenuItem, "PSToolStripMenuItem")
        '
        'VPResetToolStripMenuItem
        '
        Me.VPResetToolStripMenuItem.Name = "VPResetToolStripMenuItem"
        resources.ApplyResources(Me.VPResetToolStripMenuItem, "VPResetToolStripMenuItem")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'VSPToolStripMenuItem
        '
        Me.VSPToolStripMenuItem.Name = "VSPToolStripMenuItem"
        resources.ApplyResources(Me.VSPToolStripMenuItem, "VSPToolStripMenuItem")
        '
        'VSMToolStripMenuItem
        '
        Me.VSMToolStripMenuItem.Name = "VSMToolStripMenuItem"
        resources.ApplyResources(Me.VSMToolStripMenuItem, "VSMToolStripMenuItem")
        '
        'VWSPToolStripMenuItem
        '
        Me.VWSPToolStripMenuItem.Name = "VWSPToolStripMenuItem"
        resources.ApplyResources(Me.VWSPToolStripMenuItem, "VWSPToolStripMenuItem")
        '
        'VWSMToolStripMenuItem
        '
        Me.VWSMToolStripMenuItem.Name = "VWSMToolStripMenuItem"
        resources.ApplyResources(Me.VWSMToolStripMenuItem, "VWSMToolStripMenuItem")
        '
        'VHSPToolStripMenuItem
        '
        Me.VHSPToolStripMenuItem.Name = "VHSPToolStripMenuItem"
        resources.ApplyResources(Me.VHSPToolStripMenuItem, "VHSPToolStripMenuItem")
        '
        'VHSMToolStripMenuItem
        '
        Me.VHSMToolStripMenuItem.Name = "VHSMToolStripMenuItem"
        resources.ApplyResources(Me.VHSMToolStripMenuItem, "VHSMToolStripMenuItem")
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'VRMToolStripMenuItem
        '
        Me.VRMToolStripMenuItem.Name = "VRMToolStripMenuItem"
        resources.ApplyResources(Me.VRMToolStripMenuItem, "VRMToolStripMenuItem")
        '
        'VLMToolStripMenuItem
        '
        Me.VLMToolStripMenuItem.Name = "VLMToolStripMenuItem"
        resources.ApplyResources(Me.VLMToolStripMenuItem, "VLMToolStripMenuItem")
        '
        'VTMToolStripMenuItem
        '
        Me.VTMToolStripMenuItem.Name = "VTMToolStripMenuItem"
        resources.ApplyResources(Me.VTMToolStripMenuItem, "VTMToolStripMenuItem")
        '
        'VBMToolStripMenuItem
        '
        Me.VBMToolStripMenuItem.Name = "VBMToolStripMenuItem"
        resources.ApplyResources(Me.VBMToolStripMenuItem, "VBMToolStripMenuItem")
        '
        'VCMToolStripMenuItem
        '
        Me.VCMToolStripMenuItem.Name = "VCMToolStripMenuItem"
        resources.ApplyResources(Me.VCMToolStripMenuItem, "VCMToolStripMenuItem")
        '
        'ETCConfigureToolStripMenuItem
        '
        Me.ETCConfigureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopMostToolStripMenuItem, Me.BottomBarToolStripMenuItem, Me.PPriorityToolStripMenuItem, Me.ThreadMPEG12H264OnlyToolStripMenuItem, Me.ToolStripMenuItem8, Me.FileConFormToolStripMenuItem, Me.ToolStripMenuItem12, Me.PlayStartOriginSizePlayToolStripMenuItem})
        Me.ETCConfigureToolStripMenuItem.Name = "ETCConfigureToolStripMenuItem"
        resources.ApplyResources(Me.ETCConfigureToolStripMenuItem, "ETCConfigureToolStripMenuItem")
        '
        'TopMostToolStripMenuItem
        '
        Me.TopMostToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnTopMostToolStripMenuItem, Me.PlayTopMostToolStripMenuItem, Me.OffTopMostToolStripMenuItem})
        Me.TopMostToolStripMenuItem.Name = "TopMostToolStripMenuItem"
        resources.ApplyResources(Me.TopMostToolStripMenuItem, "TopMostToolStripMenuItem")
        '
        'OnTopMostToolStripMenuItem
        '
        Me.OnTopMostToolStripMenuItem.Name = "OnTopMostToolStripMenuItem"
        resources.ApplyResources(Me.OnTopMostToolStripMenuItem, "OnTopMostToolStripMenuItem")
        '
        'PlayTopMostToolStripMenuItem
        '
        Me.PlayTopMostToolStripMenuItem.Checked = True
        Me.PlayTopMostToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PlayTopMostToolStripMenuItem.Name = "PlayTopMostToolStripMenuItem"
        resources.ApplyResources(Me.PlayTopMostToolStripMenuItem, "PlayTopMostToolStripMenuItem")
        '
        'OffTopMostToolStripMenuItem
        '
        Me.OffTopMostToolStripMenuItem.Name = "OffTopMostToolStripMenuItem"
        resources.ApplyResources(Me.OffTopMostToolStripMenuItem, "OffTopMostToolStripMenuItem")
        '
        'BottomBarToolStripMenuItem
        '
        Me.BottomBarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BVNormalToolStripMenuItem, Me.BVFullToolStripMenuItem})
        Me.BottomBarToolStripMenuItem.Name = "BottomBarToolStripMenuItem"
        resources.ApplyResources(Me.BottomBarToolStripMenuItem, "BottomBarToolStripMenuItem")
        '
        'BVNormalToolStripMenuItem
        '
        Me.BVNormalToolStripMenuItem.CheckOnClick = True
        Me.BVNormalToolStripMenuItem.Name = "BVNormalToolStripMenuItem"
        resources.ApplyResources(Me.BVNormalToolStripMenuItem, "BVNormalToolStripMenuItem")
        '
        'BVFullToolStripMenuItem
        '
        Me.BVFullToolStripMenuItem.CheckOnClick = True
        Me.BVFullToolStripMenuItem.Name = "BVFullToolStripMenuItem"
        resources.ApplyResources(Me.BVFullToolStripMenuItem, "BVFullToolStripMenuItem")
        '
        'PPriorityToolStripMenuItem
        '
        Me.PPriorityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PRealtimeToolStripMenuItem, Me.PHighToolStripMenuItem, Me.PAboveNormalToolStripMenuItem, Me.PNormalToolStripMenuItem, Me.PBelowNormalToolStripMenuItem, Me.PIdleToolStripMenuItem})
        Me.PPriorityToolStripMenuItem.Name = "PPriorityToolStripMenuItem"
        resources.ApplyResources(Me.PPriorityToolStripMenuItem, "PPriorityToolStripMenuItem")
        '
        'PRealtimeToolStripMenuItem
        '
        Me.PRealtimeToolStripMenuItem.Name = "PRealtimeToolStripMenuItem"
        resources.ApplyResources(Me.PRealtimeToolStripMenuItem, "PRealtimeToolStripMenuItem")
        '
        'PHighToolStripMenuItem
        '
        Me.PHighToolStripMenuItem.Checked = True
        Me.PHighToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PHighToolStripMenuItem.Name = "PHighToolStripMenuItem"
        resources.ApplyResources(Me.PHighToolStripMenuItem, "PHighToolStripMenuItem")
        '
        'PAboveNormalToolStripMenuItem
        '
        Me.PAboveNormalToolStripMenuItem.Name = "PAboveNormalToolStripMenuItem"
        resources.ApplyResources(Me.PAboveNormalToolStripMenuItem, "PAboveNormalToolStripMenuItem")
        '
        'PNormalToolStripMenuItem
        '
        Me.PNormalToolStripMenuItem.Name = "PNormalToolStripMenuItem"
        resources.ApplyResources(Me.PNormalToolStripMenuItem, "PNormalToolStripMenuItem")
        '
        'PBelowNormalToolStripMenuItem
        '
        Me.PBelowNormalToolStripMenuItem.Name = "PBelowNormalToolStripMenuItem"
        resources.ApplyResources(Me.PBelowNormalToolStripMenuItem, "PBelowNormalToolStripMenuItem")
        '
        'PIdleToolStripMenuItem
        '
        Me.PIdleToolStripMenuItem.Name = "PIdleToolStripMenuItem"
        resources.ApplyResources(Me.PIdleToolStripMenuItem, "PIdleToolStripMenuItem")
        '
        'ThreadMPEG12H264OnlyToolStripMenuItem
        '
        Me.ThreadMPEG12H264OnlyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DTAToolStripMenuItem, Me.DT1ToolStripMenuItem, Me.DT2ToolStripMenuItem, Me.DT3ToolStripMenuItem, Me.DT4ToolStripMenuItem, Me.DT5ToolStripMenuItem, Me.DT6ToolStripMenuItem, Me.DT7ToolStripMenuItem, Me.DT8ToolStripMenuItem})
        Me.ThreadMPEG12H264OnlyToolStripMenuItem.Name = "ThreadMPEG12H264OnlyToolStripMenuItem"
        resources.ApplyResources(Me.ThreadMPEG12H264OnlyToolStripMenuItem, "ThreadMPEG12H264OnlyToolStripMenuItem")
        '
        'DTAToolStripMenuItem
        '
        Me.DTAToolStripMenuItem.Checked = True
        Me.DTAToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DTAToolStripMenuItem.Name = "DTAToolStripMenuItem"
        resources.ApplyResources(Me.DTAToolStripMenuItem, "DTAToolStripMenuItem")
        '
        'DT1ToolStripMenuItem
        '
        Me.DT1ToolStripMenuItem.Name = "DT1ToolStripMenuItem"
        resources.ApplyResources(Me.DT1ToolStripMenuItem, "DT1ToolStripMenuItem")
        '
        'DT2ToolStripMenuItem
        '
        Me.DT2ToolStripMenuItem.Name = "DT2ToolStripMenuItem"
        resources.ApplyResources(Me.DT2ToolStripMenuItem, "DT2ToolStripMenuItem")
        '
        'DT3ToolStripMenuItem
        '
        Me.DT3ToolStripMenuItem.Name = "DT3ToolStripMenuItem"
        resources.ApplyResources(Me.DT3ToolStripMenuItem, "DT3ToolStripMenuItem")
        '
        'DT4ToolStripMenuItem
        '
        Me.DT4ToolStripMenuItem.Name = "DT4ToolStripMenuItem"
        resources.ApplyResources(Me.DT4ToolStripMenuItem, "DT4ToolStripMenuItem")
        '
        'DT5ToolStripMenuItem
        '
        Me.DT5ToolStripMenuItem.Name = "DT5ToolStripMenuItem"
        resources.ApplyResources(Me.DT5ToolStripMenuItem, "DT5ToolStripMenuItem")
        '
        'DT6ToolStripMenuItem
        '
        Me.DT6ToolStripMenuItem.Name = "DT6ToolStripMenuItem"
        resources.ApplyResources(Me.DT6ToolStripMenuItem, "DT6ToolStripMenuItem")
        '
        'DT7ToolStripMenuItem
        '
        Me.DT7ToolStripMenuItem.Name = "DT7ToolStripMenuItem"
        resources.ApplyResources(Me.DT7ToolStripMenuItem, "DT7ToolStripMenuItem")
        '
        'DT8ToolStripMenuItem
        '
        Me.DT8ToolStripMenuItem.Name = "DT8ToolStripMenuItem"
        resources.ApplyResources(Me.DT8ToolStripMenuItem, "DT8ToolStripMenuItem")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'FileConFormToolStripMenuItem
        '
        Me.FileConFormToolStripMenuItem.Name = "FileConFormToolStripMenuItem"
        resources.ApplyResources(Me.FileConFormToolStripMenuItem, "FileConFormToolStripMenuItem")
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        resources.ApplyResources(Me.ToolStripMenuItem12, "ToolStripMenuItem12")
        '
        'PlayStartOriginSizePlayToolStripMenuItem
        '
        Me.PlayStartOriginSizePlayToolStripMenuItem.Checked = True
        Me.PlayStartOriginSizePlayToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PlayStartOriginSizePlayToolStripMenuItem.Name = "PlayStartOriginSizePlayToolStripMenuItem"
        resources.ApplyResources(Me.PlayStartOriginSizePlayToolStripMenuItem, "PlayStartOriginSizePlayToolStripMenuItem")
        '
        'LangToolStripMenuItem
        '
        Me.LangToolStripMenuItem.Name = "LangToolStripMenuItem"
        resources.ApplyResources(Me.LangToolStripMenuItem, "LangToolStripMenuItem")
        '
        'FSToolStripMenuItem2
        '
        Me.FSToolStripMenuItem2.Name = "FSToolStripMenuItem2"
        resources.ApplyResources(Me.FSToolStripMenuItem2, "FSToolStripMenuItem2")
        '
        'StrFSToolStripMenuItem2
        '
        Me.StrFSToolStripMenuItem2.Name = "StrFSToolStripMenuItem2"
        resources.ApplyResources(Me.StrFSToolStripMenuItem2, "StrFSToolStripMenuItem2")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'PlaylistToolStripMenuItem
        '
        Me.PlaylistToolStripMenuItem.Name = "PlaylistToolStripMenuItem"
        resources.ApplyResources(Me.PlaylistToolStripMenuItem, "PlaylistToolStripMenuItem")
        '
        'FileInfoToolStripMenuItem
        '
        Me.FileInfoToolStripMenuItem.Name = "FileInfoToolStripMenuItem"
        resources.ApplyResources(Me.FileInfoToolStripMenuItem, "FileInfoToolStripMenuItem")
        '
        'ProgramInfoToolStripMenuItem
        '
        Me.ProgramInfoToolStripMenuItem.Name = "ProgramInfoToolStripMenuItem"
        resources.ApplyResources(Me.ProgramInfoToolStripMenuItem, "ProgramInfoToolStripMenuItem")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'PlayPauseBTN
        '
        Me.PlayPauseBTN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PlayPauseBTN.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PlayPauseBTN, "PlayPauseBTN")
        Me.PlayPauseBTN.Name = "PlayPauseBTN"
        Me.PlayPauseBTN.UseVisualStyleBackColor = False
        '
        'VideoWindowOutPanel
        '
        resources.ApplyResources(Me.VideoWindowOutPanel, "VideoWindowOutPanel")
        Me.VideoWindowOutPanel.BackColor = System.Drawing.Color.Black
        Me.VideoWindowOutPanel.Controls.Add(Me.OSDLabel)
        Me.VideoWindowOutPanel.Controls.Add(Me.VideoWindowInPanel)
        Me.VideoWindowOutPanel.Controls.Add(Me.StyleInfo)
        Me.VideoWindowOutPanel.Controls.Add(Me.OutputBox)
        Me.VideoWindowOutPanel.Name = "VideoWindowOutPanel"
        '
        'OSDLabel
        '
        resources.ApplyResources(Me.OSDLabel, "OSDLabel")
        Me.OSDLabel.BackColor = System.Drawing.Color.Black
        Me.OSDLabel.ForeColor = System.Drawing.Color.Yellow
        Me.OSDLabel.Name = "OSDLabel"
        '
        'VideoWindowInPanel
        '
        Me.VideoWindowInPanel.Controls.Add(Me.DMVideoWindow)
        resources.ApplyResources(Me.VideoWindowInPanel, "VideoWindowInPanel")
        Me.VideoWindowInPanel.Name = "VideoWindowInPanel"
        '
        'DMVideoWindow
        '
        resources.ApplyResources(Me.DMVideoWindow, "DMVideoWindow")
        Me.DMVideoWindow.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DMVideoWindow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.DMVideoWindow.Name = "DMVideoWindow"
        '
        'StyleInfo
        '
        resources.ApplyResources(Me.StyleInfo, "StyleInfo")
        Me.StyleInfo.ForeColor = System.Drawing.Color.White
        Me.StyleInfo.Name = "StyleInfo"
        '
        'OutputBox
        '
        Me.OutputBox.BackColor = System.Drawing.Color.Black
        Me.OutputBox.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.OutputBox, "OutputBox")
        Me.OutputBox.Name = "OutputBox"
        Me.OutputBox.ReadOnly = True
        '
        'BottomPanel
        '
        Me.BottomPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.BottomPanel.Controls.Add(Me.Panel2)
        Me.BottomPanel.Controls.Add(Me.Panel5)
        Me.BottomPanel.Controls.Add(Me.SliderPan)
        resources.ApplyResources(Me.BottomPanel, "BottomPanel")
        Me.BottomPanel.Name = "BottomPanel"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ForwardBTN)
        Me.Panel2.Controls.Add(Me.BackwardBTN)
        Me.Panel2.Controls.Add(Me.PlayPauseBTN)
        Me.Panel2.Controls.Add(Me.StopBTN)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'ForwardBTN
        '
        Me.ForwardBTN.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.ForwardBTN, "ForwardBTN")
        Me.ForwardBTN.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ForwardBTN.Name = "ForwardBTN"
        Me.ForwardBTN.UseVisualStyleBackColor = False
        '
        'BackwardBTN
        '
        Me.BackwardBTN.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.BackwardBTN, "BackwardBTN")
        Me.BackwardBTN.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BackwardBTN.Name = "BackwardBTN"
        Me.BackwardBTN.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel5.Controls.Add(Me.hmssp)
        Me.Panel5.Controls.Add(Me.VolumeSliderPan)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'hmssp
        '
        resources.ApplyResources(Me.hmssp, "hmssp")
        Me.hmssp.Name = "hmssp"
        '
        'VolumeSliderPan
        '
        Me.VolumeSliderPan.BackgroundImage = My.Resources.Resources.판넬2
        Me.VolumeSliderPan.Controls.Add(Me.VolumeSlider)
        Me.VolumeSliderPan.Controls.Add(Me.VolumeSliderSS)
        Me.VolumeSliderPan.Controls.Add(Me.VolumeSliderES)
        resources.ApplyResources(Me.VolumeSliderPan, "VolumeSliderPan")
        Me.VolumeSliderPan.Name = "VolumeSliderPan"
        '
        'VolumeSlider
        '
        Me.VolumeSlider.Image = My.Resources.Resources.오각바
        resources.ApplyResources(Me.VolumeSlider, "VolumeSlider")
        Me.VolumeSlider.Name = "VolumeSlider"
        Me.VolumeSlider.TabStop = False
        '
        'VolumeSliderSS
        '
        Me.VolumeSliderSS.Image = My.Resources.Resources.시작판넬
        resources.ApplyResources(Me.VolumeSliderSS, "VolumeSliderSS")
        Me.VolumeSliderSS.Name = "VolumeSliderSS"
        Me.VolumeSliderSS.TabStop = False
        '
        'VolumeSliderES
        '
        Me.VolumeSliderES.Image = My.Resources.Resources.끝판넬
        resources.ApplyResources(Me.VolumeSliderES, "VolumeSliderES")
        Me.VolumeSliderES.Name = "VolumeSliderES"
        Me.VolumeSliderES.TabStop = False
        '
        'SliderPan
        '
        resources.ApplyResources(Me.SliderPan, "SliderPan")
        Me.SliderPan.BackgroundImage = My.Resources.Resources.판넬
        Me.SliderPan.Controls.Add(Me.Slider)
        Me.SliderPan.Controls.Add(Me.SliderSS)
        Me.SliderPan.Controls.Add(Me.SliderES)
        Me.SliderPan.Name = "SliderPan"
        '
        'Slider
        '
        Me.Slider.Image = My.Resources.Resources.사각바
        resources.ApplyResources(Me.Slider, "Slider")
        Me.Slider.Name = "Slider"
        Me.Slider.TabStop = False
        '
        'SliderSS
        '
        resources.ApplyResources(Me.SliderSS, "SliderSS")
        Me.SliderSS.Image = My.Resources.Resources.시작판넬
        Me.SliderSS.Name = "SliderSS"
        Me.SliderSS.TabStop = False
        '
        'SliderES
        '
        resources.ApplyResources(Me.SliderES, "SliderES")
        Me.SliderES.Image = My.Resources.Resources.끝판넬
        Me.SliderES.Name = "SliderES"
        Me.SliderES.TabStop = False
        '
        'VolVal
        '
        resources.ApplyResources(Me.VolVal, "VolVal")
        Me.VolVal.Name = "VolVal"
        '
        'AspectComboBox
        '
        Me.AspectComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AspectComboBox.FormattingEnabled = True
        Me.AspectComboBox.Items.AddRange(New Object() {resources.GetString("AspectComboBox.Items"), resources.GetString("AspectComboBox.Items1"), resources.GetString("AspectComboBox.Items2"), resources.GetString("AspectComboBox.Items3"), resources.GetString("AspectComboBox.Items4"), resources.GetString("AspectComboBox.Items5"), resources.GetString("AspectComboBox.Items6"), resources.GetString("AspectComboBox.Items7")})
        resources.ApplyResources(Me.AspectComboBox, "AspectComboBox")
        Me.AspectComboBox.Name = "AspectComboBox"
        '
        'SeekTimer
        '
        Me.SeekTimer.Interval = 1
        '
        'NowTimeSec
        '
        resources.ApplyResources(Me.NowTimeSec, "NowTimeSec")
        Me.NowTimeSec.Name = "NowTimeSec"
        '
        'TotalTimeSec
        '
        resources.ApplyResources(Me.TotalTimeSec, "TotalTimeSec")
        Me.TotalTimeSec.Name = "TotalTimeSec"
        '
        'RealtimeTimer
        '
        Me.RealtimeTimer.Enabled = True
        Me.RealtimeTimer.Interval = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.VolVal)
        Me.GroupBox1.Controls.Add(Me.AspectComboBox)
        Me.GroupBox1.Controls.Add(Me.NowTimeSec)
        Me.GroupBox1.Controls.Add(Me.TotalTimeSec)
        Me.GroupBox1.Controls.Add(Me.VideoHeight)
        Me.GroupBox1.Controls.Add(Me.VideoWidth)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'VideoHeight
        '
        resources.ApplyResources(Me.VideoHeight, "VideoHeight")
        Me.VideoHeight.Name = "VideoHeight"
        '
        'VideoWidth
        '
        resources.ApplyResources(Me.VideoWidth, "VideoWidth")
        Me.VideoWidth.Name = "VideoWidth"
        '
        'NowhmsTimer
        '
        Me.NowhmsTimer.Interval = 1
        '
        'TotalhmsTimer
        '
        Me.TotalhmsTimer.Interval = 1
        '
        'XHalfSizeToolStripMenuItem
        '
        Me.XHalfSizeToolStripMenuItem.Name = "XHalfSizeToolStripMenuItem"
        resources.ApplyResources(Me.XHalfSizeToolStripMenuItem, "XHalfSizeToolStripMenuItem")
        '
        'XNormalSizeToolStripMenuItem
        '
        Me.XNormalSizeToolStripMenuItem.Name = "XNormalSizeToolStripMenuItem"
        resources.ApplyResources(Me.XNormalSizeToolStripMenuItem, "XNormalSizeToolStripMenuItem")
        '
        'XOneAndaHalfSizeToolStripMenuItem
        '
        Me.XOneAndaHalfSizeToolStripMenuItem.Name = "XOneAndaHalfSizeToolStripMenuItem"
        resources.ApplyResources(Me.XOneAndaHalfSizeToolStripMenuItem, "XOneAndaHalfSizeToolStripMenuItem")
        '
        'XDoubleToolStripMenuItem
        '
        Me.XDoubleToolStripMenuItem.Name = "XDoubleToolStripMenuItem"
        resources.ApplyResources(Me.XDoubleToolStripMenuItem, "XDoubleToolStripMenuItem")
        '
        'PlayTaskTimer
        '
        Me.PlayTaskTimer.Interval = 1
        '
        'BottomPanelTimer
        '
        Me.BottomPanelTimer.Enabled = True
        Me.BottomPanelTimer.Interval = 50
        '
        'CursorTimer1
        '
        Me.CursorTimer1.Enabled = True
        '
        'CursorTimer2
        '
        Me.CursorTimer2.Enabled = True
        Me.CursorTimer2.Interval = 1
        '
        'LTimer
        '
        Me.LTimer.Interval = 2000
        '
        'LMoveTimer
        '
        Me.LMoveTimer.Interval = 1
        '
        'MDelay
        '
        Me.MDelay.Interval = 200
        '
        'DetailStreamInfoTimer
        '
        Me.DetailStreamInfoTimer.Interval = 1
        '
        'LMoveTimer2
        '
        Me.LMoveTimer2.Interval = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Multiselect = True
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.BottomPanel)
        Me.MainPanel.Controls.Add(Me.VideoWindowOutPanel)
        Me.MainPanel.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'MainForm
        '
        Me.AllowDrop = True
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ContextMenuStrip = Me.PopupMenu
        Me.Controls.Add(Me.MainPanel)
        Me.KeyPreview = True
        Me.Name = "MainForm"
        Me.PopupMenu.ResumeLayout(False)
        Me.VideoWindowOutPanel.ResumeLayout(False)
        Me.VideoWindowOutPanel.PerformLayout()
        Me.VideoWindowInPanel.ResumeLayout(False)
        Me.BottomPanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.VolumeSliderPan.ResumeLayout(False)
        Me.VolumeSliderPan.PerformLayout()
        CType(Me.VolumeSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeSliderSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeSliderES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SliderPan.ResumeLayout(False)
        Me.SliderPan.PerformLayout()
        CType(Me.Slider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
