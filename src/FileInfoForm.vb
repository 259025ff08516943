' Shows the MediaInfo report for the file currently held in MainForm.FilePathV, with a caption
' taken from the selected language file. Load applies the language and fonts first, then calls
' Info, so the translated caption is in capstr when Info builds the window title.
Imports System.IO
Imports System.Xml

Public Class FileInfoForm
    Public capstr As String = "파일 정보"

    Public Sub Info()
        Try
            Dim MI As New MediaInfo
            Dim InfoText As String
            ' An empty version string means the library refused this version request, and the text
            ' box reports incompatibility instead of a report.
            InfoText = MI.Option_("Info_Version", "0.7.0.0;MediaInfoDLL_Example_MSVB;0.7.0.0")
            If (InfoText.Length = 0) Then
                FileInfoTextBox.Text = "MediaInfo.Dll: this version of the DLL is not compatible"
                Exit Sub
            End If
            InfoText = InfoText + vbCrLf + vbCrLf
            If MainForm.FilePathV = "" Then
                Me.Text = capstr
            Else
                ' Mid from one past the last backslash keeps only the file name, e.g. "C:\v\a.mkv"
                ' gives "a.mkv - " & capstr; with no backslash InStrRev is 0 and the whole path is
                ' kept.
                Me.Text = Mid(MainForm.FilePathV, InStrRev(MainForm.FilePathV, "\") + 1) & " - " & capstr
            End If

            ' Any exception here or above is swallowed by the empty Catch, leaving the text box as
            ' it was.
            MI.Open(MainForm.FilePathV)
            MI.Option_("Complete", "")
            InfoText = InfoText + MI.Inform
            MI.Close()

            FileInfoTextBox.Text = InfoText
            FileInfoTextBox.SelectionStart = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FileInfoForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim WhatLangIsThis As String = LangSel()
        If WhatLangIsThis = "Auto-select" Then
        Else
            If Not My.Computer.FileSystem.FileExists(AppInfoDirectoryPath & "\lang\" & WhatLangIsThis) Then
                MsgBox(WhatLangIsThis & " not found")
            Else
                Dim LangStream As System.IO.StreamReader = New System.IO.StreamReader(AppInfoDirectoryPath & "\lang\" & WhatLangIsThis, System.Text.Encoding.UTF8)
                Dim reader As XmlTextReader = New XmlTextReader(LangStream)
                Try
                    Dim fname As String = Me.Font.Name 'default font
                    Dim fnamexp As String = Me.Font.Name 'default font
                    Dim fsize As Single = Me.Font.Size
                    Do While reader.Read
                        Application.DoEvents()
                        If reader.Name = "FontName" Then
                            fname = reader.ReadString
                        End If
                        If reader.Name = "FontNameXP" Then
                            fnamexp = reader.ReadString
                        End If

                        If reader.Name = "FontSize" Then
                            fsize = reader.ReadString
                        End If

                        If Environment.OSVersion.Version.Major < 6 Then
                            FIPanel.Font = New Font(fnamexp, fsize)
                        Else
                            FIPanel.Font = New Font(fname, fsize)
                        End If

                        If reader.Name = "FileInfoForm" Then
                            capstr = reader.ReadString
                        End If
                    Loop
                Catch ex As Exception
                    MsgBox("LANG_LOAD_ERROR :" & ex.Message)
                Finally
                    reader.Close()
                    LangStream.Close()
                End Try
            End If
        End If
        ' Called last so the caption and panel font from the language file are already in place.
        Info()

    End Sub
End Class
