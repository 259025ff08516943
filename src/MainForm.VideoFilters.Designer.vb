Partial Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Friend WithEvents MDelay As System.Windows.Forms.Timer
    Friend WithEvents DeinterlaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwscaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastBilinearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BilinearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BicubicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExperimentalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NearestNeighborToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AreaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBCBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GaussToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SincRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanczosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NBSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwscaleSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SwscaleResizeWToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents WidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwscaleResizeHToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DeinterlaceNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinearBlendDeinterlacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinearInterpolatingDeinterlaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CubicInterpolatingDeinterlacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedianDeinterlacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FFmpegDeinterlacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FIRLowpassDeinterlacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YADIFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeblockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorizontalDeblockingFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerticalDeblockingFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccurateHorizontalDeblockingFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccurateVerticalDeblockingFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExperimentalHorizontalDeblockingFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExperimentalVerticalDeblockingFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PostProcessingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents flipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mirrorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rotateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
