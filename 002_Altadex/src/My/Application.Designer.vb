Option Strict On
Option Explicit On

Namespace My

    ' The application framework starts the program here: Form1 is the main form, and the
    ' settings (the chosen COM ports) are saved when the program closes.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Altadex.Form1
        End Sub

        ' Mono saves a setting that still holds its default as an empty value; setting each value
        ' again before the settings' own save handler runs makes it write the value itself.
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As Global.System.EventArgs) Handles Me.Shutdown
            For Each Value As Global.System.Configuration.SettingsPropertyValue In Global.Altadex.My.MySettings.Default.PropertyValues
                Value.PropertyValue = Value.PropertyValue
            Next
        End Sub
    End Class

End Namespace
