' Lets the user choose which media extensions open in this player, and writes or removes those
' associations in HKEY_CLASSES_ROOT. On load, the form applies the selected language file, sets
' the apply button for admin or non-admin use, and ticks each list item whose extension already
' points at its "LMPlayer" + extension ProgID. Apply restarts elevated when not admin. Otherwise
' it sends checked items to RegCreate and unchecked ones to RegDelete, then notifies the shell.
' The three string fields hold translatable text that Load fills before the apply handler reads
' it.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.Application
Imports System.Xml
Imports Microsoft.Win32

Public Class FileConForm
    ''' <summary>
    ''' Korean defaults for the apply button caption (admin and non-admin) and the play verb label,
    ''' replaced when the language file has matching elements; they must be loaded before the
    ''' IsAdmin branch and the apply handler read them.
    ''' </summary>
    Dim FileConFormSetstr As String = "설정 적용"
    Dim FileConFormAdminstr As String = "관리자 계정으로 재시작"
    Dim FileConFormStr As String = "LMPlayer에서 재생하기(&P)"

    ''' <summary>
    ''' Associates an extension with a ProgID. The extension key's default value names the ProgID,
    ''' and the ProgID's "open" and "play" verbs both run this executable, its path in quotes, with
    ''' "%l", the long file name. PlayVerbLabel is the label of the "play" verb. On Error Resume
    ''' Next skips any failed write, such as one without write access, and goes on to the next.
    ''' </summary>
    Private Sub RegCreate(ByVal Extension, ByVal ProgId, ByVal PlayVerbLabel, ByVal IconPath)
        On Error Resume Next
        Dim Reg As Microsoft.Win32.RegistryKey
        Reg = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(Extension)
        Reg.SetValue("", ProgId)
        Reg.Close()
        Reg = Registry.ClassesRoot.CreateSubKey(ProgId & "\shell\open\command")
        Reg.SetValue("", """" & Application.ExecutablePath & """ ""%l"" ")
        Reg.Close()
        Reg = Registry.ClassesRoot.CreateSubKey(ProgId & "\shell\play")
        Reg.SetValue("", PlayVerbLabel)
        Reg.Close()
        Reg = Registry.ClassesRoot.CreateSubKey(ProgId & "\shell\play\command")
        Reg.SetValue("", """" & Application.ExecutablePath & """ ""%l"" ")
        Reg.Close()
        Reg = Registry.ClassesRoot.CreateSubKey(ProgId & "\DefaultIcon")
        Reg.SetValue("", IconPath)
        Reg.Close()
    End Sub

    ''' <summary>
    ''' The extension key is kept, and created if it is missing. Only its default value goes, and
    ''' only while it names this player's ProgID; the ProgID tree goes whole. Errors are ignored,
    ''' for example when the tree is already gone.
    ''' </summary>
    Private Sub RegDelete(ByVal Extension, ByVal ProgId)
        On Error Resume Next
        Dim RegMain As Microsoft.Win32.RegistryKey
        RegMain = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(Extension)
        If RegMain.GetValue("") = ProgId Then RegMain.DeleteValue("")
        RegMain.Close()
        Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(ProgId)
    End Sub
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Close()
    End Sub


    Private Sub FileConForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim WhatLangIsThis As String = LangSel()
        ' "Auto-select" skips the language file entirely, so the designer texts and the Korean
        ' field defaults stay in place.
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
                    ' Every node read rebuilds the panel font from the current name and size
                    ' values, so the font finally shown uses whichever FontName, FontNameXP and
                    ' FontSize values were read last. Before those elements appear, the form's own
                    ' font is used.
                    Do While reader.Read
                        Application.DoEvents()
                        If reader.Name = "FontName" Then
                            fname = reader.ReadString
                        End If
                        If reader.Name = "FontNameXP" Then
                            fnamexp = reader.ReadString
                        End If

                        If reader.Name = "FontSize" Then
                            ' ReadString returns text that is implicitly converted to Single; a
                            ' value that does not convert throws, ends the loop, and is reported
                            ' by the Catch.
                            fsize = reader.ReadString
                        End If

                        ' Version major below 6 selects the FontNameXP value, otherwise FontName;
                        ' for example, major 5 uses fnamexp.
                        If Environment.OSVersion.Version.Major < 6 Then
                            FCPanel.Font = New Font(fnamexp, fsize)
                        Else
                            FCPanel.Font = New Font(fname, fsize)
                        End If


                        If reader.Name = "FileConForm" Then
                            Me.Text = reader.ReadString
                        End If
                        If reader.Name = "FileConFormSelectLabel" Then
                            SelectLabel.Text = reader.ReadString
                        End If
                        If reader.Name = "FileConFormReLabel" Then
                            ReLabel.Text = reader.ReadString
                        End If

                        If reader.Name = "FileConFormExtensionListView0" Then
                            ExtensionListView.Columns(0).Text = reader.ReadString
                        End If
                        If reader.Name = "FileConFormExtensionListView1" Then
                            ExtensionListView.Columns(1).Text = reader.ReadString
                        End If

                        If reader.Name = "FileConFormExtensionApplyBTN" Then
                            ExtensionApplyBTN.Text = reader.ReadString
                        End If
                        If reader.Name = "FileConFormCloseButton" Then
                            CloseButton.Text = reader.ReadString
                        End If

                        If reader.Name = "FileConFormSetstr" Then
                            FileConFormSetstr = reader.ReadString
                        End If
                        If reader.Name = "FileConFormAdminstr" Then
                            FileConFormAdminstr = reader.ReadString
                        End If

                        If reader.Name = "FileConFormStr" Then
                            FileConFormStr = reader.ReadString
                        End If

                        If reader.Name = "FileConFormVideoTabPage" Then
                            VideoTabPage.Text = reader.ReadString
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

        ' Runs after the language loop so the button gets the translated caption; non-admins also
        ' see ReLabel and get the shield added to the button.
        If IsAdmin() Then
            ReLabel.Visible = False
            ExtensionApplyBTN.Text = FileConFormSetstr
        Else
            ReLabel.Visible = True
            ExtensionApplyBTN.Text = FileConFormAdminstr

            AddShieldToButton(ExtensionApplyBTN)
        End If
        Dim Extension As String
        For i = 0 To ExtensionListView.Items.Count - 1
            Extension = ExtensionListView.Items(i).SubItems(0).Text
            Try
                Dim RegMain As Microsoft.Win32.RegistryKey
                ' OpenSubKey returns Nothing when the extension key is absent, so GetValue throws
                ' and the Catch leaves the item unchecked. An item is ticked only when the default
                ' value equals the ProgID built the same way as in the apply handler, e.g. ".mp4"
                ' must read "LMPlayer.mp4".
                RegMain = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(Extension)
                If RegMain.GetValue("") = "LMPlayer" & Extension Then
                    ExtensionListView.Items(i).Checked = 1
                Else
                    ExtensionListView.Items(i).Checked = 0
                End If
                RegMain.Close()
            Catch ex As Exception
                ExtensionListView.Items(i).Checked = 0
            Finally
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Win32 call used after the registry writes; SHCNE_ASSOCCHANGED with null items tells the
    ''' shell that file associations changed so it refreshes them.
    ''' </summary>
    Private Declare Sub SHChangeNotify Lib "shell32" ( _
        ByVal wEventId As Integer, _
        ByVal uFlags As Integer, _
        ByVal dwItem1 As IntPtr, _
        ByVal dwItem2 As IntPtr)

    ' flags
    Const SHCNF_IDLIST As Integer = &H0

    ' event IDs
    Const SHCNE_ASSOCCHANGED As Integer = &H8000000

    Private Sub ExtensionApplyBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtensionApplyBTN.Click

        ' Without admin rights nothing is written: the form only calls RestartElevated and
        ' returns, since writes to HKEY_CLASSES_ROOT here would be skipped by On Error Resume Next
        ' anyway.
        If IsAdmin() Then
        Else
            RestartElevated()
            Exit Sub
        End If


        Dim Extension As String
        ' Every unchecked item goes through RegDelete. That clears the extension's default value
        ' only when it holds this player's ProgID.
        For i = 0 To ExtensionListView.Items.Count - 1
            Extension = ExtensionListView.Items(i).SubItems(0).Text

            If ExtensionListView.Items(i).Checked Then

                ' The icon file name drops every dot from the extension, e.g. ".avi" gives
                ' StartupPath & "\icon\avi.ico", and the ProgID becomes "LMPlayer.avi".
                RegCreate(Extension, "LMPlayer" & Extension, FileConFormStr, Application.StartupPath & "\icon\" & Replace(Extension, ".", "") & ".ico")

            Else
                RegDelete(Extension, "LMPlayer" & Extension)


            End If
        Next
        ' The notification is sent once after all items, and only on NT-family platforms.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            SHChangeNotify(SHCNE_ASSOCCHANGED, SHCNF_IDLIST, IntPtr.Zero, IntPtr.Zero)
        End If
    End Sub
End Class
