<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MPlayerLogForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MPlayerLogForm))
        Me.OutputBox2 = New System.Windows.Forms.TextBox()
        Me.OutputBox3 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MLPanel = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.MLPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OutputBox2
        '
        resources.ApplyResources(Me.OutputBox2, "OutputBox2")
        Me.OutputBox2.BackColor = System.Drawing.Color.White
        Me.OutputBox2.Name = "OutputBox2"
        Me.OutputBox2.ReadOnly = True
        '
        'OutputBox3
        '
        resources.ApplyResources(Me.OutputBox3, "OutputBox3")
        Me.OutputBox3.BackColor = System.Drawing.Color.White
        Me.OutputBox3.Name = "OutputBox3"
        Me.OutputBox3.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.OutputBox3)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'MLPanel
        '
        Me.MLPanel.Controls.Add(Me.OutputBox2)
        Me.MLPanel.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.MLPanel, "MLPanel")
        Me.MLPanel.Name = "MLPanel"
        '
        'MPlayerLogForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MLPanel)
        Me.Name = "MPlayerLogForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MLPanel.ResumeLayout(False)
        Me.MLPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OutputBox2 As System.Windows.Forms.TextBox
    Friend WithEvents OutputBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MLPanel As System.Windows.Forms.Panel
End Class
