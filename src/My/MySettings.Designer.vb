Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("AspectOutput")>  _
        Public Property AspectComboBox() As String
            Get
                Return CType(Me("AspectComboBox"),String)
            End Get
            Set
                Me("AspectComboBox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property VolVal() As String
            Get
                Return CType(Me("VolVal"),String)
            End Get
            Set
                Me("VolVal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OnTopMostToolStripMenuItem() As Boolean
            Get
                Return CType(Me("OnTopMostToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("OnTopMostToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PlayTopMostToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PlayTopMostToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PlayTopMostToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OffTopMostToolStripMenuItem() As Boolean
            Get
                Return CType(Me("OffTopMostToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("OffTopMostToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PlayStartOriginSizePlayToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PlayStartOriginSizePlayToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PlayStartOriginSizePlayToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property BVNormalToolStripMenuItem() As Boolean
            Get
                Return CType(Me("BVNormalToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("BVNormalToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BVFullToolStripMenuItem() As Boolean
            Get
                Return CType(Me("BVFullToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("BVFullToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MainWidth() As String
            Get
                Return CType(Me("MainWidth"),String)
            End Get
            Set
                Me("MainWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MainHeight() As String
            Get
                Return CType(Me("MainHeight"),String)
            End Get
            Set
                Me("MainHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MainX() As String
            Get
                Return CType(Me("MainX"),String)
            End Get
            Set
                Me("MainX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MainY() As String
            Get
                Return CType(Me("MainY"),String)
            End Get
            Set
                Me("MainY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MainWindowState() As String
            Get
                Return CType(Me("MainWindowState"),String)
            End Get
            Set
                Me("MainWindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DirectXToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DirectXToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DirectXToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DirectXnToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DirectXnToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DirectXnToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Direct3D9RendererToolStripMenuItem() As Boolean
            Get
                Return CType(Me("Direct3D9RendererToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("Direct3D9RendererToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OpenGLToolStripMenuItem() As Boolean
            Get
                Return CType(Me("OpenGLToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("OpenGLToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OpenGLYUVToolStripMenuItem() As Boolean
            Get
                Return CType(Me("OpenGLYUVToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("OpenGLYUVToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OpenGLmtvToolStripMenuItem() As Boolean
            Get
                Return CType(Me("OpenGLmtvToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("OpenGLmtvToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MatrixViewToolStripMenuItem() As Boolean
            Get
                Return CType(Me("MatrixViewToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("MatrixViewToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ColourAsCiiArtlibraryToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ColourAsCiiArtlibraryToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ColourAsCiiArtlibraryToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MuteToolStripMenuItem() As Boolean
            Get
                Return CType(Me("MuteToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("MuteToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AllChToolStripMenuItem() As Boolean
            Get
                Return CType(Me("AllChToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("AllChToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LeftChToolStripMenuItem() As Boolean
            Get
                Return CType(Me("LeftChToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("LeftChToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RightChToolStripMenuItem() As Boolean
            Get
                Return CType(Me("RightChToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("RightChToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FastBilinearToolStripMenuItem() As Boolean
            Get
                Return CType(Me("FastBilinearToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("FastBilinearToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BilinearToolStripMenuItem() As Boolean
            Get
                Return CType(Me("BilinearToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("BilinearToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property BicubicToolStripMenuItem() As Boolean
            Get
                Return CType(Me("BicubicToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("BicubicToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExperimentalToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ExperimentalToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ExperimentalToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NearestNeighborToolStripMenuItem() As Boolean
            Get
                Return CType(Me("NearestNeighborToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("NearestNeighborToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AreaToolStripMenuItem() As Boolean
            Get
                Return CType(Me("AreaToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("AreaToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LBCBToolStripMenuItem() As Boolean
            Get
                Return CType(Me("LBCBToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("LBCBToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property GaussToolStripMenuItem() As Boolean
            Get
                Return CType(Me("GaussToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("GaussToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SincRToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SincRToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SincRToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LanczosToolStripMenuItem() As Boolean
            Get
                Return CType(Me("LanczosToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("LanczosToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NBSToolStripMenuItem() As Boolean
            Get
                Return CType(Me("NBSToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("NBSToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SwscaleResizeWToolStripTextBox() As String
            Get
                Return CType(Me("SwscaleResizeWToolStripTextBox"),String)
            End Get
            Set
                Me("SwscaleResizeWToolStripTextBox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SwscaleResizeHToolStripTextBox() As String
            Get
                Return CType(Me("SwscaleResizeHToolStripTextBox"),String)
            End Get
            Set
                Me("SwscaleResizeHToolStripTextBox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DeinterlaceNToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DeinterlaceNToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DeinterlaceNToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LinearBlendDeinterlacerToolStripMenuItem() As Boolean
            Get
                Return CType(Me("LinearBlendDeinterlacerToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("LinearBlendDeinterlacerToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LinearInterpolatingDeinterlaceToolStripMenuItem() As Boolean
            Get
                Return CType(Me("LinearInterpolatingDeinterlaceToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("LinearInterpolatingDeinterlaceToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CubicInterpolatingDeinterlacerToolStripMenuItem() As Boolean
            Get
                Return CType(Me("CubicInterpolatingDeinterlacerToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("CubicInterpolatingDeinterlacerToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MedianDeinterlacerToolStripMenuItem() As Boolean
            Get
                Return CType(Me("MedianDeinterlacerToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("MedianDeinterlacerToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FFmpegDeinterlacerToolStripMenuItem() As Boolean
            Get
                Return CType(Me("FFmpegDeinterlacerToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("FFmpegDeinterlacerToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FIRLowpassDeinterlacerToolStripMenuItem() As Boolean
            Get
                Return CType(Me("FIRLowpassDeinterlacerToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("FIRLowpassDeinterlacerToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property YADIFToolStripMenuItem() As Boolean
            Get
                Return CType(Me("YADIFToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("YADIFToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HorizontalDeblockingFilterToolStripMenuItem() As Boolean
            Get
                Return CType(Me("HorizontalDeblockingFilterToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("HorizontalDeblockingFilterToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VerticalDeblockingFilterToolStripMenuItem() As Boolean
            Get
                Return CType(Me("VerticalDeblockingFilterToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("VerticalDeblockingFilterToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AccurateHorizontalDeblockingFilterToolStripMenuItem() As Boolean
            Get
                Return CType(Me("AccurateHorizontalDeblockingFilterToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("AccurateHorizontalDeblockingFilterToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AccurateVerticalDeblockingFilterToolStripMenuItem() As Boolean
            Get
                Return CType(Me("AccurateVerticalDeblockingFilterToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("AccurateVerticalDeblockingFilterToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExperimentalHorizontalDeblockingFilterToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ExperimentalHorizontalDeblockingFilterToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ExperimentalHorizontalDeblockingFilterToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExperimentalVerticalDeblockingFilterToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ExperimentalVerticalDeblockingFilterToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ExperimentalVerticalDeblockingFilterToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property YADIFDFToolStripMenuItem() As Boolean
            Get
                Return CType(Me("YADIFDFToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("YADIFDFToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property flipToolStripMenuItem() As Boolean
            Get
                Return CType(Me("flipToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("flipToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mirrorToolStripMenuItem() As Boolean
            Get
                Return CType(Me("mirrorToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("mirrorToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property rotateToolStripMenuItem() As Boolean
            Get
                Return CType(Me("rotateToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("rotateToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BlurToolStripMenuItem() As Boolean
            Get
                Return CType(Me("BlurToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("BlurToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SharpenToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SharpenToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SharpenToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property hqdn3dToolStripMenuItem() As Boolean
            Get
                Return CType(Me("hqdn3dToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("hqdn3dToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property deringingToolStripMenuItem() As Boolean
            Get
                Return CType(Me("deringingToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("deringingToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property autolevelsToolStripMenuItem() As Boolean
            Get
                Return CType(Me("autolevelsToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("autolevelsToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property brightnessVS() As Integer
            Get
                Return CType(Me("brightnessVS"),Integer)
            End Get
            Set
                Me("brightnessVS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property contrastVS() As Integer
            Get
                Return CType(Me("contrastVS"),Integer)
            End Get
            Set
                Me("contrastVS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property saturationVS() As Integer
            Get
                Return CType(Me("saturationVS"),Integer)
            End Get
            Set
                Me("saturationVS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property hueVS() As Integer
            Get
                Return CType(Me("hueVS"),Integer)
            End Get
            Set
                Me("hueVS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property gammaVS() As Integer
            Get
                Return CType(Me("gammaVS"),Integer)
            End Get
            Set
                Me("gammaVS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SPNToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SPNToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SPNToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP8000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP8000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP8000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP11025ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP11025ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP11025ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP12000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP12000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP12000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP16000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP16000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP16000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP22050ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP22050ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP22050ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP24000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP24000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP24000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP32000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP32000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP32000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP44100ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP44100ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP44100ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP48000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP48000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP48000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP96000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP96000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP96000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP128000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP128000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP128000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SP192000ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SP192000ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SP192000ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SPHQToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SPHQToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SPHQToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SPMQToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SPMQToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SPMQToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SPLQToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SPLQToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SPLQToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch10ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch10ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch10ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ch20ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch20ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch20ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch30ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch30ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch30ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch30sToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch30sToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch30sToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch40sToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch40sToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch40sToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch40ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch40ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch40ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch50ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch50ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch50ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property dolbysToolStripMenuItem() As Boolean
            Get
                Return CType(Me("dolbysToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("dolbysToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property dolbypToolStripMenuItem() As Boolean
            Get
                Return CType(Me("dolbypToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("dolbypToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch11ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch11ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch11ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch21ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch21ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch21ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch31ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch31ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch31ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch31sToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch31sToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch31sToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch41sToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch41sToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch41sToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch41ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch41ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch41ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ch51ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("ch51ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("ch51ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property dolbyslfeToolStripMenuItem() As Boolean
            Get
                Return CType(Me("dolbyslfeToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("dolbyslfeToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property dolbyplfeToolStripMenuItem() As Boolean
            Get
                Return CType(Me("dolbyplfeToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("dolbyplfeToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HeadrelatedTransferFunctionHRTFToolStripMenuItem() As Boolean
            Get
                Return CType(Me("HeadrelatedTransferFunctionHRTFToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("HeadrelatedTransferFunctionHRTFToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property scaletempoToolStripMenuItem() As Boolean
            Get
                Return CType(Me("scaletempoToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("scaletempoToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property extrastereoToolStripMenuItem() As Boolean
            Get
                Return CType(Me("extrastereoToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("extrastereoToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property karaokeToolStripMenuItem() As Boolean
            Get
                Return CType(Me("karaokeToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("karaokeToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property volnormToolStripMenuItem() As Boolean
            Get
                Return CType(Me("volnormToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("volnormToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ1V() As Integer
            Get
                Return CType(Me("EQ1V"),Integer)
            End Get
            Set
                Me("EQ1V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ2V() As Integer
            Get
                Return CType(Me("EQ2V"),Integer)
            End Get
            Set
                Me("EQ2V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ3V() As Integer
            Get
                Return CType(Me("EQ3V"),Integer)
            End Get
            Set
                Me("EQ3V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ4V() As Integer
            Get
                Return CType(Me("EQ4V"),Integer)
            End Get
            Set
                Me("EQ4V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ5V() As Integer
            Get
                Return CType(Me("EQ5V"),Integer)
            End Get
            Set
                Me("EQ5V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ6V() As Integer
            Get
                Return CType(Me("EQ6V"),Integer)
            End Get
            Set
                Me("EQ6V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ7V() As Integer
            Get
                Return CType(Me("EQ7V"),Integer)
            End Get
            Set
                Me("EQ7V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ8V() As Integer
            Get
                Return CType(Me("EQ8V"),Integer)
            End Get
            Set
                Me("EQ8V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ9V() As Integer
            Get
                Return CType(Me("EQ9V"),Integer)
            End Get
            Set
                Me("EQ9V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQ10V() As Integer
            Get
                Return CType(Me("EQ10V"),Integer)
            End Get
            Set
                Me("EQ10V") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EQCHKV() As Boolean
            Get
                Return CType(Me("EQCHKV"),Boolean)
            End Get
            Set
                Me("EQCHKV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SubShowToolStripMenuItem() As Boolean
            Get
                Return CType(Me("SubShowToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("SubShowToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("18")>  _
        Public Property SizeUpDownV() As Integer
            Get
                Return CType(Me("SizeUpDownV"),Integer)
            End Get
            Set
                Me("SizeUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ScaleUpDownV() As Single
            Get
                Return CType(Me("ScaleUpDownV"),Single)
            End Get
            Set
                Me("ScaleUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LineSUpDownV() As Integer
            Get
                Return CType(Me("LineSUpDownV"),Integer)
            End Get
            Set
                Me("LineSUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BoldCheckBoxV() As Boolean
            Get
                Return CType(Me("BoldCheckBoxV"),Boolean)
            End Get
            Set
                Me("BoldCheckBoxV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ItalicCheckBoxV() As Boolean
            Get
                Return CType(Me("ItalicCheckBoxV"),Boolean)
            End Get
            Set
                Me("ItalicCheckBoxV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property PrimaryColourPanelV() As Integer
            Get
                Return CType(Me("PrimaryColourPanelV"),Integer)
            End Get
            Set
                Me("PrimaryColourPanelV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-16777216")>  _
        Public Property OutlineColourPanelV() As Integer
            Get
                Return CType(Me("OutlineColourPanelV"),Integer)
            End Get
            Set
                Me("OutlineColourPanelV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-16777216")>  _
        Public Property BackColourPanelV() As Integer
            Get
                Return CType(Me("BackColourPanelV"),Integer)
            End Get
            Set
                Me("BackColourPanelV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PrimaryColourTrackBarV() As Integer
            Get
                Return CType(Me("PrimaryColourTrackBarV"),Integer)
            End Get
            Set
                Me("PrimaryColourTrackBarV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OutlineColourTrackBarV() As Integer
            Get
                Return CType(Me("OutlineColourTrackBarV"),Integer)
            End Get
            Set
                Me("OutlineColourTrackBarV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128")>  _
        Public Property BackColourTrackBarV() As Integer
            Get
                Return CType(Me("BackColourTrackBarV"),Integer)
            End Get
            Set
                Me("BackColourTrackBarV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property MarginVUpDownV() As Integer
            Get
                Return CType(Me("MarginVUpDownV"),Integer)
            End Get
            Set
                Me("MarginVUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property OutlineUpDownV() As Single
            Get
                Return CType(Me("OutlineUpDownV"),Single)
            End Get
            Set
                Me("OutlineUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ShadowUpDownV() As Single
            Get
                Return CType(Me("ShadowUpDownV"),Single)
            End Get
            Set
                Me("ShadowUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property BorderStyleV() As Integer
            Get
                Return CType(Me("BorderStyleV"),Integer)
            End Get
            Set
                Me("BorderStyleV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Auto Select")>  _
        Public Property EncComboBoxV() As String
            Get
                Return CType(Me("EncComboBoxV"),String)
            End Get
            Set
                Me("EncComboBoxV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UTF8CHKV() As Boolean
            Get
                Return CType(Me("UTF8CHKV"),Boolean)
            End Get
            Set
                Me("UTF8CHKV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UnicodeCHKV() As Boolean
            Get
                Return CType(Me("UnicodeCHKV"),Boolean)
            End Get
            Set
                Me("UnicodeCHKV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VisualizeMotionVectorsToolStripMenuItem() As Boolean
            Get
                Return CType(Me("VisualizeMotionVectorsToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("VisualizeMotionVectorsToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VisualizeBlockTypesToolStripMenuItem() As Boolean
            Get
                Return CType(Me("VisualizeBlockTypesToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("VisualizeBlockTypesToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PRealtimeToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PRealtimeToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PRealtimeToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PHighToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PHighToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PHighToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PAboveNormalToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PAboveNormalToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PAboveNormalToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PNormalToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PNormalToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PNormalToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PBelowNormalToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PBelowNormalToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PBelowNormalToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PIdleToolStripMenuItem() As Boolean
            Get
                Return CType(Me("PIdleToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("PIdleToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DTAToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DTAToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DTAToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT1ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT1ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT1ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT2ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT2ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT2ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT3ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT3ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT3ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT4ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT4ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT4ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT5ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT5ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT5ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT6ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT6ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT6ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT7ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT7ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT7ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DT8ToolStripMenuItem() As Boolean
            Get
                Return CType(Me("DT8ToolStripMenuItem"),Boolean)
            End Get
            Set
                Me("DT8ToolStripMenuItem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property setassCheckBoxV() As Boolean
            Get
                Return CType(Me("setassCheckBoxV"),Boolean)
            End Get
            Set
                Me("setassCheckBoxV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FontComboBoxV() As String
            Get
                Return CType(Me("FontComboBoxV"),String)
            End Get
            Set
                Me("FontComboBoxV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property NSizeNumericUpDownV() As Single
            Get
                Return CType(Me("NSizeNumericUpDownV"),Single)
            End Get
            Set
                Me("NSizeNumericUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("97")>  _
        Public Property NPosNumericUpDownV() As Integer
            Get
                Return CType(Me("NPosNumericUpDownV"),Integer)
            End Get
            Set
                Me("NPosNumericUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property NOutlineNumericUpDownV() As Single
            Get
                Return CType(Me("NOutlineNumericUpDownV"),Single)
            End Get
            Set
                Me("NOutlineNumericUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property NBlurNumericUpDownV() As Single
            Get
                Return CType(Me("NBlurNumericUpDownV"),Single)
            End Get
            Set
                Me("NBlurNumericUpDownV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PlaylistWidth() As String
            Get
                Return CType(Me("PlaylistWidth"),String)
            End Get
            Set
                Me("PlaylistWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PlaylistHeight() As String
            Get
                Return CType(Me("PlaylistHeight"),String)
            End Get
            Set
                Me("PlaylistHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PlaylistX() As String
            Get
                Return CType(Me("PlaylistX"),String)
            End Get
            Set
                Me("PlaylistX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PlaylistY() As String
            Get
                Return CType(Me("PlaylistY"),String)
            End Get
            Set
                Me("PlaylistY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property PlaylistCWidth() As Integer
            Get
                Return CType(Me("PlaylistCWidth"),Integer)
            End Get
            Set
                Me("PlaylistCWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Auto-select")>  _
        Public Property Language() As String
            Get
                Return CType(Me("Language"),String)
            End Get
            Set
                Me("Language") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.LMPlayer.My.MySettings
            Get
                Return Global.LMPlayer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
