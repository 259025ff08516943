' Declares the main form's shared state: a handle, a thread signal, flags, window geometry,
' playback and picture settings, equalizer and subtitle style defaults, and Korean display
' strings, all set by field initializers. These initializers run during construction before
' InitializeComponent, so designer code and everything after it see the defaults. Fields declared
' with Dim are private to the form, while Public ones can be read and written by other code.
' Dispose releases the component container and always hands off to the base Form.
Imports System.Threading
Imports System.Net.Sockets
Imports System.Net.Dns
Imports Microsoft.Win32
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' IntPtr.Zero means no handle is held yet, so check for it before using the value.
    ''' </summary>
    Public ProcessHandle As IntPtr = IntPtr.Zero
    Dim StartTimeOffset As Single = 0
    ''' <summary>
    ''' Starts nonsignaled; as a manual-reset event, once Set it releases every waiting thread and
    ''' stays open until Reset is called.
    ''' </summary>
    Dim ThreadSignal As New ManualResetEvent(False)
    Public URLSignalPublic As Long = 0
    Public ListSignalPublic As Long = 0
    Public NewPSLeft As Double = 0
    Public NewPSTop As Double = 0
    Public NewPSWidth As Double = 0
    Public NewPSHeight As Double = 0
    Public F_Left As Double = 0
    Public F_Top As Double = 0
    Public F_Width As Double = 0
    Public F_Height As Double = 0
    ''' <summary>
    ''' Holds the enum member's name as text rather than a FormWindowState value, so any comparison
    ''' must match this exact string.
    ''' </summary>
    Public F_WindowState As String = "FormWindowState.Normal"
    Public StrFullV As String = ""
    Public BottomPanelTemp As Boolean = False
    ''' <summary>
    ''' Typed Object, so each holds a boxed value and arithmetic on them is late-bound; all four
    ''' start as boxed Integer zeros.
    ''' </summary>
    Dim OldX As Object = 0, OldY As Object = 0, NewX As Object = 0, NewY As Object = 0
    Dim MVHide As Boolean = False, MVShow As Boolean = False
    Public CommandV As String = ""
    Dim NowTimeSecV As Double = 0
    Dim RefBool As Boolean = False
    Public OpenVL As Boolean = False
    ''' <summary>
    ''' PlayVL and PlayVLR start with opposite words, PAUSE versus PLAY.
    ''' </summary>
    Public PlayVL As String = "PAUSE"
    Dim PlayVLR As String = "PLAY"
    Dim rateM As Single = 1
    Public FilePathV As String = ""
    Public EXITV As Integer = 0
    Public brightnessVS As Integer = 0, contrastVS As Integer = 0, saturationVS As Integer = 0
    Public hueVS As Integer = 0, gammaVS As Integer = 0
    Dim AspectOutputV As Double = 0
    Dim AsWidthV As Integer = 0, AsHeightV As Integer = 0
    Dim DetailInfoTextLog As String = "", DetailInfoBool As Boolean = False
    Dim RefAudioStream As String = "", RefAudioStreamFStr As String = "", RefSubtitleStreamFStr As String = ""
    Public InfoLoopExit As Boolean = False
    Dim audio_delayV As Single = 0
    Dim SubTask As Boolean = False, SubTaskLoop1 As Boolean = False, SubTaskLoop2 As Boolean = False
    Dim MsgSendTaskV As Boolean = False
    Public EQ1V As Integer = 0, EQ2V As Integer = 0, EQ3V As Integer = 0, EQ4V As Integer = 0, EQ5V As Integer = 0
    Public EQ6V As Integer = 0, EQ7V As Integer = 0, EQ8V As Integer = 0, EQ9V As Integer = 0, EQ10V As Integer = 0, EQCHKV As Boolean = False
    Dim sub_delayV As Single = 0
    Public SizeUpDownV As Integer = 18, ScaleUpDownV As Single = 1.0, LineSUpDownV As Integer = 0
    Public BoldCheckBoxV As Boolean = False, ItalicCheckBoxV As Boolean = False
    ''' <summary>
    ''' As signed 32-bit values, -1 is 0xFFFFFFFF and -16777216 is 0xFF000000, so both have every
    ''' top-byte bit set, while the low three bytes are all ones in the first and all zero in the
    ''' second.
    ''' </summary>
    Public PrimaryColourPanelV As Integer = -1, OutlineColourPanelV As Integer = -16777216
    Public BackColourPanelV As Integer = -16777216, PrimaryColourTrackBarV As Integer = 0
    Public OutlineColourTrackBarV As Integer = 0, BackColourTrackBarV As Integer = 128
    Public MarginVUpDownV As Integer = 10, OutlineUpDownV As Single = 1.0, ShadowUpDownV As Single = 1.0
    ''' <summary>
    ''' The encoding is stored by its display text, so any lookup must match this exact string.
    ''' </summary>
    Public BorderStyleV As Integer = 1, EncComboBoxV As String = "Korean(EUC-KR)"
    Public UTF8CHKV As Boolean = True, UnicodeCHKV As Boolean = True, setassCheckBoxV As Boolean = True
    Public FontComboBoxV As String = ""
    Public NSizeNumericUpDownV As Single = 5.0, NPosNumericUpDownV As Integer = 97
    Public NOutlineNumericUpDownV As Single = 2.0, NBlurNumericUpDownV As Single = 2.0
    Dim SEEKSTA As Boolean = False, InterlacedVStr As String = ""
    Dim GetInfoL As Boolean = True
    Public submode As String = ""
    Dim ProcessV As Boolean = False
    Dim FileFormat As String = ""
    Dim CacheBool As Boolean = False
    ''' <summary>
    ''' playlistback and FontComboBoxStrV are control instances created by their initializers when
    ''' the form is constructed.
    ''' </summary>
    Public playlistback As New ListView
    Public PlaylistCWidth As Integer = 300
    ''' <summary>
    ''' -1 lies below any zero-based index, so both start pointing at no item.
    ''' </summary>
    Public PlayIndexID As Integer = -1, SelectPlayIndexID As Integer = -1
    Dim PlaySign As Boolean = False, ExitSign As Boolean = False
    Public FontRegKey As String = ""
    Public FontComboBoxStrV As New ComboBox
    Public PrevListSignBool As Boolean = False
    Dim PlayBTNSign As Boolean = False
    Dim LangToolStripMenuItemV As String = "Auto-select"
    ''' <summary>
    ''' Both time strings start at zero in hours:minutes:seconds form.
    ''' </summary>
    Dim nowhms As String = "00:00:00" 'hours, minutes, and seconds
    Dim totalhms As String = "00:00:00"
    Public FontPathV As String = ""


    'Translation
    Dim MainFormPlayBTN As String = "재생"
    Dim MainFormPauseBTN As String = "일시정지"
    Dim MainFormSoundOSD As String = "사운드 크기:"
    Dim MainFormMoveOSD As String = "탐색"
    Dim MainFormSpeedXOSD As String = "재생 속도:"
    Dim MainFormMuteOSD As String = "음소거"
    Dim MainFormXMuteOSD As String = "음소거 해제"
    'Option TSP
    Dim MainFormbrightnessOSD As String = "영상 명도:"
    Dim MainFormcontrastOSD As String = "영상 대비:"
    Dim MainFormsaturationOSD As String = "영상 채도:"
    Dim MainFormhueOSD As String = "영상 색상:"
    Dim MainFormgammaOSD As String = "영상 감마:"
    Dim MainFormScDefOSD As String = "영상 기본값으로"
    'Audio
    Dim MainFormABalanceOSD As String = "모든 채널"
    Dim MainFormLBalanceOSD As String = "좌측 채널"
    Dim MainFormRBalanceOSD As String = "우측 채널"
    Dim MainFormSyncFast As String = "초 빠르게"
    Dim MainFormSyncSlow As String = "초 느리게"
    Dim MainFormSyncFOSD As String = "오디오 싱크 증가"
    Dim MainFormSyncSOSD As String = "오디오 싱크 감소"
    Dim MainFormSyncDOSD As String = "오디오 기본 싱크"
    'Subs
    Dim MainFormSubShowOnOSD As String = "자막 보이기"
    Dim MainFormSubShowOffOSD As String = "자막 숨기기"
    Dim MainFormSSyncFOSD As String = "자막 싱크 증가"
    Dim MainFormSSyncSOSD As String = "자막 싱크 감소"
    Dim MainFormSSyncDOSD As String = "자막 기본 싱크"
    Dim MainFormSScaleOSD As String = "자막크기:"
    'Other
    Dim MainFormRefreshOSD As String = "설정을 적용하는 중"
    Dim MainFormInSubOSD As String = "내장 자막:"
    Dim FontNameV As String = "GULIM.TTC"


    Public MainSupportedFilesStr As String = "지원하는 파일"
    Public MainVideoFilesStr As String = "비디오 파일"
    Public MainAudioFilesStr As String = "오디오 파일"
    Public MainAllFilesStr As String = "모든 파일"

    ''' <summary>
    ''' The opening and closing parentheses are kept as fields alongside the other display strings.
    ''' </summary>
    Dim MainFormGS As String = "("
    Dim MainFormGE As String = ")"

    ''' <summary>
    ''' Field initializers have already run when InitializeComponent is called, so designer code
    ''' sees the defaults above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if components.Dispose throws.
        Try
            ' When disposing is False, as on the finalizer path, the component container is left
            ' alone and only the base class cleans up.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.

End Class
