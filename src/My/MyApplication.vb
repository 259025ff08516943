Namespace My

    ' The start that MyType WindowsForms expects: the compiler writes Main, and this part names the
    ' main form and the usual settings of a Windows Forms program.
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ' A file given on the command line (the association runs the program with "%l") is
        ' played once the main window has loaded.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then My.Forms.MainForm.DragDropV = e.CommandLine.ToArray()
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LMPlayer.MainForm
        End Sub

    End Class

End Namespace
