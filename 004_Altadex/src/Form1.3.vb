Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub QueryProcessor(ByVal Cmd As String)
        Dim PortName As String
        Dim Reply As String
        Dim SendCmd As String

        PortName = "COM" + ComGp1.Text

        'Append CR and LF to command
        SendCmd = Cmd + vbCrLf

        'Display the Command
        CommandBox.Text = SendCmd

        ' Call the serial port routine to send the command and get the response
        Reply = SendToPort(SendCmd, PortName, 2)

        'Process the command response
        If Reply.Length > If(Reply.Contains(Cmd + vbCrLf), 223, 218) And Reply.EndsWith(vbCrLf) Then
            ResponseBox.Text = Reply + "   "

            'Each channel line holds the frequency (8 hex digits), phase (4 hex digits) and amplitude (4 hex digits),
            'separated by spaces, and the channel lines are 50 characters apart
            Dim ClockSourceHex, ClockMultiplierHex As String
            ' Contains finds the echo anywhere in the reply, but the fixed shift of 5 matches only
            ' a three-character command plus CR LF. With the echo the fields reach index 223
            ' (clock source at 222), so the reply needs at least 224 characters, as the test above
            ' asks. Without it they reach index 218.
            If Reply.Contains(Cmd + vbCrLf) = True Then
                'The reply starts with the echoed command, so the data starts 5 characters later

                'Parse Phase
                Phase0Hex.Text = CStr(Convert.ToInt32(Reply.Substring(14, 4), 16))
                Phase1Hex.Text = CStr(Convert.ToInt32(Reply.Substring(64, 4), 16))
                Phase2Hex.Text = CStr(Convert.ToInt32(Reply.Substring(114, 4), 16))
                Phase3Hex.Text = CStr(Convert.ToInt32(Reply.Substring(164, 4), 16))

                Phase0.Text = ComputePhase(Reply.Substring(14, 4))
                Phase1.Text = ComputePhase(Reply.Substring(64, 4))
                Phase2.Text = ComputePhase(Reply.Substring(114, 4))
                Phase3.Text = ComputePhase(Reply.Substring(164, 4))

                'Parse Amplitude
                Amp0Hex.Text = CStr(Convert.ToInt32(Reply.Substring(19, 4), 16))
                Amp1Hex.Text = CStr(Convert.ToInt32(Reply.Substring(69, 4), 16))
                Amp2Hex.Text = CStr(Convert.ToInt32(Reply.Substring(119, 4), 16))
                Amp3Hex.Text = CStr(Convert.ToInt32(Reply.Substring(169, 4), 16))

                Amp0.Text = ComputeAmplitude(Reply.Substring(19, 4))
                Amp1.Text = ComputeAmplitude(Reply.Substring(69, 4))
                Amp2.Text = ComputeAmplitude(Reply.Substring(119, 4))
                Amp3.Text = ComputeAmplitude(Reply.Substring(169, 4))

                'Parse clock source
                ClockSourceHex = Reply.Substring(222, 2)
                ClockSource.Text = ComputeClockSource(ClockSourceHex)

                'Parse Clock Multiplier
                ClockMultiplierHex = Reply.Substring(208, 2)
                ' Kp.Text and ExternalClockFrequency.Text must be set before the frequency step,
                ' because ComputeFrequency reads both from the form.
                Kp.Text = ComputeClockMultiplier(ClockMultiplierHex)

                'Display External clock frequency
                ExternalClockFrequency.Text = ExternalClockFrequencyVariable

                'Parse and display Frequency for both types of clocks
                Select Case ClockSource.Text
                    ' A clock source of "Unknown" matches neither case, so the frequency boxes
                    ' keep their old values and no message is shown.
                    Case "Internal"
                        ' Kp.Text holds the multiplier as text and is converted to a number for
                        ' this comparison. With any other multiplier the frequency boxes are not
                        ' updated.
                        If Kp.Text = 15 Then
                            Freq0.Text = ComputeFrequency(Reply.Substring(5, 8), "Internal")
                            Freq1.Text = ComputeFrequency(Reply.Substring(55, 8), "Internal")
                            Freq2.Text = ComputeFrequency(Reply.Substring(105, 8), "Internal")
                            Freq3.Text = ComputeFrequency(Reply.Substring(155, 8), "Internal")
                        Else
                            MsgBox("The Clock Multiplier is not 15.  It should normally be 15 when used with the internal clock.  The SOF8_409 program only works with this setting when used with the internal clock.  Use command Kp 0F to set Clock Multiplier to 15", MsgBoxStyle.OkOnly, "Advisary Message")
                        End If
                    Case "External"
                        ' The menu accepts 1 to 500, but frequencies are computed only from 10 to
                        ' 125. Any other stored value shows the "not entered" message.
                        If (ExternalClockFrequency.Text >= 10) And (ExternalClockFrequency.Text <= 125) Then
                            Freq0.Text = ComputeFrequency(Reply.Substring(5, 8), "External")
                            Freq1.Text = ComputeFrequency(Reply.Substring(55, 8), "External")
                            Freq2.Text = ComputeFrequency(Reply.Substring(105, 8), "External")
                            Freq3.Text = ComputeFrequency(Reply.Substring(155, 8), "External")
                        Else
                            MsgBox("The External Clock Frequency has not been entered.  Use the Clock Menu to enter the Frequency of the Clock you have connected to the 409A", MsgBoxStyle.OkOnly, "Missing Information")
                        End If

                End Select
            Else
                'The data starts at the first character of the reply

                'Parse Phase
                Phase0Hex.Text = CStr(Convert.ToInt32(Reply.Substring(9, 4), 16))
                Phase1Hex.Text = CStr(Convert.ToInt32(Reply.Substring(59, 4), 16))
                Phase2Hex.Text = CStr(Convert.ToInt32(Reply.Substring(109, 4), 16))
                Phase3Hex.Text = CStr(Convert.ToInt32(Reply.Substring(159, 4), 16))

                Phase0.Text = ComputePhase(Reply.Substring(9, 4))
                Phase1.Text = ComputePhase(Reply.Substring(59, 4))
                Phase2.Text = ComputePhase(Reply.Substring(109, 4))
                Phase3.Text = ComputePhase(Reply.Substring(159, 4))

                'Parse Amplitude
                Amp0Hex.Text = CStr(Convert.ToInt32(Reply.Substring(14, 4), 16))
                Amp1Hex.Text = CStr(Convert.ToInt32(Reply.Substring(64, 4), 16))
                Amp2Hex.Text = CStr(Convert.ToInt32(Reply.Substring(114, 4), 16))
                Amp3Hex.Text = CStr(Convert.ToInt32(Reply.Substring(164, 4), 16))

                Amp0.Text = ComputeAmplitude(Reply.Substring(14, 4))
                Amp1.Text = ComputeAmplitude(Reply.Substring(64, 4))
                Amp2.Text = ComputeAmplitude(Reply.Substring(114, 4))
                Amp3.Text = ComputeAmplitude(Reply.Substring(164, 4))

                'Parse clock source
                ClockSourceHex = Reply.Substring(217, 2)
                ClockSource.Text = ComputeClockSource(ClockSourceHex)

                'Parse Clock Multiplier
                ClockMultiplierHex = Reply.Substring(203, 2)
                Kp.Text = ComputeClockMultiplier(ClockMultiplierHex)

                'Display External clock frequency
                ExternalClockFrequency.Text = ExternalClockFrequencyVariable

                'Parse and display Frequency for both types of clocks
                Select Case ClockSource.Text
                    Case "Internal"
                        If Kp.Text = 15 Then
                            Freq0.Text = ComputeFrequency(Reply.Substring(0, 8), "Internal")
                            Freq1.Text = ComputeFrequency(Reply.Substring(50, 8), "Internal")
                            Freq2.Text = ComputeFrequency(Reply.Substring(100, 8), "Internal")
                            Freq3.Text = ComputeFrequency(Reply.Substring(150, 8), "Internal")
                        Else
                            MsgBox("The Clock Multiplier is not 15.  It should normally be 15 when used with the internal clock.  The SOF8_409 program only works with this setting when used with the internal clock.  Use command Kp 0F to set Clock Multiplier to 15", MsgBoxStyle.OkOnly, "Advisary Message")
                        End If
                    Case "External"
                        If (ExternalClockFrequency.Text >= 10) And (ExternalClockFrequency.Text <= 125) Then
                            Freq0.Text = ComputeFrequency(Reply.Substring(0, 8), "External")
                            Freq1.Text = ComputeFrequency(Reply.Substring(50, 8), "External")
                            Freq2.Text = ComputeFrequency(Reply.Substring(100, 8), "External")
                            Freq3.Text = ComputeFrequency(Reply.Substring(150, 8), "External")
                        Else
                            MsgBox("The External Clock Frequency has not been entered.  Use the Clock Menu to enter the Frequency of the Clock you have connected to the 409A", MsgBoxStyle.OkOnly, "Missing Information")
                        End If

                End Select
            End If


        End If


    End Sub

    Sub ReadClockSource()

    End Sub

    ''' <summary>
    ''' Accepts 0 to 171 inclusive, fractions included. Empty text returns False without a message,
    ''' while other text that fails to parse shows one.
    ''' </summary>
    Function VerifyFreq(ByVal Freq As String) As Boolean

        'Change string to dobule and check valid
        Try
            Dim Value As Double
            Value = CDbl(Freq)
            If Value > 171 Then
                MsgBox("Frequency too Large")
                Return False
            End If
            If Value < 0 Then
                MsgBox("Frequency too Small")
                Return False
            End If
        Catch ex As Exception
            If Freq <> "" Then
                MsgBox("Bad Frequency Entry. Do not enter measurement units like MHz. Only numbers can be entered. ")
                Return False
            End If
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Accepts 0 to 16383, the 14-bit range ComputePhase expects. Empty text returns False
    ''' silently.
    ''' </summary>
    Function VerifyPhase(ByVal Phase As String) As Boolean


        'Change string to dobule and check valid
        Try
            Dim Value As Double
            Value = CDbl(Phase)
            If Value > 16383 Then
                MsgBox("Phase too Large")
                Return False
            End If
            If Value < 0 Then
                MsgBox("Phase too Small")
                Return False
            End If
        Catch ex As Exception
            If Phase <> "" Then
                MsgBox("Bad Phase Entry. Do not enter measurement units like Degrees. Only integer numbers can be entered. ")
                Return False
            End If
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Accepts 0 to 1023, the 10-bit range ComputeAmplitude expects. Empty text returns False
    ''' silently.
    ''' </summary>
    Function VerifyAmplitude(ByVal Amplitude As String) As Boolean

        'Change string to dobule and check valid

        Try
            Dim Value As Double
            Value = CDbl(Amplitude)
            If Value > 1023 Then
                MsgBox("Amplitude is too Large")
                Return False
            End If
            If Value < 0 Then
                MsgBox("Amplitude is too Small")
                Return False
            End If
        Catch ex As Exception
            If Amplitude <> "" Then
                MsgBox("Bad Amplitude Entry. Do not enter measurement unit characters like %. Only integer numbers can be entered. ")
                Return False
            End If
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Only checks that the three fields are present and does not parse them. Chan is used only in
    ''' the message.
    ''' </summary>
    Function VerifyScriptLine(ByVal Freq As String, PhaseHex As String, AmpHex As String, Chan As Integer) As Boolean


        'Check for missing parameters in script file

        If Freq = "" Or PhaseHex = "" Or AmpHex = "" Then
            MsgBox(" Frequency, Phase or Attenuation display field is empty so Channel " + CStr(Chan) + " settings were not saved to a Script File.", MsgBoxStyle.OkOnly, "Script File Processing")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Busy-waits while DoEvents keeps handling UI events, so clicks and menus run during a dwell
    ''' of up to 9999 seconds. A delay of 0 still waits until at least 1 ms has elapsed. Always
    ''' returns True.
    ''' </summary>
    Function Delay(ByVal Seconds As Double) As Boolean

        Dim DelayTimeInMilliSec As Double
        DelayTimeInMilliSec = Seconds * 1000

        ' Start the Visual Basic stopwatch
        Dim stopWatch As Stopwatch = Stopwatch.StartNew()

        Do
            My.Application.DoEvents()
            If stopWatch.ElapsedMilliseconds > DelayTimeInMilliSec Then

                Exit Do
            End If
        Loop

        Return True

    End Function


    ''' <summary>
    ''' Runs SerCom.SendCommandToSerial on a new thread and polls Done for at most 5 seconds. While
    ''' waiting, DoEvents lets other UI events run, including handlers that start another send.
    ''' Never returns an empty string: callers get either the reply or a "COM Timed Out" text.
    ''' </summary>
    Function SendToPort(ByVal Cmd As String, ByVal Port As String, ByVal Type As Integer) As String

        Dim Data As DataToSend = New DataToSend(Cmd, Port, Type)
        Dim SerialComDevice As SerCom = New SerCom()
        Dim SerialCommThreaded As Thread


        ' Start a new thread.
        SerialCommThreaded = New Thread(AddressOf SerialComDevice.SendCommandToSerial)
        SerialCommThreaded.Start(Data)

        ' Start a Visual Basic StopWatch
        Dim WatchDog As Stopwatch = Stopwatch.StartNew()

        'Wait for done or timeout, then exit
        Do
            My.Application.DoEvents()
            If WatchDog.ElapsedMilliseconds > 5000 Then
                Return "COM Timed Out in SerialToPort Function"
            End If
            If SerialComDevice.Done = True Then
                Exit Do
            End If
        Loop


        Dim Results As String
        Results = SerialComDevice.ReturnedData

        If Results <> "" Then
            Return Results
        Else
            Return "COM Timed Out in SendToPort Function"
        End If

    End Function


    ''' <summary>
    ''' Expects fixed columns: channel digit at 0, frequency at 2–12, phase at 14–18, amplitude at
    ''' 20–23 and dwell at 25–28. A line therefore needs at least 29 characters. For example "0
    ''' 010.0000000 08192 1023 0010" sends "F0 010.0000000", "P0 08192" and "V0 1023", then waits 10
    ''' seconds. The fields are sent as the decimal text from the file, not converted to hex.
    ''' </summary>
    Function ScriptLineProcessor(ByVal line As String) As Boolean

        Dim Freq0, Phase0, Amp0, Freq1, Phase1, Amp1, Freq2, Phase2, Amp2, Freq3, Phase3, Amp3, DwellStr As String
        Dim CommStr0, CommStr1, CommStr2, PortName As String
        Dim Dwell As Integer


        CommStr0 = "none"
        CommStr1 = "none"
        CommStr2 = "none"


        Select Case line.Substring(0, 1)

            Case 0
                Freq0 = line.Substring(2, 11)
                If VerifyFreq(Freq0) = False Then
                    Return (False)
                Else
                    CommStr0 = "F0 " + Freq0 + vbCrLf
                End If

                Phase0 = line.Substring(14, 5)
                If VerifyPhase(Phase0) = False Then
                    Return (False)
                Else
                    CommStr1 = "P0 " + Phase0 + vbCrLf
                End If

                Amp0 = line.Substring(20, 4)
                If VerifyAmplitude(Amp0) = False Then
                    Return (False)
                Else
                    CommStr2 = "V0 " + Amp0 + vbCrLf
                End If


            Case 1
                Freq1 = line.Substring(2, 11)
                If VerifyFreq(Freq1) = False Then
                    Return (False)
                Else
                    CommStr0 = "F1 " + Freq1 + vbCrLf
                End If

                Phase1 = line.Substring(14, 5)
                If VerifyPhase(Phase1) = False Then
                    Return (False)
                Else
                    CommStr1 = "P1 " + Phase1 + vbCrLf
                End If

                Amp1 = line.Substring(20, 4)
                If VerifyAmplitude(Amp1) = False Then
                    Return (False)
                Else
                    CommStr2 = "V1 " + Amp1 + vbCrLf
                End If

            Case 2
                Freq2 = line.Substring(2, 11)
                If VerifyFreq(Freq2) = False Then
                    Return (False)
                Else
                    CommStr0 = "F2 " + Freq2 + vbCrLf
                End If

                Phase2 = line.Substring(14, 5)
                If VerifyPhase(Phase2) = False Then
                    Return (False)
                Else
                    CommStr1 = "P2 " + Phase2 + vbCrLf
                End If

                Amp2 = line.Substring(20, 4)
                If VerifyAmplitude(Amp2) = False Then
                    Return (False)
                Else
                    CommStr2 = "V2 " + Amp2 + vbCrLf
                End If

            Case 3
                Freq3 = line.Substring(2, 11)
                If VerifyFreq(Freq3) = False Then
                    Return (False)
                Else
                    CommStr0 = "F3 " + Freq3 + vbCrLf
                End If


                Phase3 = line.Substring(14, 5)
                If VerifyPhase(Phase3) = False Then
                    Return (False)
                Else
                    CommStr1 = "P3 " + Phase3 + vbCrLf
                End If

                Amp3 = line.Substring(20, 4)
                If VerifyAmplitude(Amp3) = False Then
                    Return (False)
                Else
                    CommStr2 = "V3 " + Amp3 + vbCrLf
                End If

            Case Else
                MsgBox("Error in Script File", MsgBoxStyle.OkOnly, "Script File Processor")

                ' Exit Function leaves the Boolean default, so this case returns False like the
                ' other failures.
                Exit Function
        End Select

        ' The dwell is read only after all three channel fields have passed. Nothing is sent until
        ' it passes too, so a line with any bad field sends no command at all.
        DwellStr = line.Substring(25, 4)

        Dwell = 0
        Try
            Dwell = CInt(DwellStr)
        Catch ex As Exception
            MsgBox("Bad Dwell Number, must be between 0000 and 9999 seconds", MsgBoxStyle.OkOnly, "Script File Error")
            Return (False)
        End Try

        If Dwell < 0 Or Dwell > 9999 Then
            MsgBox("Bad Dwell Number, must be between 0000 and 9999 seconds", MsgBoxStyle.OkOnly, "Script File Error")
            Return (False)
        End If


        'Send Command to 409
        PortName = "COM" + ComGp1.Text
        ' Display the Command
        CommandBox.Text = CommStr0
        ' Call the serial port routine to send the command
        ResponseBox.Text = SendToPort(CommStr0, PortName, 1)
        If ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return (False)
        End If
        ' Display the Command
        CommandBox.Text = CommStr1
        ' Call the serial port routine to send the command
        ResponseBox.Text = SendToPort(CommStr1, PortName, 1)
        If ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return (False)
        End If
        ' Display the Command
        CommandBox.Text = CommStr2
        ' Call the serial port routine to send the command
        ResponseBox.Text = SendToPort(CommStr2, PortName, 1)
        If ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return (False)
        End If

        ' Execute the delay
        If Dwell > 5 Then
            ' Only dwells over 5 seconds replace the last reply with this notice. Both branches
            ' wait the same way.
            ResponseBox.Text = "Dwelling for " + CStr(Dwell) + " Seconds in Script File.  " +
                "Started at " + CStr(My.Computer.Clock.LocalTime)
            Delay(Dwell)
        Else
            Delay(Dwell)
        End If


        Return (True)

    End Function

    ''' <summary>
    ''' Skip selects the table. True sends only lines starting with 0 (command t0), and False sends
    ''' only lines starting with 1 (command t1). A line for the other table returns False with no
    ''' message, the same as a failed check. The command is "t0 " or "t1 ", then Address, a space,
    ''' then 8 hex frequency, 4 hex phase, 4 hex amplitude and 2 hex dwell digits, comma separated.
    ''' </summary>
    Function TableScriptLineProcessor(ByVal line As String, ByVal Address As String, ByVal Skip As Boolean) As Boolean

        Dim CommString As String = ""
        Dim PortName As String = ""
        Dim CommStartLine As String
        Dim FreqDec As Long
        Dim FreqHex As String
        Dim PhaseHex As String
        Dim AmpHex As String
        Dim FreqDec0 As Long
        Dim FreqHex0 As String
        Dim PhaseHex0 As String
        Dim AmpHex0 As String
        Dim DwellDec0 As Integer
        Dim DwellHex0 As String
        Dim DwellHex1 As String
        Dim ButtonClick As MsgBoxResult


        'Determine if data is in table port 0 or port 1

        Select Case line.Substring(0, 1)

            Case 0
                If Skip = False Then
                    Return (False)
                End If
                ' Phase and amplitude are decimal in the file and become hex only after the range
                ' checks. The largest allowed values give 3FFF and 3FF, which fit four digits.
                CommStartLine = "t0 "
                'Convert the Freq Port field to a decimal  In table 0 of the script to a decimal number
                '  number.  Note the the first character is skipped with an offset of 2
                'the string in the test file is divided into four frequency strings of three characters each
                'The three character string from the text file is formed from the first 3 digits of 
                'each column of three test strings from the text file
                'Thefollowiing statment that concatenates test strings is effectively
                'as if a nonexistent 4th string of 0,1,or 2 were concatenated on the left.  For example, 007182736 
                'is formed from line.Substring(2, 3) + line.Substring(6, 7) where line.Substring(2, 3)
                ' would represent a 4th frequency of three characters in a field considered to be the
                'port number field.


                FreqDec0 = CLng(line.Substring(2, 3) + line.Substring(6, 7))
                ' The digits at 2–4 and 6–12 are read as one decimal accumulator value. The check
                ' always uses the internal scale, value / 10,000,000 at most 171, so the value
                ' must not exceed 1,710,000,000. For example "010" + "0000000" gives 100,000,000,
                ' then 5F5E100, which is padded to 05F5E100.
                FreqHex0 = Hex(FreqDec0)

                'Check for Frequency Validity before sending to 409A
                If Not VerifyFreq(ComputeFrequency(FreqHex0, "Internal")) Then
                    Return (False)
                End If
                'Pad Frequency to 8 hex digits
                FreqHex0 = PadHexTo8(FreqHex0)


                'Convert the Phase field to decimal
                PhaseHex0 = line.Substring(14, 5)
                'Check for Phase Validity before sending to 409A
                If Not VerifyPhase(PhaseHex0) Then
                    Return (False)
                End If

                'Convert Phase to hex
                PhaseHex0 = Hex(PhaseHex0)
                'Pad Phesae to 4 hex digits
                PhaseHex0 = PadHexTo4(PhaseHex0)

                'Convert the Amplitude field to decimal
                AmpHex0 = line.Substring(20, 4)
                'Check for Amplitude Validity before sending to 409A
                If Not VerifyAmplitude(AmpHex0) Then
                    Return (False)
                End If

                'Convert to Hex
                AmpHex0 = Hex(AmpHex0)
                'Pad Amplitude to 4 hex digits
                AmpHex0 = PadHexTo4(AmpHex0)

                DwellHex0 = line.Substring(25, 4)
                'Convert Dwell to Decimal
                DwellDec0 = CInt(DwellHex0)
                ' The 255 limit keeps the dwell within two hex digits (FF). For example 10 becomes
                ' "A" and is padded to "0A".
                If DwellDec0 > 255 Then
                    MsgBox("Dwell to Large.  Only values from 1 to 255 allowed.  This represents 0.1 milliseconds to 25.5 milliseconds.  A zero entry causes the table to loop.")
                    Return (False)
                End If
                'Convert to hex using Mircorsoft function
                DwellHex0 = Hex(DwellHex0)
                'Pad to two hex digits
                DwellHex0 = PadHexTo2(DwellHex0)

                'Concatenate the string
                CommString = CommStartLine + Address + " " + FreqHex0 + "," + PhaseHex0 + "," + AmpHex0 + "," + DwellHex0 + vbCrLf


            Case 1
                If Skip = True Then
                    Return (False)
                End If
                CommStartLine = "t1 "

                'Convert the Frequency field to Decimal
                FreqDec = CLng(line.Substring(2, 3) + line.Substring(6, 7))

                'Convert to Hex using Mircorsoft function
                FreqHex = Hex(FreqDec)

                'Check for Freqeuncy Validity before sending to 409A
                If Not VerifyFreq(ComputeFrequency(FreqHex, "Internal")) Then
                    Return (False)
                End If


                'Pad Frequency to 8 hex digits
                FreqHex = PadHexTo8(FreqHex)


                'Convert the Phase field to Decimal
                PhaseHex = line.Substring(14, 5)


                'Check for Phase Validity before sending to 409A
                If Not VerifyPhase(PhaseHex) Then
                    Return (False)

                End If

                'Convert to Hex using Microsoft Function
                PhaseHex = Hex(PhaseHex)

                'Pad Phase to 4 characters
                PhaseHex = PadHexTo4(PhaseHex)

                'Convert the Amplitude field to Hex
                AmpHex = line.Substring(20, 4)

                'Check for Amplitude Validity before sending to 409A
                If Not VerifyAmplitude(AmpHex) Then
                    Return (False)
                End If

                'Convert to Hex using Microsoft Function
                AmpHex = Hex(AmpHex)


                'Pad Amplitude to 4 characters
                AmpHex = PadHexTo4(AmpHex)

                'Convert the Dwell field to Decimal
                DwellHex1 = line.Substring(25, 4)

                'Convert the Dwell to Hex using Mircorsoft function
                If CInt(DwellHex1) > 255 Then
                    MsgBox("Dwell to Large.  Only values from 1 to 255 allowed.  This represents 0.1 milliseconds to 25.5 milliseconds.  A zero entry causes the table to loop.")
                    Return (False)
                End If

                DwellHex1 = Hex(DwellHex1)

                ' Pad Dwell to two characters
                DwellHex1 = PadHexTo2(DwellHex1)

                'Construct Command to send to 409
                CommString = CommStartLine + Address + " " + FreqHex + "," + PhaseHex + "," + AmpHex + "," + DwellHex1 + vbCrLf

            Case Else
                MsgBox("Error in Script File", MsgBoxStyle.OkOnly, "Script File Processor")
                Return (False)

        End Select

        'Send Command to 409
        ' Display the Command
        CommandBox.Text = CommString
        PortName = "COM" + ComGp1.Text
        ' Call the serial port routine to send the command
        ResponseBox.Text = SendToPort(CommString, PortName, 3)

        If ResponseBox.Text.Contains("Timeout") Or ResponseBox.Text.Contains("Timed Out") Then
            ButtonClick = MsgBox("Error, Command Timed Out", MsgBoxStyle.OkCancel, "File Error")
            ' The function still returns True either way.
            If ButtonClick = MsgBoxResult.Cancel Then
                StopRamLoad = 2

            End If
        End If

        Return (True)
    End Function

    Function ComputeFrequency(ByVal HexFrequency As String, ByVal ClockSource As String) As String


        'Load In Variables
        Dim AccumulatorDec As Long = Convert.ToInt64(HexFrequency, 16)
        Dim FreqDec As Double
        Dim FormattedFreq As String

        Select Case ClockSource

            Case "Internal"

                ' Internal scale is accumulator / 10,000,000, so 05F5E100 (100,000,000) gives
                ' "10.0000000".
                FreqDec = (AccumulatorDec) / (10000000)


            Case "External"
                FreqDec = (AccumulatorDec) / (10000000)
                ' 429.4967296 is 2^32 / 10,000,000, so with the division above this gives
                ' accumulator × Kp × external clock / 2^32. For example 40000000 hex
                ' (1,073,741,824) with Kp 15 and a clock of 10 gives 0.25 × 150 = 37.5.
                FreqDec = FreqDec * Kp.Text * ExternalClockFrequency.Text / (429.4967296)

        End Select

        ' Seven decimals match the 10,000,000 divisor, and the "n" format adds culture group
        ' separators above 999.
        FormattedFreq = FreqDec.ToString("n7")
        Return (FormattedFreq)

    End Function


    Function ComputePhase(ByVal HexPhase As String) As String
        'Convert phase from hex to 0 to 360 degrees
        Dim Phase As Integer = Convert.ToInt32(HexPhase, 16)

        ' 14-bit phase to degrees: 2000 hex (8192) gives "180.00", and 3FFF gives "359.98", the top
        ' value VerifyPhase allows.
        Dim PhaseDegrees As Double = (Phase * 360.0) / 16384


        Return (PhaseDegrees.ToString("n2"))

    End Function

    Function ComputeAmplitude(ByVal HexAmplitude As String) As String
        'Convert amplitude from hex to 0 to 100%
        Dim Amplitude As Integer = Convert.ToInt32(HexAmplitude, 16)

        ' 10-bit amplitude to percent: 3FF gives "100.0", and 200 hex (512) gives "50.0".
        Dim AmplitudePercent As Double = (Amplitude * 100.0) / (1023)


        Return (AmplitudePercent.ToString("n1"))

    End Function


    Function ComputeClockSource(ByVal ClockHex As String) As String
        'Determine clock source from bit 1 of the clock byte

        Dim ClockDec, ClockSelect As Integer
        ClockDec = Convert.ToInt32(ClockHex, 16)
        ' Or 253 sets every bit except bit 1, so the result is 253 when bit 1 is clear and 255
        ' when it is set. For example "00" gives External and "02" gives Internal.
        ClockSelect = ClockDec Or 253
        Select Case ClockSelect

            Case 253
                Return ("External")
            Case 255
                Return ("Internal")
            Case 254
                Return ("Unknown")
            Case Else
                Return ("Unknown")
        End Select


    End Function

    ''' <summary>
    ''' Returns bits 6 to 2 of the byte as a number from 0 to 31, the same as (value &gt;&gt; 2) And
    ''' 31. Bits 7, 1 and 0 are ignored. For example 3C hex gives 8 + 4 + 2 + 1 = 15.
    ''' </summary>
    Function ComputeClockMultiplier(ByVal HexMultiplier As String) As Integer
        Dim ClockMultiplier, ClockMultiplierInt As Integer
        Dim ReadString As String

        ReadString = "000"
        ClockMultiplier = 0

        'Convert multiplier to decimal
        ClockMultiplierInt = Convert.ToInt32(HexMultiplier, 16)

        'Test bits 6 down to 2 of the multiplier byte, masking the other bits with 1
        'Each bit that is set adds its weight to the clock multiplier

        If (ClockMultiplierInt Or 191) = 191 Then
            ReadString = ReadString + "0"
        Else
            ReadString = ReadString + "1"
            ClockMultiplier = ClockMultiplier + 16
        End If
        If (ClockMultiplierInt Or 223) = 223 Then
            ReadString = ReadString + "0"
        Else
            ReadString = ReadString + "1"
            ClockMultiplier = ClockMultiplier + 8
        End If
        If (ClockMultiplierInt Or 239) = 239 Then
            ReadString = ReadString + "0"
        Else
            ReadString = ReadString + "1"
            ClockMultiplier = ClockMultiplier + 4
        End If
        If (ClockMultiplierInt Or 247) = 247 Then
            ReadString = ReadString + "0"
        Else
            ReadString = ReadString + "1"
            ClockMultiplier = ClockMultiplier + 2
        End If
        If (ClockMultiplierInt Or 251) = 251 Then
            ReadString = ReadString + "0"
        Else
            ReadString = ReadString + "1"
            ClockMultiplier = ClockMultiplier + 1
        End If

        'Return clock multiplier for display by calling routine
        Return (ClockMultiplier)

    End Function

    Private Sub EnterExternalClockFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterExternalClockFrequencyToolStripMenuItem.Click
        Dim ButtonClick As MsgBoxResult
        ButtonClick = MsgBox("Do you have an external clock source connected to the 409A?", MsgBoxStyle.YesNo, "External Clock")
        Select Case ButtonClick
            Case MsgBoxResult.Yes
                Dim ExternalClockFrequencyStr As String = InputBox("Enter the External Clock Frequency in MHz.  Note that the External Clock Frequency times the Clock Multiplier must be less than 500.", "External Clock")

                'Change string to dobule and check valid
                Try
                    Dim Value As Double
                    Value = CDbl(ExternalClockFrequencyStr)
                    If Value > 500 Then
                        MsgBox("External Clock Frequency too Large")
                        Exit Sub
                    End If
                    If Value < 1 Then
                        MsgBox("External Clock too Small")
                        Exit Sub
                    End If
                Catch ex As InvalidCastException
                    If ExternalClockFrequencyStr <> "" Then
                        MsgBox("Bad Entry. Only numbers between 1 and 500 can be entered. ")
                        Exit Sub
                    End If
                    Exit Sub
                End Try
                ' The text is stored as typed. QueryProcessor copies this variable to the display,
                ' and ComputeFrequency reads the display text.
                ExternalClockFrequency.Text = ExternalClockFrequencyStr
                ExternalClockFrequencyVariable = ExternalClockFrequencyStr
            Case MsgBoxResult.No
                MsgBox("Connect an External Clock to the 409A before entering the External Clock Frequence", MsgBoxStyle.OkOnly, "External Clock")
        End Select
    End Sub

    Private Sub Set409AToExternalClockOperationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set409AToExternalClockOperationToolStripMenuItem.Click
        Dim ButtonClick As MsgBoxResult
        Dim PortName As String
        Dim SendCmd As String

        ButtonClick = MsgBox("Do you have an external clock source connected to the 409A?", MsgBoxStyle.YesNo, "External Clock")
        Select Case ButtonClick
            ' Yes falls through to send "C E", while No stops before anything is sent.
            Case MsgBoxResult.Yes

            Case MsgBoxResult.No
                MsgBox("Connect an External Clock to the 409A before entering the External Clock Frequence", MsgBoxStyle.OkOnly, "External Clock")
                Exit Sub
        End Select

        SendCmd = "C E" + vbCrLf

        PortName = "COM" + ComGp1.Text
        'Display the Command
        CommandBox.Text = SendCmd

        ' Call the serial port routine to send the command and get the response
        ResponseBox.Text = SendToPort(SendCmd, PortName, 99)
    End Sub
    ''' <summary>
    ''' Switching back to the internal clock asks for no confirmation.
    ''' </summary>
    Private Sub Set409AToInternalClockOperationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set409AToInternalClockOperationToolStripMenuItem.Click
        Dim PortName As String
        Dim SendCmd As String = "C I" + vbCrLf

        PortName = "COM" + ComGp1.Text
        'Display the Command
        CommandBox.Text = SendCmd


        ' Call the serial port routine to send the command and get the response
        ResponseBox.Text = SendToPort(SendCmd, PortName, 99)

    End Sub
    ''' <summary>
    ''' Pads with leading zeros, so "5F5E100" becomes "05F5E100". Input longer than eight characters
    ''' returns the text "Error".
    ''' </summary>
    Function PadHexTo8(ByVal HexValue As String) As String
        'This functions pads a hex number up to eight hex digits
        Select Case HexValue.Length
            Case 0
                Return ("00000000")
            Case 1
                Return ("0000000" + HexValue)
            Case 2
                Return ("000000" + HexValue)
            Case 3
                Return ("00000" + HexValue)
            Case 4
                Return ("0000" + HexValue)
            Case 5
                Return ("000" + HexValue)
            Case MsgBoxResult.Yes
                Return ("00" + HexValue)
            Case MsgBoxResult.No
                Return ("0" + HexValue)
            Case 8
                Return (HexValue)
            Case Else
                Return ("Error")
        End Select

    End Function
    ''' <summary>
    ''' Pads with leading zeros to four characters. Input longer than four characters returns the
    ''' text "Error".
    ''' </summary>
    Function PadHexTo4(ByVal HexValue As String) As String
        'This functions pads a hex number up to four hex digits
        Select Case HexValue.Length
            Case 0
                Return ("0000")
            Case 1
                Return ("000" + HexValue)
            Case 2
                Return ("00" + HexValue)
            Case 3
                Return ("0" + HexValue)
            Case 4
                Return (HexValue)
            Case Else
                Return ("Error")
        End Select

    End Function
    ''' <summary>
    ''' Pads with leading zeros to two characters. Input longer than two characters returns the text
    ''' "Error".
    ''' </summary>
    Function PadHexTo2(ByVal HexValue As String) As String
        'This functions pads a hex number up to two hex digits
        Select Case HexValue.Length
            Case 0
                Return ("00")
            Case 1
                Return ("0" + HexValue)
            Case 2
                Return (HexValue)
            Case Else
                Return ("Error")
        End Select

    End Function


    Private Sub ViewAvailableCOMPortsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAvailableCOMPortsToolStripMenuItem.Click
        Dim PortNames As String = ""
        For Each PortName As String In My.Computer.Ports.SerialPortNames
            PortNames = PortNames + "  " + PortName
        Next
        MsgBox(PortNames, MsgBoxStyle.OkOnly, "COM Ports on This Computer")
    End Sub

    Private Sub DisplayCurrentSettingsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayCurrentSettingsToolStripMenuItem.Click
        QueryProcessor("QUE")
    End Sub

    Private Sub ClearExternalClockFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearExternalClockFrequencyToolStripMenuItem.Click
        ExternalClockFrequencyVariable = "0"
        ExternalClockFrequency.Text = ""
    End Sub

    ''' <summary>
    ''' Kept in the settings, which are written when the program closes.
    ''' </summary>
    Private Sub SaveExternalClockFrequencyToConfigFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Click
        My.Settings.ExternalClockFreqConfig = ExternalClockFrequencyVariable
    End Sub

    ''' <summary>
    ''' Sends "Kp" and the multiplier as two hex digits, so 15 goes out as "Kp 0F". The multiplier
    ''' field that ComputeClockMultiplier reads holds 1 to 31.
    ''' </summary>
    Private Sub SetClockMultiplierForExternalClockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetClockMultiplierForExternalClockToolStripMenuItem.Click
        Dim MultiplierStr As String = InputBox("Enter the Clock Multiplier, an integer from 1 to 31.  It is normally 15 with the internal clock.", "Clock Multiplier")
        Dim Multiplier As Integer
        Try
            Multiplier = CInt(MultiplierStr)
            If Multiplier > 31 Then
                MsgBox("Clock Multiplier too Large")
                Exit Sub
            End If
            If Multiplier < 1 Then
                MsgBox("Clock Multiplier too Small")
                Exit Sub
            End If
        Catch ex As Exception
            If MultiplierStr <> "" Then
                MsgBox("Bad Entry. Only integers between 1 and 31 can be entered. ")
            End If
            Exit Sub
        End Try
        Dim SendCmd As String = "Kp " + PadHexTo2(Hex(Multiplier)) + vbCrLf
        Dim PortName As String = "COM" + ComGp1.Text
        'Display the Command
        CommandBox.Text = SendCmd
        ResponseBox.Text = SendToPort(SendCmd, PortName, 99)
    End Sub

    ''' <summary>
    ''' Sends the file's pairs of 29-character lines, a table 0 line then a table 1 line, as RAM
    ''' table rows at addresses 0000, 0001 and on.
    ''' </summary>
    Private Sub LoadFromFileToRAMTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFromFileToRAMTableToolStripMenuItem.Click
        'Skip is True while a table 0 line is expected
        Dim Skip As Boolean = True
        Dim TableAddress As Integer = 0
        Dim StreamReadLineString As String

        If LoadSettings.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        StopRamLoad = 0
        Try
            Using streamReader As New IO.StreamReader(LoadSettings.FileName)
                ResponseBox.Text = ""
                Do
                    StreamReadLineString = streamReader.ReadLine()
                    If StreamReadLineString Is Nothing Then Exit Do
                    If StopRamLoad = 2 Then Exit Do
                    If StreamReadLineString.Length <> 29 Then
                        MsgBox("Error, A line in the file had the wrong number of characters.", , "Load Settings From File")
                        Exit Sub
                    End If
                    If TableScriptLineProcessor(StreamReadLineString, PadHexTo4(Hex(TableAddress)), Skip) = False Then
                        MsgBox(" Error in loading file for RAM Table, Exiting File", , "409 Script File")
                        Exit Sub
                    End If
                    'After the table 1 line the next address starts
                    If Skip = False Then TableAddress = TableAddress + 1
                    Skip = Not Skip
                Loop
                streamReader.Close()
            End Using
        Catch ex As Exception
            MsgBox("Error in Load File to Ram Code")
            Exit Sub
        End Try
        MsgBox("Completed Loading Settings from File", , "Load Settings From File")
    End Sub

End Class
