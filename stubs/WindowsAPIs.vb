' Stand-in for the kernel32 calls LMPlayer makes on the engine's process and pipes (ReadFile,
' WriteFile, PeekNamedPipe, WaitForMultipleObjects, CloseHandle, TerminateProcess), written in
' managed code so that it runs under Mono as well as .NET. CreateChildProcess starts the engine
' with piped standard input and output; two reader threads (standard output and standard error)
' buffer what the child writes, so that PeekNamedPipe can tell how many bytes wait and ReadFile
' hands them over.
Imports System.IO
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles

Public NotInheritable Class WindowsAPIs

    Public Const WAIT_TIMEOUT As UInteger = 258

    Private Class Child
        Public Process As Process
        Public Input As Stream
        Public Output As New MemoryStream
        Public Readers As Integer = 2
    End Class

    Private Shared ReadOnly Children As New Dictionary(Of IntPtr, Child)
    Private Shared ReadOnly ByHandle As New Dictionary(Of SafeHandle, Child)

    ''' <summary>
    ''' Starts FileName with Arguments, its standard input and output piped (standard error joins
    ''' the output); ProcessHandle is the child's own process handle. Answers False when the
    ''' program cannot be started.
    ''' </summary>
    Public Shared Function CreateChildProcess(ByVal FileName As String, ByVal Arguments As String, _
                                              ByRef ProcessHandle As IntPtr, _
                                              ByRef InputHandle As SafeFileHandle, _
                                              ByRef OutputHandle As SafeFileHandle) As Boolean
        Dim Info As New ProcessStartInfo(FileName, Arguments)
        Info.UseShellExecute = False
        Info.CreateNoWindow = True
        Info.RedirectStandardInput = True
        Info.RedirectStandardOutput = True
        Info.RedirectStandardError = True
        Dim C As New Child
        Try
            C.Process = Process.Start(Info)
        Catch ex As Exception
            Return False
        End Try
        C.Input = C.Process.StandardInput.BaseStream
        SyncLock Children
            ProcessHandle = C.Process.Handle
            InputHandle = CType(C.Input, FileStream).SafeFileHandle
            OutputHandle = CType(C.Process.StandardOutput.BaseStream, FileStream).SafeFileHandle
            Children(ProcessHandle) = C
            ByHandle(InputHandle) = C
            ByHandle(OutputHandle) = C
        End SyncLock
        For Each Source As Stream In {C.Process.StandardOutput.BaseStream, C.Process.StandardError.BaseStream}
            Dim T As New Thread(Sub() Pump(C, Source))
            T.IsBackground = True
            T.Start()
        Next
        Return True
    End Function

    Private Shared Sub Pump(ByVal C As Child, ByVal Source As Stream)
        Dim Buf(4095) As Byte
        Try
            Do
                Dim N As Integer = Source.Read(Buf, 0, Buf.Length)
                If N <= 0 Then Exit Do
                SyncLock C
                    C.Output.Seek(0, SeekOrigin.End)
                    C.Output.Write(Buf, 0, N)
                End SyncLock
            Loop
        Catch ex As Exception
        End Try
        SyncLock C
            C.Readers -= 1
        End SyncLock
    End Sub

    Private Shared Function Find(ByVal Handle As SafeHandle) As Child
        SyncLock Children
            Dim C As Child = Nothing
            If Handle IsNot Nothing Then ByHandle.TryGetValue(Handle, C)
            Return C
        End SyncLock
    End Function

    Private Shared Function Find(ByVal Handle As IntPtr) As Child
        SyncLock Children
            Dim C As Child = Nothing
            Children.TryGetValue(Handle, C)
            Return C
        End SyncLock
    End Function

    ''' <summary>Writes Count bytes of Buffer to the child's standard input.</summary>
    Public Shared Function WriteFile(ByVal Handle As SafeFileHandle, ByVal Buffer As Byte(), ByVal Count As UInteger, _
                                     ByRef Written As UInteger, ByVal Overlapped As Integer) As Boolean
        Dim C As Child = Find(Handle)
        If C Is Nothing OrElse Handle.IsClosed Then Return False
        Try
            C.Input.Write(Buffer, 0, CInt(Count))
            C.Input.Flush()
            Written = Count
            Return True
        Catch ex As Exception
            Written = 0
            Return False
        End Try
    End Function

    ''' <summary>Tells how many bytes of the child's output wait to be read, without taking them.</summary>
    Public Shared Function PeekNamedPipe(ByVal Handle As SafeFileHandle, ByVal Buffer As Byte(), ByVal Size As UInteger, _
                                         ByRef Read As UInteger, ByRef Available As UInteger, ByRef Left As UInteger) As Boolean
        Dim C As Child = Find(Handle)
        If C Is Nothing Then Return False
        SyncLock C
            Available = CUInt(C.Output.Length)
            ' Like a broken pipe: nothing waits and no writer is left.
            Return Available > 0 OrElse C.Readers > 0
        End SyncLock
    End Function

    ''' <summary>Takes up to Count waiting bytes of the child's output into Buffer.</summary>
    Public Shared Function ReadFile(ByVal Handle As SafeFileHandle, ByVal Buffer As Byte(), ByVal Count As UInteger, _
                                    ByRef Read As UInteger, ByVal Overlapped As Integer) As Boolean
        Dim C As Child = Find(Handle)
        If C Is Nothing Then Return False
        SyncLock C
            Dim Data As Byte() = C.Output.ToArray()
            Dim N As Integer = Math.Min(CInt(Count), Data.Length)
            Array.Copy(Data, Buffer, N)
            C.Output.SetLength(0)
            C.Output.Write(Data, N, Data.Length - N)
            Read = CUInt(N)
            Return N > 0
        End SyncLock
    End Function

    ''' <summary>
    ''' Handles(0) is a child process, Handles(1) a wait handle's native handle. Answers the index
    ''' of the first one that is signalled (a process once it has exited), else WAIT_TIMEOUT after
    ''' Milliseconds.
    ''' </summary>
    Public Shared Function WaitForMultipleObjects(ByVal Count As UInteger, ByVal [Handles] As IntPtr(), _
                                                  ByVal WaitAll As Boolean, ByVal Milliseconds As UInteger) As UInteger
        Dim Deadline As Date = Date.Now.AddMilliseconds(Milliseconds)
        Do
            For i As Integer = 0 To CInt(Count) - 1
                Dim C As Child = Find([Handles](i))
                If C IsNot Nothing Then
                    If C.Process.HasExited Then Return CUInt(i)
                ElseIf [Handles](i) <> IntPtr.Zero Then
                    Using E As New ManualResetEvent(False)
                        Dim Own As SafeWaitHandle = E.SafeWaitHandle
                        E.SafeWaitHandle = New SafeWaitHandle([Handles](i), False)
                        Dim Signalled As Boolean = E.WaitOne(0)
                        E.SafeWaitHandle = Own
                        If Signalled Then Return CUInt(i)
                    End Using
                End If
            Next
            If Date.Now >= Deadline Then Return WAIT_TIMEOUT
            Thread.Sleep(10)
        Loop
    End Function

    ''' <summary>
    ''' Ends the child process (ExitCode is not used); where /proc tells, the processes it forked
    ''' (the engine's stream cache) end with it, as its threads do on Windows.
    ''' </summary>
    Public Shared Function TerminateProcess(ByVal ProcessHandle As IntPtr, ByVal ExitCode As UInteger) As Boolean
        Dim C As Child = Find(ProcessHandle)
        If C Is Nothing Then Return False
        Try
            If C.Process.HasExited Then Return True
            If Directory.Exists("/proc") Then
                For Each D As String In Directory.GetDirectories("/proc")
                    Try
                        If File.ReadAllText(D & "/stat").Split(")"c).Last().Split(" "c)(2) = CStr(C.Process.Id) Then Process.GetProcessById(CInt(Path.GetFileName(D))).Kill()
                    Catch ex As Exception
                    End Try
                Next
            End If
            C.Process.Kill()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Lets go of a process handle; the process itself runs on.</summary>
    Public Shared Function CloseHandle(ByVal Handle As IntPtr) As Boolean
        SyncLock Children
            Dim C As Child = Nothing
            If Not Children.TryGetValue(Handle, C) Then Return False
            Children.Remove(Handle)
            For Each K As SafeHandle In ByHandle.Where(Function(P) P.Value Is C).Select(Function(P) P.Key).ToList()
                ByHandle.Remove(K)
            Next
        End SyncLock
        Return True
    End Function

End Class
