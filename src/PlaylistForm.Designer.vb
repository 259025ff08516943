<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlaylistForm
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlaylistForm))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MovePanel = New System.Windows.Forms.Panel()
        Me.BBListButton = New System.Windows.Forms.Button()
        Me.TTListButton = New System.Windows.Forms.Button()
        Me.TListButton = New System.Windows.Forms.Button()
        Me.BListButton = New System.Windows.Forms.Button()
        Me.AllRemoveButton = New System.Windows.Forms.Button()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.DataSearchTextBox = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.PLPanel = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.MovePanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PLPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.MovePanel)
        Me.Panel1.Controls.Add(Me.AllRemoveButton)
        Me.Panel1.Controls.Add(Me.RemoveButton)
        Me.Panel1.Controls.Add(Me.AddButton)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'MovePanel
        '
        Me.MovePanel.Controls.Add(Me.BBListButton)
        Me.MovePanel.Controls.Add(Me.TTListButton)
        Me.MovePanel.Controls.Add(Me.TListButton)
        Me.MovePanel.Controls.Add(Me.BListButton)
        resources.ApplyResources(Me.MovePanel, "MovePanel")
        Me.MovePanel.Name = "MovePanel"
        '
        'BBListButton
        '
        Me.BBListButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BBListButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.BBListButton, "BBListButton")
        Me.BBListButton.Name = "BBListButton"
        Me.BBListButton.UseVisualStyleBackColor = False
        '
        'TTListButton
        '
        Me.TTListButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TTListButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.TTListButton, "TTListButton")
        Me.TTListButton.Name = "TTListButton"
        Me.TTListButton.UseVisualStyleBackColor = False
        '
        'TListButton
        '
        Me.TListButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TListButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.TListButton, "TListButton")
        Me.TListButton.Name = "TListButton"
        Me.TListButton.UseVisualStyleBackColor = False
        '
        'BListButton
        '
        Me.BListButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BListButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.BListButton, "BListButton")
        Me.BListButton.Name = "BListButton"
        Me.BListButton.UseVisualStyleBackColor = False
        '
        'AllRemoveButton
        '
        Me.AllRemoveButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AllRemoveButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.AllRemoveButton, "AllRemoveButton")
        Me.AllRemoveButton.Name = "AllRemoveButton"
        Me.AllRemoveButton.UseVisualStyleBackColor = False
        '
        'RemoveButton
        '
        Me.RemoveButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RemoveButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RemoveButton, "RemoveButton")
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.UseVisualStyleBackColor = False
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AddButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.AddButton, "AddButton")
        Me.AddButton.Name = "AddButton"
        Me.AddButton.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Multiselect = True
        '
        'NameLabel
        '
        resources.ApplyResources(Me.NameLabel, "NameLabel")
        Me.NameLabel.Name = "NameLabel"
        '
        'DataSearchTextBox
        '
        resources.ApplyResources(Me.DataSearchTextBox, "DataSearchTextBox")
        Me.DataSearchTextBox.Name = "DataSearchTextBox"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.DataSearchTextBox)
        Me.Panel2.Controls.Add(Me.NameLabel)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.SearchButton)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SearchButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SearchButton, "SearchButton")
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'PLPanel
        '
        Me.PLPanel.Controls.Add(Me.ListView1)
        Me.PLPanel.Controls.Add(Me.Panel2)
        Me.PLPanel.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.PLPanel, "PLPanel")
        Me.PLPanel.Name = "PLPanel"
        '
        'PlaylistForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PLPanel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlaylistForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.MovePanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.PLPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents MovePanel As System.Windows.Forms.Panel
    Friend WithEvents BBListButton As System.Windows.Forms.Button
    Friend WithEvents TTListButton As System.Windows.Forms.Button
    Friend WithEvents TListButton As System.Windows.Forms.Button
    Friend WithEvents BListButton As System.Windows.Forms.Button
    Friend WithEvents AllRemoveButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents DataSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PLPanel As System.Windows.Forms.Panel
End Class
