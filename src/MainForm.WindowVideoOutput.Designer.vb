Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents VSMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VWSPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VWSMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VHSPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VHSMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VCMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnTopMostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayTopMostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OffTopMostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayStartOriginSizePlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BottomPanelTimer As System.Windows.Forms.Timer
    Friend WithEvents BottomBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BVNormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BVFullToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CursorTimer1 As System.Windows.Forms.Timer
    Friend WithEvents CursorTimer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OSDLabel As System.Windows.Forms.Label
    Friend WithEvents LTimer As System.Windows.Forms.Timer
    Friend WithEvents LMoveTimer As System.Windows.Forms.Timer
    Friend WithEvents DMVideoWindow As System.Windows.Forms.Panel
    Friend WithEvents VideoOutputDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectXnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenGLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Direct3D9RendererToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenGLYUVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenGLmtvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MatrixViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrameStepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalSpeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SlowSpeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastSpeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SubtitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AudioSelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColourAsCiiArtlibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileConFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
End Class
