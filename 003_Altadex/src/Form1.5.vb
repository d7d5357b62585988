' Builds and sends serial commands for the instrument from menu actions and from a RAM-table
' script file, and converts between the instrument's hex register values and readable frequency,
' phase, amplitude and clock values. A script load reads the file line by line and hands each
' 29-character line to TableScriptLineProcessor. That function checks the fields, turns them into
' fixed-width hex and sends one t0 or t1 command through SendToPort. The Compute functions go from
' hex to display text, while PercentToBits and DegreesToBits go from display values to register
' counts. The handlers share form state: the clock menus set ExternalClockFrequencyVariable, which
' ComputeFrequency reads for an external clock, and a cancelled timeout sets StopRamLoad, which
' stops the file loop.
Imports System.IO.Ports
Imports System.Threading
Imports System.Math
Imports Microsoft.VisualBasic.FileIO


Imports System.Decimal
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks and sends one script line as a table-entry command and returns whether the line was
    ''' accepted; a False makes the loader stop. Skip says which line kind is expected: a 0 line is
    ''' taken only while Skip is True and a 1 line only while it is False, so a file must alternate
    ''' 0 and 1 lines, starting with 0. Field positions in the line are 2–4 and 6–12 for frequency,
    ''' 14–18 for phase, 20–23 for amplitude and 25–28 for dwell.
    ''' </summary>
    Public Function TableScriptLineProcessor(ByVal line As String, ByVal Address As String, ByVal Skip As Boolean) As Boolean
        Dim CommandString As String = ""
        Dim ResponseString As String = ""
        ' Each Case value is converted to text for the comparison. 0 and 1 pick a table, and any
        ' other character reaches Case Else.
        Select Case line.Substring(0, 1)

            Case Is = 0
                If Skip = False Then Return False 'else continue with line
                Dim Dwell As String
                Dim Prelim As String = "t0 "

                'Crop Frequency, Phase, Amplitude, and Dwell values and validate

                'Frequency
                Dim FreqInteger As Integer = CInt(line.Substring(2, 3) & line.Substring(6, 7))
                ' The ten digits from positions 2–4 and 6–12 are read as one integer, skipping the
                ' character at 5, then turned to hex. ComputeFrequency reads that hex back and
                ' divides by 1e11, so VerifyFreq checks the scaled value: digits 100 and 0000000
                ' give 1000000000, hex 3B9ACA00, checked as 0.01000000000.
                Dim Freq As String = Hex(FreqInteger)
                If VerifyFreq(ComputeFrequency(Freq, "Internal")) = False Then Return False
                'pad Freq with leading zeros as needed
                Freq = PadHexTo8(Freq)


                'Phase                
                Dim Phase As String = line.Substring(14, 5)
                If VerifyPhase(Phase) = False Then Return False
                ' Hex converts the checked five-digit text to a number and then to hex, e.g. 04096
                ' gives 1000, which already has four digits; shorter results are padded to four.
                Phase = Hex(Phase)
                Phase = PadHexTo4(Phase)


                'Amplitude
                Dim Amplitude As String = line.Substring(20, 4)
                If VerifyAmplitude(Amplitude) = False Then Return False
                ' As with phase: an amplitude of 0264 gives hex 108, padded to 0108.
                Amplitude = Hex(Amplitude)
                Amplitude = PadHexTo4(Amplitude)

                'Dwell
                Dwell = line.Substring(25, 4)
                ' Only a dwell up to 255 gets past this check, and a value from 0 to 255 fits the
                ' two hex digits of PadHexTo2, e.g. 100 becomes 64 and 255 becomes FF.
                If CInt(Dwell) > 255 Then
                    MsgBox("Dwell to Large.  Only values from 1 to 255 allowed.  This represents 0.1 milliseconds to 25.5 milliseconds.  A zero entry causes the table to loop.")
                    Return False
                End If

                Dwell = Hex(Dwell)
                Dwell = PadHexTo2(Dwell)

                ' The command is the prefix, the four-digit table address, a space and the
                ' comma-separated hex fields, e.g. t0 0000 3B9ACA00,1000,0108,64 followed by CR
                ' LF.
                CommandString = Prelim & Address & " " & Freq & "," & Phase & "," & Amplitude & "," & Dwell & vbCrLf

            ' This is the second line of each pair. It uses the same field layout and checks as
            ' the 0 branch and sends a t1 command to the same address.
            Case Is = 1

                If Skip = True Then Return False 'skipline is true

                Dim Dwell As String
                Dim Prelim As String = "t1 "


                'Crop Frequency, Phase, Amplitude, and Dwell values and validate

                Dim FreqInteger As Integer = CInt(line.Substring(2, 3) & line.Substring(6, 7))
                Dim Freq As String = Hex(FreqInteger)
                If VerifyFreq(ComputeFrequency(Freq, "Internal")) = False Then Return False
                'pad Freq with leading zeros as needed
                Freq = PadHexTo8(Freq)

                Dim Phase As String = line.Substring(14, 5)
                If VerifyPhase(Phase) = False Then Return False
                Phase = Hex(Phase)
                Phase = PadHexTo4(Phase)

                Dim Amplitude As String = line.Substring(20, 4)
                If VerifyAmplitude(Amplitude) = False Then Return False
                Amplitude = Hex(Amplitude)
                Amplitude = PadHexTo4(Amplitude)

                Dwell = line.Substring(25, 4)
                If CInt(Dwell) > 255 Then
                    MsgBox("Dwell to Large.  Only values from 1 to 255 allowed.  This represents 0.1 milliseconds to 25.5 milliseconds.  A zero entry causes the table to loop.")
                    Return False
                End If
                Dwell = Hex(Dwell)
                Dwell = PadHexTo2(Dwell)

                CommandString = Prelim & Address & " " & Freq & "," & Phase & "," & Amplitude & "," & Dwell & vbCrLf


            Case Else
                ' A line starting with anything other than 0 or 1 is refused before anything is
                ' sent.
                MsgBox("Error in Script File", , "Script File Processor")
                Return False
        End Select

        ' Only a line that passed every check gets this far; the command text and the reply are
        ' shown in the form's boxes.
        CommandBox.Text = CommandString
        Dim ComPort As String = "COM" + ComGp1.Text
        ' Command number 3 goes with the text. In SerCom, case 3 waits for a CR LF and then
        ' replaces the reply with a Sent message, or with Case 3 Timeout.
        ResponseBox.Text = SendToPort(CommandString, ComPort, 3)

        'deal with case of failed command transmission
        If ResponseBox.Text.Contains("Timeout") Or ResponseBox.Text.Contains("Timed Out") Then
            ' Both the Case 3 Timeout reply and SerCom's COM Timed Out error text match the test
            ' above. OK lets the load go on. Cancel sets StopRamLoad to 2, which the loader checks
            ' before handling the next line. Either way the line counts as accepted.
            Dim result As MsgBoxResult = MsgBox("Error, Command Timed Out", MsgBoxStyle.OkCancel, "File Error")
            If result = MsgBoxResult.Cancel Then
                StopRamLoad = 2
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Turns a hex frequency register value into text with 11 decimals by dividing by 1e11, e.g.
    ''' 3B9ACA00 (1000000000) gives 0.01000000000. For External the result is also scaled by
    ''' ExternalClockFrequencyVariable / 938.24992237, so it is 0 while that variable is 0. Any
    ''' other ClockSource text leaves the value at 0. The n11 format uses the current culture's
    ''' group and decimal separators.
    ''' </summary>
    Public Function ComputeFrequency(ByVal HexFrequency As String, ByVal ClockSource As String) As String
        Dim FrequencyInteger As Int64
        FrequencyInteger = Convert.ToInt64(HexFrequency, 16)
        Dim FloatingFreq As Double

        Select Case ClockSource
            Case Is = "Internal"
                FloatingFreq = FrequencyInteger / 100000000000.0
            Case Is = "External"
                FloatingFreq = FrequencyInteger / 100000000000.0
                FloatingFreq = (FloatingFreq * ExternalClockFrequencyVariable) / 938.24992237
        End Select


        Dim FormattedFreq As String = FloatingFreq.ToString("n11")

        Return FormattedFreq

    End Function
    ''' <summary>
    ''' Converts a phase register to degrees as count × 360 / 16384 with two decimals, e.g. hex 1000
    ''' (4096) gives 90.00. DegreesToBits does the reverse.
    ''' </summary>
    Public Function ComputePhase(ByVal HexPhase As String) As String
        Dim PhaseInteger As Integer
        PhaseInteger = Convert.ToInt32(HexPhase, 16)
        Dim FloatingPhase As Double
        FloatingPhase = PhaseInteger * 360.0 / (2 ^ 14)

        Dim FormattedPhase As String = FloatingPhase.ToString("n2")

        Return FormattedPhase

    End Function

    ''' <summary>
    ''' Converts an amplitude register to a percent with one decimal through a linear map: 0 gives
    ''' 26.8 and hex 108 (264) gives 45.7. PercentToBits applies the reverse map.
    ''' </summary>
    Public Function ComputeAmplitude(ByVal HexAmplitude As String) As String

        Dim AmpInteger As Integer = Convert.ToInt32(HexAmplitude, 16)
        Dim FloatingAmplitude As Double
        FloatingAmplitude = 100 * (0.27 + ((AmpInteger * 0.19) / 264)) / 1.006256
        Dim FormattedAmplitude As String = FloatingAmplitude.ToString("n1")
        Return FormattedAmplitude

    End Function

    ''' <summary>
    ''' Only bit 1 (value 2) decides. OR with FD sets every other bit of the low byte, so a clear
    ''' bit gives FD (External) and a set bit gives FF (Internal); 00 is External and 02 is
    ''' Internal. Unknown comes only when bits above the low byte are set, e.g. 1FD.
    ''' </summary>
    Public Function ComputeClockSource(ByVal ClockHex As String) As String
        Dim ClockInteger As Integer
        ClockInteger = Convert.ToInt32(ClockHex, 16)
        Dim ClockSource As String

        Select Case ClockInteger Or &HFD
            Case Is = &HFD
                ClockSource = "External"
            Case Is = &HFF
                ClockSource = "Internal"
            Case Else
                ClockSource = "Unknown"
        End Select

        Return ClockSource

    End Function

    ''' <summary>
    ''' Reads bits 6 down to 2 as a five-bit number with weights 16, 8, 4, 2 and 1, which for a
    ''' one-byte input equals (value And 7C) / 4. Each test ORs in every other bit and finds the bit
    ''' clear only if the result stays equal to the mask. Example: hex 28 has bits 5 and 3 set and
    ''' gives 8 + 2 = 10, and 7C gives 31.
    ''' </summary>
    Public Function ComputeClockMultiplier(ByVal HexMultiplier As String) As Integer
        'Returns multiplier value as an integer
        Dim MulString As String = "000"
        Dim MulValue As Integer = 0

        Dim MulInteger As Integer
        MulInteger = Convert.ToInt32(HexMultiplier, 16)

        If (MulInteger Or &HBF) = &HBF Then
            MulString = MulString + "0"
        Else
            MulString = MulString + "1"
            MulValue = MulValue + &H10
        End If

        If (MulInteger Or &HDF) = &HDF Then
            MulString = MulString + "0"
        Else
            MulString = MulString + "1"
            MulValue = MulValue + &H8
        End If

        If (MulInteger Or &HEF) = &HEF Then
            MulString = MulString + "0"
        Else
            MulString = MulString + "1"
            MulValue = MulValue + 4
        End If

        If (MulInteger Or &HF7) = &HF7 Then
            MulString = MulString + "0"
        Else
            MulString = MulString + "1"
            MulValue = MulValue + 2
        End If

        If (MulInteger Or &HFB) = &HFB Then
            MulString = MulString + "0"
        Else
            MulString = MulString + "1"
            MulValue = MulValue + 1
        End If

        Return MulValue

    End Function

    ''' <summary>
    ''' Left-pads hex text with zeros to exactly eight characters, e.g. 1F becomes 0000001F. Text
    ''' longer than eight characters comes back as the word Error.
    ''' </summary>
    Public Function PadHexTo8(ByVal HexValue As String) As String

        Dim ReturnValue As String

        Select Case HexValue.Length
            Case Is = 0
                ReturnValue = "00000000"
            Case Is = 1
                ReturnValue = "0000000" & HexValue
            Case Is = 2
                ReturnValue = "000000" & HexValue
            Case Is = 3
                ReturnValue = "00000" & HexValue
            Case Is = 4
                ReturnValue = "0000" & HexValue
            Case Is = 5
                ReturnValue = "000" & HexValue
            Case Is = 6
                ReturnValue = "00" & HexValue
            Case Is = 7
                ReturnValue = "0" & HexValue
            Case Is = 8
                ReturnValue = HexValue
            Case Else
                ReturnValue = "Error"
        End Select

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Four-character version of PadHexTo8: 108 becomes 0108, and longer text gives Error.
    ''' </summary>
    Public Function PadHexTo4(ByVal HexValue As String) As String

        Dim ReturnValue As String

        Select Case HexValue.Length
            Case Is = 0
                ReturnValue = "0000"
            Case Is = 1
                ReturnValue = "000" & HexValue
            Case Is = 2
                ReturnValue = "00" & HexValue
            Case Is = 3
                ReturnValue = "0" & HexValue
            Case Is = 4
                ReturnValue = HexValue

            Case Else
                ReturnValue = "Error"
        End Select

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Two-character version: F becomes 0F, 64 stays 64, and longer text gives Error.
    ''' </summary>
    Public Function PadHexTo2(ByVal HexValue As String) As String

        Dim ReturnValue As String

        Select Case HexValue.Length
            Case Is = 0
                ReturnValue = "00"
            Case Is = 1
                ReturnValue = "0" & HexValue
            Case Is = 2
                ReturnValue = HexValue
            Case Else
                ReturnValue = "Error"
        End Select

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Converts a percent amplitude to a register count with the reverse of ComputeAmplitude's map;
    ''' 1389.47 is 264 / 0.19. Example: 45.7 gives (0.45986 − 0.27) × 1389.47 ≈ 263.8, which rounds
    ''' to 264. If the text does not parse, the message is shown and 0 is returned, because Value
    ''' keeps its default.
    ''' </summary>
    Public Function PercentToBits(ByVal sPercentAmplitude As String) As String

        Dim Value As Integer
        Try
            Dim Percent As Double = (((1.00625 * CDbl(sPercentAmplitude) / 100) - 0.27) * 1389.4736842105262)
            Percent = Math.Round(Percent)
            Value = CInt(Percent)
        Catch ex As Exception
            MsgBox("Error, Bad Amplitude value in PercentToBits Function", , "ScriptLineProcessor")
        End Try
        Return Value.ToString
    End Function


    ''' <summary>
    ''' Example: "90" gives 90 / 360 * 16384 = 4096. Math.Round rounds halves to the even neighbour.
    ''' On a parse error the message is shown and "" is returned, which VerifyPhase refuses.
    ''' </summary>
    Public Function DegreesToBits(ByVal sDecPhase As String) As String
        Dim ValueInterim As Double
        Dim Value As Integer
        Try
            Dim DecPhase As Double = CDbl(sDecPhase)
            ValueInterim = DecPhase / 360 * 2 ^ 14
            Value = CInt(Math.Round(ValueInterim))

        Catch ex As Exception
            MsgBox("Error, Bad Phase value in DecimalToBinaryPhase Function", , "ScriptLineProcessor")
            Return ""
        End Try
        Return Value.ToString
    End Function

    ''' <summary>
    ''' A clock value is accepted only while ReferenceSet is False. A value from 250 to 1000
    ''' inclusive is stored for ComputeFrequency's External case. An out-of-range value exits before
    ''' the display is cleared, while the ReferenceSet message path still clears it.
    ''' </summary>
    Private Sub EnterExternalClockFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterExternalClockFrequencyToolStripMenuItem.Click
        Dim InputString As String = InputBox("Enter the External Clock Frequency in MHz.  Note that the value must be between 250 than 1000.", "External Clock")
        Try
            If ReferenceSet = False Then
                Dim ExternalClockTest As Double = CDbl(InputString)
                If ExternalClockTest > 1000 Then
                    MsgBox("External Clock Frequency too Large", , "Enter External Clock Menu")
                    Exit Sub
                ElseIf ExternalClockTest < 250 Then
                    MsgBox("External Clock too Small", , "Enter External Clock Menu")
                    Exit Sub
                Else

                    ExternalClockFrequencyVariable = CDbl(InputString)
                End If
            Else
                MsgBox("Bad Entry. The 425A is set to Lock to 10MHz.  Use Clock Menu to set 425A to use External Clock ", , "Enter External Clock Menu")
            End If
        Catch ex As InvalidCastException

            ' On Cancel, InputBox returns empty text, which CDbl cannot convert; that case exits
            ' without a message, and any other non-number gets one.
            If InputString <> "" Then
                MsgBox("Bad Entry. Only the number 10 or a number between 250 and 1000 can be entered. ", , "Enter External Clock Menu")
            End If
            Exit Sub
        End Try
        ClearDisplayBottom()
    End Sub

    Private Sub SetToExternalClockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetToExternalClockToolStripMenuItem.Click
        Dim result As MsgBoxResult = MsgBox("Do you have an external clock source connected to the 425A?", MsgBoxStyle.YesNo, "External Clock")
        ' Either answer goes on to send "C E".
        Select Case result
            Case MsgBoxResult.Yes
                'yes selected no action needed
            Case MsgBoxResult.No
                MsgBox("Connect an External Clock to the 425A Rear BNC Connector.", , "External Clock")

        End Select

        ' With command number 99, SerCom waits 500 ms and then polls for OK followed by CR LF.
        Dim CmdString As String = "C E" & vbCrLf
        Dim ComPort As String = "COM" + ComGp1.Text
        CommandBox.Text = CmdString
        'sendbyte command number is NOT the number of characters returned!
        ResponseBox.Text = SendToPort(CmdString, ComPort, 99)
        ClearDisplayBottom()
    End Sub
    Private Sub SetToInternalClockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetToInternalClockToolStripMenuItem.Click

        Dim CmdString As String = "C I" & vbCrLf
        Dim ComPort As String = "COM" + ComGp1.Text
        CommandBox.Text = CmdString
        'sendbyte command number is NOT the number of characters returned!
        ResponseBox.Text = SendToPort(CmdString, ComPort, 99)
        ' Unlike the other clock handlers, this one clears the display only when the reply
        ' contains OK.
        If ResponseBox.Text.Contains("OK") Then
            ClearDisplayBottom()
        End If
    End Sub
    Private Sub SetTo10MHzReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetTo10MHzReferenceToolStripMenuItem.Click
        Dim CmdString As String = "C R" & vbCrLf
        Dim ComPort As String = "COM" + ComGp1.Text
        CommandBox.Text = CmdString
        ResponseBox.Text = SendToPort(CmdString, ComPort, 99)
        ClearDisplayBottom()
        ' The value becomes 10 whatever the reply, so later External frequency results are scaled
        ' by 10 / 938.24992237.
        ExternalClockFrequencyVariable = 10
    End Sub
    Private Sub SaveExternalClockFrequencyToConfigFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Click
        ' Copies the current value, even 0 after a Clear, into the application settings with no
        ' range check.
        My.Settings.ExternalClockFreqConfig = ExternalClockFrequencyVariable
    End Sub

    Private Sub ClearExternalClockFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearExternalClockFrequencyToolStripMenuItem.Click
        ' Zero makes every External result from ComputeFrequency equal 0.
        ExternalClockFrequencyVariable = 0
        ClearDisplayBottom()
    End Sub
    Private Sub LoadFromFileToRAMTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFromFileToRAMTableToolStripMenuItem.Click
        Dim Skip As Boolean = True
        Dim Result As Windows.Forms.DialogResult = LoadSettings.ShowDialog()

        If Result = Windows.Forms.DialogResult.OK Then 'user has selected a file in LoadSettings and did not press Cancel
            ' A Cancel in an earlier load set it to 2.
            StopRamLoad = 0
            Try
                Using sr As New System.IO.StreamReader(LoadSettings.FileName)
                    Dim Line As String
                    Dim Index As Integer = 0
                    Dim TableAddress As String = "0"
                    ResponseBox.Text = ""  'clear the Response Box for debugging.
                    Do
                        Line = sr.ReadLine
                        ' Only the end of file ends the load; a blank line has the wrong length.
                        If Line Is Nothing Then Exit Do
                        ' A Cancel on a timeout message ends the loop here, and the completion
                        ' message below is still shown.
                        If StopRamLoad = 2 Then Exit Do 'error in processing line
                        'verify length of line
                        If Line.Length <> 29 Then
                            MsgBox("Error, A line in the file had the wrong number of characterrs. ", , "Load Settings From File")
                            Exit Sub
                        Else
                            Dim LineAccepted As Boolean
                            ' TableAddress holds a decimal count as text; Hex converts it, e.g. 16
                            ' gives 10, padded to 0010.
                            Dim TempAddress As String = PadHexTo4(Hex(TableAddress))
                            LineAccepted = TableScriptLineProcessor(Line, TempAddress, Skip)
                            If LineAccepted = False Then
                                MsgBox(" Error in loading file for RAM Table, Exiting File", , "425 Script File")
                                Exit Sub
                            Else
                                ' After an accepted 1 line (Skip False) the address goes up and a
                                ' 0 line must follow. After a 0 line, a 1 line must follow.
                                If Skip = False Then
                                    TableAddress = (CInt(TableAddress) + 1)
                                    Skip = True
                                ElseIf Skip = True Then
                                    Skip = False
                                End If

                            End If
                        End If
                    Loop
                    sr.Close()
                End Using
            Catch ex As Exception
                ' Any exception, such as a failure to open the file, ends the load here.
                MsgBox("Error in Load File to Ram Code", )
                Exit Sub
            End Try

            MsgBox("Completed Loading Settings from File", , "Load Settings From File")
        End If
    End Sub
    Private Sub ViewAvailableCOMPortsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAvailableCOMPortsToolStripMenuItem.Click
        Dim s As String = ""
        ' Builds one line of port names, each one preceded by two spaces.
        For counter = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            s = s & "  " & My.Computer.Ports.SerialPortNames(counter)
        Next
        MsgBox(s, , "COM Ports on This Computer")
    End Sub


    Private Sub DisplayCurrentSettingsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayCurrentSettingsToolStripMenuItem.Click
        QueryProcessor("QUE")


    End Sub

    Private Sub ClockSource_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles ClockSource.ControlAdded

    End Sub
    ''' <summary>
    ''' Only 1 (which sends PR D) and 2 (which sends PR E) are accepted. Other numbers fail the flag
    ''' check. Text that is not a number, including the empty text from Cancel, makes CInt throw,
    ''' and the message is shown.
    ''' </summary>
    Private Sub SetPrescalerValueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPrescalerValueToolStripMenuItem.Click
        Dim InputString As String
        Dim PrescaleValue As String = ""
        InputString = InputBox("Enter 1 or 2.  A 1 disables the prescaler, a 2 enables the prescaler.  When enabled the prescaler divides the frequency by 2 on the LVCMOS output", "Prescaler")
        Dim ValueIsCorrect As Boolean = False
        Try
            If CInt(InputString) = 1 Then
                PrescaleValue = "D"
                ValueIsCorrect = True
            End If
            If CInt(InputString) = 2 Then
                PrescaleValue = "E"
                ValueIsCorrect = True
            End If

        Catch ex As Exception
            MsgBox("Invalid Prescale value", , "Prescale Menu")
            Exit Sub
        End Try
        If ValueIsCorrect = False Then
            MsgBox("Invalid Prescale value", )
            Exit Sub
        End If
        PrescaleValue = "PR " & PrescaleValue & vbCrLf
        CommandBox.Text = PrescaleValue
        Dim ComPort As String = "COM" + ComGp1.Text
        ' Command number 1 waits up to about a second for OK followed by CR LF.
        ResponseBox.Text = SendToPort(PrescaleValue, ComPort, 1)
        ClearDisplayBottom()

    End Sub


    ''' <summary>
    ''' Once VerifyDivider accepts the text, the value sent is one less than the entry, in decimal:
    ''' 1 sends D0 0 and 65536 sends D0 65535.
    ''' </summary>
    Private Sub SetDividerValueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDividerValueToolStripMenuItem.Click
        Dim DividerValue As String = InputBox("Enter Divider Value. Valid entries are intergers from 1 to 65536", "Divider Value")
        Dim OK As Boolean = VerifyDivider(DividerValue)
        If OK = False Then Exit Sub

        DividerValue = CInt(DividerValue) - 1
        DividerValue = "D0 " & DividerValue & vbCrLf
        CommandBox.Text = DividerValue
        Dim ComPort As String = "COM" + ComGp1.Text
        ResponseBox.Text = SendToPort(DividerValue, ComPort, 1)
        ClearDisplayBottom()
    End Sub

    ''' <summary>
    ''' Stores the entry in gWait only when it parses to a number from 0.0001 to 999999, and gWait
    ''' keeps the text as typed. An empty entry or Cancel changes nothing and shows no message.
    ''' </summary>
    Private Sub SetWaitTimeForToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWaitTimeForToolStripMenuItem.Click
        Dim InputString As String = ""
        Try

            InputString = InputBox("The wait time is now " & gWait & " seconds. To change the wait time enter a number from 0.0001 to 999999.  This will be appended at the end of each line in the file of  displayed  settings", "Wait Time")
            Dim WaitTime As Double = CDbl(InputString)
            If (WaitTime < 0.0001) Or (WaitTime > 999999) Then
                MsgBox("Invalid Wait Time", )
                Exit Sub
            Else
                gWait = InputString
            End If

        Catch ex As Exception

            If InputString <> "" Then
                MsgBox("Bad Entry. Do not enter letters. Only numbers can be entered. ", )
                Exit Sub
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Two menu items send the same A E command; the handler below likewise serves two items with A
    ''' D.
    ''' </summary>
    Private Sub EnableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableToolStripMenuItem.Click, TurnOnToolStripMenuItem.Click
        Dim CmdString As String = "A E" & vbCrLf
        CommandBox.Text = CmdString
        Dim ComPort As String = "COM" + ComGp1.Text
        ResponseBox.Text = SendToPort(CmdString, ComPort, 99)
        ClearDisplayBottom()

    End Sub
    Private Sub DisableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableToolStripMenuItem.Click, TurnOffToolStripMenuItem.Click
        Dim CmdString As String = "A D" & vbCrLf
        CommandBox.Text = CmdString
        Dim ComPort As String = "COM" + ComGp1.Text
        ResponseBox.Text = SendToPort(CmdString, ComPort, 99)
        ClearDisplayBottom()

    End Sub
End Class
