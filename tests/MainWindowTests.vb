''' <summary>
''' Checks the window at start: its popup menu has 19 top-level items, none with empty text, the
''' first item has the expected text, the main controls show and the aspect box offers 8 choices.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub TheProgramStartsWithItsMainWindowAndMenu()
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim Texts As List(Of String) = Run(Function() F.PopupMenu.Items.OfType(Of ToolStripMenuItem).Select(Function(I) I.Text).ToList())
        Assert.Equal(19, Texts.Count)
        Assert.DoesNotContain("", Texts)
        Assert.Equal("파일 열기", Texts(0))
        Assert.True(Run(Function() F.Visible AndAlso F.Text.StartsWith("LMPlayer") AndAlso F.BottomPanel.Visible AndAlso F.PlayPauseBTN.Visible))
        Assert.Equal(8, Run(Function() F.AspectComboBox.Items.Count))
    End Sub

End Class
