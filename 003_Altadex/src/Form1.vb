' Designer-generated half of a Windows Forms window that declares every menu item, label, text
' box, check box and panel as a WithEvents field, so event handlers written with Handles clauses
' elsewhere in the partial class can attach to them. It also holds the form's private state:
' counters, flags, a clock frequency and a set of text values that start empty. The constructor
' builds the controls through InitializeComponent, and Dispose tears the component container down
' before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each of these fields stays Nothing until InitializeComponent assigns it, and WithEvents
    ''' rewires any Handles-based handler whenever the field is reassigned. Friend access lets other
    ''' code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents QueryBackupSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendACommandToGroup1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendACommandToGroup0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppendSettingsToFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmplitudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetOutput3AmplitudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetOutput2AmplitudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetOutput1AmplitudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetOutput0AmplitudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetGroup0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Amplitude text boxes and labels exist only for indexes 0 through 2, while the hex boxes
    ''' below cover indexes 0 through 3, so code that loops over outputs must not assume every index
    ''' has an AmpN box.
    ''' </summary>
    Friend WithEvents Amplitude2 As System.Windows.Forms.Label
    Friend WithEvents LVCMOSFreqLabel As System.Windows.Forms.Label
    Friend WithEvents Amplitude0 As System.Windows.Forms.Label
    Friend WithEvents Amplitude1 As System.Windows.Forms.Label
    Friend WithEvents Amp2 As System.Windows.Forms.TextBox
    Friend WithEvents LVCMOSFreq As System.Windows.Forms.TextBox
    Friend WithEvents Amp0 As System.Windows.Forms.TextBox
    Friend WithEvents Amp1 As System.Windows.Forms.TextBox
    Friend WithEvents Amp2Hex As System.Windows.Forms.TextBox
    Friend WithEvents Phase2Hex As System.Windows.Forms.TextBox
    Friend WithEvents Amp3Hex As System.Windows.Forms.TextBox
    Friend WithEvents Phase3Hex As System.Windows.Forms.TextBox
    Friend WithEvents Amp0Hex As System.Windows.Forms.TextBox
    Friend WithEvents Phase0Hex As System.Windows.Forms.TextBox
    Friend WithEvents Amp1Hex As System.Windows.Forms.TextBox
    Friend WithEvents Phase1Hex As System.Windows.Forms.TextBox
    Friend WithEvents Freq3Hex As System.Windows.Forms.TextBox
    Friend WithEvents Freq2Hex As System.Windows.Forms.TextBox
    Friend WithEvents Freq1Hex As System.Windows.Forms.TextBox
    Friend WithEvents Freq0Hex As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Four check boxes, numbered 0 to 3, matching the four sets of frequency, phase and amplitude
    ''' hex boxes.
    ''' </summary>
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ClockLabel As System.Windows.Forms.Label
    Friend WithEvents IOUD As System.Windows.Forms.TextBox
    Friend WithEvents ClockSource As System.Windows.Forms.TextBox
    Friend WithEvents KpLabel As System.Windows.Forms.Label
    Friend WithEvents ExternalClockFrequency As System.Windows.Forms.TextBox
    Friend WithEvents ExternalClockFrequencyLabel As System.Windows.Forms.Label
    Friend WithEvents ClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterExternalClockFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetToExternalClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetToInternalClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetTo10MHzReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveExternalClockFrequencyToConfigFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearExternalClockFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFromFileToRAMTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewAvailableCOMPortsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayCurrentSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents Reference As System.Windows.Forms.TextBox
    Friend WithEvents PrescaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPrescalerValueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DividerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetDividerValueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetWaitTimeForToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LVCMOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurnOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurnOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LVCMOSOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    ''' <summary>
    ''' A plain Dim at class level makes these fields Private. Uninitialized numeric fields start at
    ''' 0 and Booleans at False, while gClockText starts as Nothing, so any read before its first
    ''' assignment must cope with Nothing.
    ''' </summary>
    Dim ComGp1Variable As Integer
    Dim ComGp0Variable As Integer
    Dim gClockText As String
    Dim ExternalClockFrequencyVariable As Double
    Dim StopRamLoad As Integer
    Dim ReferenceSet As Boolean
    Dim ReferenceLock As Boolean
    ''' <summary>
    ''' These strings start as empty strings rather than Nothing, so calls such as Length or string
    ''' comparisons on them do not throw before a real value is stored.
    ''' </summary>
    Dim gFrequency As String = ""
    Dim gPhase As String = ""
    Dim gAmplitude As String = ""
    ''' <summary>
    ''' The explicit False only restates the Boolean default.
    ''' </summary>
    Dim gLvcmosOut As Boolean = False
    Dim gPrescale As String = ""
    Dim gDivide As String = ""
    Dim gWait As String = ""
    Dim gIOUD As String = ""

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it does;
    ''' any setup code added here that touches a control belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning the call came from
        ' Dispose rather than the finalizer. The Nothing check covers a form whose designer code
        ' never created a components container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, letting the Form release its window handle and child
        ' controls even when there was no components container.
        MyBase.Dispose(disposing)
    End Sub

End Class
