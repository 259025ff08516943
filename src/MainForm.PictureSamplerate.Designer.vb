Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BlurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hqdn3dToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deringingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents autolevelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YADIFDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScDefToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents brightnessDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents brightnessUToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contrastDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contrastUToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents saturationDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents saturationUToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hueDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hueUToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gammaDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gammaUToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AspectOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailStreamInfoTimer As System.Windows.Forms.Timer
    Friend WithEvents SamplerateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SPNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP8000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP11025ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP12000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP16000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP22050ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP24000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP32000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP44100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP48000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP96000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP128000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP192000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SPHQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SPMQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SPLQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChannelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
