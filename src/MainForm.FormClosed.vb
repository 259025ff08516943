' Saves the window's layout and every player option to My.Settings when the main form closes, then
' ends the application. The close handler first finds the checked entry in the language menu. It
' then copies window geometry, control text, menu check marks and a set of form-level fields into
' the matching settings, saves them, and stops the program. OutSelectLang makes the language menu
' act as a single choice by checking only the item whose text matches the sender, then calls
' MAINLANGLOAD. FontPath builds FontPathV from the Windows system directory and FontNameV.
#Region " Imports "


#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " FormClosed "

    ''' <summary>
    ''' Runs once when the form has closed. It gathers the current state of the menus, controls and
    ''' form fields into My.Settings in a fixed order and saves them before the End at its close.
    ''' Anything not written here is not persisted by this handler.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.FormClosedEventArgs _
                                    ) Handles Me.FormClosed

        ' Scans the language drop-down for a checked item. If none is checked,
        ' LangToolStripMenuItemV keeps its earlier value. If several are checked, the last one
        ' wins, because each match overwrites the field. DirectCast throws InvalidCastException if
        ' any drop-down entry is not a ToolStripMenuItem, such as a separator, so that menu must
        ' hold only menu items.
        For num As Integer = 0 To LangToolStripMenuItem.DropDownItems.Count - 1
            If DirectCast(LangToolStripMenuItem.DropDownItems(num), _
                          ToolStripMenuItem).Checked Then
                LangToolStripMenuItemV = LangToolStripMenuItem.DropDownItems(num).Text
            End If
        Next num

        ' Every assignment in this block only changes the in-memory settings. None of them reaches
        ' disk until Save runs at the end of the block, so a new setting must be assigned above
        ' that call.
        With My.Settings

            'system
            .Language = LangToolStripMenuItemV
            'main
            .MainX = RzX
            ' The geometry comes from the Rz fields rather than from the form's Bounds at close
            ' time, so the saved size and position are whatever those fields last held.
            .MainY = RzY
            .MainWidth = RzWidth
            .MainHeight = RzHeight
            ' CStr on the FormWindowState enum gives its numeric value as text, for example
            ' Maximized becomes "2". Code that restores this setting must therefore parse a
            ' number, not an enum name.
            .MainWindowState = CStr(WindowState)
            'aspec ratio
            .AspectComboBox = AspectComboBox.Text
            'vol
            .VolVal = VolVal.Text

            'view
            .OnTopMostToolStripMenuItem = OnTopMostToolStripMenuItem.Checked
            ' Each option of a group is stored as its own Boolean rather than as one chosen value,
            ' so the settings hold whatever combination of check marks the menu had, including
            ' none or several.
            .PlayTopMostToolStripMenuItem = PlayTopMostToolStripMenuItem.Checked
            .OffTopMostToolStripMenuItem = OffTopMostToolStripMenuItem.Checked
            .PlayStartOriginSizePlayToolStripMenuItem = _
                          PlayStartOriginSizePlayToolStripMenuItem.Checked
            'backvideo
            .BVNormalToolStripMenuItem = BVNormalToolStripMenuItem.Checked
            .BVFullToolStripMenuItem = BVFullToolStripMenuItem.Checked
            .DirectXToolStripMenuItem = DirectXToolStripMenuItem.Checked
            .DirectXnToolStripMenuItem = DirectXnToolStripMenuItem.Checked
            .Direct3D9RendererToolStripMenuItem = Direct3D9RendererToolStripMenuItem.Checked
            .OpenGLToolStripMenuItem = OpenGLToolStripMenuItem.Checked
            .OpenGLYUVToolStripMenuItem = OpenGLYUVToolStripMenuItem.Checked
            .OpenGLmtvToolStripMenuItem = OpenGLmtvToolStripMenuItem.Checked
            .MatrixViewToolStripMenuItem = MatrixViewToolStripMenuItem.Checked
            .ColourAsCiiArtlibraryToolStripMenuItem = ColourAsCiiArtlibraryToolStripMenuItem.Checked
            'playback
            .MuteToolStripMenuItem = MuteToolStripMenuItem.Checked
            .AllChToolStripMenuItem = AllChToolStripMenuItem.Checked
            .LeftChToolStripMenuItem = LeftChToolStripMenuItem.Checked
            .RightChToolStripMenuItem = RightChToolStripMenuItem.Checked

            'swscale
            .FastBilinearToolStripMenuItem = FastBilinearToolStripMenuItem.Checked
            .BilinearToolStripMenuItem = BilinearToolStripMenuItem.Checked
            .BicubicToolStripMenuItem = BicubicToolStripMenuItem.Checked
            .ExperimentalToolStripMenuItem = ExperimentalToolStripMenuItem.Checked
            .NearestNeighborToolStripMenuItem = NearestNeighborToolStripMenuItem.Checked
            .AreaToolStripMenuItem = AreaToolStripMenuItem.Checked
            .LBCBToolStripMenuItem = LBCBToolStripMenuItem.Checked
            .GaussToolStripMenuItem = GaussToolStripMenuItem.Checked
            .SincRToolStripMenuItem = SincRToolStripMenuItem.Checked
            .LanczosToolStripMenuItem = LanczosToolStripMenuItem.Checked
            .NBSToolStripMenuItem = NBSToolStripMenuItem.Checked

            ' The resize width and height are saved as raw text with no parsing. Empty or
            ' non-numeric input is stored as it is and must be handled wherever it is read back.
            .SwscaleResizeWToolStripTextBox = SwscaleResizeWToolStripTextBox.Text
            .SwscaleResizeHToolStripTextBox = SwscaleResizeHToolStripTextBox.Text

            'deinterlace
            .DeinterlaceNToolStripMenuItem = DeinterlaceNToolStripMenuItem.Checked
            .LinearBlendDeinterlacerToolStripMenuItem = LinearBlendDeinterlacerToolStripMenuItem.Checked
            .LinearInterpolatingDeinterlaceToolStripMenuItem = LinearInterpolatingDeinterlaceToolStripMenuItem.Checked
            .CubicInterpolatingDeinterlacerToolStripMenuItem = CubicInterpolatingDeinterlacerToolStripMenuItem.Checked
            .MedianDeinterlacerToolStripMenuItem = MedianDeinterlacerToolStripMenuItem.Checked
            .FFmpegDeinterlacerToolStripMenuItem = FFmpegDeinterlacerToolStripMenuItem.Checked
            .FIRLowpassDeinterlacerToolStripMenuItem = FIRLowpassDeinterlacerToolStripMenuItem.Checked
            .YADIFToolStripMenuItem = YADIFToolStripMenuItem.Checked
            .YADIFDFToolStripMenuItem = YADIFDFToolStripMenuItem.Checked
            .DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem = DonaldGraftsAdaptiveKernelDeinterlacerToolStripMenuItem.Checked

            'postprocess
            .HorizontalDeblockingFilterToolStripMenuItem = HorizontalDeblockingFilterToolStripMenuItem.Checked
            .VerticalDeblockingFilterToolStripMenuItem = VerticalDeblockingFilterToolStripMenuItem.Checked
            .AccurateHorizontalDeblockingFilterToolStripMenuItem = AccurateHorizontalDeblockingFilterToolStripMenuItem.Checked
            .AccurateVerticalDeblockingFilterToolStripMenuItem = AccurateVerticalDeblockingFilterToolStripMenuItem.Checked
            .ExperimentalHorizontalDeblockingFilterToolStripMenuItem = ExperimentalHorizontalDeblockingFilterToolStripMenuItem.Checked
            .ExperimentalVerticalDeblockingFilterToolStripMenuItem = ExperimentalVerticalDeblockingFilterToolStripMenuItem.Checked
            .flipToolStripMenuItem = flipToolStripMenuItem.Checked
            .mirrorToolStripMenuItem = mirrorToolStripMenuItem.Checked
            .rotateToolStripMenuItem = rotateToolStripMenuItem.Checked
            .BlurToolStripMenuItem = BlurToolStripMenuItem.Checked
            .SharpenToolStripMenuItem = SharpenToolStripMenuItem.Checked
            .hqdn3dToolStripMenuItem = hqdn3dToolStripMenuItem.Checked
            .deringingToolStripMenuItem = deringingToolStripMenuItem.Checked
            .autolevelsToolStripMenuItem = autolevelsToolStripMenuItem.Checked

            'VS
            .brightnessVS = brightnessVS
            ' This value and the others in this group are copied from form fields, not read from
            ' controls, so they persist whatever was last assigned to those fields.
            .contrastVS = contrastVS
            .saturationVS = saturationVS
            .hueVS = hueVS
            .gammaVS = gammaVS

            'ASF
            .SPNToolStripMenuItem = SPNToolStripMenuItem.Checked
            .SP8000ToolStripMenuItem = SP8000ToolStripMenuItem.Checked
            .SP11025ToolStripMenuItem = SP11025ToolStripMenuItem.Checked
            .SP12000ToolStripMenuItem = SP12000ToolStripMenuItem.Checked
            .SP16000ToolStripMenuItem = SP16000ToolStripMenuItem.Checked
            .SP22050ToolStripMenuItem = SP22050ToolStripMenuItem.Checked
            .SP24000ToolStripMenuItem = SP24000ToolStripMenuItem.Checked
            .SP32000ToolStripMenuItem = SP32000ToolStripMenuItem.Checked
            .SP44100ToolStripMenuItem = SP44100ToolStripMenuItem.Checked
            .SP48000ToolStripMenuItem = SP48000ToolStripMenuItem.Checked
            .SP96000ToolStripMenuItem = SP96000ToolStripMenuItem.Checked
            .SP128000ToolStripMenuItem = SP128000ToolStripMenuItem.Checked
            .SP192000ToolStripMenuItem = SP192000ToolStripMenuItem.Checked

            ' The three quality items are saved separately from the sample-rate items above, so a
            ' sample rate and a quality level can both be restored.
            .SPHQToolStripMenuItem = SPHQToolStripMenuItem.Checked
            .SPMQToolStripMenuItem = SPMQToolStripMenuItem.Checked
            .SPLQToolStripMenuItem = SPLQToolStripMenuItem.Checked

            .ch10ToolStripMenuItem = ch10ToolStripMenuItem.Checked
            .ch20ToolStripMenuItem = ch20ToolStripMenuItem.Checked
            .ch30ToolStripMenuItem = ch30ToolStripMenuItem.Checked
            .ch30sToolStripMenuItem = ch30sToolStripMenuItem.Checked
            .ch40sToolStripMenuItem = ch40sToolStripMenuItem.Checked
            .ch40ToolStripMenuItem = ch40ToolStripMenuItem.Checked
            .ch50ToolStripMenuItem = ch50ToolStripMenuItem.Checked
            .dolbysToolStripMenuItem = dolbysToolStripMenuItem.Checked
            .dolbypToolStripMenuItem = dolbypToolStripMenuItem.Checked

            .ch11ToolStripMenuItem = ch11ToolStripMenuItem.Checked
            .ch21ToolStripMenuItem = ch21ToolStripMenuItem.Checked
            .ch31ToolStripMenuItem = ch31ToolStripMenuItem.Checked
            .ch31sToolStripMenuItem = ch31sToolStripMenuItem.Checked
            .ch41sToolStripMenuItem = ch41sToolStripMenuItem.Checked
            .ch41ToolStripMenuItem = ch41ToolStripMenuItem.Checked
            .ch51ToolStripMenuItem = ch51ToolStripMenuItem.Checked
            .dolbyslfeToolStripMenuItem = dolbyslfeToolStripMenuItem.Checked
            .dolbyplfeToolStripMenuItem = dolbyplfeToolStripMenuItem.Checked

            .HeadrelatedTransferFunctionHRTFToolStripMenuItem = _
                    HeadrelatedTransferFunctionHRTFToolStripMenuItem.Checked

            'ACF
            .scaletempoToolStripMenuItem = scaletempoToolStripMenuItem.Checked
            .extrastereoToolStripMenuItem = extrastereoToolStripMenuItem.Checked
            .karaokeToolStripMenuItem = karaokeToolStripMenuItem.Checked
            .volnormToolStripMenuItem = volnormToolStripMenuItem.Checked

            'EQ
            .EQ1V = EQ1V
            ' The ten equalizer band values and EQCHKV come straight from fields, in band order,
            ' so each setting name must line up with the field of the same number.
            .EQ2V = EQ2V
            .EQ3V = EQ3V
            .EQ4V = EQ4V
            .EQ5V = EQ5V
            .EQ6V = EQ6V
            .EQ7V = EQ7V
            .EQ8V = EQ8V
            .EQ9V = EQ9V
            .EQ10V = EQ10V
            .EQCHKV = EQCHKV

            'subtitle
            .SubShowToolStripMenuItem = SubShowToolStripMenuItem.Checked
            ' The subtitle style values are also fields, not live controls. Changes still held
            ' only in an unconfirmed dialog are not captured here.
            .SizeUpDownV = SizeUpDownV
            .ScaleUpDownV = ScaleUpDownV
            .LineSUpDownV = LineSUpDownV
            .BoldCheckBoxV = BoldCheckBoxV
            .ItalicCheckBoxV = ItalicCheckBoxV
            .PrimaryColourPanelV = PrimaryColourPanelV
            .OutlineColourPanelV = OutlineColourPanelV
            .BackColourPanelV = BackColourPanelV
            .PrimaryColourTrackBarV = PrimaryColourTrackBarV
            .OutlineColourTrackBarV = OutlineColourTrackBarV
            .BackColourTrackBarV = BackColourTrackBarV
            .MarginVUpDownV = MarginVUpDownV
            .OutlineUpDownV = OutlineUpDownV
            .ShadowUpDownV = ShadowUpDownV
            .BorderStyleV = BorderStyleV
            .EncComboBoxV = EncComboBoxV
            .UTF8CHKV = UTF8CHKV
            .UnicodeCHKV = UnicodeCHKV

            'sva
            .VisualizeMotionVectorsToolStripMenuItem = VisualizeMotionVectorsToolStripMenuItem.Checked
            .VisualizeBlockTypesToolStripMenuItem = VisualizeBlockTypesToolStripMenuItem.Checked

            'preference
            .PRealtimeToolStripMenuItem = PRealtimeToolStripMenuItem.Checked
            .PHighToolStripMenuItem = PHighToolStripMenuItem.Checked
            .PAboveNormalToolStripMenuItem = PAboveNormalToolStripMenuItem.Checked
            .PNormalToolStripMenuItem = PNormalToolStripMenuItem.Checked
            .PBelowNormalToolStripMenuItem = PBelowNormalToolStripMenuItem.Checked
            .PIdleToolStripMenuItem = PIdleToolStripMenuItem.Checked
            .DTAToolStripMenuItem = DTAToolStripMenuItem.Checked
            .DT1ToolStripMenuItem = DT1ToolStripMenuItem.Checked
            .DT2ToolStripMenuItem = DT2ToolStripMenuItem.Checked
            .DT3ToolStripMenuItem = DT3ToolStripMenuItem.Checked
            .DT4ToolStripMenuItem = DT4ToolStripMenuItem.Checked
            .DT5ToolStripMenuItem = DT5ToolStripMenuItem.Checked
            .DT6ToolStripMenuItem = DT6ToolStripMenuItem.Checked
            .DT7ToolStripMenuItem = DT7ToolStripMenuItem.Checked
            .DT8ToolStripMenuItem = DT8ToolStripMenuItem.Checked

            'set
            .setassCheckBoxV = setassCheckBoxV
            .FontComboBoxV = FontComboBoxV
            .NSizeNumericUpDownV = NSizeNumericUpDownV
            .NPosNumericUpDownV = NPosNumericUpDownV
            .NOutlineNumericUpDownV = NOutlineNumericUpDownV
            .NBlurNumericUpDownV = NBlurNumericUpDownV

            'playlist
            .PlaylistCWidth = PlaylistCWidth

            ' Save must come before the End statement that follows. End stops the application at
            ' once, so no later shutdown code would get a chance to write the settings.
            .Save()
        End With
        End
    End Sub

#End Region

#Region " Subroutine "

    ''' <summary>
    ''' Makes the language menu behave like a radio group. For a ToolStripItem sender, ToString
    ''' returns its Text, so the item whose text equals the clicked entry's text is checked and
    ''' every other item is cleared. Items that share the same text would all end up checked.
    ''' </summary>
    Private Sub OutSelectLang(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs)

        For num As Integer = 0 To LangToolStripMenuItem.DropDownItems.Count - 1
            ' The comparison is a case-sensitive string equality on display text, so two entries
            ' that differ only in case count as different languages.
            If LangToolStripMenuItem.DropDownItems(num).Text = sender.ToString Then
                DirectCast(LangToolStripMenuItem.DropDownItems(num), _
                           ToolStripMenuItem).Checked = True
            Else
                DirectCast(LangToolStripMenuItem.DropDownItems(num), _
                           ToolStripMenuItem).Checked = False
            End If
        Next num
        ' MAINLANGLOAD is called only after the check marks are updated, so the new choice is
        ' already in place when it runs.
        MAINLANGLOAD()
    End Sub

    ''' <summary>
    ''' Points FontPathV at the Fonts folder that sits beside the folder named by the first "system"
    ''' match in the system directory path, with the font file name appended.
    ''' </summary>
    Private Sub FontPath()

        Dim SystemDir As String = Environment.SystemDirectory
        ' InStr is 1-based and vbTextCompare ignores case, so "System32" and "system32" both
        ' match. Only the first occurrence counts, so a parent folder whose name contains "system"
        ' would move the cut point to that folder.
        Dim SystemPos As Integer = InStr(SystemDir, "system", vbTextCompare)

        ' When "system" is not found, SystemPos is 0 and FontPathV is left as it was.
        If SystemPos <> 0 Then
            ' Example: SystemDirectory "C:\Windows\system32" gives SystemPos 12. Left(…, 11) is
            ' "C:\Windows\", so the result is "C:\Windows\Fonts\" followed by FontNameV.
            FontPathV = Strings.Left(SystemDir, SystemPos - 1) + "Fonts\" + FontNameV
        End If
    End Sub

#End Region

End Class
