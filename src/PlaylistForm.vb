' Manages a playlist window: a ListView where each row holds a file name, an empty column, the
' full path and a numeric ID taken from a counter on MainForm. Rows are added through a file
' dialog, reordered by four move buttons, removed, and searched by name. A double-click hands the
' chosen path and ID to MainForm to open. The list survives between openings of the window:
' FormClosing clones it into MainForm.playlistback and Load clones it back, and the window's size
' and position go through My.Settings the same way. On load an optional XML language file replaces
' captions, fonts and the message strings used by the search.
Imports System.Xml
Imports System.IO
Imports System.Text
Public Class PlaylistForm
    ''' <summary>
    ''' Index of the row last reported by ItemSelectionChanged, or -1 when nothing is selected;
    ''' double-click and search both start from it.
    ''' </summary>
    Public SelIndex As Integer = -1
    ''' <summary>
    ''' Last size and position seen while the window was in Normal state, kept as strings because
    ''' FormClosing writes them straight into My.Settings entries that Load compares with an empty
    ''' string to tell whether anything was saved.
    ''' </summary>
    Private RzWidth, RzHeight, RzX, RzY As String
    ''' <summary>
    ''' Row where the next search scan starts; recomputed on each search click.
    ''' </summary>
    Private SearchIndex As Integer = 0
    ''' <summary>
    ''' False whenever a search click begins, since every way out of SearchButton_Click leaves it
    ''' False.
    ''' </summary>
    Private SearchRestarted As Boolean = False
    ''' <summary>
    ''' 리스트에 파일 추가
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        ' Clearing FileName first lets a cancelled dialog be detected below, because cancelling
        ' leaves it empty.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = FileFilter()
        OpenFileDialog1.ShowDialog(Me)

        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        End If

        Dim msitem As ListViewItem

        Dim FullPath As String
        Dim i As Integer
        ' The displayed name is the text after the last backslash; InStrRev returns 0 when there
        ' is none, so Mid starts at 1 and the whole path is shown.
        For Each FullPath In OpenFileDialog1.FileNames
            'パス名をスラッシュでトークンに分けファイル名だけ取り出し

            '＿ｏＯ＿リスト中にアイテム追加
            msitem = ListView1.Items.Add(Mid(FullPath, InStrRev(FullPath, "\") + 1))
            ' One empty subitem is added per column on top of the built-in subitem 0, so with four
            ' columns the item gets subitems 0 to 4 and the indexes 1 to 3 written below exist;
            ' the row layout is name, blank, full path, ID.
            With ListView1
                ''リストビュー　　　サブアイテム追加
                For i = 1 To ListView1.Columns.Count
                    msitem.SubItems.Add(String.Empty)
                Next
                ' With no columns the method returns at once, and the row already added keeps only
                ' its name.
                If ListView1.Columns.Count = 0 Then
                    Exit Sub
                End If
                'サブアイテム設定
                msitem.SubItems(1).Text = ""
                msitem.SubItems(2).Text = FullPath
                ' The shared counter is incremented before use, so each added row gets an ID one
                ' higher than the last one issued; a double-click passes it back as
                ' SelectPlayIndexID.
                MainForm.PlayIndexID += 1
                msitem.SubItems(3).Text = MainForm.PlayIndexID
            End With
        Next
        ' After a batch, the first row is selected only when nothing is selected yet, which also
        ' sets SelIndex through ItemSelectionChanged.
        If ListView1.Items.Count > 0 AndAlso ListView1.SelectedItems.Count = 0 Then
            ListView1.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' The open dialogs' filter: supported, video, audio and all files.
    ''' </summary>
    Public Function FileFilter() As String
        ' Four description and pattern pairs joined by the bar separator the dialog expects, in
        ' the order supported, video, audio, all; the descriptions come from MainForm.
        Return MainForm.MainSupportedFilesStr & "|*.avs;*.3g2;*.3gp;*.asf;*.avi;*.flv;*.k3g;*.m2t;*.m2ts;*.mkv;*.mov;*.mpg;*.mpeg;*.mp4;*.mts;*.rm;*.skm;*.wmv;*.tp;*.trp;*.ts;*.tta;*.m2ts;*.m2v;*.mpv;*.pva;*.rmvb;*.vob;*.vro;*.aac;*.ac3;*.amr;*.dts;*.flac;*.m4a;*.mp2;*.mp3;*.mp4;*.ogg;*.ra;*.ram;*.wav;*.webm;*.wma;*.wv|" & MainForm.MainVideoFilesStr & "|*.avs;*.3g2;*.3gp;*.asf;*.avi;*.flv;*.k3g;*.m2t;*.m2ts;*.mkv;*.mov;*.mpg;*.mpeg;*.mp4;*.mts;*.rm;*.skm;*.wmv;*.tp;*.trp;*.ts;*.m2ts;*.m2v;*.mpv;*.pva;*.rmvb;*.vob;*.vro;*.webm|" & MainForm.MainAudioFilesStr & "|*.& avs;*.aac;*.ac3;*.amr;*.dts;*.flac;*.m4a;*.mp2;*.mp3;*.mp4;*.ogg;*.ra;*.ram;*.tta;*.wav;*.wma;*.wv|" & MainForm.MainAllFilesStr & "|*.*"
    End Function

    ''' <summary>
    ''' 선택항목 변경(인덱스변경)
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        ' The event fires once per item, so SelIndex takes the event's item index while any row
        ' stays selected and becomes -1 once the last selection is cleared.
        If Me.ListView1.SelectedItems.Count <= 0 Then
            SelIndex = -1
        Else
            SelIndex = e.ItemIndex
        End If
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If Me.ListView1.SelectedItems.Count = 0 Then
            Return
        End If

        If SelIndex = -1 Then
            Exit Sub
        End If
        ' Path and ID reach MainForm through its public fields rather than arguments, so they are
        ' assigned before its open handler is invoked with Nothing for sender and event. Any
        ' exception raised here, such as CInt on a non-numeric ID text, is caught and ignored.
        Try
            MainForm.ListSignalPublic = 1
            MainForm.ListValPublic = ListView1.Items(SelIndex).SubItems(2).Text
            MainForm.SelectPlayIndexID = CInt(ListView1.Items(SelIndex).SubItems(3).Text)
            MainForm.OpenFileToolStripMenuItem_Click(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves each selected row up one place by swapping its contents with the unselected row above
    ''' it.
    ''' </summary>
    Private Sub TListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TListButton.Click
        If ListView1.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        ' Selected indexes are copied into an array first because the loop below changes the
        ' selection while it runs.
        Dim SIndex(ListView1.SelectedIndices.Count - 1) As Integer
        Dim tempLvi As ListViewItem
        Dim SelCount As Integer
        SelCount = 0
        For Each tempLvi In ListView1.SelectedItems
            SIndex(SelCount) = tempLvi.Index
            SelCount += 1
        Next

        Dim m As Integer
        Dim n As Integer
        Dim AboveItem As ListViewItem
        Dim K As Integer

        ' Rows are handled top to bottom, so a block of adjacent selected rows moves as a unit.
        ' With rows 2 and 3 selected, row 2 swaps with 1 and becomes unselected, then row 3 swaps
        ' with the now unselected row 2, ending at 1 and 2. A row at index 0, or one whose upper
        ' neighbour is selected, stays put.
        For n = 0 To SelCount - 1
            m = SIndex(n)
            If m <> 0 Then
                '1番目以外の処理
                If Not ListView1.Items(m - 1).Selected Then
                    AboveItem = ListView1.Items(m - 1)
                    ' Slot m-1 gets a clone of row m. The row object at m keeps its identity and
                    ' takes the old upper row's texts and back colour, which completes the swap.
                    ListView1.Items(m - 1) = ListView1.Items(m).Clone
                    With ListView1
                        For K = 0 To AboveItem.SubItems.Count - 1
                            ListView1.Items(m).SubItems(K).Text = AboveItem.SubItems(K).Text
                        Next
                        .Items(m).BackColor = AboveItem.BackColor
                        ' Moving the selection to m-1 fires ItemSelectionChanged, so SelIndex
                        ' follows the moved row.
                        .Items(m).Selected = False

                        .Items(m - 1).Selected = True
                    End With
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirror of the move-up handler: rows go down one place and are processed from the bottom, so
    ''' a block of selected rows moves together and a block at the end stays put.
    ''' </summary>
    Private Sub BListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BListButton.Click
        If ListView1.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        Dim SIndex(ListView1.SelectedIndices.Count - 1) As Integer
        Dim tempLvi As ListViewItem
        Dim SelCount As Integer
        SelCount = 0
        For Each tempLvi In ListView1.SelectedItems
            SIndex(SelCount) = tempLvi.Index
            SelCount += 1
        Next

        Dim m As Integer
        Dim n As Integer
        Dim BelowItem As ListViewItem
        Dim K As Integer


        For n = SelCount - 1 To 0 Step -1
            m = SIndex(n)
            If m <> ListView1.Items.Count - 1 Then
                If Not ListView1.Items(m + 1).Selected Then
                    BelowItem = ListView1.Items(m + 1)
                    ListView1.Items(m + 1) = ListView1.Items(m).Clone
                    With ListView1
                        For K = 0 To BelowItem.SubItems.Count - 1
                            ListView1.Items(m).SubItems(K).Text = BelowItem.SubItems(K).Text
                        Next
                        .Items(m).BackColor = BelowItem.BackColor
                        .Items(m).Selected = False
                        .Items(m + 1).Selected = True
                    End With
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves all selected rows to the top, keeping their relative order.
    ''' </summary>
    Private Sub TTListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TTListButton.Click
        If ListView1.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        Dim SIndex(ListView1.SelectedIndices.Count - 1) As Integer
        Dim tempLvi As ListViewItem
        Dim SelCount As Integer
        SelCount = 0
        For Each tempLvi In ListView1.SelectedItems
            SIndex(SelCount) = tempLvi.Index
            SelCount += 1
        Next

        Dim m As Integer
        Dim n As Integer

        ' m-1 is the target slot; it starts at 0 and rises by one per selected row even when no
        ' move happens.
        m = 1
        For n = 0 To SelCount - 1
            If m <> 0 Then
                If Not ListView1.Items(m - 1).Selected Then
                    ' Inserting at m-1 shifts the original down by one, hence removal at
                    ' SIndex(n)+1. Example: rows A B C D with C selected give C' A B C D, and
                    ' removing index 3 leaves C' A B D. One row is added above and one removed, so
                    ' rows below keep their indexes and later SIndex values stay valid.
                    ListView1.Items.Insert(m - 1, ListView1.Items(SIndex(n)).Clone)
                    ListView1.Items.RemoveAt(SIndex(n) + 1)

                    ListView1.Items(SIndex(n)).Selected = False
                    ListView1.Items(m - 1).Selected = True
                End If
            End If
            m += 1
        Next
    End Sub

    Private Sub BBListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBListButton.Click
        If ListView1.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        Dim SIndex(ListView1.SelectedIndices.Count - 1) As Integer
        Dim tempLvi As ListViewItem
        Dim SelCount As Integer
        SelCount = 0
        For Each tempLvi In ListView1.SelectedItems
            SIndex(SelCount) = tempLvi.Index
            SelCount += 1
        Next

        Dim m As Integer
        Dim n As Integer

        ' m+1 is the target slot. It starts at the last row and moves up by one per selected row,
        ' and those rows are taken from the bottom.
        m = ListView1.Items.Count - 2
        For n = SelCount - 1 To 0 Step -1
            If m <> ListView1.Items.Count - 1 Then
                If Not ListView1.Items(m + 1).Selected Then
                    ' Inserting at m+2, just past the target slot, leaves the original's index
                    ' unchanged, so it is removed at SIndex(n) and the clone slides into m+1.
                    ' Example: A B C D with B selected give A B C D B', and removing index 1
                    ' leaves A C D B'. Rows above keep their indexes, so earlier SIndex values
                    ' stay valid.
                    ListView1.Items.Insert(m + 2, ListView1.Items(SIndex(n)).Clone)
                    ListView1.Items.RemoveAt(SIndex(n))

                    ListView1.Items(m + 1).Selected = True
                End If
            End If
            m -= 1
        Next
    End Sub


    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' 전체삭제
    ''' </summary>
    Private Sub AllRemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllRemoveButton.Click
        ListView1.Items.Clear()
    End Sub

    ''' <summary>
    ''' 선택삭제
    ''' </summary>
    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        ListView1.Focus()

        Dim TempLtv As ListViewItem
        For Each TempLtv In ListView1.SelectedItems
            TempLtv.Remove()
        Next
    End Sub

    ''' <summary>
    ''' Saves the last Normal-state bounds, then copies the rows into MainForm.playlistback in the
    ''' same order together with the first column's width; Load restores both when the window opens
    ''' again.
    ''' </summary>
    Private Sub PlaylistForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.PlaylistX = RzX
        My.Settings.PlaylistY = RzY
        My.Settings.PlaylistWidth = RzWidth
        My.Settings.PlaylistHeight = RzHeight
        My.Settings.Save()

        MainForm.playlistback.Clear()
        Dim X As Integer = 0
        Dim tempLv As ListViewItem
        For Each tempLv In ListView1.Items
            ' Clones are stored because a ListViewItem can belong to only one ListView at a time.
            MainForm.playlistback.Items.Insert(X, tempLv.Clone)
            X += 1
        Next

        MainForm.PlaylistCWidth = ListView1.Columns.Item(0).Width
    End Sub


    Private Sub PlaylistForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim X As Integer
        Dim LangF As String = FunctionCls.LangSel()
        ' Auto-select, like a missing file, loads nothing, so designer captions and the default
        ' messages remain.
        If LangF = "Auto-select" Then
        ElseIf Not My.Computer.FileSystem.FileExists(FunctionCls.AppInfoDirectoryPath + "\lang\" + LangF) Then
            MsgBox(LangF + " not found", MsgBoxStyle.OkOnly)
        Else
            '文字化けの可能性有り
            Dim sr As New StreamReader(FunctionCls.AppInfoDirectoryPath + "\lang\" + LangF, Encoding.UTF8)
            Dim xr As New XmlTextReader(sr)
            ' With no resolver, external resources referenced by the language file are not
            ' fetched.
            xr.XmlResolver = Nothing
            Try
                Dim LFontName As String = Me.Font.Name
                Dim LFontNameXP As String = Me.Font.Name
                Dim LFontSize As Single = Me.Font.Size
                ' Each node is checked against every key. ReadString returns the element's text
                ' content, so a matching element's value goes to the control or string of the same
                ' key.
                While xr.Read
                    Application.DoEvents()
                    If xr.Name = "FontName" Then
                        LFontName = xr.ReadString()
                    End If

                    If xr.Name = "FontNameXP" Then
                        LFontNameXP = xr.ReadString()
                    End If

                    If xr.Name = "FontSize" Then
                        LFontSize = CSng(xr.ReadString())
                    End If

                    ' The font is rebuilt on every node read, so the values in force after the
                    ' loop are the last ones read; systems whose major version is below 6 use the
                    ' XP font name.
                    If Environment.OSVersion.Version.Major < 6 Then
                        PLPanel.Font = New Font(LFontNameXP, LFontSize)
                    Else
                        PLPanel.Font = New Font(LFontName, LFontSize)
                    End If

                    If xr.Name = "PlaylistForm" Then
                        Me.Text = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistFormNameLabel" Then
                        NameLabel.Text = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistFormSearchButton" Then
                        SearchButton.Text = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistFormListView10" Then
                        ListView1.Columns(0).Text = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistFormListView11" Then
                        ListView1.Columns(1).Text = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistFormAddButton" Then
                        AddButton.Text = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistFormRemoveButton" Then
                        RemoveButton.Text = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistFormAllRemoveButton" Then
                        AllRemoveButton.Text = xr.ReadString()
                    End If

                    If xr.Name = "Playlisterrorstr" Then
                        Playlisterrorstr = xr.ReadString()
                    End If

                    If xr.Name = "Playlistnotificationstr" Then
                        Playlistnotificationstr = xr.ReadString()
                    End If

                    If xr.Name = "Playlistlistemptystr" Then
                        Playlistlistemptystr = xr.ReadString()
                    End If

                    If xr.Name = "Playlistsearchemptystr" Then
                        Playlistsearchemptystr = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistsearchNonestr" Then
                        PlaylistsearchNonestr = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistsearchDnonestr" Then
                        PlaylistsearchDnonestr = xr.ReadString()
                    End If

                    If xr.Name = "PlaylistsearchFirststr" Then
                        PlaylistsearchFirststr = xr.ReadString()
                    End If
                End While
            Catch ex As Exception
                ' A malformed file or a FontSize that cannot convert stops loading at that point
                ' with a message; values already applied stay, and Finally closes both readers.
                MsgBox("LANG_LOAD_ERROR :" + ex.Message)
            Finally
                xr.Close()
                sr.Close()
            End Try
        End If

        ' Saved bounds are strings converted implicitly to integers; empty entries mean nothing
        ' was saved, which keeps the designer size and position.
        If My.Settings.PlaylistWidth <> "" AndAlso My.Settings.PlaylistHeight <> "" Then
            Size = New System.Drawing.Size(My.Settings.PlaylistWidth, My.Settings.PlaylistHeight)
        End If

        If My.Settings.PlaylistX <> "" AndAlso My.Settings.PlaylistY <> "" Then
            Me.Location = New Point(My.Settings.PlaylistX, My.Settings.PlaylistY)
        End If

        ' The window is kept on the primary screen: negative coordinates become 0, and a window
        ' past the right or bottom edge is pulled back. Example: with screen width 1920, form
        ' width 400 and saved X 1700, X becomes 1920-400 = 1520.
        If Location.X < 0 Then
            Location = New Point(0, Location.Y)
        End If

        If Location.Y < 0 Then
            Location = New Point(Location.X, 0)
        End If

        If Location.X > My.Computer.Screen.Bounds.Width - Width Then
            Location = New Point(My.Computer.Screen.Bounds.Width - Width, Location.Y)
        End If

        If Location.Y > My.Computer.Screen.Bounds.Height - Height Then
            Location = New Point(Location.X, My.Computer.Screen.Bounds.Height - Height)
        End If
        X = 0
        Dim tempLv As ListViewItem
        ' Rows saved by FormClosing are cloned back in their saved order.
        For Each tempLv In MainForm.playlistback.Items
            ListView1.Items.Insert(X, tempLv.Clone)
            X += 1
        Next
        ListView1.Columns.Item(0).Width = MainForm.PlaylistCWidth
    End Sub

    Private Sub PlaylistForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Only Normal-state bounds are recorded, so a minimized or maximized window does not
        ' overwrite the values restored next time.
        If WindowState = FormWindowState.Normal Then
            RzWidth = Size.Width
            RzHeight = Size.Height
        End If
    End Sub

    Private Sub PlaylistForm_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        If WindowState = FormWindowState.Normal Then
            RzX = Location.X
            RzY = Location.Y
        End If
    End Sub

    ''' <summary>
    ''' Default message texts, replaced on load by language-file elements of the same names.
    ''' </summary>
    Public Playlisterrorstr As String = "오류"
    Public Playlistnotificationstr As String = "알림"
    Public Playlistlistemptystr As String = "목록이 없습니다."
    Public Playlistsearchemptystr As String = "검색할 단어를 입력해주세요."
    Public PlaylistsearchNonestr As String = "검색 결과가 없습니다."
    Public PlaylistsearchDnonestr As String = "더 이상 검색 결과가 없습니다."
    Public PlaylistsearchFirststr As String = "처음부터 검색하시겠습니까?"
    ''' <summary>
    ''' Highlights every row whose name contains the search text and selects the first match at or
    ''' after the row following the current selection. When the end is reached, it offers once to
    ''' wrap to the top.
    ''' </summary>
    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        Dim lvi As ListViewItem
        Dim H As Integer
        Dim N As Integer
        Dim AnyMatch As Boolean = False


        If DataSearchTextBox.Text = "" Then
            MessageBox.Show(Playlistsearchemptystr, Playlisterrorstr, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An empty list shows an error but execution continues; the loops below then do nothing.
        If ListView1.Items.Count = 0 Then
            MessageBox.Show(Playlistlistemptystr, Playlisterrorstr, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' SearchIndex is taken from SelIndex before the loop below clears the selection, which
        ' resets SelIndex to -1 through ItemSelectionChanged. A found match is selected again, so
        ' the next click resumes one row after it.
        If SelIndex = -1 Then
            SearchIndex = 0
        Else
            SearchIndex = SelIndex + 1

            ' SearchRestarted marks that the search already restarted from the top, so the
            ' restart question is asked only once per search.
            If SearchIndex > ListView1.Items.Count - 1 AndAlso SearchRestarted = False Then
                ' If the user declines, SearchIndex stays past the end, the scan below does not
                ' run, and only the highlighting is refreshed.
                If DialogResult.Yes = MessageBox.Show(PlaylistsearchDnonestr & vbCrLf & PlaylistsearchFirststr, Playlistnotificationstr, MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                    SearchIndex = 0
                    SearchRestarted = True
                Else
                End If
            End If
        End If


search:

        For Each lvi In ListView1.Items
            lvi.Selected = False
            ' Rows are reset to the system window colour before the new matches are highlighted.
            lvi.BackColor = System.Drawing.Color.FromName("Window")
        Next

        ' Every matching title is highlighted. AnyMatch records whether any match exists. InStr
        ' returns a position, and CompareMethod.Text ignores case.
        For H = 0 To ListView1.Items.Count - 1
            If InStr(ListView1.Items(H).SubItems(0).Text, DataSearchTextBox.Text, CompareMethod.Text) Then
                ListView1.Items(H).BackColor = System.Drawing.Color.LemonChiffon
                AnyMatch = True
            End If
        Next

        ' The scan stops at the first match from SearchIndex, selecting and focusing it and
        ' scrolling it to the top of the view.
        For N = SearchIndex To ListView1.Items.Count - 1
            If InStr(ListView1.Items(N).SubItems(0).Text, DataSearchTextBox.Text, CompareMethod.Text) Then
                ListView1.Items(N).Selected = True
                ListView1.Items(N).Focused = True
                ListView1.TopItem = ListView1.Items(N)
                ListView1.TopItem = ListView1.Items(N)

                Exit For
            Else
                ' The restart question comes when the last row is passed without a match, or at
                ' once when no row matches at all. Example with no match anywhere and nothing
                ' selected: row 0 fails, Yes restarts through GoTo with SearchRestarted set, the
                ' scan runs to the end, and the not-found message follows. Answering No leaves the
                ' method.
                If N = ListView1.Items.Count - 1 OrElse Not AnyMatch Then
                    If SearchRestarted = False Then


                        If DialogResult.Yes = MessageBox.Show(PlaylistsearchDnonestr & vbCrLf & PlaylistsearchFirststr, Playlistnotificationstr, MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                            SearchIndex = 0
                            SearchRestarted = True
                            GoTo search
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If

        Next
        ' Not found is reported only after a restart; otherwise the user has already answered the
        ' restart question or seen the empty-list error.
        If SearchRestarted AndAlso Not AnyMatch Then
            MessageBox.Show(PlaylistsearchNonestr, Playlistnotificationstr, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Cleared so the next click asks about restarting again.
        SearchRestarted = False


    End Sub

    Private Sub DataSearchTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataSearchTextBox.KeyDown
        ' Enter runs the same search as the button; SuppressKeyPress keeps the keystroke from
        ' reaching the text box.
        If e.KeyCode = Keys.Enter Then
            SearchButton_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
