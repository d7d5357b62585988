''' <summary>
''' Drives two groups of a device over serial ports, one COM port per group, setting frequency and
''' attenuation for channels A and B, querying settings, and running script files. Every command
''' goes through SendToPort, which runs SerCom.SendCommandToSerial on a worker thread and polls its
''' Done flag while pumping UI events. It returns either the reply text or a message containing
''' "Timed Out". The COM numbers sit in the ComGp1 and ComGp0 text boxes, which are filled from
''' My.Settings at load and rewritten by the Set Group items, and every send builds its port name
''' from those boxes. Script lines use fixed columns: Save and Append write them from the display
''' fields, and Load passes each line to ScriptLineProcessor, which checks it with VerifyFreq and
''' VerifyAttenuation, sends four commands and then waits with Delay.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the last parsed Group 1 entry. It reaches settings only after the range check passes.
    ''' CInt rounds a decimal entry instead of failing, so "12.7" becomes 13.
    ''' </summary>
    Dim ComGp1Variable As Integer
    Dim ComGp0Variable As Integer
    ''' <summary>
    ''' Restores the saved port numbers into the text boxes. Later sends read the port from these
    ''' boxes, not from My.Settings.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComGp1.Text = My.Settings.ComGp1Config
        ComGp0.Text = My.Settings.ComGp0Config


    End Sub

    ''' <summary>
    ''' InputBox returns an empty string on Cancel. That makes CInt throw, and the Catch then exits
    ''' without a message.
    ''' </summary>
    Private Sub SetGroup1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGroup1ToolStripMenuItem.Click
        Dim ComGp1Display As String
        ComGp1Display = InputBox("Enter an Integer Number between 1 and 999", "COM Port Number for Group 1")

        Try
            ComGp1Variable = CInt(ComGp1Display)
            ' Only 1 through 999 are accepted. Any other entry leaves the stored port unchanged.
            Select Case ComGp1Variable
                Case Is > 999
                    MsgBox("Port Number too Large")
                    Exit Sub
                Case Is < 1
                    MsgBox("Port Number too Small")
                    Exit Sub

            End Select
        Catch ExceptionDetected As Exception
            ' An empty string means Cancel or a blank box, so it exits silently. Both paths exit,
            ' and only the message differs.
            If ComGp1Display <> "" Then
                MsgBox("Bad Entry. Only Integers can be entered. ")
                Exit Sub
            End If
            Exit Sub
        End Try

        ' The value is written both to settings and to the text box. Later commands take their
        ' port name from the text box.
        My.Settings.ComGp1Config = ComGp1Variable
        ComGp1.Text = ComGp1Variable


    End Sub

    ''' <summary>
    ''' Same rules as Group 1: Cancel is silent and only 1 through 999 is stored.
    ''' </summary>
    Private Sub SetGroup0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGroup0ToolStripMenuItem.Click
        Dim ComGp0Display As String
        ComGp0Display = InputBox("Enter an Integer Number between 1 and 999", "COM Port Number for Group 0")

        Try
            ComGp0Variable = CInt(ComGp0Display)
            Select Case ComGp0Variable
                Case Is > 999
                    MsgBox("Port Number too Large")
                    Exit Sub
                Case Is < 1
                    MsgBox("Port Number too Small")
                    Exit Sub

            End Select
        Catch ExceptionDetected As Exception
            If ComGp0Display <> "" Then
                MsgBox("Bad Entry. Only Integers can be entered. ")
                Exit Sub
            End If
            Exit Sub
        End Try

        ' A value reaches these lines only after it has passed the 1 to 999 check above.
        My.Settings.ComGp0Config = ComGp0Variable
        ComGp0.Text = ComGp0Variable


    End Sub

    ''' <summary>
    ''' Reads the chosen file line by line and hands each line to ScriptLineProcessor. The length
    ''' checks come first, so a malformed line stops the load before anything is sent for it.
    ''' </summary>
    Private Sub LoadFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFromFileToolStripMenuItem.Click
        Dim LoadResult As Windows.Forms.DialogResult
        Dim SettingsFile As String
        Dim LineSucceeded As Boolean
        ' Any result other than OK does nothing.
        LoadResult = LoadSettings.ShowDialog()
        If LoadResult = Windows.Forms.DialogResult.OK Then
            Try
                'Open the File
                Using SR As System.IO.StreamReader = New System.IO.StreamReader(LoadSettings.FileName)

                    ' Read the First Line
                    SettingsFile = SR.ReadLine()
                    ' Continue to read until you reach end of file
                    Do While SettingsFile IsNot Nothing
                        'Process the file Line.
                        If SettingsFile.Length >= 3 Then
                            ' Only lines of exactly 34 or 35 characters are accepted. A saved line
                            ' is 34 characters: 10+1+10+1+2+1+2 plus " 0 0000" (7). The parser
                            ' reads only columns 0 to 33, so a 35th character is ignored.
                            If SettingsFile.Length <> 35 Then
                                If SettingsFile.Length <> 34 Then
                                    MsgBox("Error, a Line in the file has the wrong number of characters", , "Load Settings From File")
                                    ' Leaving from inside Using still disposes the reader.
                                    ' Commands already sent for earlier lines stay in effect, and
                                    ' the completion message is skipped.
                                    Exit Sub
                                End If
                            End If
                        Else
                            ' An empty line reaches this message too, as do lines of 1 or 2
                            ' characters.
                            MsgBox("Error, A line in the file had 1 or 2 characters. (Check the bottom of the file.)", , "Load Settings From File")
                            Exit Sub
                        End If

                        ' False stops the run.
                        LineSucceeded = ScriptLineProcessor(SettingsFile)

                        ' The commands from earlier lines, and any sent before the failure in this
                        ' line, have already reached the ports.
                        If LineSucceeded = False Then
                            MsgBox("Bad Command or Communication Error, Exiting Script File", , "1940 Script File")
                            Exit Do

                        End If
                        'read the next line.
                        SettingsFile = SR.ReadLine()
                    Loop
                    ' Close the file.
                    SR.Close()
                End Using
            Catch Ex As Exception
                ' Any exception from opening or reading the file, or one raised while a line is
                ' processed, is shown here. It also skips the completion message.
                MsgBox(Ex.Message, , "Load Settings From File")
                Exit Sub
            End Try
            ' Shown whenever a file was chosen and no length error or exception exited early. That
            ' includes a stopped run.
            MsgBox("Completed Loading Settings from File", , "Load Settings From File")
        End If
    End Sub

    ''' <summary>
    ''' Builds one line for group 0 and one for group 1 from the display fields. If either group has
    ''' an empty field, WriteFlag goes False and nothing is written, even though the other line was
    ''' built.
    ''' </summary>
    Private Sub SaveToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToFileToolStripMenuItem.Click
        Dim SaveResult As Windows.Forms.DialogResult
        Dim SettingsFile As String = ""
        Dim WriteFlag As Boolean = True
        Dim Atten_0 As Integer
        Dim Atten_1 As Integer
        Dim Freq_0 As Double
        Dim Freq_1 As Double
        ' Nine slots. Group 0 fills slots 0 to 7, and group 1 reuses slots 1 to 8. Each set is
        ' concatenated right after it is filled, so the overlap does not mix the two lines.
        Dim FileLine(8) As String

        SaveResult = SaveSettings.ShowDialog()

        If SaveResult = Windows.Forms.DialogResult.OK Then
            If VerifyScriptLine(Freq0A.Text, Freq0B.Text, Atten0A.Text, Atten0B.Text, 0) Then

                Freq_0 = CDbl(Freq0A.Text)
                ' The format pads to fixed columns: 12.5 becomes "012.500000", ten characters,
                ' which sits in the columns 0 to 9 the loader reads.
                FileLine(0) = Freq_0.ToString("000.000000")
                FileLine(1) = " "
                Freq_1 = CDbl(Freq0B.Text)
                FileLine(2) = Freq_1.ToString("000.000000")
                FileLine(3) = " "
                Atten_0 = CInt(Atten0A.Text)
                ' The attenuation is stored in dB, not as the divided step. For example, 30
                ' becomes "30" in columns 22 and 23, and the loader divides it by 10 again.
                FileLine(4) = Atten_0.ToString("00")
                FileLine(5) = " "
                Atten_1 = CInt(Atten0B.Text)
                FileLine(6) = Atten_1.ToString("00")

                ' Puts the group digit at column 28 and a dwell of 0000 seconds in columns 30 to
                ' 33. The CRLF ends the line.
                FileLine(7) = " 0 0000" & vbCrLf
                SettingsFile = String.Concat(FileLine(0), FileLine(1), FileLine(2), FileLine(3), FileLine(4), FileLine(5), FileLine(6), FileLine(7))

            Else
                WriteFlag = False
            End If
        End If

        ' This block runs even when group 0 failed, so both empty-field messages can appear in one
        ' save.
        If SaveResult = Windows.Forms.DialogResult.OK Then
            If VerifyScriptLine(Freq1A.Text, Freq1B.Text, Atten1A.Text, Atten1B.Text, 1) Then

                Freq_0 = CDbl(Freq1A.Text)
                FileLine(1) = Freq_0.ToString("000.000000")
                FileLine(2) = " "
                Freq_1 = CDbl(Freq1B.Text)
                FileLine(3) = Freq_1.ToString("000.000000")
                FileLine(4) = " "
                Atten_0 = CInt(Atten1A.Text)
                FileLine(5) = Atten_0.ToString("00")
                FileLine(6) = " "
                Atten_1 = CInt(Atten1B.Text)
                FileLine(7) = Atten_1.ToString("00")

                FileLine(8) = " 1 0000" & vbCrLf
                SettingsFile = String.Concat(SettingsFile, FileLine(1), FileLine(2), FileLine(3), FileLine(4), FileLine(5), FileLine(6), FileLine(7), FileLine(8))
            Else
                WriteFlag = False
            End If
        End If

        ' Append is False, so the whole file is replaced. The write happens only when both groups
        ' passed VerifyScriptLine.
        If WriteFlag = True And SaveResult = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveSettings.FileName, SettingsFile, False)
        End If

    End Sub

    ''' <summary>
    ''' Unlike Save, there is no write flag here. A group with an empty field is simply left out,
    ''' and the other group's line is still appended.
    ''' </summary>
    Private Sub AppendSettingsToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppendSettingsToFileToolStripMenuItem.Click
        Dim AppendResult As Windows.Forms.DialogResult
        Dim SettingsFile As String = ""

        Dim Atten_0 As Integer
        Dim Atten_1 As Integer
        Dim Freq_0 As Double
        Dim Freq_1 As Double
        Dim FileLine(8) As String


        ' This stops the dialog from asking to replace an existing file, since that file is going
        ' to be added to.
        SaveSettings.OverwritePrompt = False
        AppendResult = SaveSettings.ShowDialog()

        If AppendResult = Windows.Forms.DialogResult.OK Then
            If VerifyScriptLine(Freq0A.Text, Freq0B.Text, Atten0A.Text, Atten0B.Text, 0) Then

                Freq_0 = CDbl(Freq0A.Text)
                FileLine(0) = Freq_0.ToString("000.000000")
                FileLine(1) = " "
                Freq_1 = CDbl(Freq0B.Text)
                FileLine(2) = Freq_1.ToString("000.000000")
                FileLine(3) = " "
                Atten_0 = CInt(Atten0A.Text)
                FileLine(4) = Atten_0.ToString("00")
                FileLine(5) = " "
                Atten_1 = CInt(Atten0B.Text)
                FileLine(6) = Atten_1.ToString("00")

                FileLine(7) = " 0 0000" & vbCrLf
                SettingsFile = String.Concat(FileLine(0), FileLine(1), FileLine(2), FileLine(3), FileLine(4), FileLine(5), FileLine(6), FileLine(7))
            End If
        End If

        If AppendResult = Windows.Forms.DialogResult.OK Then
            If VerifyScriptLine(Freq1A.Text, Freq1B.Text, Atten1A.Text, Atten1B.Text, 1) Then

                Freq_0 = CDbl(Freq1A.Text)
                FileLine(1) = Freq_0.ToString("000.000000")
                FileLine(2) = " "
                Freq_1 = CDbl(Freq1B.Text)
                FileLine(3) = Freq_1.ToString("000.000000")
                FileLine(4) = " "
                Atten_0 = CInt(Atten1A.Text)
                FileLine(5) = Atten_0.ToString("00")
                FileLine(6) = " "
                Atten_1 = CInt(Atten1B.Text)
                FileLine(7) = Atten_1.ToString("00")

                FileLine(8) = " 1 0000" & vbCrLf
                SettingsFile = String.Concat(SettingsFile, FileLine(1), FileLine(2), FileLine(3), FileLine(4), FileLine(5), FileLine(6), FileLine(7), FileLine(8))
            End If
        End If

        Try
            ' Append is True, so the text goes at the end of the file, and the file is created if
            ' it does not exist. Write errors are shown rather than raised.
            My.Computer.FileSystem.WriteAllText(SaveSettings.FileName, SettingsFile, True)

        Catch SettingsException As Exception
            MsgBox(SettingsException.Message, , "Append Settings To File")
        End Try
        ' Restores the prompt because Save uses the same SaveSettings dialog.
        SaveSettings.OverwritePrompt = True

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' VerifyFreq shows its own messages, so a False result just exits. The value is sent exactly
    ''' as typed, not reformatted: "12.5" goes out as "fa 12.5".
    ''' </summary>
    Private Sub Set1AFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set1AFrequencyToolStripMenuItem.Click
        Dim Freq As String
        Dim PortName As String
        Dim FreqCheck As Boolean
        Freq = InputBox("Enter Frequency in MHz", "Frequency for Group 1A")

        FreqCheck = VerifyFreq(Freq)
        If FreqCheck = False Then
            Exit Sub
        End If
        Freq = "fa " & Freq & vbCrLf
        PortName = "COM" & ComGp1.Text
        CommandBox.Text = Freq & "  Sent to " & PortName


        ' The third argument of SendToPort is passed into DataToSend. The single-setting commands
        ' use 1, the query uses 2, and the raw, clear and save-all commands use 99.
        ResponseBox.Text = SendToPort(Freq, PortName, 1)
    End Sub

    Private Sub Set1BFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set1BFrequencyToolStripMenuItem.Click
        Dim Freq As String
        Dim PortName As String
        Dim FreqCheck As Boolean
        Freq = InputBox("Enter Frequency in MHz", "Frequency for Group 1B")

        FreqCheck = VerifyFreq(Freq)
        If FreqCheck = False Then
            Exit Sub
        End If
        Freq = "fb " & Freq & vbCrLf
        ' Unlike 1A, the command box shows only the command here, without the port name.
        CommandBox.Text = Freq
        PortName = "COM" & ComGp1.Text
        ResponseBox.Text = SendToPort(Freq, PortName, 1)
    End Sub

    Private Sub Set0AFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set0AFrequencyToolStripMenuItem.Click
        Dim Freq As String
        Dim PortName As String
        Dim FreqCheck As Boolean
        Freq = InputBox("Enter Frequency in MHz", "Frequency for Group 0A")

        FreqCheck = VerifyFreq(Freq)
        If FreqCheck = False Then
            Exit Sub
        End If
        Freq = "fa " & Freq & vbCrLf
        CommandBox.Text = Freq
        ' Group 0 commands take their port from ComGp0, and the command text is the same as for
        ' group 1.
        PortName = "COM" & ComGp0.Text
        ResponseBox.Text = SendToPort(Freq, PortName, 1)
    End Sub

    Private Sub Set0BFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set0BFrequencyToolStripMenuItem.Click
        Dim Freq As String
        Dim PortName As String
        Dim FreqCheck As Boolean
        Freq = InputBox("Enter Frequency in MHz", "Frequency for Group 0B")

        FreqCheck = VerifyFreq(Freq)
        If FreqCheck = False Then
            Exit Sub

        End If
        Freq = "fb " & Freq & vbCrLf

        CommandBox.Text = Freq
        ' The "fb" prefix addresses channel B. The port comes from the Group 0 box.
        PortName = "COM" & ComGp0.Text
        ResponseBox.Text = SendToPort(Freq, PortName, 1)


    End Sub

    Private Sub Set1AAttenuationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set1AAttenuationToolStripMenuItem.Click
        Dim Atten As String
        Dim Command As String
        Dim Attennum As Integer
        Dim PortName As String
        Dim AttenCheck As Boolean
        Atten = InputBox("Enter Attenuation of 0, 10, 20, 30, 40, 50 or 60", "Attenuation for Group 1A")

        AttenCheck = VerifyAttenuation(Atten)
        If AttenCheck = False Then
            Exit Sub

        End If
        ' The division gives a Double that is stored as an Integer. Only multiples of 10 from 0 to
        ' 60 pass VerifyAttenuation, so the step is 0 to 6: 30 becomes 3, and "Aa 3" is sent.
        Attennum = CInt(Atten) / 10
        Command = "Aa " & Attennum & vbCrLf
        PortName = "COM" & ComGp1.Text
        CommandBox.Text = Command & "  Sent to " & PortName
        ResponseBox.Text = SendToPort(Command, PortName, 1)

    End Sub

    Private Sub Set1BAttenuationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set1BAttenuationToolStripMenuItem.Click
        Dim Atten As String
        Dim Command As String
        Dim Attennum As Integer
        Dim PortName As String
        Dim AttenCheck As Boolean
        Atten = InputBox("Enter Attenuation of 0, 10, 20, 30, 40, 50 or 60", "Attenuation for Group 1B")

        AttenCheck = VerifyAttenuation(Atten)
        If AttenCheck = False Then
            Exit Sub

        End If
        Attennum = CInt(Atten) / 10
        ' "Ab" addresses channel B with the same 0 to 6 step.
        Command = "Ab " & Attennum & vbCrLf
        PortName = "COM" & ComGp1.Text
        CommandBox.Text = Command & "  Sent to " & PortName
        ResponseBox.Text = SendToPort(Command, PortName, 1)

    End Sub

    Private Sub Set0AAttenuationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set0AAttenuationToolStripMenuItem.Click
        Dim Atten As String
        Dim Command As String
        Dim Attennum As Integer
        Dim PortName As String
        Dim AttenCheck As Boolean
        Atten = InputBox("Enter Attenuation of 0, 10, 20, 30, 40, 50 or 60", "Attenuation for Group 0A")

        AttenCheck = VerifyAttenuation(Atten)
        If AttenCheck = False Then
            Exit Sub

        End If
        ' This is the same conversion as for group 1: 60 becomes 6, sent as "Aa 6" to the Group 0
        ' port.
        Attennum = CInt(Atten) / 10
        Command = "Aa " & Attennum & vbCrLf
        PortName = "COM" & ComGp0.Text
        CommandBox.Text = Command & "  Sent to " & PortName
        ResponseBox.Text = SendToPort(Command, PortName, 1)


    End Sub

    Private Sub Set0BAttenuationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set0BAttenuationToolStripMenuItem.Click
        Dim Atten As String
        Dim Command As String
        Dim Attennum As Integer
        Dim PortName As String
        Dim AttenCheck As Boolean
        Atten = InputBox("Enter Attenuation of 0, 10, 20, 30, 40, 50 or 60", "Attenuation for Group 0B")

        AttenCheck = VerifyAttenuation(Atten)
        If AttenCheck = False Then
            Exit Sub

        End If
        Attennum = CInt(Atten) / 10
        ' A value of 0 becomes step 0, so "Ab 0" is sent.
        Command = "Ab " & Attennum & vbCrLf
        PortName = "COM" & ComGp0.Text
        CommandBox.Text = Command & "  Sent to " & PortName
        ResponseBox.Text = SendToPort(Command, PortName, 1)


    End Sub

    ''' <summary>
    ''' Only the on-screen fields are cleared. Nothing is sent, and the port boxes are left alone.
    ''' </summary>
    Private Sub ClearComputerDisplayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearComputerDisplayToolStripMenuItem.Click

        Freq1A.Text = ""
        Atten1A.Text = ""
        Freq1B.Text = ""
        Atten1B.Text = ""
        Freq0A.Text = ""
        Atten0A.Text = ""
        Freq0B.Text = ""
        Atten0B.Text = ""
        CommandBox.Text = ""
        ResponseBox.Text = ""

    End Sub

    ''' <summary>
    ''' Sends "c" to group 1 and then to group 0. The command box keeps both entries, but the second
    ''' reply replaces the first in the response box.
    ''' </summary>
    Private Sub ClearSettingsToFactoryDefaultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSettingsToFactoryDefaultsToolStripMenuItem.Click
        Dim Cmd As String = "c" & vbCrLf
        Dim PortName As String

        CommandBox.Text = Cmd & "Sent to COM " & ComGp1.Text

        PortName = "COM" & ComGp1.Text
        ResponseBox.Text = SendToPort(Cmd, PortName, 99)

        CommandBox.Text = CommandBox.Text & "   " & Cmd & "Sent to COM " & ComGp0.Text
        PortName = "COM" & ComGp0.Text
        ResponseBox.Text = SendToPort(Cmd, PortName, 99)

    End Sub

    Private Sub DisplayCurrentSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryCurrent1940ASettingsToolStripMenuItem.Click

        ' "qr" asks for the current settings. QueryProcessor also copies the parsed values into
        ' the display fields.
        QueryProcessor("qr")

    End Sub

    Private Sub DisplayBackupSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryBackupSettingsToolStripMenuItem.Click
        MsgBox("This will Display the 1940A settings stored in EEPROM.  The EEPROM settings are retained after the power is turned off.  When power is restored the EEPROM settings are loaded into RAM and become the current settings.", , "Display Backup Settings")
        ' "qe" asks for the stored settings that the message describes. They are parsed into the
        ' same display fields as "qr".
        QueryProcessor("qe")
    End Sub

    Private Sub SendACommandToGroup1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendACommandToGroup1ToolStripMenuItem.Click
        Dim Cmd As String
        Dim PortName As String


        ' The text is sent unchecked. Cancel yields an empty string, so only a CRLF is sent.
        Cmd = InputBox("Enter Command", "Command Entry for Group 1")
        Cmd = Cmd & vbCrLf

        PortName = "COM" & ComGp1.Text


        CommandBox.Text = Cmd & "   To " & PortName

        ResponseBox.Text = SendToPort(Cmd, PortName, 99)


    End Sub

    Private Sub SendACommandToGroup0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendACommandToGroup0ToolStripMenuItem.Click

        Dim Cmd As String
        Dim PortName As String
        Cmd = InputBox("Enter Command", "Command Entry for Group 0")

        Cmd = Cmd & vbCrLf

        CommandBox.Text = Cmd

        PortName = "COM" & ComGp0.Text
        ' The raw reply of the Group 0 port replaces whatever the response box held.
        ResponseBox.Text = SendToPort(Cmd, PortName, 99)


    End Sub

    Private Sub SaveCurrentSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCurrentSettingsToolStripMenuItem.Click
        Dim Cmd As String = "s" & vbCrLf
        Dim PortName As String
        Dim Response As String
        PortName = "COM" & ComGp1.Text
        CommandBox.Text = Cmd & "To " & PortName & "  "

        Response = SendToPort(Cmd, PortName, 1)

        ' A reply without "OK" plus CRLF is cut to at most 14 characters, so a timeout shows as
        ' "COM Timed Out ".
        If Response.Contains("OK" & vbCrLf) Then
            ResponseBox.Text = Response & "   "
        Else
            ResponseBox.Text = "Group 1 " & Strings.Left(Response, 14) & "   "
        End If

        PortName = "COM" & ComGp0.Text

        CommandBox.Text = CommandBox.Text & "   " & Cmd & "To " & PortName
        Response = SendToPort(Cmd, PortName, 1)
        ' The group 0 reply is appended after the group 1 text instead of replacing it.
        If Response.Contains("OK" & vbCrLf) Then
            ResponseBox.Text = ResponseBox.Text & Response

        Else
            ResponseBox.Text = ResponseBox.Text & "Group 0 " & Strings.Left(Response, 14) & "   "

        End If

    End Sub
    Private Sub DisplayCurrentSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryButton.Click
        ' The button runs the same "qr" query as the menu item.
        QueryProcessor("qr")
    End Sub
    ''' <summary>
    ''' Queries group 1 and then group 0 with type 2. A reply counts as valid when it contains "Fb"
    ''' and ends with CRLF. Values are then read from fixed offsets: frequency A at 3 to 12,
    ''' attenuation A digit at 14, frequency B at 20 to 29, attenuation B digit at 31.
    ''' </summary>
    Public Sub QueryProcessor(ByVal Cmd As String)
        Dim PortName As String
        Dim Response As String
        Dim CmdLine As String

        'Get Group One Settings 
        CmdLine = Cmd & vbCrLf

        PortName = "COM" & ComGp1.Text
        CommandBox.Text = CmdLine & "To " & PortName & "   "


        Response = SendToPort(CmdLine, PortName, 2)

        If Response.Contains("Fb") And Response.EndsWith(vbCrLf) Then
            ResponseBox.Text = Response & "   "
            ' If the reply echoes the command with its CRLF, for example "qr" plus CRLF, that is 4
            ' extra characters. Every offset therefore moves by 4: 7, 18, 24 and 35.
            If Response.Contains(Cmd & vbCrLf) Then
                ' CDbl drops the zero padding, so "012.500000" is shown as 12.5.
                Freq1A.Text = CDbl(Response.Substring(7, 10))
                ' The single digit is the attenuation step, and VB converts the string for the
                ' multiply: "3" * 10 gives 30 dB.
                Atten1A.Text = (Response.Substring(18, 1)) * 10
                Freq1B.Text = CDbl(Response.Substring(24, 10))
                Atten1B.Text = (Response.Substring(35, 1)) * 10
            Else
                Freq1A.Text = CDbl(Response.Substring(3, 10))
                Atten1A.Text = (Response.Substring(14, 1)) * 10
                Freq1B.Text = CDbl(Response.Substring(20, 10))
                Atten1B.Text = (Response.Substring(31, 1)) * 10
            End If
        Else
            ' An invalid reply is shown as "Group 1" plus at most 14 characters of it, and the
            ' display fields keep their old values.
            ResponseBox.Text = "Group 1 " & Strings.Left(Response, 14) & "   "
        End If


        PortName = "COM" & ComGp0.Text

        CommandBox.Text = CommandBox.Text & CmdLine & "To " & PortName
        Response = SendToPort(CmdLine, PortName, 2)
        If Response.Contains("Fb") And Response.EndsWith(vbCrLf) Then
            ResponseBox.Text = ResponseBox.Text & Response
            If Response.Contains(Cmd & vbCrLf) Then
                Freq0A.Text = CDbl(Response.Substring(7, 10))
                Atten0A.Text = (Response.Substring(18, 1)) * 10
                Freq0B.Text = CDbl(Response.Substring(24, 10))
                Atten0B.Text = (Response.Substring(35, 1)) * 10

            Else
                Freq0A.Text = CDbl(Response.Substring(3, 10))
                Atten0A.Text = (Response.Substring(14, 1)) * 10
                Freq0B.Text = CDbl(Response.Substring(20, 10))
                Atten0B.Text = (Response.Substring(31, 1)) * 10
            End If
        Else
            ' Group 0 shows up to 20 characters of an invalid reply, where group 1 shows 14.
            ResponseBox.Text = ResponseBox.Text & "Group 0 " & Strings.Left(Response, 20)
        End If
    End Sub
    ''' <summary>
    ''' Accepts values from 0.2 to 400 MHz, both ends included. For example, "400" passes, "400.1"
    ''' is too large, "0.1" is too small, and "12 MHz" fails CDbl and reaches the Catch. An empty
    ''' string also fails CDbl but returns False with no message.
    ''' </summary>
    Public Function VerifyFreq(ByVal Freq As String) As Boolean
        Try
            Dim FreqDblpt As Double = CDbl(Freq)



            Select Case FreqDblpt
                Case Is > 400
                    MsgBox("Frequency too Large")
                    Return False

                Case Is < 0.2
                    MsgBox("Frequency too Small")
                    Return False


            End Select

        Catch ExceptionDetected As Exception
            If Freq <> "" Then
                MsgBox("Bad Frequency Entry. Do not enter measurement units like MHz. Only numbers can be entered. ")
                Return False
            End If
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' CInt rounds before the check, so "30.4" passes as 30. Callers convert again with CInt, so
    ''' the same rounding reaches the command: "30.4" is sent as step 3.
    ''' </summary>
    Public Function VerifyAttenuation(ByVal Atten As String) As Boolean
        Dim Attenint As Integer
        Try
            Attenint = CInt(Atten)
            Select Case Attenint
                ' The empty Case arms let the allowed values fall through to Return True.
                ' Everything else hits Case Else.
                Case 0
                Case 10
                Case 20
                Case 30
                Case 40
                Case 50
                Case 60
                Case Else
                    MsgBox("Invalid Attenuation Entry. Only the number 0, 10, 20, 30, 40, 50 or 60 can be entered. ")
                    Return False
            End Select

        Catch ExceptionDetected As Exception
            If Atten <> "" Then
                MsgBox("Bad Attenuation Entry. Do not enter measurement units like dBm. Only the number 0, 10, 20, 30, 40, 50 or 60 can be entered. ")
                Return False
            End If
            Return False

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Checks only that none of the four fields is empty. It does not parse the fields or check
    ''' their range, and g is used only in the message text.
    ''' </summary>
    Public Function VerifyScriptLine(ByVal fa As String, ByVal fb As String, ByVal aa As String, ByVal ab As String, ByVal g As Integer) As Boolean

        If fa = "" Or fb = "" Or aa = "" Or ab = "" Then
            MsgBox("A Group " & g & " Frequency or Attenuation display field is empty so Group " & g & " settings were not saved to a Script File.", , "Script File Processing")
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Waits by looping on a stopwatch while pumping events, so the window keeps responding. Other
    ''' menu commands can therefore run during the wait. With 0 seconds it still loops until at
    ''' least 1 ms has passed, and it always returns True.
    ''' </summary>
    Public Function Delay(ByVal Seconds As Double) As Boolean
        Dim Milliseconds As Double
        Dim DelayWatch As Stopwatch

        Milliseconds = Seconds * 1000
        DelayWatch = Stopwatch.StartNew()


        Do
            My.Application.DoEvents()
        Loop Until DelayWatch.ElapsedMilliseconds > Milliseconds
        Return True

    End Function

    ''' <summary>
    ''' Each call makes a new SerCom and a new thread, and passes Cmd, Port and Type to the thread
    ''' through a DataToSend. The UI thread polls Done while pumping events. Both timeout texts
    ''' contain "Timed", which ScriptLineProcessor searches for.
    ''' </summary>
    Public Function SendToPort(ByVal Cmd As String, ByVal Port As String, ByVal Type As Integer) As String
        Dim ThreadInfo As DataToSend
        Dim SerialPort As SerCom
        Dim SerialThread As Threading.Thread
        Dim Response As String
        Dim PortWatch As Stopwatch
        ThreadInfo = New DataToSend(Cmd, Port, Type)
        SerialPort = New SerCom
        SerialThread = New Threading.Thread(AddressOf SerialPort.SendCommandToSerial)
        SerialThread.Start(ThreadInfo)

        PortWatch = Stopwatch.StartNew()


        Do

            My.Application.DoEvents()
            ' After 5000 ms it returns without waiting for Done. Nothing in this method stops the
            ' worker thread.
            If PortWatch.ElapsedMilliseconds > 5000 Then
                Return "COM Timed Out in SerialToPort Function"
            End If

        Loop Until SerialPort.Done = True
        Response = SerialPort.ReturnedData
        ' An empty ReturnedData is reported with the same kind of timeout text as a real timeout.
        If Response <> "" Then
            Return Response
        End If

        Return "COM Timed Out in SendToPort Function"

    End Function
    ''' <summary>
    ''' Every field of the line is checked before anything is sent, so a bad line sends no command.
    ''' It then sends Fa, Fb, Aa and Ab in that order, stops at the first reply containing "timed",
    ''' and finally waits for the dwell.
    ''' </summary>
    Public Function ScriptLineProcessor(ByVal line As String) As Boolean
        Dim Attenint_0 As Integer
        Dim Attenint_1 As Integer
        Dim PortName As String
        Dim DwellStr As String
        Dim Dwell As Integer

        ' Frequency A is read from columns 0 to 9. The zero padding is kept in the command, for
        ' example "Fa 012.500000".
        Dim Freq As String = line.Substring(0, 10)
        Dim checkflag As Boolean
        checkflag = VerifyFreq(Freq)
        If checkflag = False Then
            Return checkflag 'error message was displayed in VerifyFreq
        End If
        Freq = "Fa " & Freq & vbCrLf

        ' Frequency B is read from columns 11 to 20, which skips the space at column 10.
        Dim Freq1 As String = line.Substring(11, 10)
        checkflag = VerifyFreq(Freq1)
        If checkflag = False Then
            Return checkflag 'error message was displayed in VerifyFreq
        End If
        Freq1 = "Fb " & Freq1 & vbCrLf

        Dim Atten As String = line.Substring(22, 2)
        checkflag = VerifyAttenuation(Atten)
        If checkflag = False Then
            Return checkflag 'error message was displayed in VerifyAttenuation
        End If
        ' Converts the dB value to a step: "30" becomes 3, which is sent as "Aa 3".
        Attenint_0 = CInt(Atten) / 10
        Atten = "Aa " & Attenint_0 & vbCrLf

        Dim Atten1 As String = line.Substring(25, 2)
        checkflag = VerifyAttenuation(Atten1)
        If checkflag = False Then
            Return checkflag 'error message was displayed in VerifyAttenuation
        End If
        Attenint_1 = CInt(Atten1) / 10


        Atten1 = "Ab " & Attenint_1 & vbCrLf


        ' The group digit at column 28 selects which COM box supplies the port.
        Dim Group As String = line.Substring(28, 1)


        Select Case Group
            Case "0"
            Case "1"
            Case Else
                MsgBox("Bad Group Number, should be 0 or 1", , "Script File Error")
                Return False

        End Select
        ' The dwell is read from columns 30 to 33. A 34-character line ends at index 33, so this
        ' read fits exactly.
        DwellStr = line.Substring(30, 4)

        Dwell = 0
        Try
            Dwell = CInt(DwellStr)
        Catch ExceptionDetected As Exception
            MsgBox("Bad Dwell Number, must be between 0000 and 9999 seconds", , "Script File Error")
            Return False
        End Try


        ' Four characters cannot exceed 9999, but a value such as "-001" converts to -1 and is
        ' rejected by the first case.
        Select Case Dwell
            Case Is < 0
                MsgBox("Bad Dwell Number, must be between 0000 and 9999 seconds", , "Script File Error")
                Return False
            Case Is > 9999
                MsgBox("Bad Dwell Number, must be between 0000 and 9999 seconds", , "Script File Error")
                Return False

        End Select
        ' The Select above lets only "0" or "1" reach this point, so exactly one of the two
        ' branches sets the port.
        PortName = ""
        If Group = "0" Then
            PortName = "COM" & ComGp0.Text
        End If
        If Group = "1" Then
            PortName = "COM" & ComGp1.Text
        End If
        CommandBox.Text = Freq & "  Sent to " & PortName   'first command in file added to display for user
        ResponseBox.Text = SendToPort(Freq, PortName, 1)

        ' Any earlier reply in the box already passed this check, so searching the accumulated
        ' text only catches the newest reply.
        If ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return False
        End If
        CommandBox.Text = CommandBox.Text & "   " & Freq1 & "  Sent to " & PortName
        ResponseBox.Text = ResponseBox.Text & "   " & SendToPort(Freq1, PortName, 1)

        If ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return False
        End If
        CommandBox.Text = CommandBox.Text & "   " & Atten & "  Sent to " & PortName
        ResponseBox.Text = ResponseBox.Text & "   " & SendToPort(Atten, PortName, 1)
        If ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return False
        End If
        CommandBox.Text = CommandBox.Text & "   " & Atten1 & "  Sent to " & PortName
        ResponseBox.Text = ResponseBox.Text & "   " & SendToPort(Atten1, PortName, 1)
        If ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return False
        End If
        ' A dwell longer than 5 seconds replaces the reply text with a notice showing the start
        ' time. Both branches wait the same way through Delay.
        If Dwell > 5 Then
            ResponseBox.Text = "Dwelling for " & Dwell & " Seconds in Script File.  Started at " & My.Computer.Clock.LocalTime
            Delay(Dwell)
        Else
            Delay(Dwell)
        End If

        Return True
    End Function


End Class
