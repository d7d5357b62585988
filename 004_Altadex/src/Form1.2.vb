' Drives a four-output device over serial ports from the form's menus and checkboxes. Port numbers
' for two groups are kept in application settings, and single frequency, phase and amplitude
' values are checked and sent as short text commands. Whole setups are saved to, or replayed from,
' files of 29-character script lines. Each handler that calls SendToPort builds its port name as
' "COM" plus the text in ComGp1 or ComGp0, so Form1_Load must fill those boxes before any send.
' Rows 0 to 3 whose checkbox is ticked are checked by VerifyScriptLine and written in a
' fixed-width form; the file loader checks each line's length and hands it to ScriptLineProcessor.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens, before any menu can be used, so the port boxes read by every
    ''' send handler already hold the stored port numbers.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Get the Com Ports from the file settings.  These values are entered during factory config
        ComGp1.Text = My.Settings.ComGp1Config
        ' Group 0 has its own port, used only by Send a Command to Group 0.
        ComGp0.Text = My.Settings.ComGp0Config

        'Get the External Clock Frequency from memory file.  This value is entered during factory config
        ExternalClockFrequencyVariable = My.Settings.ExternalClockFreqConfig

        'When parsing the file contents to Load Ram looking for a "STR" to stop
        'the Ram Load procedure it is possible for a "STR" to be held in a string
        'spread over two read lines.  StopRamLoad was added to work around this problem.
        StopRamLoad = 0

    End Sub

    ''' <summary>
    ''' Asks for a port number and stores it only after it converts and falls within 1 to 999. A
    ''' rejected entry leaves both the setting and the box unchanged.
    ''' </summary>
    Private Sub SetGroup1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGroup1ToolStripMenuItem.Click
        Dim ComGp1InputString As String
        ComGp1InputString = InputBox("Enter an Integer Number between 1 and 999", "COM Port Number for Group 1", "", -1, -1)
        Try
            ' Assigning the text to ComGp1Variable converts it. Any failed conversion jumps to the
            ' Catch below without changing the stored setting.
            ComGp1Variable = ComGp1InputString
            ' Worked cases: "5" passes and is stored, "1000" is too large, and "0" or a negative
            ' number is too small; each of these shows its message and stores nothing.
            Select Case ComGp1Variable
                Case Is > 999
                    MsgBox("Port Number too Large")
                    Exit Sub
                Case Is < 1
                    MsgBox("Port Number too Small")
                    Exit Sub
                Case Else
            End Select        'Comgp1Variable  
        Catch ex As Exception
            ' A number too large for an Integer throws OverflowException and lands here too.
            ' Cancel returns an empty string, which also fails the conversion. It is told apart
            ' from a bad entry here so that Cancel shows no message.
            If ComGp1InputString = "" Then
                'The user hit cancel, do nothing
                Exit Sub
            End If
            ' Reached for non-numeric text such as "COM5", which must be entered as the number
            ' alone.
            MsgBox("Bad Entry. Only Integers can be entered. ")
            Exit Sub
        End Try
        ' The setting and the visible box are updated together, so the next SendToPort on this
        ' group uses the new port.
        My.Settings.ComGp1Config = ComGp1Variable
        ComGp1.Text = ComGp1Variable
    End Sub

    ''' <summary>
    ''' Same as the Group 1 handler, but for the port used by Send a Command to Group 0.
    ''' </summary>
    Private Sub SetGroup0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGroup0ToolStripMenuItem.Click
        Dim ComGp0InputString As String
        ComGp0InputString = InputBox("Enter an Integer Number between 1 and 999", "COM Port Number for Group 0", "", -1, -1)
        Try
            ' The conversion and the 1 to 999 check work the same way as for Group 1.
            ComGp0Variable = ComGp0InputString
            Select Case ComGp0Variable
                Case Is > 999
                    MsgBox("Port Number too Large")
                    Exit Sub
                Case Is < 1
                    MsgBox("Port Number too Small")
                    Exit Sub
                Case Else
            End Select        'Comgp0Variable  
        Catch ex As Exception
            ' An empty string from Cancel is told apart from a bad entry, so Cancel shows no
            ' message.
            If ComGp0InputString = "" Then
                'The user hit cancel, do nothing
                Exit Sub
            End If
            MsgBox("Bad Entry. Only Integers can be entered. ")
            Exit Sub
        End Try
        ' Only this group's setting and box change; Group 1's port is left as it was.
        My.Settings.ComGp0Config = ComGp0Variable
        ComGp0.Text = ComGp0Variable
    End Sub

    ''' <summary>
    ''' Replays a saved script file. It stops at the first line whose length is not exactly 29 or
    ''' that ScriptLineProcessor rejects. Lines before that point have already been processed and
    ''' stay in effect.
    ''' </summary>
    Private Sub LoadFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFromFileToolStripMenuItem.Click
        ' Displays Load Settings Dialog
        '   Does a StreamRead of the file
        '   Each line read is displayed and passed to the ScriptLineProcessor

        Dim SelectDiagResult As Windows.Forms.DialogResult
        Dim StreamReadLineString As String

        '''''Show Load From File Dialog (file:  LoadSettings)
        SelectDiagResult = LoadSettings.ShowDialog
        '''''Determine if OK was pressed on Load Settings Diag Box
        If SelectDiagResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        '''''Open the File and Read its contents
        Try
            ' The Using block disposes the reader on every exit path, including the Exit Sub calls
            ' inside the loop.
            Using streamReader As New IO.StreamReader(LoadSettings.FileName)
                Do
                    StreamReadLineString = streamReader.ReadLine()
                    ' Only the end of the file ends the load; a blank line has the wrong length.
                    If StreamReadLineString Is Nothing Then
                        Exit Do
                    End If
                    'The following confirms we have been reading text of the correct form
                    'This does not confirm the "STR" command or values was typed in correctly
                    'The ScriptLineProcess will verify the data entered is good
                    If StreamReadLineString.Length <> 29 Then
                        ' The save handlers write lines of 29 characters: 2 for the row number and
                        ' space, 11 for "000.0000000", 1 space, 5 for the phase, 1 space, 4 for
                        ' the amplitude, 1 space and 4 for "0001". Frequencies of 1000 or more,
                        ' negative values, or hand edits change the length and end the load here.
                        MsgBox("Error, A line in the file had the wrong number of characters.", , "Load Settings From File")
                        Exit Sub
                    End If
                    ' Puts the contents of the file being read into the ResponseBox.Text
                    ResponseBox.Text = ResponseBox.Text + StreamReadLineString
                    ' ResponseBox is appended to and never cleared here, so text from earlier
                    ' loads or commands stays above the new lines.
                    ResponseBox.Text = ResponseBox.Text + vbCrLf

                    ' The line is shown first and processed after, so the line that fails is the
                    ' last one visible in ResponseBox.
                    Dim ScriptLineProcessSuccess As Boolean
                    ' Each 29-character line is passed whole, and the result decides whether the
                    ' loop goes on.
                    ScriptLineProcessSuccess = ScriptLineProcessor(StreamReadLineString)
                    If ScriptLineProcessSuccess = False Then
                        ' The loop stops at the first failure, and the remaining lines are not
                        ' processed.
                        MsgBox("Bad Command or Communication Error, Exiting Script File", , "409 Script File")
                        ' Exit Do leaves only the loop, so control still reaches the completion
                        ' message below.
                        Exit Do
                    End If

                Loop
                ' The reader is closed here on a normal finish, and End Using disposes it as well.
                streamReader.Close()
            End Using
        Catch ex As Exception
            ' Catches errors from opening or reading the file, and anything ScriptLineProcessor
            ' throws. The completion message is then skipped.
            MsgBox(ex.Message, , "Load Settings From File")
            Exit Sub
        End Try
        ' Shown after every pass that leaves the loop, whether it reached end of file or stopped
        ' at a rejected line.
        MsgBox("Completed Loading Settings from File", , "Load Settings From File")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Builds one script line for each ticked row and overwrites the chosen file. If any ticked row
    ''' fails VerifyScriptLine, nothing is written.
    ''' </summary>
    Private Sub SaveToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToFileToolStripMenuItem.Click
        ' The Try covers the dialog, the CDbl and CInt conversions and the write. Any failure
        ' shows one generic message without the exception text.
        Try
            Dim SelectDiagResult As Windows.Forms.DialogResult
            SelectDiagResult = SaveSettings.ShowDialog

            ' Only Cancel exits here. Every output block below also requires OK, so any other
            ' dialog result writes nothing.
            If SelectDiagResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub 'The cancel button was pressed
            End If
            ' Lines are added in row order 0, 1, 2, 3, which is the order the loader replays them.
            Dim StringOut As String
            ' Stays True unless some ticked row fails verification; one failing row blocks the
            ' whole file.
            Dim VerifiedInputScriptLine As Boolean = True


            ' If no row is ticked, StringOut stays empty and the write below still replaces the
            ' file with an empty one.
            StringOut = ""

            ' And evaluates both sides, but since a non-OK result never reaches these blocks, each
            ' block needs OK and a ticked box.
            If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox0.Checked = True Then
                ' Verification runs on the same text boxes that are formatted below. Phase and
                ' amplitude are read from the Phase0Hex and Amp0Hex boxes, not from Phase0 and
                ' Amp0.
                If VerifyScriptLine(Freq0.Text, Phase0Hex.Text, Amp0Hex.Text, 0) Then
                    ' Worked example: frequency "10.5", phase "100" and amplitude "512" give "0
                    ' 010.5000000 00100 0512 0001", 29 characters. CDbl and ToString both follow
                    ' the current culture, so the decimal mark in the file follows it too.
                    StringOut = "0 " +
                        CDbl(Freq0.Text).ToString("000.0000000") + " " +
                        CInt(Phase0Hex.Text).ToString("00000") + " " +
                        CInt(Amp0Hex.Text).ToString("0000") + " " + _
                        "0001" +
                        vbCrLf
                Else
                    ' The row is left out and the flag blocks the write. The remaining rows are
                    ' still checked, but nothing is saved.
                    VerifiedInputScriptLine = False
                End If
            End If

            '# add 1
            If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox1.Checked = True Then
                ' Same format as row 0, with the row number "1 " at the start.
                If VerifyScriptLine(Freq1.Text, Phase1Hex.Text, Amp1Hex.Text, 1) Then
                    StringOut = StringOut +
                        "1 " + CDbl(Freq1.Text).ToString("000.0000000") + " " +
                        CInt(Phase1Hex.Text).ToString("00000") + " " +
                        CInt(Amp1Hex.Text).ToString("0000") + " " + _
                        "0001" +
                        vbCrLf
                Else
                    VerifiedInputScriptLine = False
                End If
            End If

            '# add 2
            If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox2.Checked = True Then
                ' Same format as row 0, with the row number "2 " at the start.
                If VerifyScriptLine(Freq2.Text, Phase2Hex.Text, Amp2Hex.Text, 2) Then
                    StringOut = StringOut +
                        "2 " + CDbl(Freq2.Text).ToString("000.0000000") + " " +
                        CInt(Phase2Hex.Text).ToString("00000") + " " +
                        CInt(Amp2Hex.Text).ToString("0000") + " " + _
                        "0001" +
                        vbCrLf
                Else
                    VerifiedInputScriptLine = False
                End If
            End If

            '# add 3
            If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox3.Checked = True Then
                ' Same format as row 0, with the row number "3 " at the start.
                If VerifyScriptLine(Freq3.Text, Phase3Hex.Text, Amp3Hex.Text, 3) Then
                    StringOut = StringOut +
                        "3 " + CDbl(Freq3.Text).ToString("000.0000000") + " " +
                        CInt(Phase3Hex.Text).ToString("00000") + " " +
                        CInt(Amp3Hex.Text).ToString("0000") + " " + _
                        "0001" +
                        vbCrLf
                Else
                    VerifiedInputScriptLine = False
                End If
            End If

            ' The False passed to WriteAllText below replaces any earlier contents of the file.
            If VerifiedInputScriptLine = True Then
                ' Writes the lines of all ticked, verified rows in one call, each ending in CrLf.
                My.Computer.FileSystem.WriteAllText(SaveSettings.FileName, StringOut, False)
            End If
        Catch
            ' The bare Catch discards the exception, so file errors and conversion errors show the
            ' same text.
            MsgBox("Save to File Error")
        End Try

    End Sub


    ''' <summary>
    ''' Builds script lines the same way as Save to File but adds them to the end of the chosen
    ''' file.
    ''' </summary>
    Private Sub AppendSettingsToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppendSettingsToFileToolStripMenuItem.Click

        ' Appending does not replace the file, so the overwrite question is turned off here and
        ' turned back on at the end.
        SaveSettings.OverwritePrompt = False
        Dim SelectDiagResult As Windows.Forms.DialogResult
        ' Unlike Save to File, Cancel does not end the handler early. With any non-OK result every
        ' block below is skipped and StringOut stays empty.
        SelectDiagResult = SaveSettings.ShowDialog
        Dim StringOut As String
        Dim VerifiedInputScriptLine As Boolean = True


        StringOut = ""

        ' Same checks and 29-character format as the save handler, so appended lines can be loaded
        ' back by Load From File.
        If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox0.Checked = True Then
            If VerifyScriptLine(Freq0.Text, Phase0Hex.Text, Amp0Hex.Text, 0) Then
                StringOut = "0 " +
                    CDbl(Freq0.Text).ToString("000.0000000") + " " +
                    CInt(Phase0Hex.Text).ToString("00000") + " " +
                    CInt(Amp0Hex.Text).ToString("0000") + " " + _
                    "0001" +
                    vbCrLf
            Else
                VerifiedInputScriptLine = False
            End If
        End If

        '# add 1
        If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox1.Checked = True Then
            If VerifyScriptLine(Freq1.Text, Phase1Hex.Text, Amp1Hex.Text, 1) Then
                StringOut = StringOut +
                    "1 " + CDbl(Freq1.Text).ToString("000.0000000") + " " +
                    CInt(Phase1Hex.Text).ToString("00000") + " " +
                    CInt(Amp1Hex.Text).ToString("0000") + " " + _
                    "0001" +
                    vbCrLf
            Else
                VerifiedInputScriptLine = False
            End If
        End If

        '# add 2
        If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox2.Checked = True Then
            If VerifyScriptLine(Freq2.Text, Phase2Hex.Text, Amp2Hex.Text, 2) Then
                StringOut = StringOut +
                    "2 " + CDbl(Freq2.Text).ToString("000.0000000") + " " +
                    CInt(Phase2Hex.Text).ToString("00000") + " " +
                    CInt(Amp2Hex.Text).ToString("0000") + " " + _
                    "0001" +
                    vbCrLf
            Else
                VerifiedInputScriptLine = False
            End If
        End If

        '# add 3
        If SelectDiagResult = Windows.Forms.DialogResult.OK And CheckBox3.Checked = True Then
            If VerifyScriptLine(Freq3.Text, Phase3Hex.Text, Amp3Hex.Text, 3) Then
                StringOut = StringOut +
                    "3 " + CDbl(Freq3.Text).ToString("000.0000000") + " " +
                    CInt(Phase3Hex.Text).ToString("00000") + " " +
                    CInt(Amp3Hex.Text).ToString("0000") + " " + _
                    "0001" +
                    vbCrLf
            Else
                VerifiedInputScriptLine = False
            End If
        End If

        Try
            ' The True argument appends. On Cancel the empty StringOut adds nothing to the file.
            My.Computer.FileSystem.WriteAllText(SaveSettings.FileName, StringOut, True)
        Catch ErrorMsg As Exception
            ' Shows the exception text, for example when the dialog ended with no file name.
            MsgBox(ErrorMsg.Message, , "Append Settings To File")
        End Try

        ' Restores the prompt so Save to File asks again before replacing an existing file.
        SaveSettings.OverwritePrompt = True

    End Sub

    ''' <summary>
    ''' Closing the form goes through the normal form close.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends one frequency to output 3 on the Group 1 port. The frequency text is sent exactly as
    ''' typed after it passes VerifyFreq.
    ''' </summary>
    Private Sub SetFrequency3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set3FrequencyToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter Frequency in MHz. This menu selection assumes your are using the internal clock", _
                                             "Frequency for Output 3")

        Dim InputVerified As Boolean
        ' VerifyFreq decides what counts as valid, including how Cancel's empty string is handled.
        ' A False result ends the handler before anything is sent.
        InputVerified = VerifyFreq(InputString)
        If InputVerified = False Then Exit Sub

        ' The command is a lower-case f, the output number, a space and the value, ending in CrLf,
        ' for example "f3 10.5" plus CrLf.
        Dim CommandString As String = "f3 " + InputString + vbCrLf
        ' All four outputs share the Group 1 port.
        Dim PortName As String = "COM" + ComGp1.Text
        CommandBox.Text = CommandString

        ' Call "SendToPort" subroutine, send data in "CommandString" to port in "SendCOmmand to Port"
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    Private Sub SetFrequency2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set2FrequencyToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter Frequency in MHz. This menu selection assumes your are using the internal clock", _
                                             "Frequency for Ouput 2")

        Dim InputVerified As Boolean
        InputVerified = VerifyFreq(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "f2 " + InputString + vbCrLf
        CommandBox.Text = CommandString

        Dim PortName As String = "COM" + ComGp1.Text
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    Private Sub SetFrequency1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set1FrequencyToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter Frequency in MHz. This menu selection assumes your are using the internal clock", _
                                             "Frequency for Output 1")

        Dim InputVerified As Boolean
        InputVerified = VerifyFreq(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "f1 " + InputString + vbCrLf
        CommandBox.Text = CommandString

        Dim PortName As String = "COM" + ComGp1.Text
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    Private Sub SetFrequency0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set0FrequencyToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter Frequency in MHz. This menu selection assumes your are using the internal clock", _
                                             "Frequency for Output 0")

        Dim InputVerified As Boolean
        InputVerified = VerifyFreq(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "f0 " + InputString + vbCrLf
        CommandBox.Text = CommandString

        Dim PortName As String = "COM" + ComGp1.Text
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    ''' <summary>
    ''' Sends one phase value to output 3. By the prompt's formula, N = 4096 gives 4096*360/16384 =
    ''' 90 degrees.
    ''' </summary>
    Private Sub SetPhase3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase3ToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", _
                                             "Phase for Output 3", "", -1, -1)

        Dim InputVerified As Boolean
        ' VerifyPhase checks the text; when it fails, nothing is sent and CommandBox keeps its old
        ' text.
        InputVerified = VerifyPhase(InputString)
        If InputVerified = False Then Exit Sub


        ' Example: entering 4096 sends "P3 4096" plus CrLf on the Group 1 port.
        Dim CommandString As String = "P3" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        ' Only the entered value is echoed here, not the full P3 command. The frequency handlers
        ' echo the whole command instead.
        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)
    End Sub

    ''' <summary>
    ''' Same as the output 3 phase handler, but the command starts with "P2".
    ''' </summary>
    Private Sub SetPhase2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase2ToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", _
                                                   "Phase for Output 2", "", -1, -1)
        Dim InputVerified As Boolean
        InputVerified = VerifyPhase(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "P2" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    ''' <summary>
    ''' Same as the output 3 phase handler, but the command starts with "P1".
    ''' </summary>
    Private Sub SetPhase1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase1ToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", _
                                             "Phase for Output 1", "", -1, -1)
        Dim InputVerified As Boolean
        InputVerified = VerifyPhase(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "P1" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    ''' <summary>
    ''' Same as the output 3 phase handler, but the command starts with "P0".
    ''' </summary>
    Private Sub SetPhase0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase0ToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", _
                                             "Phase for Output 0", "", -1, -1)

        Dim InputVerified As Boolean
        InputVerified = VerifyPhase(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "P0" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)
    End Sub

    ''' <summary>
    ''' Sends one amplitude value to output 3. By the prompt's formula, N = 512 gives 512/1023,
    ''' about half of full scale.
    ''' </summary>
    Private Sub SetAmplitude3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput3AmplitudeToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", _
                                             "Amplitude in Percent of Full Scale for Output 3", "", -1, -1)

        Dim InputVerified As Boolean
        ' VerifyAmplitude checks the text; when it fails, nothing is sent.
        InputVerified = VerifyAmplitude(InputString)
        If InputVerified = False Then Exit Sub

        ' Example: entering 512 sends "V3 512" plus CrLf on the Group 1 port.
        Dim CommandString As String = "V3" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        ' As with phase, only the entered value is echoed, not the V3 command.
        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)
    End Sub

    ''' <summary>
    ''' Same as the output 3 amplitude handler, but the command starts with "V2".
    ''' </summary>
    Private Sub SetAmplitude2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput2AmplitudeToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", _
                                             "Amplitude in Percent of Full Scale for Output 2", "", -1, -1)

        Dim InputVerified As Boolean
        InputVerified = VerifyAmplitude(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "V2" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    ''' <summary>
    ''' Same as the output 3 amplitude handler, but the command starts with "V1".
    ''' </summary>
    Private Sub SetAmplitude1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput1AmplitudeToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", _
                                             "Amplitude in Percent of Full Scale for Output 1", "", -1, -1)

        Dim InputVerified As Boolean
        InputVerified = VerifyAmplitude(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "V1" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)
    End Sub

    ''' <summary>
    ''' Same as the output 3 amplitude handler, but the command starts with "V0".
    ''' </summary>
    Private Sub SetAmplitude0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput0AmplitudeToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", _
                                             "Amplitude in Percent of Full Scale for Output 0", "", -1, -1)

        Dim InputVerified As Boolean
        InputVerified = VerifyAmplitude(InputString)
        If InputVerified = False Then Exit Sub

        Dim CommandString As String = "V0" + " " + InputString + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text

        CommandBox.Text = InputString + vbCrLf
        ResponseBox.Text = SendToPort(CommandString, PortName, 1)

    End Sub

    ''' <summary>
    ''' Empties the display boxes only; nothing is sent to a port.
    ''' </summary>
    Private Sub ClearComputerDisplayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearComputerDisplayToolStripMenuItem.Click
        Freq3.Text = ""
        ' Phase0 to Phase3 and Amp0 to Amp3 are cleared, but the Phase*Hex and Amp*Hex boxes read
        ' by the save handlers keep their text.
        Phase3.Text = ""
        Freq2.Text = ""
        Phase2.Text = ""
        ' The Freq boxes are cleared too, so a save right after this passes empty frequency text
        ' to VerifyScriptLine for any ticked row.
        Freq1.Text = ""
        Phase1.Text = ""
        Freq0.Text = ""
        Phase0.Text = ""
        CommandBox.Text = ""
        ResponseBox.Text = ""
        Amp0.Text = ""
        Amp1.Text = ""
        Amp2.Text = ""
        Amp3.Text = ""
        ClockSource.Text = ""
        Kp.Text = ""
        ExternalClockFrequency.Text = ""

    End Sub

    ''' <summary>
    ''' Sends the fixed "CLR" command on the Group 1 port and shows the reply as returned.
    ''' </summary>
    Private Sub ClearSettingsToFactoryDefaultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSettingsToFactoryDefaultsToolStripMenuItem.Click
        Dim CommandString As String
        CommandString = "CLR" +
                          vbCrLf

        CommandBox.Text = CommandString

        Dim PortName As String = "COM" + ComGp1.Text

        ' Passes 99 as the third argument, as the free-form command handlers do, where the
        ' single-value setters pass 1.
        ResponseBox.Text = SendToPort(CommandString, PortName, 99)

    End Sub

    ''' <summary>
    ''' Query text "qr" is handed to QueryProcessor, which does the sending and display.
    ''' </summary>
    Private Sub DisplayCurrentSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryCurrent1940ASettingsToolStripMenuItem.Click
        QueryProcessor("qr")
    End Sub

    ''' <summary>
    ''' The notice is shown before the query, and QueryProcessor runs after it is dismissed.
    ''' </summary>
    Private Sub DisplayBackupSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryBackupSettingsToolStripMenuItem.Click
        MsgBox("This will Display the 1940A settings stored in EEPROM.  The EEPROM settings are retained after the power is turned off.  When power is restored the EEPROM settings are loaded into RAM and become the current settings.", , "Display Backup Settings")
        QueryProcessor("qe")

    End Sub

    ''' <summary>
    ''' Sends any typed command on the Group 1 port, with no check on its content.
    ''' </summary>
    Private Sub SendACommandToGroup1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendACommandToGroup1ToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter Command", "Command Entry", "", -1, -1)
        ' The command is upper-cased before sending, for example "qr" goes out as "QR". The Group
        ' 0 handler does not do this.
        InputString = UCase(InputString)
        InputString = InputString + vbCrLf

        Dim PortName As String = "COM" + ComGp1.Text
        CommandBox.Text = InputString
        ResponseBox.Text = SendToPort(InputString, PortName, 99)

    End Sub

    ''' <summary>
    ''' Sends a typed command unchanged on the Group 0 port, whose number comes from ComGp0.
    ''' </summary>
    Private Sub SendACommandToGroup0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendACommandToGroup0ToolStripMenuItem.Click

        Dim InputString As String = InputBox("Enter Command", "Command Entry for Group 0", "", -1, -1)
        ' Cancel gives an empty string, so only CrLf would be sent.
        InputString = InputString + vbCrLf

        CommandBox.Text = InputString
        'USE COM PORT FROM OPTIONS
        Dim ComPortString = "COM" + ComGp0.Text
        ResponseBox.Text = SendToPort(InputString, ComPortString, 99)

    End Sub
    ''' <summary>
    ''' Sends the lower-case "s" command on the Group 1 port and shows a reply that depends on
    ''' whether an OK line came back.
    ''' </summary>
    Private Sub SaveCurrentSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCurrentSettingsToolStripMenuItem.Click
        'Existing EEPROM content will be over written
        Dim CommandToSend As String
        CommandToSend = "s" +
                          vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text
        CommandBox.Text = CommandToSend
        Dim ReturnString As String
        ' Passes 1 as the third argument, as the single-value setters do.
        ReturnString = SendToPort(CommandToSend, PortName, 1)

        ' A reply containing "OK" plus CrLf is shown in full. Any other reply is treated as a port
        ' message, and only its first 14 characters at most are shown after "Serial Port ".
        If ReturnString.Contains("OK" + vbCrLf) Then
            ResponseBox.Text = ReturnString + "   "
        Else
            ' Strings.Left returns the whole reply when it is shorter than 14 characters, so a
            ' short message is shown in full.
            ResponseBox.Text = "Serial Port " + Strings.Left(ReturnString, 14) + "   "
        End If

    End Sub

    ''' <summary>
    ''' The query button sends "QUE", in upper case, where the query menu items use lower-case
    ''' codes.
    ''' </summary>
    Private Sub DisplayCurrentSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryButton.Click
        QueryProcessor("QUE")

    End Sub
    ''' <summary>
    ''' The label follows the tick, and the save and append handlers include row 3 only while it is
    ''' ticked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

        Select Case CheckBox3.Checked
            Case False
                CheckBox3.Text = "Save Settings Disabled"
            Case True
                CheckBox3.Text = "Save Settings Enabled"
        End Select

    End Sub

    ''' <summary>
    ''' Gates row 2 in the save and append handlers.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        Select Case CheckBox2.Checked
            Case False
                CheckBox2.Text = "Save Settings Disabled"
            Case True
                CheckBox2.Text = "Save Settings Enabled"
        End Select

    End Sub

    ''' <summary>
    ''' Gates row 1 in the save and append handlers.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        Select Case CheckBox1.Checked
            Case False
                CheckBox1.Text = "Save Settings Disabled"
            Case True
                CheckBox1.Text = "Save Settings Enabled"
        End Select

    End Sub

    ''' <summary>
    ''' Gates row 0, the first line written by the save and append handlers.
    ''' </summary>
    Private Sub CheckBox0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0.CheckedChanged

        Select Case CheckBox0.Checked
            Case False
                CheckBox0.Text = "Save Settings Disabled"
            Case True
                CheckBox0.Text = "Save Settings Enabled"
        End Select

    End Sub


End Class
