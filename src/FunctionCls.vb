Imports System.Security.Principal
Imports System.Runtime.InteropServices

''' <summary>
''' Helpers that the windows share: the chosen language file, the program's folder and the
''' administrator rights that writing file associations needs.
''' </summary>
Public Module FunctionCls

    Private Const BCM_SETSHIELD As Integer = &H160C

    Private Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal msg As Integer, _
                             ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    ''' <summary>
    ''' The language chosen in the main window's language menu: the checked entry's text (a file
    ''' name in the lang folder), or "Auto-select" when none is checked.
    ''' </summary>
    Public Function LangSel() As String
        For Each Item As ToolStripItem In MainForm.LangToolStripMenuItem.DropDownItems
            If TypeOf Item Is ToolStripMenuItem AndAlso DirectCast(Item, ToolStripMenuItem).Checked Then
                Return Item.Text
            End If
        Next
        Return "Auto-select"
    End Function

    ''' <summary>The folder the program runs from.</summary>
    Public Function AppInfoDirectoryPath() As String
        Return My.Application.Info.DirectoryPath
    End Function

    Public Function IsAdmin() As Boolean
        Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    ''' <summary>
    ''' Starts the program again with administrator rights and ends this one; when the rights are
    ''' refused this one goes on.
    ''' </summary>
    Public Sub RestartElevated()
        Dim Info As New ProcessStartInfo(Application.ExecutablePath)
        Info.UseShellExecute = True
        Info.WorkingDirectory = Environment.CurrentDirectory
        Info.Verb = "runas"
        Try
            Process.Start(Info)
        Catch ex As System.ComponentModel.Win32Exception
            Exit Sub
        End Try
        Application.Exit()
    End Sub

    ''' <summary>Puts the shield mark, which asks for administrator rights, on the button.</summary>
    Public Sub AddShieldToButton(ByVal Btn As Button)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Btn.FlatStyle = FlatStyle.System
            SendMessage(Btn.Handle, BCM_SETSHIELD, IntPtr.Zero, New IntPtr(1))
        End If
    End Sub

End Module
