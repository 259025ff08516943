<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FontCIForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.InfoTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ExitBtn = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ProcessTime = New System.Windows.Forms.Label
        Me.ProcessTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ExitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfoTextBox
        '
        Me.InfoTextBox.BackColor = System.Drawing.Color.White
        Me.InfoTextBox.Enabled = False
        Me.InfoTextBox.Location = New System.Drawing.Point(10, 36)
        Me.InfoTextBox.MaxLength = 2147483647
        Me.InfoTextBox.Multiline = True
        Me.InfoTextBox.Name = "InfoTextBox"
        Me.InfoTextBox.ReadOnly = True
        Me.InfoTextBox.Size = New System.Drawing.Size(563, 80)
        Me.InfoTextBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(361, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "자막 폰트 사용을 위한 작업중" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이 작업은 폰트를 추가하거나 제거하지 않는한 한번만 작업합니다."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Controls.Add(Me.ExitBtn)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(583, 25)
        Me.Panel1.TabIndex = 3
        '
        'ExitBtn
        '
        Me.ExitBtn.AutoSize = True
        Me.ExitBtn.ForeColor = System.Drawing.Color.White
        Me.ExitBtn.Location = New System.Drawing.Point(564, 7)
        Me.ExitBtn.Name = "ExitBtn"
        Me.ExitBtn.Size = New System.Drawing.Size(13, 12)
        Me.ExitBtn.TabIndex = 1
        Me.ExitBtn.Text = "X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(5, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "LMPlayer"
        '
        'ProcessTime
        '
        Me.ProcessTime.Location = New System.Drawing.Point(452, 126)
        Me.ProcessTime.Name = "ProcessTime"
        Me.ProcessTime.Size = New System.Drawing.Size(122, 23)
        Me.ProcessTime.TabIndex = 4
        Me.ProcessTime.Text = "경과시간: 0초"
        Me.ProcessTime.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ProcessTimer
        '
        Me.ProcessTimer.Enabled = True
        Me.ProcessTimer.Interval = 1000
        '
        'ExitTimer
        '
        Me.ExitTimer.Enabled = True
        Me.ExitTimer.Interval = 1
        '
        'FontCIForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 158)
        Me.Controls.Add(Me.ProcessTime)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.InfoTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FontCIForm"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LMPlayer"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProcessTime As System.Windows.Forms.Label
    Friend WithEvents ProcessTimer As System.Windows.Forms.Timer
    Friend WithEvents ExitBtn As System.Windows.Forms.Label
    Friend WithEvents ExitTimer As System.Windows.Forms.Timer
End Class
