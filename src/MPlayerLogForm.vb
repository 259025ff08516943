' A log window whose close button only hides it, so the same instance and its contents can be
' shown again. On load it reads the selected language XML file and applies the font it names to
' MLPanel, using the FontNameXP entry on Windows versions below 6.
Imports System.Xml
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Public Class MPlayerLogForm
    Inherits Form

    ''' <summary>
    ''' Cancelling the close keeps the form from being disposed.
    ''' </summary>
    Private Sub MPlayerLogForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
        e.Cancel = True
    End Sub
    Private Sub MPlayerLogForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Dim LangFile As String = FunctionCls.LangSel()
        ' With Auto-select the designer font stays unchanged.
        If LangFile = "Auto-select" Then
            Exit Sub
        End If

        If My.Computer.FileSystem.FileExists(FunctionCls.AppInfoDirectoryPath & "\lang\" & LangFile) = False Then
            MsgBox(LangFile & " not found")
            Exit Sub

        End If

        Dim fs As New StreamReader(FunctionCls.AppInfoDirectoryPath & "\lang\" & LangFile, System.Text.Encoding.UTF8)
        Dim rdr As New XmlTextReader(fs)
        ' With no resolver, the reader fetches no external DTDs or entities.
        rdr.XmlResolver = Nothing
        Try
            Dim LFontName As String = Me.Font.Name
            Dim LFontNameXP As String = Me.Font.Name
            Dim LFontSize As Single = Me.Font.Size
            Do While rdr.Read()
                Application.DoEvents()
                If rdr.Name = "FontName" Then

                    LFontName = rdr.ReadString
                End If
                If rdr.Name = "FontNameXP" Then

                    LFontNameXP = rdr.ReadString
                End If
                If rdr.Name = "FontSize" Then

                    ' A size that CSng cannot convert throws, which ends reading and is reported
                    ' by the Catch.
                    LFontSize = CSng(rdr.ReadString)
                End If

                ' The font is rebuilt after every node, so the last values read win and any
                ' missing entry keeps the form's own font name or size.
                If Environment.OSVersion.Version.Major < 6 Then
                    MLPanel.Font = New Font(LFontNameXP, LFontSize)
                Else
                    MLPanel.Font = New Font(LFontName, LFontSize)
                End If
            Loop
        Catch ex As Exception
            MsgBox("LANG_LOAD_ERROR :" & ex.Message)
        Finally
            rdr.Close()
            fs.Close()
        End Try
    End Sub


End Class
