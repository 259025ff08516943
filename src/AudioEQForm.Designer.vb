<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AudioEQForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AudioEQForm))
        Me.EQ1 = New System.Windows.Forms.TrackBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.EQ2 = New System.Windows.Forms.TrackBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.EQ4 = New System.Windows.Forms.TrackBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.EQ3 = New System.Windows.Forms.TrackBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.EQ8 = New System.Windows.Forms.TrackBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.EQ7 = New System.Windows.Forms.TrackBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.EQ6 = New System.Windows.Forms.TrackBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.EQ5 = New System.Windows.Forms.TrackBar
        Me.Label9 = New System.Windows.Forms.Label
        Me.EQ10 = New System.Windows.Forms.TrackBar
        Me.Label10 = New System.Windows.Forms.Label
        Me.EQ9 = New System.Windows.Forms.TrackBar
        Me.EQChk = New System.Windows.Forms.CheckBox
        Me.ZeroBTN = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.EQ1Label = New System.Windows.Forms.Label
        Me.EQ2Label = New System.Windows.Forms.Label
        Me.EQ4Label = New System.Windows.Forms.Label
        Me.EQ3Label = New System.Windows.Forms.Label
        Me.EQ8Label = New System.Windows.Forms.Label
        Me.EQ7Label = New System.Windows.Forms.Label
        Me.EQ6Label = New System.Windows.Forms.Label
        Me.EQ5Label = New System.Windows.Forms.Label
        Me.EQ10Label = New System.Windows.Forms.Label
        Me.EQ9Label = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.EQPanel = New System.Windows.Forms.Panel
        CType(Me.EQ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EQ9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EQPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'EQ1
        '
        resources.ApplyResources(Me.EQ1, "EQ1")
        Me.EQ1.Maximum = 12
        Me.EQ1.Minimum = -12
        Me.EQ1.Name = "EQ1"
        Me.EQ1.TickFrequency = 0
        Me.EQ1.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'EQ2
        '
        resources.ApplyResources(Me.EQ2, "EQ2")
        Me.EQ2.Maximum = 12
        Me.EQ2.Minimum = -12
        Me.EQ2.Name = "EQ2"
        Me.EQ2.TickFrequency = 0
        Me.EQ2.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'EQ4
        '
        resources.ApplyResources(Me.EQ4, "EQ4")
        Me.EQ4.Maximum = 12
        Me.EQ4.Minimum = -12
        Me.EQ4.Name = "EQ4"
        Me.EQ4.TickFrequency = 0
        Me.EQ4.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'EQ3
        '
        resources.ApplyResources(Me.EQ3, "EQ3")
        Me.EQ3.Maximum = 12
        Me.EQ3.Minimum = -12
        Me.EQ3.Name = "EQ3"
        Me.EQ3.TickFrequency = 0
        Me.EQ3.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'EQ8
        '
        resources.ApplyResources(Me.EQ8, "EQ8")
        Me.EQ8.Maximum = 12
        Me.EQ8.Minimum = -12
        Me.EQ8.Name = "EQ8"
        Me.EQ8.TickFrequency = 0
        Me.EQ8.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'EQ7
        '
        resources.ApplyResources(Me.EQ7, "EQ7")
        Me.EQ7.Maximum = 12
        Me.EQ7.Minimum = -12
        Me.EQ7.Name = "EQ7"
        Me.EQ7.TickFrequency = 0
        Me.EQ7.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'EQ6
        '
        resources.ApplyResources(Me.EQ6, "EQ6")
        Me.EQ6.Maximum = 12
        Me.EQ6.Minimum = -12
        Me.EQ6.Name = "EQ6"
        Me.EQ6.TickFrequency = 0
        Me.EQ6.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'EQ5
        '
        resources.ApplyResources(Me.EQ5, "EQ5")
        Me.EQ5.Maximum = 12
        Me.EQ5.Minimum = -12
        Me.EQ5.Name = "EQ5"
        Me.EQ5.TickFrequency = 0
        Me.EQ5.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'EQ10
        '
        resources.ApplyResources(Me.EQ10, "EQ10")
        Me.EQ10.Maximum = 12
        Me.EQ10.Minimum = -12
        Me.EQ10.Name = "EQ10"
        Me.EQ10.TickFrequency = 0
        Me.EQ10.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'EQ9
        '
        resources.ApplyResources(Me.EQ9, "EQ9")
        Me.EQ9.Maximum = 12
        Me.EQ9.Minimum = -12
        Me.EQ9.Name = "EQ9"
        Me.EQ9.TickFrequency = 0
        Me.EQ9.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'EQChk
        '
        resources.ApplyResources(Me.EQChk, "EQChk")
        Me.EQChk.Name = "EQChk"
        Me.EQChk.UseVisualStyleBackColor = True
        '
        'ZeroBTN
        '
        resources.ApplyResources(Me.ZeroBTN, "ZeroBTN")
        Me.ZeroBTN.Name = "ZeroBTN"
        Me.ZeroBTN.UseVisualStyleBackColor = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'EQ1Label
        '
        resources.ApplyResources(Me.EQ1Label, "EQ1Label")
        Me.EQ1Label.Name = "EQ1Label"
        '
        'EQ2Label
        '
        resources.ApplyResources(Me.EQ2Label, "EQ2Label")
        Me.EQ2Label.Name = "EQ2Label"
        '
        'EQ4Label
        '
        resources.ApplyResources(Me.EQ4Label, "EQ4Label")
        Me.EQ4Label.Name = "EQ4Label"
        '
        'EQ3Label
        '
        resources.ApplyResources(Me.EQ3Label, "EQ3Label")
        Me.EQ3Label.Name = "EQ3Label"
        '
        'EQ8Label
        '
        resources.ApplyResources(Me.EQ8Label, "EQ8Label")
        Me.EQ8Label.Name = "EQ8Label"
        '
        'EQ7Label
        '
        resources.ApplyResources(Me.EQ7Label, "EQ7Label")
        Me.EQ7Label.Name = "EQ7Label"
        '
        'EQ6Label
        '
        resources.ApplyResources(Me.EQ6Label, "EQ6Label")
        Me.EQ6Label.Name = "EQ6Label"
        '
        'EQ5Label
        '
        resources.ApplyResources(Me.EQ5Label, "EQ5Label")
        Me.EQ5Label.Name = "EQ5Label"
        '
        'EQ10Label
        '
        resources.ApplyResources(Me.EQ10Label, "EQ10Label")
        Me.EQ10Label.Name = "EQ10Label"
        '
        'EQ9Label
        '
        resources.ApplyResources(Me.EQ9Label, "EQ9Label")
        Me.EQ9Label.Name = "EQ9Label"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'EQPanel
        '
        Me.EQPanel.Controls.Add(Me.Label1)
        Me.EQPanel.Controls.Add(Me.EQ1)
        Me.EQPanel.Controls.Add(Me.EQ10Label)
        Me.EQPanel.Controls.Add(Me.EQ2)
        Me.EQPanel.Controls.Add(Me.EQ9Label)
        Me.EQPanel.Controls.Add(Me.Label2)
        Me.EQPanel.Controls.Add(Me.EQ8Label)
        Me.EQPanel.Controls.Add(Me.EQ3)
        Me.EQPanel.Controls.Add(Me.EQ7Label)
        Me.EQPanel.Controls.Add(Me.Label4)
        Me.EQPanel.Controls.Add(Me.EQ6Label)
        Me.EQPanel.Controls.Add(Me.EQ4)
        Me.EQPanel.Controls.Add(Me.EQ5Label)
        Me.EQPanel.Controls.Add(Me.Label3)
        Me.EQPanel.Controls.Add(Me.EQ4Label)
        Me.EQPanel.Controls.Add(Me.EQ5)
        Me.EQPanel.Controls.Add(Me.EQ3Label)
        Me.EQPanel.Controls.Add(Me.Label8)
        Me.EQPanel.Controls.Add(Me.EQ2Label)
        Me.EQPanel.Controls.Add(Me.EQ6)
        Me.EQPanel.Controls.Add(Me.EQ1Label)
        Me.EQPanel.Controls.Add(Me.Label7)
        Me.EQPanel.Controls.Add(Me.Label12)
        Me.EQPanel.Controls.Add(Me.EQ7)
        Me.EQPanel.Controls.Add(Me.Label11)
        Me.EQPanel.Controls.Add(Me.Label6)
        Me.EQPanel.Controls.Add(Me.ZeroBTN)
        Me.EQPanel.Controls.Add(Me.EQ8)
        Me.EQPanel.Controls.Add(Me.EQChk)
        Me.EQPanel.Controls.Add(Me.Label5)
        Me.EQPanel.Controls.Add(Me.Label9)
        Me.EQPanel.Controls.Add(Me.EQ9)
        Me.EQPanel.Controls.Add(Me.EQ10)
        Me.EQPanel.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.EQPanel, "EQPanel")
        Me.EQPanel.Name = "EQPanel"
        '
        'AudioEQForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EQPanel)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AudioEQForm"
        Me.ShowInTaskbar = False
        CType(Me.EQ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EQ9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EQPanel.ResumeLayout(False)
        Me.EQPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EQ1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EQ2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EQ4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EQ3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EQ8 As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EQ7 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EQ6 As System.Windows.Forms.TrackBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents EQ5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents EQ10 As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EQ9 As System.Windows.Forms.TrackBar
    Friend WithEvents EQChk As System.Windows.Forms.CheckBox
    Friend WithEvents ZeroBTN As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents EQ1Label As System.Windows.Forms.Label
    Friend WithEvents EQ2Label As System.Windows.Forms.Label
    Friend WithEvents EQ4Label As System.Windows.Forms.Label
    Friend WithEvents EQ3Label As System.Windows.Forms.Label
    Friend WithEvents EQ8Label As System.Windows.Forms.Label
    Friend WithEvents EQ7Label As System.Windows.Forms.Label
    Friend WithEvents EQ6Label As System.Windows.Forms.Label
    Friend WithEvents EQ5Label As System.Windows.Forms.Label
    Friend WithEvents EQ10Label As System.Windows.Forms.Label
    Friend WithEvents EQ9Label As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents EQPanel As System.Windows.Forms.Panel
End Class
