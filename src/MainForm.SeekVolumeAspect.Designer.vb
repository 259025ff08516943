Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents VolumeSlider As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeSliderSS As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeSliderES As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Backward10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Forward10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Backward60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Forward60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Backward300ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Forward300ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrFSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolumeUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolumeDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AspectOriginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aspect43ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aspect169ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aspect1610ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aspect1851ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aspect2351ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AspectNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AspectComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PlayTaskTimer As System.Windows.Forms.Timer
    Friend WithEvents TopMostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolVal As System.Windows.Forms.Label
    Friend WithEvents VideoWindowInPanel As System.Windows.Forms.Panel
    Friend WithEvents VLMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VRMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VTMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VBMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VPResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VSPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
