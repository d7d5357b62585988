Imports Xunit

''' <summary>The entry and script-line rules that 002_Altadex's jobs rest on.</summary>
Public Class RuleTests
    Inherits PartTests

    Public Sub New()
        ' Same port setup as JobTests: group 1 reads 4 from ComGp1 and group 0 reads 5 from
        ' ComGp0.
        MyBase.New("002", "COM4", "COM5")
        Form.ComGp1.Text = "4"
        Form.ComGp0.Text = "5"
    End Sub

    <Fact>
    Public Sub FrequencyIsCheckedAtItsBounds()
        ' Both 0.2 and 400 pass, while 0.19 and 400.01, just outside, fail with their own
        ' messages. Text carrying a unit is refused as not a number. An empty entry fails with no
        ' message at all, hence the exact "False " result.
        Assert.StartsWith("True", Check(AddressOf Form.VerifyFreq, "0.2"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyFreq, "400"))
        Assert.Contains("Frequency too Small", Check(AddressOf Form.VerifyFreq, "0.19"))
        Assert.Contains("Frequency too Large", Check(AddressOf Form.VerifyFreq, "400.01"))
        Assert.Contains("Only numbers can be entered", Check(AddressOf Form.VerifyFreq, "10MHz"))
        Assert.Equal("False ", Check(AddressOf Form.VerifyFreq, ""))
    End Sub

    <Fact>
    Public Sub AttenuationTakesOnlyTensUpToSixty()
        ' Only multiples of ten from 0 to 60 pass. 70 and 15 are numbers but invalid steps, while
        ' "20dB" fails earlier as a bad entry.
        Assert.StartsWith("True", Check(AddressOf Form.VerifyAttenuation, "0"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyAttenuation, "60"))
        Assert.Contains("Invalid Attenuation Entry", Check(AddressOf Form.VerifyAttenuation, "70"))
        Assert.Contains("Invalid Attenuation Entry", Check(AddressOf Form.VerifyAttenuation, "15"))
        Assert.Contains("Bad Attenuation Entry", Check(AddressOf Form.VerifyAttenuation, "20dB"))
    End Sub

    <Fact>
    Public Sub ScriptLinesAreCheckedBeforeAnythingIsSent()
        ' Each line has the right layout but one wrong field: group digit 2, a dwell with a letter
        ' or a minus sign, or a frequency of 420. CommandBox staying empty shows that the checks
        ' run before anything is sent.
        Assert.Contains("Bad Group Number", Check(AddressOf Form.ScriptLineProcessor, "020.000000 010.000000 00 00 2 0000"))
        Assert.Contains("Bad Dwell Number", Check(AddressOf Form.ScriptLineProcessor, "020.000000 010.000000 00 00 1 00x0"))
        Assert.Contains("Bad Dwell Number", Check(AddressOf Form.ScriptLineProcessor, "020.000000 010.000000 00 00 1 -001"))
        Assert.Contains("Frequency too Large", Check(AddressOf Form.ScriptLineProcessor, "420.000000 010.000000 00 00 1 0000"))
        Assert.Equal("", Form.CommandBox.Text)
    End Sub

    <Fact>
    Public Sub ALineOfTheWrongLengthStopsTheLoad()
        Dim File As String = IO.Path.Combine(Stand.Folder, "short.txt")
        ' The line is 33 characters, one short of the 34 a script line needs. The load stops with
        ' a dialog answered OK, and nothing is sent.
        IO.File.WriteAllText(File, "020.000000 010.000000 00 00 1 000" & vbCrLf)
        Using Seen As New Dialogs(Form, File, "OK")
            Form.LoadFromFileToolStripMenuItem.PerformClick()
            Assert.Contains("wrong number of characters", Seen.AllSeen())
        End Using
        Assert.Equal("", Form.CommandBox.Text)
    End Sub

    <Fact>
    Public Sub NoInstrumentGivesTheTimeOutText()
        ' COM9 is neither of the ports named to the base constructor, so the frequency command
        ' times out and the reply box carries the time-out text. A valid group 1 script line then
        ' returns False through the same failure, with its dialog answered OK.
        Form.ComGp1.Text = "9"
        Using New Dialogs(Form, "20")
            Form.Set1AFrequencyToolStripMenuItem.PerformClick()
        End Using
        Assert.Contains("Timed Out (port error", Form.ResponseBox.Text)
        Using Seen As New Dialogs(Form, "OK")
            Assert.False(Form.ScriptLineProcessor("020.000000 010.000000 00 00 1 0000"))
        End Using
    End Sub
End Class
