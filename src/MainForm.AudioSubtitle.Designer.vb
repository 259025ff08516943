Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ch30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch30sToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch40sToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dolbysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dolbypToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch11ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch21ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch31ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch31sToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch41sToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch41ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ch51ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dolbyslfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dolbyplfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadrelatedTransferFunctionHRTFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllChToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeftChToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightChToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents scaletempoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents extrastereoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents karaokeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents volnormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SyncDefToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SyncSlowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SyncFastToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AEQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalyzeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubSelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SDefSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SSlowSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SFastSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreviousSubToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextSubToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripSeparator
End Class
