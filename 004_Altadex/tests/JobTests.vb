Imports Xunit

''' <summary>Each job of 004_Altadex through its own menu item or button, with the stand-in on COM4.</summary>
Public Class JobTests
    Inherits PartTests

    Public Sub New()
        ' Only the series name is given; ComGp1 starts at the saved ComGp1Config, as the first
        ' test checks.
        MyBase.New("004")
    End Sub

    Private Function Query(ByVal ParamArray Answers As String()) As Dialogs
        Return Click(Form.QueryButton, Answers)
    End Function

    ''' <summary>
    ''' Joins the given boxes' text with single spaces, so N empty boxes give N-1 spaces.
    ''' </summary>
    Private Function Outputs(ByVal ParamArray Boxes As TextBox()) As String
        Return String.Join(" ", Boxes.Select(Function(Box) Box.Text))
    End Function

    <Fact>
    Public Sub StartShowsTheSavedPortAndExternalClock()
        ' The port box shows the saved port before any query, and the external clock box shows the
        ' saved clock after one.
        Assert.Equal(Altadex.My.Settings.ComGp1Config.ToString(), Form.ComGp1.Text)
        Query()
        Assert.Equal(Altadex.My.Settings.ExternalClockFreqConfig.ToString(), Form.ExternalClockFrequency.Text)
    End Sub

    <Fact>
    Public Sub SetEachOutputsFrequency()
        ' Each output has its own item, and 0 and 171 are the frequency bounds. Values read back
        ' with seven decimals, and the last command shows the output digit after "f".
        Click(Form.Set0FrequencyToolStripMenuItem, "0")
        Click(Form.Set1FrequencyToolStripMenuItem, "12.5")
        Click(Form.Set2FrequencyToolStripMenuItem, "100.1234567")
        Click(Form.Set3FrequencyToolStripMenuItem, "171")
        Assert.Equal("f3 171" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("0.0000000 12.5000000 100.1234567 171.0000000", Outputs(Form.Freq0, Form.Freq1, Form.Freq2, Form.Freq3))
    End Sub

    <Fact>
    Public Sub SetEachOutputsPhase()
        ' Phase is entered as bits out of 16384: 4096 is 90.00 degrees and 8192 is 180.00. For
        ' 16383, 16383 × 360 / 16384 = 359.978, shown as 359.98. The Hex boxes echo the entered
        ' numbers.
        Click(Form.SetPhase0ToolStripMenuItem, "4096")
        Click(Form.SetPhase1ToolStripMenuItem, "8192")
        Click(Form.SetPhase2ToolStripMenuItem, "0")
        Click(Form.SetPhase3ToolStripMenuItem, "16383")
        Query()
        Assert.Equal("90.00 180.00 0.00 359.98", Outputs(Form.Phase0, Form.Phase1, Form.Phase2, Form.Phase3))
        Assert.Equal("4096 8192 0 16383", Outputs(Form.Phase0Hex, Form.Phase1Hex, Form.Phase2Hex, Form.Phase3Hex))
    End Sub

    <Fact>
    Public Sub SetEachOutputsAmplitude()
        ' Amplitude is entered from 0 to 1023. 1023 is 100.0 percent, and 512 gives 512 / 1023 ×
        ' 100 = 50.05, shown as 50.0. Three percent boxes are compared, while all four raw boxes
        ' are.
        Click(Form.SetOutput0AmplitudeToolStripMenuItem, "0")
        Click(Form.SetOutput1AmplitudeToolStripMenuItem, "1023")
        Click(Form.SetOutput2AmplitudeToolStripMenuItem, "512")
        Click(Form.SetOutput3AmplitudeToolStripMenuItem, "100")
        Query()
        Assert.Equal("0.0 100.0 50.0", Outputs(Form.Amp0, Form.Amp1, Form.Amp2))
        Assert.Equal("0 1023 512 100", Outputs(Form.Amp0Hex, Form.Amp1Hex, Form.Amp2Hex, Form.Amp3Hex))
    End Sub

    <Fact>
    Public Sub SetComPortNumberAndViewPorts()
        Dim Before As Integer = Altadex.My.Settings.ComGp1Config
        Try
            ' Port 12 is shown and saved. The old setting goes back in Finally because My.Settings
            ' is shared across tests.
            Click(Form.SetGroup1ToolStripMenuItem, "12")
            Assert.Equal("12", Form.ComGp1.Text)
            Assert.Equal(12, Altadex.My.Settings.ComGp1Config)
        Finally
            Altadex.My.Settings.ComGp1Config = Before
        End Try
        Assert.Contains("COM Ports on This Computer", Click(Form.ViewAvailableCOMPortsToolStripMenuItem, "OK").AllSeen())
    End Sub

    <Fact>
    Public Sub ClearDisplayAndFactoryDefaults()
        ' A query fills the boxes first so the clear has something to empty; seven empty boxes
        ' joined give six spaces. The reset then brings output 0 back to 10.
        Click(Form.Set0FrequencyToolStripMenuItem, "50")
        Query()
        Click(Form.ClearComputerDisplayToolStripMenuItem)
        Assert.Equal("      ", Outputs(Form.Freq0, Form.Phase0, Form.Amp0, Form.ClockSource, Form.Kp, Form.CommandBox, Form.ResponseBox))
        Click(Form.ClearSettingsToFactoryDefaultsToolStripMenuItem)
        Assert.Contains("OK", Form.ResponseBox.Text)
        Query()
        Assert.Equal("10.0000000", Form.Freq0.Text)
    End Sub

    <Fact>
    Public Sub ExternalClockFrequencyEnteredSavedAndCleared()
        Dim Before As Double = Altadex.My.Settings.ExternalClockFreqConfig
        Try
            ' The item first asks a question answered "Yes", then takes 20. After clearing, the
            ' query shows 0 rather than an empty box.
            Click(Form.EnterExternalClockFrequencyToolStripMenuItem, "Yes", "20")
            Assert.Equal("20", Form.ExternalClockFrequency.Text)
            Click(Form.SaveExternalClockFrequencyToConfigFileToolStripMenuItem)
            Assert.Equal(20.0, Altadex.My.Settings.ExternalClockFreqConfig)
            Click(Form.ClearExternalClockFrequencyToolStripMenuItem)
            Query()
            Assert.Equal("0", Form.ExternalClockFrequency.Text)
        Finally
            Altadex.My.Settings.ExternalClockFreqConfig = Before
        End Try
    End Sub

    <Fact>
    Public Sub SaveSettingsToEeprom()
        Click(Form.SaveCurrentSettingsToolStripMenuItem)
        Assert.StartsWith("OK", Form.ResponseBox.Text)
    End Sub

    <Fact>
    Public Sub ClockSourceFollowsTheClockMenu()
        ' The external frequency is entered before switching. The switch asks a question answered
        ' "Yes" and sends "C E", and the query follows the clock menu both ways.
        Click(Form.EnterExternalClockFrequencyToolStripMenuItem, "Yes", "10")
        Click(Form.Set409AToExternalClockOperationToolStripMenuItem, "Yes")
        Assert.Equal("C E" & vbCrLf, Form.CommandBox.Text)
        Query()
        Assert.Equal("External", Form.ClockSource.Text)
        Click(Form.Set409AToInternalClockOperationToolStripMenuItem)
        Query()
        Assert.Equal("Internal", Form.ClockSource.Text)
    End Sub

    <Fact>
    Public Sub SetClockMultiplierIsSentInHex()
        ' The multiplier goes out as two hex digits, so 10 becomes "0A". The query then shows 10
        ' and raises a dialog mentioning "not 15", answered OK.
        Click(Form.SetClockMultiplierForExternalClockToolStripMenuItem, "10")
        Assert.Equal("Kp 0A" & vbCrLf, Form.CommandBox.Text)
        Assert.Contains("OK", Form.ResponseBox.Text)
        Dim Seen As Dialogs = Query("OK")
        Assert.Equal("10", Form.Kp.Text)
        Assert.Contains("not 15", Seen.AllSeen())
    End Sub

    <Fact>
    Public Sub SendACommandAndDisplayCurrentSettingsMenu()
        ' Raw commands go out upper-cased, and DisplayCurrentSettings refreshes the boxes as the
        ' Query button does.
        Click(Form.SendACommandToGroup1ToolStripMenuItem, "f1 33")
        Assert.Equal("F1 33" & vbCrLf, Form.CommandBox.Text)
        Click(Form.DisplayCurrentSettingsToolStripMenuItem)
        Assert.Equal("33.0000000", Form.Freq1.Text)
    End Sub

    <Fact>
    Public Sub RunCommandsFromFile()
        Dim File As String = IO.Path.Combine(Stand.Folder, "script.txt")
        ' Each script line holds, separated by single spaces, the output digit and the frequency
        ' as three digits, a point and seven decimals. Then come a five-digit phase, a four-digit
        ' amplitude and a four-digit dwell, 29 characters in all.
        IO.File.WriteAllLines(File, {"2 020.5000000 04096 0512 0000", "3 001.0000000 00000 0000 0000"})
        Assert.Contains("Completed Loading Settings from File", Click(Form.LoadFromFileToolStripMenuItem, File, "OK").AllSeen())
        Query()
        Assert.Equal("20.5000000 4096 512 1.0000000 0", Outputs(Form.Freq2, Form.Phase2Hex, Form.Amp2Hex, Form.Freq3, Form.Amp3Hex))
    End Sub

    <Fact>
    Public Sub LoadFromFileToRamTable()
        Dim File As String = IO.Path.Combine(Stand.Folder, "table.txt")
        ' Table lines come in pairs, table 0 then table 1, and the second pair becomes entry 0001.
        ' Its table 1 line goes out as "t1 0001": 40 × 10^7 = 400000000 is hex 17D78400, the phase
        ' is 0000, amplitude 1023 is 03FF, and dwell 1 is 01.
        IO.File.WriteAllLines(File, {"0 010.0000000 00000 1023 0010", "1 020.0000000 04096 0512 0020", "0 030.0000000 00000 1023 0255", "1 040.0000000 00000 1023 0001"})
        Assert.Contains("Completed Loading Settings from File", Click(Form.LoadFromFileToRAMTableToolStripMenuItem, File, "OK").AllSeen())
        Assert.Equal("t1 0001 17D78400,0000,03FF,01" & vbCrLf, Form.CommandBox.Text)
        Assert.StartsWith("Sent t1 0001", Form.ResponseBox.Text)
    End Sub

    <Fact>
    Public Sub SavedAndAppendedTickedOutputsRunBack()
        Dim File As String = IO.Path.Combine(Stand.Folder, "saved.txt")
        Click(Form.Set2FrequencyToolStripMenuItem, "77.5")
        Click(Form.SetPhase2ToolStripMenuItem, "100")
        Query()
        ' Unticking a box leaves that output out of saves, and its label says so. With 0 and 1
        ' unticked, only outputs 2 and 3 are written, with phase 100 as 00100 and the dwell as
        ' 0001. Unticking 3 as well makes the append add only output 2's line, giving three lines.
        Form.CheckBox0.Checked = False
        Form.CheckBox1.Checked = False
        Assert.Equal("Save Settings Disabled", Form.CheckBox1.Text)
        Click(Form.SaveToFileToolStripMenuItem, File)
        Assert.Equal({"2 077.5000000 00100 1023 0001", "3 010.0000000 00000 1023 0001"}, IO.File.ReadAllLines(File))
        Form.CheckBox3.Checked = False
        Click(Form.AppendSettingsToFileToolStripMenuItem, File)
        Assert.Equal(3, IO.File.ReadAllLines(File).Length)
        Click(Form.ClearSettingsToFactoryDefaultsToolStripMenuItem)
        Assert.Contains("Completed Loading Settings from File", Click(Form.LoadFromFileToolStripMenuItem, File, "OK").AllSeen())
        Query()
        Assert.Equal("77.5000000 100", Outputs(Form.Freq2, Form.Phase2Hex))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' Either outcome counts, as a closed form may be disposed or only hidden.
        Click(Form.ExitToolStripMenuItem)
        Assert.True(Form.IsDisposed Or Not Form.Visible)
    End Sub
End Class
