''' <summary>
''' Runs the main window in a process of its own, for what ends the process: the window's
''' FormClosed saves the settings and ends the program.
''' </summary>
Public Module ChildProgram

    <STAThread>
    Public Sub Main(ByVal Args As String())
        If Args.Length = 0 Then Exit Sub
        Dim F As LMPlayer.MainForm = LMPlayer.My.MyProject.Forms.MainForm
        F.Show()
        Application.DoEvents()
        If Args(0) = "save" Then
            F.MuteToolStripMenuItem.PerformClick()
            F.VolVal.Text = "35"
            F.DirectXnToolStripMenuItem.PerformClick()
            F.WindowState = FormWindowState.Normal
            F.Bounds = New Rectangle(40, 30, 700, 500)
            Application.DoEvents()
            F.ExitToolStripMenuItem.PerformClick()
        Else
            Console.WriteLine(String.Join(";", F.MuteToolStripMenuItem.Checked, F.VolVal.Text, F.DirectXToolStripMenuItem.Checked, _
                                          F.DirectXnToolStripMenuItem.Checked, F.OpenGLToolStripMenuItem.Checked, F.Bounds))
        End If
    End Sub

End Module
