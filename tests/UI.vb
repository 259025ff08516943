Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows on one thread of their own with a message loop, as the program
''' does, and lets the tests act on them there and wait for the engine.
''' </summary>
Public Module UI

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Pump As Thread

    Public ReadOnly Media As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "media")

    Public Function Run(Of T)(ByVal F As Func(Of T)) As T
        SyncLock Work
            If Pump Is Nothing Then
                ' The engine plays without a sound device here.
                Dim Home As String = Path.Combine(Path.GetTempPath(), "lmplayer-tests-mplayer")
                Directory.CreateDirectory(Home)
                File.WriteAllText(Path.Combine(Home, "config"), "ao=null" & vbLf)
                Environment.SetEnvironmentVariable("MPLAYER_HOME", Home)
                Pump = New Thread(AddressOf Loop_) With {.IsBackground = True}
                Pump.SetApartmentState(ApartmentState.STA)
                Pump.Start()
            End If
        End SyncLock
        If Thread.CurrentThread Is Pump Then Return F()
        Dim Result As T = Nothing, Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Result = F()
                         Catch ex As Exception
                             Failure = ex
                         End Try
                         Done.Set()
                     End Sub)
            If Not Done.Wait(60000) Then Throw New TimeoutException("the window thread did not answer")
        End Using
        If Failure IsNot Nothing Then Throw New Exception(Failure.ToString(), Failure)
        Return Result
    End Function

    Public Sub Run(ByVal A As Action)
        Run(Function()
                A()
                Return True
            End Function)
    End Sub

    Private Sub Loop_()
        Do
            Application.DoEvents()
            Dim A As Action = Nothing
            While Work.TryTake(A)
                A()
            End While
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Waits, the windows going on, until Condition holds.</summary>
    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 20) As Boolean
        Dim Deadline As Date = Date.Now.AddSeconds(Seconds)
        Do
            If Run(Condition) Then Return True
            If Date.Now > Deadline Then Return False
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>The program's main window (its default instance), shown.</summary>
    Public Function MainWindow() As LMPlayer.MainForm
        Return Run(Function()
                       Dim F As LMPlayer.MainForm = LMPlayer.My.MyProject.Forms.MainForm
                       If Not F.Visible Then
                           ' The mouse stays off the window: Mono's reading of the mouse position
                           ' descends the windows under it and spins when the engine's window goes
                           ' meanwhile.
                           Cursor.Position = New Point(Screen.PrimaryScreen.Bounds.Right - 1, Screen.PrimaryScreen.Bounds.Bottom - 1)
                           F.Show()
                       End If
                       Return F
                   End Function)
    End Function

    Public Function Field(ByVal Name As String) As Object
        Return Run(Function() GetType(LMPlayer.MainForm).GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(MainWindow()))
    End Function

    ''' <summary>Plays Files as files dropped on the window, and waits for the first status line.</summary>
    Public Sub Play(ParamArray Files As String())
        Dim F As LMPlayer.MainForm = MainWindow()
        Run(Sub()
                F.DragDropV = Files.Select(Function(N) Path.Combine(Media, N)).ToArray()
                F.OpenFileToolStripMenuItem_Click(Nothing, Nothing)
            End Sub)
        Assert.True(WaitFor(Function() Field("ProcessV") AndAlso F.TotalTimeSec.Text <> "0"), "the engine did not start")
    End Sub

    Public Sub StopPlaying()
        Run(Sub() MainWindow().StopBTN.PerformClick())
    End Sub

    ''' <summary>The engine's answer to get_property Name.</summary>
    Public Function Ask(ByVal Name As String) As String
        Dim F As LMPlayer.MainForm = MainWindow()
        Dim GetInfoL As FieldInfo = GetType(LMPlayer.MainForm).GetField("GetInfoL", BindingFlags.Instance Or BindingFlags.NonPublic)
        Run(Sub()
                GetInfoL.SetValue(F, True)
                F.OutputBox.Clear()
                F.MsgSend("pausing_keep_force get_property " & Name)
            End Sub)
        Dim Answer As String = Nothing
        WaitFor(Function()
                    Dim P As Integer = F.OutputBox.Text.IndexOf("ANS_" & Name & "=")
                    If P >= 0 Then Answer = F.OutputBox.Text.Substring(P + Name.Length + 5).Split({vbCr, vbLf}, StringSplitOptions.None)(0)
                    Return Answer IsNot Nothing
                End Function, 10)
        Run(Sub() GetInfoL.SetValue(F, False))
        Return Answer
    End Function

    ''' <summary>
    ''' Runs Act while a modal window that it opens (a message box, the URL box) is answered by
    ''' Answer; gives back the text the modal window showed.
    ''' </summary>
    Public Function WithDialog(ByVal Act As Action, ByVal Answer As Action(Of Form)) As String
        Dim Shown As String = Nothing
        Run(Sub()
                Dim Known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
                Dim T As New System.Windows.Forms.Timer With {.Interval = 200}
                AddHandler T.Tick, Sub()
                                       For Each D As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If Not Known.Contains(D) AndAlso D.Modal Then
                                               T.Stop()
                                               Shown = String.Join(" ", D.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic) _
                                                   .Where(Function(X) X.FieldType Is GetType(String)).Select(Function(X) CStr(X.GetValue(D))))
                                               Answer(D)
                                           End If
                                       Next
                                   End Sub
                T.Start()
                Act()
                T.Dispose()
            End Sub)
        Return Shown
    End Function

End Module

Public Module Engine

    ''' <summary>The running engine's command line, as the system shows it ("" when none runs).</summary>
    Public Function CommandLine() As String
        Dim Own As String = CStr(Process.GetCurrentProcess().Id)
        For Each D As String In Directory.GetDirectories("/proc").Where(Function(X) Val(Path.GetFileName(X)) > 0).OrderByDescending(Function(X) Val(Path.GetFileName(X)))
            Try
                Dim Stat As String() = File.ReadAllText(D & "/stat").Split(" "c)
                If Stat(1) = "(mplayer)" AndAlso Stat(3) = Own AndAlso Stat(2) <> "Z" Then
                    Return File.ReadAllText(D & "/cmdline").Replace(vbNullChar, " ")
                End If
            Catch ex As Exception
            End Try
        Next
        Return ""
    End Function

    ''' <summary>Clicks Item and waits for the engine to run again with its new command line.</summary>
    Public Function Restart(ByVal Item As Func(Of ToolStripItem)) As String
        Dim Before As IntPtr = MainWindow().ProcessHandle
        Run(Sub() Item().PerformClick())
        Assert.True(WaitFor(Function() MainWindow().ProcessHandle <> Before AndAlso CBool(Field("ProcessV"))), "the engine did not start again")
        Return CommandLine()
    End Function

End Module

Public Module Polling

    ''' <summary>Asks again, from the test's own thread, until Condition holds.</summary>
    Public Function Settles(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 10) As Boolean
        Dim Deadline As Date = Date.Now.AddSeconds(Seconds)
        Do
            If Condition() Then Return True
            If Date.Now > Deadline Then Return False
            Threading.Thread.Sleep(100)
        Loop
    End Function

End Module
