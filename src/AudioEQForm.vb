' Shows a ten-band equalizer whose slider values and on/off state are kept in fields on MainForm,
' so they outlive this form being closed and reopened. On load it can apply fonts and captions
' from a language XML file, and then it restores the sliders and check box from MainForm. Each
' slider scroll, or the zero button, writes the values back to MainForm and refreshes the number
' labels. When the check box is ticked, it also sends MainForm.MsgSend an equalizer command with
' the ten gains. Ticking or unticking the check box, and closing the form, only store the state.
Imports System.Windows.Forms
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Drawing

Public Class AudioEQForm

    ''' <summary>
    ''' Saves before sending, so MainForm's stored values already match the command. The labels are
    ''' updated even when the equalizer is off.
    ''' </summary>
    Private Sub EQ_SET()
        SAVESET()
        If EQChk.Checked Then
            ' Ten values joined by colons plus a trailing space; with band 2 at 3 and the rest at
            ' 0 this gives "pausing_keep_force af_cmdline equalizer 0:3:0:0:0:0:0:0:0:0 ".
            MainForm.MsgSend("pausing_keep_force af_cmdline equalizer " & EQ1.Value & ":" & EQ2.Value & ":" & EQ3.Value & ":" & EQ4.Value & ":" & EQ5.Value & ":" & EQ6.Value & ":" & EQ7.Value & ":" & EQ8.Value & ":" & EQ9.Value & ":" & EQ10.Value & " ")
        End If
        EQ1Label.Text = EQ1.Value
        EQ2Label.Text = EQ2.Value
        EQ3Label.Text = EQ3.Value
        EQ4Label.Text = EQ4.Value
        EQ5Label.Text = EQ5.Value
        EQ6Label.Text = EQ6.Value
        EQ7Label.Text = EQ7.Value
        EQ8Label.Text = EQ8.Value
        EQ9Label.Text = EQ9.Value
        EQ10Label.Text = EQ10.Value
    End Sub

    ''' <summary>
    ''' Copies the whole slider and check box state into MainForm's fields, which AudioEQForm_Load
    ''' reads back on the next open.
    ''' </summary>
    Private Sub SAVESET()
        MainForm.EQ1V = EQ1.Value
        MainForm.EQ2V = EQ2.Value
        MainForm.EQ3V = EQ3.Value
        MainForm.EQ4V = EQ4.Value
        MainForm.EQ5V = EQ5.Value
        MainForm.EQ6V = EQ6.Value
        MainForm.EQ7V = EQ7.Value
        MainForm.EQ8V = EQ8.Value
        MainForm.EQ9V = EQ9.Value
        MainForm.EQ10V = EQ10.Value
        MainForm.EQCHKV = EQChk.Checked
    End Sub


    Private Sub AudioEQForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SAVESET()
    End Sub

    Private Sub AudioEQForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' "Auto-select" keeps the designer's font and captions. A missing file only shows a
        ' message. In both cases the load goes on to restore the stored values below.
        Dim LANG As String = FunctionCls.LangSel()
        If LANG = "Auto-select" Then
        ElseIf Not My.Computer.FileSystem.FileExists(FunctionCls.AppInfoDirectoryPath & "\lang\" & LANG) Then
            MsgBox(LANG & " not found")
        Else
            Dim xmlS As StreamReader = New System.IO.StreamReader(FunctionCls.AppInfoDirectoryPath & "\lang\" & LANG, Encoding.UTF8)
            Dim xmlR As XmlTextReader = New XmlTextReader(xmlS)
            ' With no resolver, external resources named in the language file are not fetched.
            xmlR.XmlResolver = Nothing
            Try
                ' These start from the form's current font, so a file lacking any font element
                ' keeps that part unchanged.
                Dim FONTNAME As String = Font.Name
                Dim FONTNAMEXP As String = Font.Name
                Dim FONTSIZE As Single = Font.Size

                While xmlR.Read()
                    Application.DoEvents()
                    If xmlR.Name = "FontName" Then
                        FONTNAME = xmlR.ReadString
                    End If
                    If xmlR.Name = "FontNameXP" Then
                        FONTNAMEXP = xmlR.ReadString
                    End If
                    If xmlR.Name = "FontSize" Then
                        ' The text is converted to Single implicitly, so non-numeric content
                        ' throws and lands in the Catch below.
                        FONTSIZE = xmlR.ReadString
                    End If

                    ' This runs for every node read, so the panel ends with the font values in
                    ' effect after the last node. Windows versions below major 6 get the
                    ' FontNameXP name.
                    If System.Environment.OSVersion.Version.Major < 6 Then
                        EQPanel.Font = New Drawing.Font(FONTNAMEXP, FONTSIZE)
                    Else
                        EQPanel.Font = New Drawing.Font(FONTNAME, FONTSIZE) 'テスト用(WIN6以降用フォント)
                    End If

                    If xmlR.Name = "AudioEQForm" Then
                        Me.Text = xmlR.ReadString
                    End If

                    If xmlR.Name = "AudioEQFormEQChk" Then
                        EQChk.Text = xmlR.ReadString
                    End If
                    If xmlR.Name = "AudioEQFormZeroBTN" Then
                        ZeroBTN.Text = xmlR.ReadString
                    End If

                End While


            Catch ex As Exception
                ' An error stops reading the remaining captions, but Finally still closes both
                ' readers and the stored values are still restored.
                MsgBox("LANG_LOAD_ERROR :" & ex.Message)
            Finally
                xmlR.Close()
                xmlS.Close()
            End Try
        End If


        ' Restored after the language step, so the sliders and labels reflect MainForm's stored
        ' state whatever happened with the language file.
        EQ1.Value = MainForm.EQ1V
        EQ2.Value = MainForm.EQ2V
        EQ3.Value = MainForm.EQ3V
        EQ4.Value = MainForm.EQ4V
        EQ5.Value = MainForm.EQ5V
        EQ6.Value = MainForm.EQ6V
        EQ7.Value = MainForm.EQ7V
        EQ8.Value = MainForm.EQ8V
        EQ9.Value = MainForm.EQ9V
        EQ10.Value = MainForm.EQ10V
        EQChk.Checked = MainForm.EQCHKV
        EQ1Label.Text = EQ1.Value
        EQ2Label.Text = EQ2.Value
        EQ3Label.Text = EQ3.Value
        EQ4Label.Text = EQ4.Value
        EQ5Label.Text = EQ5.Value
        EQ6Label.Text = EQ6.Value
        EQ7Label.Text = EQ7.Value
        EQ8Label.Text = EQ8.Value
        EQ9Label.Text = EQ9.Value
        EQ10Label.Text = EQ10.Value

    End Sub

    ''' <summary>
    ''' All ten scroll handlers share EQ_SET, so every band change resends the full ten-value
    ''' command.
    ''' </summary>
    Private Sub EQ1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ1.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ2.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ3.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ4.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ5.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ6.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ7.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ8.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ9_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ9.Scroll
        EQ_SET()
    End Sub

    Private Sub EQ10_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ10.Scroll
        EQ_SET()
    End Sub

    ''' <summary>
    ''' EQ_SET is called explicitly after the reset, so the zeros are saved, the flat command is
    ''' sent when enabled, and the labels show 0.
    ''' </summary>
    Private Sub ZeroBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeroBTN.Click
        EQ1.Value = 0
        EQ2.Value = 0
        EQ3.Value = 0
        EQ4.Value = 0
        EQ5.Value = 0
        EQ6.Value = 0
        EQ7.Value = 0
        EQ8.Value = 0
        EQ9.Value = 0
        EQ10.Value = 0
        EQ_SET()
    End Sub

    ''' <summary>
    ''' No equalizer command is built here; the new on/off state is stored first so
    ''' MainForm.RefreshFN can read it.
    ''' </summary>
    Private Sub EQChk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EQChk.Click

        SAVESET()
        MainForm.RefreshFN()
    End Sub
End Class
