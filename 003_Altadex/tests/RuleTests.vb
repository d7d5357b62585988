Imports Xunit

''' <summary>The entry, script-file and reply rules that 003_Altadex's jobs rest on.</summary>
Public Class RuleTests
    Inherits PartTests

    Public Sub New()
        ' Only the series name is given, because most checks here call the form's verify methods
        ' directly.
        MyBase.New("003")
    End Sub

    <Fact>
    Public Sub FrequencyIsCheckedAtItsBounds()
        ' Frequency runs from 0.25 to 350 inclusive. 10.0000000000001 has thirteen decimals and is
        ' refused for too many digits.
        Assert.StartsWith("True", Check(AddressOf Form.VerifyFreq, "0.25"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyFreq, "350"))
        Assert.Contains("Frequency too Small", Check(AddressOf Form.VerifyFreq, "0.24"))
        Assert.Contains("Frequency too Large", Check(AddressOf Form.VerifyFreq, "350.01"))
        Assert.Contains("too many digits", Check(AddressOf Form.VerifyFreq, "10.0000000000001"))
        Assert.Contains("Bad Frequency Entry", Check(AddressOf Form.VerifyFreq, "10MHz"))
        Assert.Equal("False ", Check(AddressOf Form.VerifyFreq, ""))
    End Sub

    <Fact>
    Public Sub PhaseAndAmplitudeAreCheckedAtTheirBounds()
        ' Phase is checked in bits: 16383 passes, while 360 degrees converted by DegreesToBits is
        ' too large and -1 is too small.
        Assert.StartsWith("True", Check(AddressOf Form.VerifyPhase, "16383"))
        Assert.Contains("Phase too Large", Check(AddressOf Form.VerifyPhase, Form.DegreesToBits("360")))
        Assert.Contains("Phase too Small", Check(AddressOf Form.VerifyPhase, "-1"))
        ' After a good 90 degrees, "abc" is refused with a dialog and nothing is sent. CommandBox
        ' therefore still holds 4096, which is 90 / 360 × 16384, and the query still shows 90.00.
        Click(Form.SetPhase0ToolStripMenuItem, "90")
        Assert.Contains("Bad Phase value", Click(Form.SetPhase0ToolStripMenuItem, "abc", "OK").AllSeen())
        Assert.Equal("4096" & vbCrLf, Form.CommandBox.Text)
        Click(Form.QueryButton)
        Assert.Equal("90.00", Form.Phase2.Text)
        ' Amplitude in percent must lie between 26.84 and 100. 26.83 and 100.1 fail, and a percent
        ' sign makes the entry bad.
        Assert.StartsWith("True", Check(AddressOf Form.VerifyAmplitude, "26.84"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyAmplitude, "100"))
        Assert.Contains("Amplitude is too Small", Check(AddressOf Form.VerifyAmplitude, "26.83"))
        Assert.Contains("Amplitude is too Large", Check(AddressOf Form.VerifyAmplitude, "100.1"))
        Assert.Contains("Bad Amplitude Entry", Check(AddressOf Form.VerifyAmplitude, "50%"))
    End Sub

    <Fact>
    Public Sub PrescalerDividerAndDwellAreCheckedAtTheirBounds()
        ' The prescaler must be 1 or 2, so 3 is too large and 1.5 is not allowed. The divider runs
        ' from 1 to 65536. The dwell must be above 0 and below 1000000, with 0.0001 passing.
        Assert.StartsWith("True", Check(AddressOf Form.VerifyPrescale, "2"))
        Assert.Contains("Prescale too Large", Check(AddressOf Form.VerifyPrescale, "3"))
        Assert.Contains("not a 1 or 2", Check(AddressOf Form.VerifyPrescale, "1.5"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyDivider, "65536"))
        Assert.Contains("Divider too Large", Check(AddressOf Form.VerifyDivider, "65537"))
        Assert.Contains("Divider too Small", Check(AddressOf Form.VerifyDivider, "0"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyDwell, "0.0001"))
        Assert.Contains("Dwell is too small", Check(AddressOf Form.VerifyDwell, "0"))
        Assert.Contains("Dwell is too large", Check(AddressOf Form.VerifyDwell, "1000000"))
    End Sub

    <Fact>
    Public Sub ScriptLinesNeedTabsWithoutSpaces()
        ' Six tab-separated fields pass. A space, an empty field between two tabs, a trailing tab
        ' or a seventh field each make the line fail.
        Assert.True(Form.VerifyScriptFile("20" & vbTab & "90" & vbTab & "50" & vbTab & "1" & vbTab & "1" & vbTab & "2"))
        Assert.False(Form.VerifyScriptFile("20 90"))
        Assert.False(Form.VerifyScriptFile("20" & vbTab & vbTab & "90"))
        Assert.False(Form.VerifyScriptFile("20" & vbTab))
        Assert.False(Form.VerifyScriptFile("1" & vbTab & "2" & vbTab & "3" & vbTab & "4" & vbTab & "5" & vbTab & "6" & vbTab & "7"))
    End Sub

    <Fact>
    Public Sub ABadLineAsksWhetherToGoOn()
        Dim File As String = IO.Path.Combine(Stand.Folder, "bad.txt")
        IO.File.WriteAllText(File, "20 90" & vbCrLf & "400" & vbCrLf & "25" & vbCrLf)
        Using Seen As New Dialogs(Form, File, "Yes", "Yes", "OK")
            Form.LoadFromFileToolStripMenuItem.PerformClick()
            Assert.Contains("Error in line 1", Seen.AllSeen())
            Assert.Contains("Frequency too Large", Seen.AllSeen())
            Assert.Contains("Bad Script File or Script Command in line 2", Seen.AllSeen())
        End Using
        Form.QueryButton.PerformClick()
        Assert.Equal("25.00000000000", Form.Freq2.Text)
    End Sub

    <Fact>
    Public Sub AReplyOfTheWrongLengthLeavesTheBoxes()
        ' On port 9 the query times out. QueryProcessor returns False after an error dialog and
        ' leaves Freq2 at its start-up value, while the reply box shows the time-out text.
        Form.ComGp1.Text = "9"
        Using Seen As New Dialogs(Form, "OK")
            Assert.False(Form.QueryProcessor("QUE"))
            Assert.Contains("Error communicating with the Signal Generator", Seen.AllSeen())
        End Using
        Assert.Equal("10.00000000000", Form.Freq2.Text)
        Assert.Contains("Timed Out (port error", Form.ResponseBox.Text)
    End Sub
End Class
