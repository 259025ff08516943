' Holds the main form's shared state and its native Windows imports. Beside the WithEvents control
' and timer fields, it declares user32 and kernel32 functions for four jobs: dragging a window by
' its client area, trimming memory, reading and setting process priority, and converting between
' long and short file paths. Several fields are declared As Object, so any operations on them are
' resolved at run time through late binding.
Imports Microsoft
Imports System.Threading
Imports System.IO.Ports
Imports Microsoft.Win32.SafeHandles
Imports System.Text
Imports System.Runtime.InteropServices

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' SafeFileHandle wraps an operating-system handle and closes it when disposed or finalized, so
    ''' code that keeps this handle must not also close the raw value itself.
    ''' </summary>
    Public OutputHandle As SafeFileHandle
    Private InputHandle As SafeFileHandle
    Private SliderGrabX As Long
    Private SliderDragging As Boolean
    Private VolumeSliderGrabX As Long
    Private VolumeSliderDragging As Boolean
    ''' <summary>
    ''' Stays Nothing until assigned, so code that reads it needs a Nothing check before indexing.
    ''' </summary>
    Public DragDropV() As String
    Public URLValPublic As String
    Public ListValPublic As String
    '変数の宣言

    Private Declare Function ReleaseCapture Lib "user32" () As Integer
    ''' <summary>
    ''' Declared with the wide-character alias and IntPtr parameters, so it marshals correctly in
    ''' both 32-bit and 64-bit processes. With ReleaseCapture, HTCAPTION and WM_NCLBUTTONDOWN it
    ''' forms the usual drag pattern: release mouse capture, then send WM_NCLBUTTONDOWN with
    ''' HTCAPTION so Windows treats a client-area press as a press on the title bar.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" _
        Alias "SendMessageW" (ByVal hwnd As IntPtr, _
                             ByVal uMsg As Integer, _
                             ByVal wParam As IntPtr, _
                             ByVal lParam As IntPtr) As IntPtr
    ''' <summary>
    ''' Passing -1 as both the minimum and the maximum asks Windows to trim the process working set,
    ''' paging out memory it can spare.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, _
                             ByVal minimumWorkingSetSize As Integer, _
                             ByVal maximumWorkingSetSize As Integer) As Integer
    ''' <summary>
    ''' The handle parameter is an Integer. GetCurrentProcess returns a pseudo-handle for the
    ''' calling process, so its result can be passed straight in and needs no closing.
    ''' </summary>
    Public Declare Function SetPriorityClass Lib "kernel32" (ByVal HPROCESS As Integer, _
                             ByVal dwPriorityClass As Integer) As Integer
    Public Declare Function GetPriorityClass Lib "kernel32" (ByVal HPROCESS As Integer) As Integer
    Public Declare Function GetCurrentProcess Lib "kernel32" () As Integer
    ''' <summary>
    ''' Auto lets the marshaler pick the wide entry point. The StringBuilder must have a capacity of
    ''' at least intBufferSize. The return value is the number of characters written, the size
    ''' needed if the buffer was too small, or 0 on failure.
    ''' </summary>
    Private Declare Auto Function GetShortPathName Lib "kernel32.dll" (ByVal strLongPath As String, _
                             ByVal objStringBuilder As StringBuilder, _
                             ByVal intBufferSize As Integer) As Integer
    Private Declare Auto Function GetLongPathName Lib "kernel32.dll" (ByVal strShortPath As String, _
                             ByVal objStringBuilder As StringBuilder, _
                             ByVal intBufferSize As Integer) As Integer
    ''' <summary>
    ''' Hit-test value for the caption, sent with WM_NCLBUTTONDOWN (0xA1) so a press behaves like
    ''' one on the title bar.
    ''' </summary>
    Private Const HTCAPTION As Integer = 2
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Public BottomPanelH As Double
    ''' <summary>
    ''' Being Object, arithmetic or comparison on this field is resolved only at run time, and a
    ''' wrong type fails then rather than at compile time.
    ''' </summary>
    Private CursorIdleTicks As Object
    ''' <summary>
    ''' These four are Strings, so they must be converted before any use as sizes or coordinates.
    ''' </summary>
    Private RzWidth As String
    Private RzHeight As String
    Private RzX As String
    Private RzY As String
    '------------------起動時の設定----------------
    ''' <summary>
    ''' These are also Object and are late-bound like OldX and its neighbours.
    ''' </summary>
    Private ForwardTimerMV As Object
    Private BackwardTimerMV As Object
    Private GETPPV As Integer

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Standard designer container: components added to it are disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    Friend WithEvents FontSlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontBgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SubConfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StyleInfo As System.Windows.Forms.Label
    Friend WithEvents MPlayerLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizeMotionVectorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizeBlockTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPriorityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThreadMPEG12H264OnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRealtimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PHighToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PAboveNormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PNormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PBelowNormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PIdleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputBox As System.Windows.Forms.TextBox
    Friend WithEvents DTAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DT8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can touch controls
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents ForwardTimerM As System.Windows.Forms.Timer
    Friend WithEvents BackwardTimerM As System.Windows.Forms.Timer
    Friend WithEvents LMoveTimer2 As System.Windows.Forms.Timer
    Friend WithEvents SoundM As System.Windows.Forms.Timer
    Friend WithEvents GETPP As System.Windows.Forms.Timer
    Friend WithEvents PlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrevFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
End Class
