Imports Xunit

''' <summary>Each job of 003_Altadex through its own menu item or button, with the stand-in on COM4.</summary>
Public Class JobTests
    Inherits PartTests

    Public Sub New()
        ' COM6 is the port SetComPortNumberQueriesThroughTheNewPort moves group 1 to, where a
        ' query must still answer.
        MyBase.New("003", "COM4", "COM6")
    End Sub

    ''' <summary>
    ''' Presses the Query button, passing on any answers for the dialogs it raises, and returns what
    ''' was seen.
    ''' </summary>
    Private Function Query(ByVal ParamArray Answers As String()) As Dialogs
        Return Click(Form.QueryButton, Answers)
    End Function

    <Fact>
    Public Sub StartQueryFillsTheBoxes()
        ' The start-up notice must have appeared. Start-up alone must also have filled the boxes
        ' with defaults: 10 shown to eleven decimals, phase 0.00, amplitude 100.0, prescaler and
        ' divider 1, and the LVCMOS output at 10.
        Assert.Contains("will attempt to establish communications", Started.AllSeen())
        Assert.Equal("4", Form.ComGp1.Text)
        Assert.Equal("10.00000000000 0.00 100.0 1 1 10.00000000000", String.Join(" ", Form.Freq2.Text, Form.Phase2.Text, Form.Amp2.Text, Form.Prescale.Text, Form.Divide.Text, Form.LVCMOSFreq.Text))
        Assert.Equal("Internal Not Set Automatic Not Entered", String.Join(" ", Form.ClockSource.Text, Form.Reference.Text, Form.IOUD.Text, Form.ExternalClockFrequency.Text))
    End Sub

    <Fact>
    Public Sub SetFrequencyWithTheInternalClock()
        ' The entry goes out unchanged after "f0", and the query shows it padded to eleven
        ' decimals.
        Click(Form.Set2FrequencyToolStripMenuItem, "123.456")
        Assert.Equal("f0 123.456" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("123.45600000000", Form.Freq2.Text)
    End Sub

    <Fact>
    Public Sub SetFrequencyLockedToTheTenMegahertzReference()
        ' "C R" selects the reference, and the query must report it as set and locked. A frequency
        ' set afterwards still reads back exactly.
        Click(Form.SetTo10MHzReferenceToolStripMenuItem)
        Assert.Equal("C R" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("Set and Locked", Form.Reference.Text)
        Click(Form.Set2FrequencyToolStripMenuItem, "100")
        Query()
        Assert.Equal("100.00000000000", Form.Freq2.Text)
    End Sub

    <Fact>
    Public Sub SetFrequencyWithAnEnteredExternalClock()
        ' The external clock frequency is entered first, then "Yes" answers the question whether a
        ' source is connected, and "C E" goes out. With a 500 clock, an entry of 10 goes out as
        ' 18.76499844740, yet the query reads 10 back. So the sent number is scaled to the entered
        ' clock.
        Click(Form.EnterExternalClockFrequencyToolStripMenuItem, "500")
        Dim Asked As Dialogs = Click(Form.SetToExternalClockToolStripMenuItem, "Yes")
        Assert.Contains("external clock source connected", Asked.AllSeen())
        Assert.Equal("C E" & vbCrLf, Form.CommandBox.Text)
        Query()
        Click(Form.Set2FrequencyToolStripMenuItem, "10")
        Assert.StartsWith("f0 18.76499844740", Form.CommandBox.Text)
        Query()
        Assert.Equal("External 500 10.00000000000", String.Join(" ", Form.ClockSource.Text, Form.ExternalClockFrequency.Text, Form.Freq2.Text))
    End Sub

    <Fact>
    Public Sub SetPhaseInDegrees()
        ' 90 degrees reads back as 90.00. RuleTests shows it goes out as 4096, a quarter of 16384.
        Click(Form.SetPhase0ToolStripMenuItem, "90")
        Query()
        Assert.Equal("90.00", Form.Phase2.Text)
    End Sub

    <Fact>
    Public Sub SetAmplitudeInPercent()
        ' Amplitude is entered in percent and read back with one decimal.
        Click(Form.SetOutput0AmplitudeToolStripMenuItem, "50")
        Query()
        Assert.Equal("50.0", Form.Amp2.Text)
    End Sub

    <Fact>
    Public Sub LvcmosOutputDisableAndEnable()
        ' When disabled, the box shows "Disabled" in place of a frequency; enabling brings back
        ' the default 10.
        Click(Form.DisableToolStripMenuItem)
        Query()
        Assert.Equal("Disabled", Form.LVCMOSFreq.Text)
        Click(Form.EnableToolStripMenuItem)
        Query()
        Assert.Equal("10.00000000000", Form.LVCMOSFreq.Text)
    End Sub

    <Fact>
    Public Sub TheBlankMenusLvcmosItemsDoTheSameJob()
        ' These items send "A D" and "A E" and give the same read-back as the LVCMOS items above.
        Click(Form.TurnOffToolStripMenuItem)
        Assert.Equal("A D" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("Disabled", Form.LVCMOSFreq.Text)
        Click(Form.TurnOnToolStripMenuItem)
        Assert.Equal("A E" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("10.00000000000", Form.LVCMOSFreq.Text)
    End Sub

    <Fact>
    Public Sub SetPrescalerValue()
        ' A prescaler of 2 halves the LVCMOS output: 10 / 2 = 5, shown as 5.000000000000.
        Click(Form.SetPrescalerValueToolStripMenuItem, "2")
        Query()
        Assert.Equal("2 5.000000000000", Form.Prescale.Text & " " & Form.LVCMOSFreq.Text)
    End Sub

    <Fact>
    Public Sub SetDividerValueIsSentLessOne()
        ' A divider of 10 goes out as 9, one less, while the query shows 10 again.
        Click(Form.SetDividerValueToolStripMenuItem, "10")
        Assert.Equal("D0 9" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("10", Form.Divide.Text)
    End Sub

    <Fact>
    Public Sub SetComPortNumberQueriesThroughTheNewPort()
        Dim Before As Integer = Altadex.My.Settings.ComGp1Config
        Try
            ' The display is cleared first, so the 10 in Freq2 afterwards can only come from a
            ' query made once the port changed to 6. The saved port goes back in Finally because
            ' My.Settings is shared by all tests.
            Click(Form.ClearComputerDisplayToolStripMenuItem)
            Click(Form.SetGroup1ToolStripMenuItem, "6")
            Assert.Equal(6, Altadex.My.Settings.ComGp1Config)
            Assert.Equal("6 10.00000000000", Form.ComGp1.Text & " " & Form.Freq2.Text)
        Finally
            Altadex.My.Settings.ComGp1Config = Before
        End Try
    End Sub

    <Fact>
    Public Sub ViewAvailableComPorts()
        ' The dialog listing the ports must carry this text and is dismissed with OK.
        Dim Seen As Dialogs = Click(Form.ViewAvailableCOMPortsToolStripMenuItem, "OK")
        Assert.Contains("COM Ports on This Computer", Seen.AllSeen())
    End Sub

    <Fact>
    Public Sub ClearRestoresFactoryDefaults()
        ' 42 is set first so that the reset has a change to undo.
        Click(Form.Set2FrequencyToolStripMenuItem, "42")
        Click(Form.ClearSettingsToFactoryDefaultsToolStripMenuItem)
        Assert.Contains("OK", Form.ResponseBox.Text)
        Query()
        Assert.Equal("10.00000000000", Form.Freq2.Text)
    End Sub

    <Fact>
    Public Sub ClearComputerDisplayEmptiesTheBoxes()
        Click(Form.ClearComputerDisplayToolStripMenuItem)
        ' Every listed box, including the command and reply boxes, must be empty; joining them
        ' checks all of them at once.
        Assert.Equal("", Form.Freq2.Text & Form.Phase2.Text & Form.Amp2.Text & Form.Prescale.Text & Form.Divide.Text & Form.ClockSource.Text & Form.CommandBox.Text & Form.ResponseBox.Text)
    End Sub

    <Fact>
    Public Sub ClearExternalClockFrequency()
        ' The entered value shows after a query, and clearing it brings back "Not Entered".
        Click(Form.EnterExternalClockFrequencyToolStripMenuItem, "400")
        Query()
        Assert.Equal("400", Form.ExternalClockFrequency.Text)
        Click(Form.ClearExternalClockFrequencyToolStripMenuItem)
        Query()
        Assert.Equal("Not Entered", Form.ExternalClockFrequency.Text)
    End Sub

    <Fact>
    Public Sub SaveSettingsToEeprom()
        ' Saving to EEPROM is the single command "s", and the reply starts with OK.
        Click(Form.SaveCurrentSettingsToolStripMenuItem)
        Assert.Equal("s" & vbCrLf, Form.CommandBox.Text)
        Assert.StartsWith("OK", Form.ResponseBox.Text)
    End Sub

    <Fact>
    Public Sub SaveExternalClockFrequencyToConfigFile()
        ' The old value is kept and put back in Finally, since My.Settings outlives the test.
        Dim Before As Double = Altadex.My.Settings.ExternalClockFreqConfig
        Try
            Click(Form.EnterExternalClockFrequencyToolStripMenuItem, "750")
            Click(Form.SaveExternalClockFrequencyToConfigFileToolStripMenuItem)
            Assert.Equal(750.0, Altadex.My.Settings.ExternalClockFreqConfig)
        Finally
            Altadex.My.Settings.ExternalClockFreqConfig = Before
        End Try
    End Sub

    <Fact>
    Public Sub UseInternalClockAfterTheExternalOne()
        ' "No" answers the connected-source question and OK answers the dialog after it, yet the
        ' query still shows External. "C I" then returns the clock to internal, and the reference
        ' reads Not Set again.
        Click(Form.EnterExternalClockFrequencyToolStripMenuItem, "300")
        Click(Form.SetToExternalClockToolStripMenuItem, "No", "OK")
        Query()
        Assert.Equal("External", Form.ClockSource.Text)
        Click(Form.SetToInternalClockToolStripMenuItem)
        Assert.Equal("C I" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("Internal Not Set", Form.ClockSource.Text & " " & Form.Reference.Text)
    End Sub

    <Fact>
    Public Sub SendACommandIsUpperCased()
        ' The lower-case entry goes out upper-cased as "F0 20" and still sets the frequency to 20.
        Click(Form.SendACommandToGroup1ToolStripMenuItem, "f0 20")
        Assert.Equal("F0 20" & vbCrLf, Form.CommandBox.Text)
        Assert.Contains("OK", Form.ResponseBox.Text)
        Query()
        Assert.Equal("20.00000000000", Form.Freq2.Text)
    End Sub

    <Fact>
    Public Sub RunCommandsFromFile()
        Dim File As String = IO.Path.Combine(Stand.Folder, "commands.txt")
        ' Fields are tab-separated in this order: frequency, phase, amplitude, prescaler, divider
        ' and wait time. The second line has "e" in place of a frequency and 45 as its phase. The
        ' query then shows the frequency still at 20 and the phase at 45, with the other fields
        ' from line one.
        IO.File.WriteAllText(File, "20" & vbTab & "90" & vbTab & "50" & vbTab & "2" & vbTab & "10" & vbTab & "0.01" & vbCrLf & "e" & vbTab & "45" & vbCrLf)
        Dim Seen As Dialogs = Click(Form.LoadFromFileToolStripMenuItem, File, "OK")
        Assert.Contains("Done Reading File", Seen.AllSeen())
        Query()
        Assert.Equal("20.00000000000 45.00 50.0 2 10", String.Join(" ", Form.Freq2.Text, Form.Phase2.Text, Form.Amp2.Text, Form.Prescale.Text, Form.Divide.Text))
    End Sub

    <Fact>
    Public Sub SavedDisplayedSettingsRunBack()
        Dim File As String = IO.Path.Combine(Stand.Folder, "saved.txt")
        ' The wait time set here is written as the sixth field. The two saves give two identical
        ' lines, so a save adds to the file rather than replacing it. The reset lets the load
        ' prove that the file brings back 30.
        Click(Form.SetWaitTimeForToolStripMenuItem, "0.5")
        Click(Form.Set2FrequencyToolStripMenuItem, "30")
        Query()
        Click(Form.SaveToFileToolStripMenuItem, File)
        Click(Form.SaveToFileToolStripMenuItem, File)
        Assert.Equal({"30.00000000000" & vbTab & "0.00" & vbTab & "100.0" & vbTab & "1" & vbTab & "1" & vbTab & "0.5", "30.00000000000" & vbTab & "0.00" & vbTab & "100.0" & vbTab & "1" & vbTab & "1" & vbTab & "0.5"}, IO.File.ReadAllLines(File))
        Click(Form.ClearSettingsToFactoryDefaultsToolStripMenuItem)
        Dim Seen As Dialogs = Click(Form.LoadFromFileToolStripMenuItem, File, "OK")
        Assert.Contains("Done Reading File", Seen.AllSeen())
        Query()
        Assert.Equal("30.00000000000", Form.Freq2.Text)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' Either outcome counts, as a closed form may be disposed or only hidden.
        Click(Form.ExitToolStripMenuItem)
        Assert.True(Form.IsDisposed Or Not Form.Visible)
    End Sub
End Class
