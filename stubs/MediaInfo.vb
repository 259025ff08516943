' Stand-in for MediaArea's MediaInfo wrapper class (MediaInfoDLL.vb), with only the members that
' LMPlayer calls. It hands the work to the MediaInfo library (libmediainfo) through its narrow
' MediaInfoA_* entry points, passing and reading strings as UTF-8.
Imports System.Runtime.InteropServices
Imports System.Text

Public Class MediaInfo

    Private Declare Function MediaInfoA_New Lib "libmediainfo.so.0" () As IntPtr
    Private Declare Sub MediaInfoA_Delete Lib "libmediainfo.so.0" (ByVal Handle As IntPtr)
    Private Declare Function MediaInfoA_Open Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal FileName As Byte()) As UIntPtr
    Private Declare Sub MediaInfoA_Close Lib "libmediainfo.so.0" (ByVal Handle As IntPtr)
    Private Declare Function MediaInfoA_Inform Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal Reserved As UIntPtr) As IntPtr
    Private Declare Function MediaInfoA_Get Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal StreamKind As Integer, ByVal StreamNumber As UIntPtr, ByVal Parameter As Byte(), ByVal KindOfInfo As Integer, ByVal KindOfSearch As Integer) As IntPtr
    Private Declare Function MediaInfoA_Option Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal Option_ As Byte(), ByVal Value As Byte()) As IntPtr

    Private Handle As IntPtr

    Public Sub New()
        Handle = MediaInfoA_New()
        MediaInfoA_Option(Handle, Utf8("CharSet"), Utf8("UTF-8"))
    End Sub

    Protected Overrides Sub Finalize()
        If Handle <> IntPtr.Zero Then MediaInfoA_Delete(Handle)
        MyBase.Finalize()
    End Sub

    ''' <summary>Opens a file and reads its information. Answers 1 on success, 0 on failure.</summary>
    Public Function Open(ByVal FileName As String) As Integer
        Return CInt(MediaInfoA_Open(Handle, Utf8(FileName)).ToUInt32())
    End Function

    Public Sub Close()
        MediaInfoA_Close(Handle)
    End Sub

    ''' <summary>The report of the open file, in the form the last options chose.</summary>
    Public Function Inform() As String
        Return FromUtf8(MediaInfoA_Inform(Handle, UIntPtr.Zero))
    End Function

    ''' <summary>One field's text by its name, e.g. Get_(1, 0, "ScanType") for the first video stream.</summary>
    Public Function Get_(ByVal StreamKind As Integer, ByVal StreamNumber As Integer, ByVal Parameter As String) As String
        Return FromUtf8(MediaInfoA_Get(Handle, StreamKind, New UIntPtr(CUInt(StreamNumber)), Utf8(Parameter), 1, 0))
    End Function

    Public Function Option_(ByVal Option__ As String, ByVal Value As String) As String
        Return FromUtf8(MediaInfoA_Option(Handle, Utf8(Option__), Utf8(Value)))
    End Function

    Private Shared Function Utf8(ByVal S As String) As Byte()
        Return Encoding.UTF8.GetBytes(S & ChrW(0))
    End Function

    Private Shared Function FromUtf8(ByVal P As IntPtr) As String
        If P = IntPtr.Zero Then Return ""
        Dim Length As Integer = 0
        While Marshal.ReadByte(P, Length) <> 0
            Length += 1
        End While
        Dim Bytes(Length - 1) As Byte
        Marshal.Copy(P, Bytes, 0, Length)
        Return Encoding.UTF8.GetString(Bytes)
    End Function

End Class
