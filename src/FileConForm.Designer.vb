<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileConForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileConForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.VideoTabPage = New System.Windows.Forms.TabPage
        Me.SelectLabel = New System.Windows.Forms.Label
        Me.ExtensionListView = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ReLabel = New System.Windows.Forms.Label
        Me.ExtensionApplyBTN = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FCPanel = New System.Windows.Forms.Panel
        Me.TabControl1.SuspendLayout()
        Me.VideoTabPage.SuspendLayout()
        Me.FCPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.VideoTabPage)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'VideoTabPage
        '
        Me.VideoTabPage.Controls.Add(Me.SelectLabel)
        Me.VideoTabPage.Controls.Add(Me.ExtensionListView)
        resources.ApplyResources(Me.VideoTabPage, "VideoTabPage")
        Me.VideoTabPage.Name = "VideoTabPage"
        Me.VideoTabPage.UseVisualStyleBackColor = True
        '
        'SelectLabel
        '
        resources.ApplyResources(Me.SelectLabel, "SelectLabel")
        Me.SelectLabel.Name = "SelectLabel"
        '
        'ExtensionListView
        '
        Me.ExtensionListView.CheckBoxes = True
        Me.ExtensionListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ExtensionListView.FullRowSelect = True
        Me.ExtensionListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ExtensionListView.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items5"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items6"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items7"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items8"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items9"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items10"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items11"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items12"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items13"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items14"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items15"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items16"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ExtensionListView.Items17"), System.Windows.Forms.ListViewItem)})
        resources.ApplyResources(Me.ExtensionListView, "ExtensionListView")
        Me.ExtensionListView.Name = "ExtensionListView"
        Me.ExtensionListView.UseCompatibleStateImageBehavior = False
        Me.ExtensionListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ReLabel
        '
        resources.ApplyResources(Me.ReLabel, "ReLabel")
        Me.ReLabel.ForeColor = System.Drawing.Color.Green
        Me.ReLabel.Name = "ReLabel"
        '
        'ExtensionApplyBTN
        '
        resources.ApplyResources(Me.ExtensionApplyBTN, "ExtensionApplyBTN")
        Me.ExtensionApplyBTN.Name = "ExtensionApplyBTN"
        Me.ExtensionApplyBTN.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        resources.ApplyResources(Me.CloseButton, "CloseButton")
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'FCPanel
        '
        Me.FCPanel.Controls.Add(Me.TabControl1)
        Me.FCPanel.Controls.Add(Me.ReLabel)
        Me.FCPanel.Controls.Add(Me.CloseButton)
        Me.FCPanel.Controls.Add(Me.ExtensionApplyBTN)
        resources.ApplyResources(Me.FCPanel, "FCPanel")
        Me.FCPanel.Name = "FCPanel"
        '
        'FileConForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FCPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FileConForm"
        Me.ShowInTaskbar = False
        Me.TabControl1.ResumeLayout(False)
        Me.VideoTabPage.ResumeLayout(False)
        Me.VideoTabPage.PerformLayout()
        Me.FCPanel.ResumeLayout(False)
        Me.FCPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents VideoTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ExtensionApplyBTN As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ReLabel As System.Windows.Forms.Label
    Friend WithEvents ExtensionListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SelectLabel As System.Windows.Forms.Label
    Friend WithEvents FCPanel As System.Windows.Forms.Panel
End Class
