<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubtitleForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SubtitleForm))
        Me.SubPanel = New System.Windows.Forms.Panel
        Me.FontLabel = New System.Windows.Forms.Label
        Me.FontComboBox = New System.Windows.Forms.ComboBox
        Me.ASSGroupBox = New System.Windows.Forms.GroupBox
        Me.setassCheckBox = New System.Windows.Forms.CheckBox
        Me.BoldCheckBox = New System.Windows.Forms.CheckBox
        Me.ItalicCheckBox = New System.Windows.Forms.CheckBox
        Me.SizeLabel = New System.Windows.Forms.Label
        Me.SizeUpDown = New System.Windows.Forms.NumericUpDown
        Me.ScaleLabel = New System.Windows.Forms.Label
        Me.ScaleUpDown = New System.Windows.Forms.NumericUpDown
        Me.LineSLabel = New System.Windows.Forms.Label
        Me.LineSUpDown = New System.Windows.Forms.NumericUpDown
        Me.MarginVLabel = New System.Windows.Forms.Label
        Me.MarginVUpDown = New System.Windows.Forms.NumericUpDown
        Me.OutlineLabel = New System.Windows.Forms.Label
        Me.OutlineUpDown = New System.Windows.Forms.NumericUpDown
        Me.ShadowLabel = New System.Windows.Forms.Label
        Me.ShadowUpDown = New System.Windows.Forms.NumericUpDown
        Me.BorderStyleLabel = New System.Windows.Forms.Label
        Me.BorderStyleComboBox = New System.Windows.Forms.ComboBox
        Me.TransLabel = New System.Windows.Forms.Label
        Me.PrimaryColourLabel = New System.Windows.Forms.Label
        Me.PrimaryColourPanel = New System.Windows.Forms.Panel
        Me.PrimaryColourTrackBar = New System.Windows.Forms.TrackBar
        Me.OutlineColourLabel = New System.Windows.Forms.Label
        Me.OutlineColourPanel = New System.Windows.Forms.Panel
        Me.OutlineColourTrackBar = New System.Windows.Forms.TrackBar
        Me.BackColourLabel = New System.Windows.Forms.Label
        Me.BackColourPanel = New System.Windows.Forms.Panel
        Me.BackColourTrackBar = New System.Windows.Forms.TrackBar
        Me.TextGroupBox = New System.Windows.Forms.GroupBox
        Me.NSizeLabel = New System.Windows.Forms.Label
        Me.NSizeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.NPosLabel = New System.Windows.Forms.Label
        Me.NPosNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.NOutlineLabel = New System.Windows.Forms.Label
        Me.NOutlineNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.NBlurLabel = New System.Windows.Forms.Label
        Me.NBlurNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.EncGroupBox = New System.Windows.Forms.GroupBox
        Me.EncLabel = New System.Windows.Forms.Label
        Me.EncComboBox = New System.Windows.Forms.ComboBox
        Me.UTF8CHK = New System.Windows.Forms.CheckBox
        Me.UnicodeCHK = New System.Windows.Forms.CheckBox
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SubPanel.SuspendLayout()
        Me.ASSGroupBox.SuspendLayout()
        Me.TextGroupBox.SuspendLayout()
        Me.EncGroupBox.SuspendLayout()
        CType(Me.SizeUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScaleUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineSUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginVUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutlineUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShadowUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryColourTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutlineColourTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackColourTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NSizeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NPosNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NOutlineNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NBlurNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SubPanel
        '
        Me.SubPanel.Controls.Add(Me.FontLabel)
        Me.SubPanel.Controls.Add(Me.FontComboBox)
        Me.SubPanel.Controls.Add(Me.ASSGroupBox)
        Me.SubPanel.Controls.Add(Me.TextGroupBox)
        Me.SubPanel.Controls.Add(Me.EncGroupBox)
        Me.SubPanel.Controls.Add(Me.ApplyButton)
        Me.SubPanel.Controls.Add(Me.CloseButton)
        resources.ApplyResources(Me.SubPanel, "SubPanel")
        Me.SubPanel.Name = "SubPanel"
        '
        'FontLabel
        '
        resources.ApplyResources(Me.FontLabel, "FontLabel")
        Me.FontLabel.Name = "FontLabel"
        '
        'FontComboBox
        '
        resources.ApplyResources(Me.FontComboBox, "FontComboBox")
        Me.FontComboBox.FormattingEnabled = True
        Me.FontComboBox.Name = "FontComboBox"
        '
        'ASSGroupBox
        '
        Me.ASSGroupBox.Controls.Add(Me.setassCheckBox)
        Me.ASSGroupBox.Controls.Add(Me.BoldCheckBox)
        Me.ASSGroupBox.Controls.Add(Me.ItalicCheckBox)
        Me.ASSGroupBox.Controls.Add(Me.SizeLabel)
        Me.ASSGroupBox.Controls.Add(Me.SizeUpDown)
        Me.ASSGroupBox.Controls.Add(Me.ScaleLabel)
        Me.ASSGroupBox.Controls.Add(Me.ScaleUpDown)
        Me.ASSGroupBox.Controls.Add(Me.LineSLabel)
        Me.ASSGroupBox.Controls.Add(Me.LineSUpDown)
        Me.ASSGroupBox.Controls.Add(Me.MarginVLabel)
        Me.ASSGroupBox.Controls.Add(Me.MarginVUpDown)
        Me.ASSGroupBox.Controls.Add(Me.OutlineLabel)
        Me.ASSGroupBox.Controls.Add(Me.OutlineUpDown)
        Me.ASSGroupBox.Controls.Add(Me.ShadowLabel)
        Me.ASSGroupBox.Controls.Add(Me.ShadowUpDown)
        Me.ASSGroupBox.Controls.Add(Me.BorderStyleLabel)
        Me.ASSGroupBox.Controls.Add(Me.BorderStyleComboBox)
        Me.ASSGroupBox.Controls.Add(Me.TransLabel)
        Me.ASSGroupBox.Controls.Add(Me.PrimaryColourLabel)
        Me.ASSGroupBox.Controls.Add(Me.PrimaryColourPanel)
        Me.ASSGroupBox.Controls.Add(Me.PrimaryColourTrackBar)
        Me.ASSGroupBox.Controls.Add(Me.OutlineColourLabel)
        Me.ASSGroupBox.Controls.Add(Me.OutlineColourPanel)
        Me.ASSGroupBox.Controls.Add(Me.OutlineColourTrackBar)
        Me.ASSGroupBox.Controls.Add(Me.BackColourLabel)
        Me.ASSGroupBox.Controls.Add(Me.BackColourPanel)
        Me.ASSGroupBox.Controls.Add(Me.BackColourTrackBar)
        resources.ApplyResources(Me.ASSGroupBox, "ASSGroupBox")
        Me.ASSGroupBox.Name = "ASSGroupBox"
        '
        'setassCheckBox
        '
        resources.ApplyResources(Me.setassCheckBox, "setassCheckBox")
        Me.setassCheckBox.Name = "setassCheckBox"
        Me.setassCheckBox.UseVisualStyleBackColor = True
        '
        'BoldCheckBox
        '
        resources.ApplyResources(Me.BoldCheckBox, "BoldCheckBox")
        Me.BoldCheckBox.Name = "BoldCheckBox"
        Me.BoldCheckBox.UseVisualStyleBackColor = True
        '
        'ItalicCheckBox
        '
        resources.ApplyResources(Me.ItalicCheckBox, "ItalicCheckBox")
        Me.ItalicCheckBox.Name = "ItalicCheckBox"
        Me.ItalicCheckBox.UseVisualStyleBackColor = True
        '
        'SizeLabel
        '
        resources.ApplyResources(Me.SizeLabel, "SizeLabel")
        Me.SizeLabel.Name = "SizeLabel"
        '
        'SizeUpDown
        '
        resources.ApplyResources(Me.SizeUpDown, "SizeUpDown")
        Me.SizeUpDown.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.SizeUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SizeUpDown.Name = "SizeUpDown"
        '
        'ScaleLabel
        '
        resources.ApplyResources(Me.ScaleLabel, "ScaleLabel")
        Me.ScaleLabel.Name = "ScaleLabel"
        '
        'ScaleUpDown
        '
        resources.ApplyResources(Me.ScaleUpDown, "ScaleUpDown")
        Me.ScaleUpDown.DecimalPlaces = 1
        Me.ScaleUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ScaleUpDown.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ScaleUpDown.Name = "ScaleUpDown"
        '
        'LineSLabel
        '
        resources.ApplyResources(Me.LineSLabel, "LineSLabel")
        Me.LineSLabel.Name = "LineSLabel"
        '
        'LineSUpDown
        '
        resources.ApplyResources(Me.LineSUpDown, "LineSUpDown")
        Me.LineSUpDown.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.LineSUpDown.Name = "LineSUpDown"
        '
        'MarginVLabel
        '
        resources.ApplyResources(Me.MarginVLabel, "MarginVLabel")
        Me.MarginVLabel.Name = "MarginVLabel"
        '
        'MarginVUpDown
        '
        resources.ApplyResources(Me.MarginVUpDown, "MarginVUpDown")
        Me.MarginVUpDown.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.MarginVUpDown.Name = "MarginVUpDown"
        '
        'OutlineLabel
        '
        resources.ApplyResources(Me.OutlineLabel, "OutlineLabel")
        Me.OutlineLabel.Name = "OutlineLabel"
        '
        'OutlineUpDown
        '
        resources.ApplyResources(Me.OutlineUpDown, "OutlineUpDown")
        Me.OutlineUpDown.DecimalPlaces = 1
        Me.OutlineUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.OutlineUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.OutlineUpDown.Name = "OutlineUpDown"
        '
        'ShadowLabel
        '
        resources.ApplyResources(Me.ShadowLabel, "ShadowLabel")
        Me.ShadowLabel.Name = "ShadowLabel"
        '
        'ShadowUpDown
        '
        resources.ApplyResources(Me.ShadowUpDown, "ShadowUpDown")
        Me.ShadowUpDown.DecimalPlaces = 1
        Me.ShadowUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ShadowUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ShadowUpDown.Name = "ShadowUpDown"
        '
        'BorderStyleLabel
        '
        resources.ApplyResources(Me.BorderStyleLabel, "BorderStyleLabel")
        Me.BorderStyleLabel.Name = "BorderStyleLabel"
        '
        'BorderStyleComboBox
        '
        resources.ApplyResources(Me.BorderStyleComboBox, "BorderStyleComboBox")
        Me.BorderStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BorderStyleComboBox.FormattingEnabled = True
        Me.BorderStyleComboBox.Items.AddRange(New Object() {resources.GetString("BorderStyleComboBox.Items"), resources.GetString("BorderStyleComboBox.Items1")})
        Me.BorderStyleComboBox.Name = "BorderStyleComboBox"
        '
        'TransLabel
        '
        resources.ApplyResources(Me.TransLabel, "TransLabel")
        Me.TransLabel.Name = "TransLabel"
        '
        'PrimaryColourLabel
        '
        resources.ApplyResources(Me.PrimaryColourLabel, "PrimaryColourLabel")
        Me.PrimaryColourLabel.Name = "PrimaryColourLabel"
        '
        'PrimaryColourPanel
        '
        resources.ApplyResources(Me.PrimaryColourPanel, "PrimaryColourPanel")
        Me.PrimaryColourPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrimaryColourPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrimaryColourPanel.Name = "PrimaryColourPanel"
        '
        'PrimaryColourTrackBar
        '
        resources.ApplyResources(Me.PrimaryColourTrackBar, "PrimaryColourTrackBar")
        Me.PrimaryColourTrackBar.LargeChange = 16
        Me.PrimaryColourTrackBar.Maximum = 255
        Me.PrimaryColourTrackBar.Name = "PrimaryColourTrackBar"
        Me.PrimaryColourTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'OutlineColourLabel
        '
        resources.ApplyResources(Me.OutlineColourLabel, "OutlineColourLabel")
        Me.OutlineColourLabel.Name = "OutlineColourLabel"
        '
        'OutlineColourPanel
        '
        resources.ApplyResources(Me.OutlineColourPanel, "OutlineColourPanel")
        Me.OutlineColourPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutlineColourPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OutlineColourPanel.Name = "OutlineColourPanel"
        '
        'OutlineColourTrackBar
        '
        resources.ApplyResources(Me.OutlineColourTrackBar, "OutlineColourTrackBar")
        Me.OutlineColourTrackBar.LargeChange = 16
        Me.OutlineColourTrackBar.Maximum = 255
        Me.OutlineColourTrackBar.Name = "OutlineColourTrackBar"
        Me.OutlineColourTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'BackColourLabel
        '
        resources.ApplyResources(Me.BackColourLabel, "BackColourLabel")
        Me.BackColourLabel.Name = "BackColourLabel"
        '
        'BackColourPanel
        '
        resources.ApplyResources(Me.BackColourPanel, "BackColourPanel")
        Me.BackColourPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackColourPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackColourPanel.Name = "BackColourPanel"
        '
        'BackColourTrackBar
        '
        resources.ApplyResources(Me.BackColourTrackBar, "BackColourTrackBar")
        Me.BackColourTrackBar.LargeChange = 16
        Me.BackColourTrackBar.Maximum = 255
        Me.BackColourTrackBar.Name = "BackColourTrackBar"
        Me.BackColourTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TextGroupBox
        '
        Me.TextGroupBox.Controls.Add(Me.NSizeLabel)
        Me.TextGroupBox.Controls.Add(Me.NSizeNumericUpDown)
        Me.TextGroupBox.Controls.Add(Me.NPosLabel)
        Me.TextGroupBox.Controls.Add(Me.NPosNumericUpDown)
        Me.TextGroupBox.Controls.Add(Me.NOutlineLabel)
        Me.TextGroupBox.Controls.Add(Me.NOutlineNumericUpDown)
        Me.TextGroupBox.Controls.Add(Me.NBlurLabel)
        Me.TextGroupBox.Controls.Add(Me.NBlurNumericUpDown)
        resources.ApplyResources(Me.TextGroupBox, "TextGroupBox")
        Me.TextGroupBox.Name = "TextGroupBox"
        '
        'NSizeLabel
        '
        resources.ApplyResources(Me.NSizeLabel, "NSizeLabel")
        Me.NSizeLabel.Name = "NSizeLabel"
        '
        'NSizeNumericUpDown
        '
        resources.ApplyResources(Me.NSizeNumericUpDown, "NSizeNumericUpDown")
        Me.NSizeNumericUpDown.DecimalPlaces = 1
        Me.NSizeNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NSizeNumericUpDown.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NSizeNumericUpDown.Name = "NSizeNumericUpDown"
        '
        'NPosLabel
        '
        resources.ApplyResources(Me.NPosLabel, "NPosLabel")
        Me.NPosLabel.Name = "NPosLabel"
        '
        'NPosNumericUpDown
        '
        resources.ApplyResources(Me.NPosNumericUpDown, "NPosNumericUpDown")
        Me.NPosNumericUpDown.Name = "NPosNumericUpDown"
        '
        'NOutlineLabel
        '
        resources.ApplyResources(Me.NOutlineLabel, "NOutlineLabel")
        Me.NOutlineLabel.Name = "NOutlineLabel"
        '
        'NOutlineNumericUpDown
        '
        resources.ApplyResources(Me.NOutlineNumericUpDown, "NOutlineNumericUpDown")
        Me.NOutlineNumericUpDown.DecimalPlaces = 1
        Me.NOutlineNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NOutlineNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NOutlineNumericUpDown.Name = "NOutlineNumericUpDown"
        '
        'NBlurLabel
        '
        resources.ApplyResources(Me.NBlurLabel, "NBlurLabel")
        Me.NBlurLabel.Name = "NBlurLabel"
        '
        'NBlurNumericUpDown
        '
        resources.ApplyResources(Me.NBlurNumericUpDown, "NBlurNumericUpDown")
        Me.NBlurNumericUpDown.DecimalPlaces = 1
        Me.NBlurNumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NBlurNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NBlurNumericUpDown.Name = "NBlurNumericUpDown"
        '
        'EncGroupBox
        '
        Me.EncGroupBox.Controls.Add(Me.EncLabel)
        Me.EncGroupBox.Controls.Add(Me.EncComboBox)
        Me.EncGroupBox.Controls.Add(Me.UTF8CHK)
        Me.EncGroupBox.Controls.Add(Me.UnicodeCHK)
        resources.ApplyResources(Me.EncGroupBox, "EncGroupBox")
        Me.EncGroupBox.Name = "EncGroupBox"
        '
        'EncLabel
        '
        resources.ApplyResources(Me.EncLabel, "EncLabel")
        Me.EncLabel.Name = "EncLabel"
        '
        'EncComboBox
        '
        resources.ApplyResources(Me.EncComboBox, "EncComboBox")
        Me.EncComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EncComboBox.FormattingEnabled = True
        Me.EncComboBox.Items.AddRange(New Object() {"Auto Select", "Korean(EUC-KR)", "Japanese(SHIFT_JIS)", "Chinese Simplified(GB2312)", "Chinese Traditional(BIG5)", "Western(CP1252)", "Cyrillic(CP1251)", "Unicode(UTF-8)"})
        Me.EncComboBox.Name = "EncComboBox"
        '
        'UTF8CHK
        '
        resources.ApplyResources(Me.UTF8CHK, "UTF8CHK")
        Me.UTF8CHK.Name = "UTF8CHK"
        Me.UTF8CHK.UseVisualStyleBackColor = True
        '
        'UnicodeCHK
        '
        resources.ApplyResources(Me.UnicodeCHK, "UnicodeCHK")
        Me.UnicodeCHK.Name = "UnicodeCHK"
        Me.UnicodeCHK.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        resources.ApplyResources(Me.ApplyButton, "ApplyButton")
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        resources.ApplyResources(Me.CloseButton, "CloseButton")
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'SubtitleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SubPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubtitleForm"
        Me.ShowInTaskbar = False
        CType(Me.SizeUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScaleUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineSUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginVUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutlineUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShadowUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryColourTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutlineColourTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackColourTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NSizeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NPosNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NOutlineNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NBlurNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EncGroupBox.ResumeLayout(False)
        Me.EncGroupBox.PerformLayout()
        Me.TextGroupBox.ResumeLayout(False)
        Me.TextGroupBox.PerformLayout()
        Me.ASSGroupBox.ResumeLayout(False)
        Me.ASSGroupBox.PerformLayout()
        Me.SubPanel.ResumeLayout(False)
        Me.SubPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SubPanel As System.Windows.Forms.Panel
    Friend WithEvents FontLabel As System.Windows.Forms.Label
    Friend WithEvents FontComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ASSGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents setassCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BoldCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ItalicCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents SizeUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents ScaleUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents LineSLabel As System.Windows.Forms.Label
    Friend WithEvents LineSUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents MarginVLabel As System.Windows.Forms.Label
    Friend WithEvents MarginVUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents OutlineLabel As System.Windows.Forms.Label
    Friend WithEvents OutlineUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ShadowLabel As System.Windows.Forms.Label
    Friend WithEvents ShadowUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents BorderStyleLabel As System.Windows.Forms.Label
    Friend WithEvents BorderStyleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TransLabel As System.Windows.Forms.Label
    Friend WithEvents PrimaryColourLabel As System.Windows.Forms.Label
    Friend WithEvents PrimaryColourPanel As System.Windows.Forms.Panel
    Friend WithEvents PrimaryColourTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents OutlineColourLabel As System.Windows.Forms.Label
    Friend WithEvents OutlineColourPanel As System.Windows.Forms.Panel
    Friend WithEvents OutlineColourTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents BackColourLabel As System.Windows.Forms.Label
    Friend WithEvents BackColourPanel As System.Windows.Forms.Panel
    Friend WithEvents BackColourTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents TextGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NSizeLabel As System.Windows.Forms.Label
    Friend WithEvents NSizeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents NPosLabel As System.Windows.Forms.Label
    Friend WithEvents NPosNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents NOutlineLabel As System.Windows.Forms.Label
    Friend WithEvents NOutlineNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents NBlurLabel As System.Windows.Forms.Label
    Friend WithEvents NBlurNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents EncGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents EncLabel As System.Windows.Forms.Label
    Friend WithEvents EncComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UTF8CHK As System.Windows.Forms.CheckBox
    Friend WithEvents UnicodeCHK As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
