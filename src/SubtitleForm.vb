Imports System.IO
Imports System.Text
Imports System.Xml

''' <summary>
''' Subtitle settings window. Each control edits the MainForm field of the same name plus "V"
''' (BorderStyleComboBox edits BorderStyleV, as 1 or 3); Apply writes them back and restarts the
''' engine with them.
''' </summary>
Public Class SubtitleForm

    ''' <summary>
    ''' Loads the window in three steps: it applies texts and a font from the chosen language file,
    ''' fills the font list, and then copies each stored MainForm value into its control.
    ''' "Auto-select" skips the language file, so the designer texts stay.
    ''' </summary>
    Private Sub SubtitleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim LANG As String = FunctionCls.LangSel()
        If LANG = "Auto-select" Then
        ElseIf Not My.Computer.FileSystem.FileExists(FunctionCls.AppInfoDirectoryPath & "\lang\" & LANG) Then
            ' A missing language file only brings up a message. Loading goes on with designer
            ' texts, the font list and the stored settings.
            MsgBox(LANG & " not found")
        Else
            Dim xmlS As StreamReader = New System.IO.StreamReader(FunctionCls.AppInfoDirectoryPath & "\lang\" & LANG, Encoding.UTF8)
            Dim xmlR As XmlTextReader = New XmlTextReader(xmlS)
            ' With no resolver, the reader does not fetch external resources, such as a DTD that
            ' the language file points to.
            xmlR.XmlResolver = Nothing
            Try
                Dim FONTNAME As String = Font.Name
                Dim FONTNAMEXP As String = Font.Name
                Dim FONTSIZE As Single = Font.Size

                ' Every node is tested against every known element name, so the order of elements
                ' in the file does not matter. Names that are not listed are passed over.
                While xmlR.Read()
                    ' Pending window messages are handled after each node is read.
                    Application.DoEvents()
                    If xmlR.Name = "FontName" Then FONTNAME = xmlR.ReadString
                    If xmlR.Name = "FontNameXP" Then FONTNAMEXP = xmlR.ReadString
                    ' The text is converted to Single implicitly. Text that is not a number
                    ' throws, and the Catch below ends the loop, so the entries after it are left
                    ' unapplied.
                    If xmlR.Name = "FontSize" Then FONTSIZE = xmlR.ReadString

                    ' A major version below 6 means a Windows release before Vista, which gets
                    ' FontNameXP. The panel font is rebuilt after every node, so it ends with the
                    ' last name and size read. If the file names none, the form's own font is
                    ' used.
                    If System.Environment.OSVersion.Version.Major < 6 Then
                        SubPanel.Font = New Drawing.Font(FONTNAMEXP, FONTSIZE)
                    Else
                        SubPanel.Font = New Drawing.Font(FONTNAME, FONTSIZE)
                    End If

                    If xmlR.Name = "SubtitleForm" Then Me.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormFontLabel" Then FontLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormASSGroupBox" Then ASSGroupBox.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormsetassCheckBox" Then setassCheckBox.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormBoldCheckBox" Then BoldCheckBox.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormItalicCheckBox" Then ItalicCheckBox.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormSizeLabel" Then SizeLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormScaleLabel" Then ScaleLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormLineSLabel" Then LineSLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormMarginVLabel" Then MarginVLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormOutlineLabel" Then OutlineLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormShadowLabel" Then ShadowLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormBorderStyleLabel" Then BorderStyleLabel.Text = xmlR.ReadString
                    ' The two items are replaced by position. Their order must match the index
                    ' mapping used when loading and applying BorderStyleV.
                    If xmlR.Name = "SubtitleFormBorderStyleComboBox1" Then BorderStyleComboBox.Items(0) = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormBorderStyleComboBox3" Then BorderStyleComboBox.Items(1) = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormTransLabel" Then TransLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormPrimaryColourLabel" Then PrimaryColourLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormOutlineColourLabel" Then OutlineColourLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormBackColourLabel" Then BackColourLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormTextGroupBox" Then TextGroupBox.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormNSizeLabel" Then NSizeLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormNPosLabel" Then NPosLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormNOutlineLabel" Then NOutlineLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormNBlurLabel" Then NBlurLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormEncGroupBox" Then EncGroupBox.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormEncLabel" Then EncLabel.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormUTF8CHK" Then UTF8CHK.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormUnicodeCHK" Then UnicodeCHK.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormApplyButton" Then ApplyButton.Text = xmlR.ReadString
                    If xmlR.Name = "SubtitleFormCloseButton" Then CloseButton.Text = xmlR.ReadString
                End While

            Catch ex As Exception
                ' Texts applied before the failure stay in place. Only the rest of the file is
                ' skipped.
                MsgBox("LANG_LOAD_ERROR :" & ex.Message)
            Finally
                ' Both readers are closed whether reading finished or failed.
                xmlR.Close()
                xmlS.Close()
            End Try
        End If

        For Each FF As FontFamily In New System.Drawing.Text.InstalledFontCollection().Families
            FontComboBox.Items.Add(FF.Name)
        Next

        ' NumericUpDown.Value throws for a stored value outside its Minimum to Maximum.
        SizeUpDown.Value = MainForm.SizeUpDownV
        ScaleUpDown.Value = MainForm.ScaleUpDownV
        LineSUpDown.Value = MainForm.LineSUpDownV
        BoldCheckBox.Checked = MainForm.BoldCheckBoxV
        ItalicCheckBox.Checked = MainForm.ItalicCheckBoxV
        ' Colours are stored as ARGB integers, so alpha is kept too. For example, opaque red is
        ' stored as &HFFFF0000 and comes back unchanged from FromArgb.
        PrimaryColourPanel.BackColor = Color.FromArgb(MainForm.PrimaryColourPanelV)
        OutlineColourPanel.BackColor = Color.FromArgb(MainForm.OutlineColourPanelV)
        BackColourPanel.BackColor = Color.FromArgb(MainForm.BackColourPanelV)
        ' TrackBar.Value also throws for a value outside its Minimum to Maximum.
        PrimaryColourTrackBar.Value = MainForm.PrimaryColourTrackBarV
        OutlineColourTrackBar.Value = MainForm.OutlineColourTrackBarV
        BackColourTrackBar.Value = MainForm.BackColourTrackBarV
        MarginVUpDown.Value = MainForm.MarginVUpDownV
        OutlineUpDown.Value = MainForm.OutlineUpDownV
        ShadowUpDown.Value = MainForm.ShadowUpDownV
        ' Items(0) is BorderStyle 1 (outline and shadow), Items(1) is BorderStyle 3 (opaque box).
        BorderStyleComboBox.SelectedIndex = If(MainForm.BorderStyleV = 3, 1, 0)
        ' FindStringExact returns -1 when the stored name is not in the list, and SelectedIndex -1
        ' leaves nothing selected. Apply then stores whatever text the box holds.
        EncComboBox.SelectedIndex = EncComboBox.FindStringExact(MainForm.EncComboBoxV)
        UTF8CHK.Checked = MainForm.UTF8CHKV
        UnicodeCHK.Checked = MainForm.UnicodeCHKV
        setassCheckBox.Checked = MainForm.setassCheckBoxV
        FontComboBox.Text = MainForm.FontComboBoxV
        NSizeNumericUpDown.Value = MainForm.NSizeNumericUpDownV
        NPosNumericUpDown.Value = MainForm.NPosNumericUpDownV
        NOutlineNumericUpDown.Value = MainForm.NOutlineNumericUpDownV
        NBlurNumericUpDown.Value = MainForm.NBlurNumericUpDownV
    End Sub

    ''' <summary>
    ''' One handler serves all three colour panels, and sender tells which one was clicked. The
    ''' dialog opens on the panel's current colour. Cancel leaves it unchanged, and the choice
    ''' reaches MainForm only through Apply.
    ''' </summary>
    Private Sub ColourPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrimaryColourPanel.Click, OutlineColourPanel.Click, BackColourPanel.Click
        Dim P As Panel = DirectCast(sender, Panel)
        ColorDialog1.Color = P.BackColor
        If ColorDialog1.ShowDialog(Me) = DialogResult.OK Then P.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' Apply is the reverse of the Load mapping: every control is written back to its MainForm
    ''' field. RefreshFN is called only after all fields are set, so it sees the complete new set.
    ''' </summary>
    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' NumericUpDown.Value is a Decimal and is converted to the type of each MainForm field as
        ' it is assigned.
        MainForm.SizeUpDownV = SizeUpDown.Value
        MainForm.ScaleUpDownV = ScaleUpDown.Value
        MainForm.LineSUpDownV = LineSUpDown.Value
        MainForm.BoldCheckBoxV = BoldCheckBox.Checked
        MainForm.ItalicCheckBoxV = ItalicCheckBox.Checked
        MainForm.PrimaryColourPanelV = PrimaryColourPanel.BackColor.ToArgb()
        MainForm.OutlineColourPanelV = OutlineColourPanel.BackColor.ToArgb()
        MainForm.BackColourPanelV = BackColourPanel.BackColor.ToArgb()
        MainForm.PrimaryColourTrackBarV = PrimaryColourTrackBar.Value
        MainForm.OutlineColourTrackBarV = OutlineColourTrackBar.Value
        MainForm.BackColourTrackBarV = BackColourTrackBar.Value
        MainForm.MarginVUpDownV = MarginVUpDown.Value
        MainForm.OutlineUpDownV = OutlineUpDown.Value
        MainForm.ShadowUpDownV = ShadowUpDown.Value
        ' Index 1 becomes BorderStyle 3. Any other index, including -1 when nothing is selected,
        ' becomes 1.
        MainForm.BorderStyleV = If(BorderStyleComboBox.SelectedIndex = 1, 3, 1)
        MainForm.EncComboBoxV = EncComboBox.Text
        MainForm.UTF8CHKV = UTF8CHK.Checked
        MainForm.UnicodeCHKV = UnicodeCHK.Checked
        MainForm.setassCheckBoxV = setassCheckBox.Checked
        MainForm.FontComboBoxV = FontComboBox.Text
        MainForm.NSizeNumericUpDownV = NSizeNumericUpDown.Value
        MainForm.NPosNumericUpDownV = NPosNumericUpDown.Value
        MainForm.NOutlineNumericUpDownV = NOutlineNumericUpDown.Value
        MainForm.NBlurNumericUpDownV = NBlurNumericUpDown.Value
        MainForm.RefreshFN()
    End Sub

    ''' <summary>
    ''' Closing without Apply drops the edits, and the MainForm fields keep their earlier values.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
