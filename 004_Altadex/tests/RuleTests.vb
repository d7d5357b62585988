Imports Xunit

''' <summary>The entry, script-line and table-line rules that 004_Altadex's jobs rest on.</summary>
Public Class RuleTests
    Inherits PartTests

    Public Sub New()
        MyBase.New("004")
    End Sub

    <Fact>
    Public Sub EntriesAreCheckedAtTheirBounds()
        ' Frequency may reach 171 but not 171.0001, and may not go below zero. Phase tops out at
        ' 16383 and amplitude at 1023, and a percent sign makes the amplitude entry bad.
        Assert.StartsWith("True", Check(AddressOf Form.VerifyFreq, "171"))
        Assert.Contains("Frequency too Large", Check(AddressOf Form.VerifyFreq, "171.0001"))
        Assert.Contains("Frequency too Small", Check(AddressOf Form.VerifyFreq, "-0.1"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyPhase, "16383"))
        Assert.Contains("Phase too Large", Check(AddressOf Form.VerifyPhase, "16384"))
        Assert.StartsWith("True", Check(AddressOf Form.VerifyAmplitude, "1023"))
        Assert.Contains("Amplitude is too Large", Check(AddressOf Form.VerifyAmplitude, "1024"))
        Assert.Contains("Bad Amplitude Entry", Check(AddressOf Form.VerifyAmplitude, "50%"))
    End Sub

    <Fact>
    Public Sub ClockMultiplierAndExternalClockAreCheckedAtTheirBounds()
        ' Each entry goes to the multiplier prompt, and its error dialog is answered OK: 0 is too
        ' small, 32 too large and "x" is not a number. No command goes out for any of them.
        For Each Entry As String() In {New String() {"0", "too Small"}, New String() {"32", "too Large"}, New String() {"x", "Bad Entry"}}
            Using Seen As New Dialogs(Form, Entry(0), "OK")
                Form.SetClockMultiplierForExternalClockToolStripMenuItem.PerformClick()
                Assert.Contains(Entry(1), Seen.AllSeen())
            End Using
        Next
        Assert.Equal("", Form.CommandBox.Text)
        ' After the "Yes", 501 is refused as too large for the external clock.
        Using Seen As New Dialogs(Form, "Yes", "501", "OK")
            Form.EnterExternalClockFrequencyToolStripMenuItem.PerformClick()
            Assert.Contains("External Clock Frequency too Large", Seen.AllSeen())
        End Using
    End Sub

    <Fact>
    Public Sub ScriptLinesNeedAnOutputDigitAndADwell()
        ' Output digit 4 is outside the four outputs 0 to 3 and fails as a script error. A dwell
        ' with a letter and a frequency of 200, over 171, also fail, and all three fail before
        ' anything is sent.
        Assert.Contains("Error in Script File", Check(AddressOf Form.ScriptLineProcessor, "4 010.0000000 00000 1023 0000"))
        Assert.Contains("Bad Dwell Number", Check(AddressOf Form.ScriptLineProcessor, "0 010.0000000 00000 1023 00x0"))
        Assert.Contains("Frequency too Large", Check(AddressOf Form.ScriptLineProcessor, "0 200.0000000 00000 1023 0000"))
        Assert.Equal("", Form.CommandBox.Text)
    End Sub

    <Fact>
    Public Sub TableLinesComeInPairsOfTableZeroThenOne()
        ' The third argument says whether a table 0 line is expected. A table 1 line fails when it
        ' is True, and a table 0 line fails when it is False. A dwell of 256, over 255, fails, as
        ' does a frequency of 300.
        Assert.False(Form.TableScriptLineProcessor("1 010.0000000 00000 1023 0010", "0000", True))
        Assert.False(Form.TableScriptLineProcessor("0 010.0000000 00000 1023 0010", "0000", False))
        Assert.Contains("Dwell to Large", Check(Function(Line) Form.TableScriptLineProcessor(Line, "0000", True), "0 010.0000000 00000 1023 0256"))
        Assert.Contains("Frequency too Large", Check(Function(Line) Form.TableScriptLineProcessor(Line, "0000", True), "0 300.0000000 00000 1023 0010"))
        Dim File As String = IO.Path.Combine(Stand.Folder, "unpaired.txt")
        ' Two table 0 lines in a row break the pairing. The first goes out as entry 0000: 10 ×
        ' 10^7 = 100000000 is hex 05F5E100, and dwell 10 is 0A. The second line then stops the
        ' load with an error dialog.
        IO.File.WriteAllLines(File, {"0 010.0000000 00000 1023 0010", "0 020.0000000 00000 1023 0010"})
        Using Seen As New Dialogs(Form, File, "OK", "OK")
            Form.LoadFromFileToRAMTableToolStripMenuItem.PerformClick()
            Assert.Contains("Error in loading file for RAM Table", Seen.AllSeen())
        End Using
        Assert.Equal("t0 0000 05F5E100,0000,03FF,0A" & vbCrLf, Form.CommandBox.Text)
    End Sub

    <Fact>
    Public Sub ALineOfTheWrongLengthStopsTheScript()
        Dim File As String = IO.Path.Combine(Stand.Folder, "long.txt")
        IO.File.WriteAllLines(File, {"0 010.0000000 00000 1023 00000"})
        Using Seen As New Dialogs(Form, File, "OK")
            Form.LoadFromFileToolStripMenuItem.PerformClick()
            Assert.Contains("wrong number of characters", Seen.AllSeen())
        End Using
        Assert.Equal("", Form.CommandBox.Text)
    End Sub

    <Fact>
    Public Sub NoInstrumentStopsScriptAndTableLines()
        ' On port 9 a script line fails with no message, giving exactly "False ", while a table
        ' line reports that the command timed out.
        Form.ComGp1.Text = "9"
        Assert.Equal("False ", Check(AddressOf Form.ScriptLineProcessor, "0 010.0000000 00000 1023 0000"))
        Assert.Contains("Command Timed Out", Check(Function(Line) Form.TableScriptLineProcessor(Line, "0000", True), "0 010.0000000 00000 1023 0010"))
    End Sub
End Class
