' Designer-managed half of a Windows Forms window, whose constructor builds the controls through
' InitializeComponent and whose Dispose frees the component container before base cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class attach to these menu items with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents ViewAvailableCOMPortsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayCurrentSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region " Declarations "
    Dim ComGp1Variable As Integer
    Dim ComGp0Variable As Integer
    Dim ExternalClockFrequencyVariable As String
    Dim StopRamLoad As Integer
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, and only if the container
        ' exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
