Imports Xunit

''' <summary>Each job of 002_Altadex through its own menu item, with stand-ins on COM4 (Group 1) and COM5 (Group 0).</summary>
Public Class JobTests
    Inherits PartTests

    ''' <summary>
    ''' The two port names given to the base constructor pair with the numbers written below: group
    ''' 1 uses 4 and group 0 uses 5. The form takes its port numbers from these boxes, as RuleTests
    ''' shows by putting 9 in ComGp1 to get a time-out.
    ''' </summary>
    Public Sub New()
        MyBase.New("002", "COM4", "COM5")
        ' Writing the boxes here keeps every test on ports 4 and 5 whatever the saved ComGp1Config
        ' and ComGp0Config hold, since a fresh form shows the saved values.
        Form.ComGp1.Text = "4"
        Form.ComGp0.Text = "5"
    End Sub

    ''' <summary>
    ''' Gives the eight displayed values joined by single spaces, frequency then attenuation for 1A,
    ''' 1B, 0A and 0B in turn. With every box empty the result is seven spaces, which
    ''' ClearComputerDisplayEmptiesTheBoxes relies on.
    ''' </summary>
    Private Function Shown() As String
        Return String.Join(" ", Form.Freq1A.Text, Form.Atten1A.Text, Form.Freq1B.Text, Form.Atten1B.Text, Form.Freq0A.Text, Form.Atten0A.Text, Form.Freq0B.Text, Form.Atten0B.Text)
    End Function

    <Fact>
    Public Sub StartShowsTheSavedPorts()
        ' A second form is built so the check sees what a fresh start shows, before anything
        ' overwrites its port boxes; Using disposes it at the end.
        Using Other As New Altadex.Form1()
            Other.Show()
            Assert.Equal(Altadex.My.Settings.ComGp1Config.ToString(), Other.ComGp1.Text)
            Assert.Equal(Altadex.My.Settings.ComGp0Config.ToString(), Other.ComGp0.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayCurrentSettingsFillsBothGroups()
        Form.QueryButton.PerformClick()
        ' The expected string is frequency 10 and attenuation 0 on each of the four channels, the
        ' same values FactoryDefaultsGoToBothGroups expects after a reset.
        Assert.Equal("10 0 10 0 10 0 10 0", Shown())
    End Sub

    <Fact>
    Public Sub SetFrequencyGoesToEachGroupsOwnPort()
        ' The entry after each item is its frequency. 0.2 and 400 are the bounds VerifyFreq
        ' accepts, so both ends also reach the instrument. The final query must show each value
        ' only in its own channel's box, which shows the 1x items go to group 1's port and the 0x
        ' items to group 0's.
        Click(Form.Set1AFrequencyToolStripMenuItem, "100.5")
        Assert.Contains("OK", Form.ResponseBox.Text)
        Click(Form.Set1BFrequencyToolStripMenuItem, "0.2")
        Click(Form.Set0AFrequencyToolStripMenuItem, "400")
        Click(Form.Set0BFrequencyToolStripMenuItem, "55.125")
        Click(Form.QueryCurrent1940ASettingsToolStripMenuItem)
        Assert.Equal("100.5 0 0.2 0 400 0 55.125 0", Shown())
    End Sub

    <Fact>
    Public Sub SetAttenuationSendsTheStep()
        ' An entry of 10 goes out as step 1 after "Aa", so the step is the attenuation divided by
        ' ten. 20, 50 and 60 then read back unchanged while the frequencies stay at 10.
        Click(Form.Set1AAttenuationToolStripMenuItem, "10")
        Assert.StartsWith("Aa 1", Form.CommandBox.Text)
        Click(Form.Set1BAttenuationToolStripMenuItem, "20")
        Click(Form.Set0AAttenuationToolStripMenuItem, "50")
        Click(Form.Set0BAttenuationToolStripMenuItem, "60")
        Click(Form.QueryCurrent1940ASettingsToolStripMenuItem)
        Assert.Equal("10 10 10 20 10 50 10 60", Shown())
    End Sub

    <Fact>
    Public Sub SetComPortNumbersAreStoredAndShown()
        ' My.Settings is shared by every test in the run, so the old port numbers are kept here
        ' and put back in Finally even when an assertion fails; otherwise later tests would start
        ' from ports 7 and 8.
        Dim Before1 As Integer = Altadex.My.Settings.ComGp1Config, Before0 As Integer = Altadex.My.Settings.ComGp0Config
        Try
            Click(Form.SetGroup1ToolStripMenuItem, "7")
            Click(Form.SetGroup0ToolStripMenuItem, "8")
            Assert.Equal("7 8", Form.ComGp1.Text & " " & Form.ComGp0.Text)
            Assert.Equal(7, Altadex.My.Settings.ComGp1Config)
            Assert.Equal(8, Altadex.My.Settings.ComGp0Config)
        Finally
            Altadex.My.Settings.ComGp1Config = Before1
            Altadex.My.Settings.ComGp0Config = Before0
        End Try
    End Sub

    <Fact>
    Public Sub ClearComputerDisplayEmptiesTheBoxes()
        ' The query fills the boxes first, so the clear has something to empty.
        Click(Form.QueryCurrent1940ASettingsToolStripMenuItem)
        Click(Form.ClearComputerDisplayToolStripMenuItem)
        Assert.Equal("       ", Shown())
        ' Command and reply boxes must both be empty; joining them checks both in one assertion.
        Assert.Equal("", Form.ResponseBox.Text & Form.CommandBox.Text)
    End Sub

    <Fact>
    Public Sub FactoryDefaultsGoToBothGroups()
        ' Two values are moved off the defaults first, so the reset has something to undo on each
        ' group.
        Click(Form.Set1AFrequencyToolStripMenuItem, "20")
        Click(Form.Set0BAttenuationToolStripMenuItem, "30")
        Click(Form.ClearSettingsToFactoryDefaultsToolStripMenuItem)
        Assert.Contains("OK", Form.ResponseBox.Text)
        Click(Form.QueryCurrent1940ASettingsToolStripMenuItem)
        Assert.Equal("10 0 10 0 10 0 10 0", Shown())
    End Sub

    <Fact>
    Public Sub SavedSettingsAreTheBackupSettings()
        ' The backup query must show the values saved to EEPROM, 33 for the 1B frequency and 40
        ' for the 0A attenuation, not the 44 set after the save. It also raises a dialog
        ' mentioning EEPROM, answered OK.
        Click(Form.Set1BFrequencyToolStripMenuItem, "33")
        Click(Form.Set0AAttenuationToolStripMenuItem, "40")
        Click(Form.SaveCurrentSettingsToolStripMenuItem)
        Assert.Contains("OK", Form.ResponseBox.Text)
        Click(Form.Set1BFrequencyToolStripMenuItem, "44")
        Dim Seen As Dialogs = Click(Form.QueryBackupSettingsToolStripMenuItem, "OK")
        Assert.Contains("EEPROM", Seen.AllSeen())
        Assert.Equal("10 0 33 0 10 40 10 0", Shown())
    End Sub

    <Fact>
    Public Sub SendACommandGoesToThatGroup()
        ' A raw "fb 12" sent to group 1 lands in the 1B frequency box. "Aa 6" sent to group 0
        ' gives 60 in the 0A attenuation box, matching the step-times-ten rule of the attenuation
        ' items.
        Click(Form.SendACommandToGroup1ToolStripMenuItem, "fb 12")
        Assert.Contains("OK", Form.ResponseBox.Text)
        Click(Form.SendACommandToGroup0ToolStripMenuItem, "Aa 6")
        Click(Form.QueryCurrent1940ASettingsToolStripMenuItem)
        Assert.Equal("10 0 12 0 10 60 10 0", Shown())
    End Sub

    <Fact>
    Public Sub SavedAppendedAndLoadedFilesRunBack()
        ' The file holds one line per group, group 0 first, each 34 characters long. Each line has
        ' two frequencies written as three digits, a point and six decimals, then two two-digit
        ' attenuations, the group digit and a four-digit dwell. So 123.456 becomes 123.456000 in
        ' the group 1 line, and the 20 attenuation sits in the group 0 line.
        Dim File As String = IO.Path.Combine(Stand.Folder, "settings.txt")
        Click(Form.Set1AFrequencyToolStripMenuItem, "123.456")
        Click(Form.Set0BAttenuationToolStripMenuItem, "20")
        Click(Form.QueryCurrent1940ASettingsToolStripMenuItem)
        Click(Form.SaveToFileToolStripMenuItem, File)
        Assert.Equal({"010.000000 010.000000 00 20 0 0000", "123.456000 010.000000 00 00 1 0000"}, IO.File.ReadAllLines(File))
        ' The append writes both group lines again, giving four lines.
        Click(Form.AppendSettingsToFileToolStripMenuItem, File)
        Assert.Equal(4, IO.File.ReadAllLines(File).Length)
        ' Resetting before the load means the final query can show 123.456 and 20 only if the
        ' file's lines were sent back.
        Click(Form.ClearSettingsToFactoryDefaultsToolStripMenuItem)
        Dim Seen As Dialogs = Click(Form.LoadFromFileToolStripMenuItem, File, "OK")
        Assert.Contains("Completed Loading Settings from File", Seen.AllSeen())
        Click(Form.QueryCurrent1940ASettingsToolStripMenuItem)
        Assert.Equal("123.456 0 10 0 10 0 10 20", Shown())
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' Either outcome counts, as a closed form may be disposed or only hidden.
        Click(Form.ExitToolStripMenuItem)
        Assert.True(Form.IsDisposed Or Not Form.Visible)
    End Sub
End Class
