<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileInfoForm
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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Code Editor를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileInfoForm))
        Me.FileInfoTextBox = New System.Windows.Forms.TextBox
        Me.FIPanel = New System.Windows.Forms.Panel
        Me.FIPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileInfoTextBox
        '
        resources.ApplyResources(Me.FileInfoTextBox, "FileInfoTextBox")
        Me.FileInfoTextBox.BackColor = System.Drawing.Color.White
        Me.FileInfoTextBox.Name = "FileInfoTextBox"
        Me.FileInfoTextBox.ReadOnly = True
        '
        'FIPanel
        '
        Me.FIPanel.Controls.Add(Me.FileInfoTextBox)
        resources.ApplyResources(Me.FIPanel, "FIPanel")
        Me.FIPanel.Name = "FIPanel"
        '
        'FileInfoForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FIPanel)
        Me.Name = "FileInfoForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.FIPanel.ResumeLayout(False)
        Me.FIPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FileInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FIPanel As System.Windows.Forms.Panel
End Class
