Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SendACommandToGroup1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendACommandToGroup1ToolStripMenuItem.Click
        ' Cancel returns an empty string, so only CRLF is sent. Group 1 commands are upper-cased,
        ' group 0 commands are not.
        Dim Command As String = InputBox("Enter Command", "425A Command Entry")
        Command = UCase(Command)
        Command += vbCrLf
        Dim Port As String = "COM" + ComGp1.Text
        CommandBox.Text = Command
        ResponseBox.Text = SendToPort(Command, Port, 99)
        ' The settings fields are cleared after a raw command, while the command and response stay
        ' visible.
        ClearDisplayBottom()
    End Sub

    Private Sub SendACommandToGroup0ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendACommandToGroup0ToolStripMenuItem.Click
        Dim command As String = InputBox("Enter Command", "Command Entry for Group 0")
        command += vbCrLf
        CommandBox.Text = command
        Dim Port As String = "COM" + ComGp0.Text
        ResponseBox.Text = SendToPort(command, Port, 99)
    End Sub

    Private Sub SaveCurrentSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCurrentSettingsToolStripMenuItem.Click
        Dim Buf As String
        Dim Cmd As String = "s" + vbCrLf
        Dim Port As String = "COM" + ComGp1.Text
        CommandBox.Text = Cmd
        Buf = SendToPort(Cmd, Port, 1)
        ' A failed call returns text such as the timeout message, whose first 14 characters are
        ' "COM Timed Out ". In that case the box reads "Serial Port COM Timed Out". A shorter
        ' reply is shown whole.
        If Buf.Contains("OK" + vbCrLf) Then ResponseBox.Text = Buf + "   " Else ResponseBox.Text = "Serial Port " + Strings.Left(Buf, 14) + "   "
    End Sub


    Private Sub DisplayCurrentSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryButton.Click
        QueryProcessor("QUE")
    End Sub

    ''' <summary>
    ''' Also clears the command and response boxes, unlike ClearDisplayBottom.
    ''' </summary>
    Sub ClearDisplay()
        Prescale.Text = ""
        Divide.Text = ""
        Freq2.Text = ""
        Phase2.Text = ""
        Freq1.Text = ""
        Phase1.Text = ""
        Freq0.Text = ""
        Phase0.Text = ""
        CommandBox.Text = ""
        ResponseBox.Text = ""
        Amp0.Text = ""
        Amp1.Text = ""
        Amp2.Text = ""
        LVCMOSFreq.Text = ""
        ClockSource.Text = ""
        IOUD.Text = ""
        ExternalClockFrequency.Text = ""
        Reference.Text = ""
    End Sub

    ' Clears everything on display screen except command and response boxes
    Sub ClearDisplayBottom()
        Prescale.Text = ""
        Divide.Text = ""
        Freq2.Text = ""
        Phase2.Text = ""
        Freq1.Text = ""
        Phase1.Text = ""
        Freq0.Text = ""
        Phase0.Text = ""
        Amp0.Text = ""
        Amp1.Text = ""
        Amp2.Text = ""
        LVCMOSFreq.Text = ""
        ClockSource.Text = ""
        IOUD.Text = ""
        ExternalClockFrequency.Text = ""
        Reference.Text = ""
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Select Case CheckBox3.Checked
            Case True
                CheckBox3.Text = "Save Settings Enabled"
            Case False
                CheckBox3.Text = "Save Settings Disabled"
        End Select
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Select Case CheckBox2.Checked
            Case True
                CheckBox2.Text = "Save Settings Enabled"
            Case False
                CheckBox2.Text = "Save Settings Disabled"
        End Select
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Select Case CheckBox1.Checked
            Case True
                CheckBox1.Text = "Save Settings Enabled"
            Case False
                CheckBox1.Text = "Save Settings Disabled"
        End Select
    End Sub

    Private Sub CheckBox0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0.CheckedChanged
        Select Case CheckBox0.Checked
            Case True
                CheckBox0.Text = "Save Settings Enabled"
            Case False
                CheckBox0.Text = "Save Settings Disabled"
        End Select
    End Sub

    Function QueryProcessor(ByVal Cmd As String) As Boolean

        Dim Buf As String
        Dim ClockDigit As String
        Dim BufChecked As Boolean = True
        Dim AdjustBuf As Integer = 0
        Dim LvcmosDigit As String
        Dim Divider As Double = 1
        Dim PrescaleRate As Double = 1
        Dim Freq As Double = 1
        Dim Port As String

        Cmd += vbCrLf

        ' Compute the serial port number from the boxes
        Port = "COM" + ComGp1.Text
        CommandBox.Text = Cmd
        Buf = SendToPort(Cmd, Port, 2)
        ResponseBox.Text = Buf + " " 'put the response in the box
        ' Now lets check to make sure we got an intelligent response from the 425A
        ' Do some error checking

        Select Case Buf.Length
            ' A 41-character reply has the same layout as a 46-character one with the first five
            ' characters missing, so every offset below is reduced by AdjustBuf. Any other length
            ' ends the function here and returns False.
            Case 41
                BufChecked = True
                AdjustBuf = 5
            Case 46
                BufChecked = True
            Case Else
                BufChecked = False
                MsgBox("Error communicating with the Signal Generator. See the response box for an Error message", MsgBoxStyle.OkOnly, "Query Processor")
                Exit Function
        End Select

        ' Parse the Clock Source, a hex digit: 8 + 2 reads as A
        ClockDigit = "&H" + Buf.Substring(40 - AdjustBuf, 1)
        If ((CInt(ClockDigit) And 2) = 2) Then
            gClockText = "External"
        Else
            gClockText = "Internal"
        End If
        ClockSource.Text = gClockText

        ' Parse the Reference Source set bit
        If ((CInt(ClockDigit) And 8) = 8) Then
            ReferenceSet = True
        Else
            ReferenceSet = False
        End If

        ' Parse the Reference Source lock bit
        If ((CInt(ClockDigit) And 1) = 1) Then
            ReferenceLock = True
        Else
            ReferenceLock = False
        End If

        ' Display these results
        If Not ReferenceSet Then
            Reference.Text = "Not Set"
        ElseIf Not ReferenceLock Then
            Reference.Text = "Set but not Locked"
        Else
            Reference.Text = "Set and Locked"
        End If

        ' Parse I/O Update Mode
        gIOUD = Buf.Substring(38 - AdjustBuf, 1)
        ' Bit 1 of the digit at this offset set means automatic I/O update.
        If ((CInt(gIOUD) And 1) = 1) Then
            IOUD.Text = "Automatic"
        ElseIf ((CInt(gIOUD) And 1) = 0) Then
            IOUD.Text = "Manual"
        End If

        ' Parse LVCMOS output enable/disable state
        LvcmosDigit = Buf.Substring(37 - AdjustBuf, 1)
        ' Bit 4 of the digit at this offset set means the LVCMOS output is enabled.
        If ((CInt(LvcmosDigit) And 4) = 4) Then
            gLvcmosOut = True
        Else
            gLvcmosOut = False
        End If

        ' Display the external clock frequency given the clock source
        ExternalClockFrequency.Text = ExternalClockFrequencyVariable.ToString()
        If (ExternalClockFrequencyVariable = 0) Then
            ExternalClockFrequency.Text = "Not Entered"
        End If

        ' Verify if external clock source is set, that the clock frequency is within the proper range
        If ((gClockText = "External") And (ExternalClockFrequencyVariable > 1100 Or ExternalClockFrequencyVariable < 240)) Then
            MsgBox("Clock set to External but the external clock frequency is not valid.  Please use the Clock Menu to enter a valid external clock frequency", vbOKOnly, "425A")
            Exit Function
        End If

        ' Calculate the system clock frequency
        Freq = (ComputeFrequency(Buf.Substring(5 - AdjustBuf, 12), gClockText)) / 3

        ' If internal (factory set frequency (25MHz) output is selected, 
        ' and Reference is set, then we should assume it is locked to the external 10 MHz reference
        ' and the clock source variable should be set to 10
        If (gClockText = "Internal" And ReferenceSet) Then
            ExternalClockFrequencyVariable = 10
            ' Update generator object
            ExternalClockFrequency.Text = ExternalClockFrequencyVariable.ToString()

            ' The correction factor applies only when the reference is both set and locked. An
            ' unlocked reference gives a warning and the uncorrected value is still shown.
            If (ReferenceLock) Then
                If (ExternalClockFrequencyVariable = 10) Then
                    ' If referenced to 10 MHz, compute the better system clock frequency
                    Freq = Freq / 0.998138215288
                Else
                    MsgBox("The External Clock Frequency should be set to 10.  Use the Clock Menu to enter a Frequency of 10 and connect 10MHz to the 425A rear mounted clock input BNC", MsgBoxStyle.OkOnly, "Missing Information")
                End If
            Else
                MsgBox("The 425A is set to lock to a 10MHz External Reference but is not currently locked.  You may need to allow more time to lock. Also, verify the frequency and amplitude of the external 10 MHz reference is within the 425A specifications. The frequency output may be erratic ", MsgBoxStyle.OkOnly, "425A")
            End If
        End If

        ' Freq2 TextBox shows the Op amp Channel Frequency
        Freq2.Text = Freq.ToString("n11")
        ' Phase2 TextBox shows the Op amp Channel Phase
        Phase2.Text = ComputePhase(Buf.Substring(18 - AdjustBuf, 4))
        ' Divide rate is read from the 425A and put in the Divider textbox
        Divider = System.Convert.ToInt32(Buf.Substring(30 - AdjustBuf, 4), 16) + 1
        Divide.Text = Divider.ToString("n0")
        ' Amp2 TextBox shows Op amp Channel Amplitude
        Amp2.Text = ComputeAmplitude(Buf.Substring(23 - AdjustBuf, 4))
        ' Prescale rate is read from the 425A and put in the Prescaler
        PrescaleRate = System.Convert.ToInt16(Buf.Substring(28 - AdjustBuf, 2), 16) + 1
        Prescale.Text = PrescaleRate.ToString("n0")
        'compute LVCMOS frequency
        Freq = (Freq / PrescaleRate) / Divider
        Dim TotalDivision As Double = PrescaleRate * Divider
        If TotalDivision >= 100000 Then LVCMOSFreq.Text = Freq.ToString("n17") Else If TotalDivision >= 10000 Then LVCMOSFreq.Text = Freq.ToString("n16") Else If TotalDivision >= 1000 Then LVCMOSFreq.Text = Freq.ToString("n15") Else If TotalDivision >= 100 Then LVCMOSFreq.Text = Freq.ToString("n14") Else If TotalDivision >= 10 Then LVCMOSFreq.Text = Freq.ToString("n13") Else If TotalDivision >= 2 Then LVCMOSFreq.Text = Freq.ToString("n12") Else If TotalDivision < 2 Then LVCMOSFreq.Text = Freq.ToString("n11")
        ' All of the GUI textboxes have been filled at this point

        ' Set private variables that are read by the Script routine gFrequency, gPhase, gAmplitude, gPrescale, and gDivide
        If BufChecked = True Then
            gFrequency = Freq2.Text
            gPhase = Phase2.Text
            gAmplitude = Amp2.Text
            gPrescale = Prescale.Text
            gDivide = CInt(Divide.Text).ToString()
        End If

        ' If Lvcmos output is disabled, indicate this
        If gLvcmosOut = False Then
            LVCMOSFreq.Text = "Disabled"
        End If

        Return BufChecked
    End Function

#Region "Obsolete"
    Sub ReadClockSource()

    End Sub
#End Region

#Region "Verify Functions"

    ''' <summary>
    ''' Accepts 0.25 to 350 inclusive. Empty input returns False without a message.
    ''' </summary>
    Function VerifyFreq(ByVal Freq As String) As Boolean
        Try
            ' Length is checked before conversion, so an entry longer than 15 characters is
            ' refused even if it is numeric.
            If Freq.Length > 15 Then
                MsgBox("Frequency has too many digits")
                Return False
            Else
                Dim Frequency As Double = CDbl(Freq)
                If (Frequency > 350) Then
                    MsgBox("Frequency too Large")
                    Return False
                End If
                If (Frequency < 0.25) Then
                    MsgBox("Frequency too Small")
                    Return False
                End If
            End If
        Catch ex As Exception
            If Freq <> "" Then
                MsgBox("Bad Frequency Entry. Do not enter measurement units like MHz. Only numbers can be entered. ")
                Return False
            Else
                Return False
            End If
        End Try
        VerifyFreq = True
    End Function

    ''' <summary>
    ''' The range check is followed by an exact string match. "1.5" passes the 1 to 2 range but is
    ''' refused, and so are "01" and "2.0".
    ''' </summary>
    Function VerifyPrescale(ByVal Prescale As String) As Boolean
        Dim PrescaleCount As Double
        Try
            PrescaleCount = CDbl(Prescale)
            If (PrescaleCount > 2) Then
                MsgBox("Prescale too Large", MsgBoxStyle.OkOnly, "425A")
                Return False
            End If
            If (PrescaleCount < 1) Then
                MsgBox("Prescale too Small", MsgBoxStyle.OkOnly, "425A")
                Return False
            End If
        Catch ex As Exception
            If (Prescale <> "") Then
                MsgBox("Bad Prescale Entry.  Only the numbers 1 or 2 can be entered. ", MsgBoxStyle.OkOnly, "425A")
                Return False
            Else
                Return False
            End If
        End Try
        If (Prescale = "1") Or (Prescale = "2") Then
            Return True
        Else
            MsgBox("Prescale Entry was not a 1 or 2", MsgBoxStyle.OkOnly, "425A")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Accepts 0.0001 to 999999 seconds. Unlike the other checks, empty input also shows a message.
    ''' </summary>
    Function VerifyDwell(ByVal dwell As String) As Boolean
        Dim DwellNumber As Double

        Try
            DwellNumber = CDbl(dwell)
            If DwellNumber > 999999 Then
                MsgBox("Dwell is too large", MsgBoxStyle.OkOnly, "425A VerifyDwell Function")
                Return False
            End If
            If DwellNumber < 0.0001 Then
                MsgBox("Dwell is too small", MsgBoxStyle.OkOnly, "425A VerifyDwell Function")
                Return False
            End If
        Catch ex As Exception
            MsgBox("Error in casting dwell from string to double", MsgBoxStyle.OkOnly, "425 VerifyDwell Function")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Accepts 1 to 65536 inclusive. Empty input returns False without a message.
    ''' </summary>
    Function VerifyDivider(ByVal Div As String) As Boolean
        Dim DividerNumber As Double
        Try
            DividerNumber = CDbl(Div)
            If (DividerNumber > 65536) Then
                MsgBox("Divider too Large", MsgBoxStyle.OkOnly, "425A")
                Return False
            End If
            If (DividerNumber < 1) Then
                MsgBox("Divider too Small", MsgBoxStyle.OkOnly, "425A")
                Return False
            End If
        Catch ex As Exception
            If (Div <> "") Then
                MsgBox("Bad Divider Entry. Do not enter measurement units like Degrees. Only integer numbers can be entered. ", MsgBoxStyle.OkOnly, "Divider Menu")
                Return False
            Else
                Return False
            End If
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Accepts 0 to 16383, the largest 14-bit value, in the units produced by DegreesToBits.
    ''' </summary>
    Function VerifyPhase(ByVal Phase As String) As Boolean
        Dim PhaseNumber As Double

        Try
            PhaseNumber = CDbl(Phase)
            If (PhaseNumber > 16383) Then
                MsgBox("Phase too Large", MsgBoxStyle.OkOnly, "Phase Menu")
                Return False
            End If
            If (PhaseNumber < 0) Then
                MsgBox("Phase too Small", MsgBoxStyle.OkOnly, "Phase Menu")
                Return False
            End If
        Catch ex As Exception
            If (Phase <> "") Then
                MsgBox("Bad Phase Entry. Do not enter measurement units like Degrees. Only integer numbers can be entered. ", MsgBoxStyle.OkOnly)
                Return False
            Else
                Return False
            End If
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Accepts 26.84 to 100 inclusive, in percent before PercentToBits.
    ''' </summary>
    Function VerifyAmplitude(ByVal Amplitude As String) As Boolean
        Dim AmplitudeNumber As Double
        Try
            AmplitudeNumber = CDbl(Amplitude)
            If (AmplitudeNumber > 100) Then
                MsgBox("Amplitude is too Large", MsgBoxStyle.OkOnly, "425A")
                Return False
            End If
            If (AmplitudeNumber < 26.84) Then
                MsgBox("Amplitude is too Small", MsgBoxStyle.OkOnly, "425A")
                Return False
            End If
        Catch ex As Exception
            If (Amplitude <> "") Then
                MsgBox("Bad Amplitude Entry. Do not enter measurement unit characters like %. Only integer numbers can be entered. ", MsgBoxStyle.OkOnly, "425A")
                Return False
            Else
                Return False
            End If
        End Try
        Return True
    End Function

#End Region

#Region "Helper Functions"
    Function Delay(ByVal Seconds As Double) As Boolean
        Dim Milliseconds As Double
        Dim StopWatch As Stopwatch
        Milliseconds = Seconds * 1000
        StopWatch = System.Diagnostics.Stopwatch.StartNew()
        ' The wait pumps messages so the form keeps updating during a script dwell. The loop body
        ' runs at least once, so even a zero delay processes pending events.
        Do
            My.Application.DoEvents()
        Loop Until StopWatch.ElapsedMilliseconds > Milliseconds
        Return True
    End Function

    ' Sends a command to the communication port
    Function SendToPort(ByVal Cmd As String, ByVal Port As String, ByVal [Type] As Integer) As String
        ' Threaded function to send a command to the 425A and receive a return value

        Dim TheDataToSend As DataToSend = New DataToSend(Cmd, Port, [Type])
        Dim SerCom As New SerCom
        ' Create the thread object using a ParameterizedThreadStart delegate.
        Dim SerialThread As New Thread(AddressOf SerCom.SendCommandToSerial)
        ' Start the thread.
        SerialThread.Start(TheDataToSend)
        ' Wait for the thread to finish via the Done flag and DoEvents
        ' Time out error after 5 seconds
        Dim StopWatch As Stopwatch = System.Diagnostics.Stopwatch.StartNew()
        ' DoEvents keeps the form responsive while waiting. That also lets other buttons and menu
        ' items run, including another SendToPort, before this call returns.
        Do
            My.Application.DoEvents()
            If StopWatch.ElapsedMilliseconds > 5000 Then
                ' Script processing detects a timeout by the word "Timed", so both timeout
                ' messages must keep it.
                Return "COM Timed Out in SerialToPort Function.  Please read the note at the bottom of this screen next to the COM Port Label and be sure you have set the correct COM Port number."
            End If
        Loop Until SerCom.Done
        Dim Data As String = SerCom.ReturnedData
        ' An empty reply is reported as a timeout, so callers never receive an empty string.
        If Data <> "" Then Return Data
        Return "COM Timed Out in SendToPort Function. Please read the note at the bottom of this screen next to the COM Port Label and be sure you have set the correct COM Port number."
    End Function

#End Region

#Region "Script File Functions"

    ''' <summary>
    ''' Chan is used only in the message.
    ''' </summary>
    Function VerifyScriptLine(ByVal Freq As String, ByVal PhaseHex As String, ByVal AmpHex As String, ByVal Chan As Integer) As Boolean
        If Freq = "" Or PhaseHex = "" Or AmpHex = "" Then
            MsgBox(" Frequency, Phase or Attenuation display field is empty so Channel " & Chan & " settings were not saved to a Script File.", MsgBoxStyle.OkOnly, "Script File Processing")
            Return False
        End If
        Return True
    End Function

    ' Sends the commands for a particular line in a Script *.stf file
    Function ScriptLineProcessor(ByVal line As String, ByVal LineNumber As Long) As Boolean

        ' Script file format (fields separated by tabs, e leaves a value unchanged):
        '   F0	P0	V0	PR	D0	Dwell

        Dim Time As Double
        Dim F0 As String
        Dim P0 As String
        Dim V0 As String
        Dim PR As String
        Dim D0 As String
        Dim Port As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim sw As Stopwatch
        Dim Dwell As String
        Dim FieldOK As Boolean


        ' Show the current line number and line contents on the response box
        sw = Stopwatch.StartNew()
        My.Application.DoEvents()
        CommandBox.Text = "Loading Commands from a File"
        ResponseBox.Text = "Line Number: " & LineNumber & vbCrLf & line & vbCrLf & vbCrLf

        ' Default dwell time of 10 seconds
        Time = 10
        F0 = ""
        P0 = "none"
        V0 = "none"
        PR = "none"
        D0 = "none"
        ' Set the output port
        Port = "COM" + ComGp1.Text

        ' Find the frequency field, up to the first tab
        i = 0
        ' A leading tab gives an empty frequency field, which makes VerifyFreq return False
        ' without a message and stops the line.
        Do Until line.Substring(i, 1) = vbTab
            If i + 1 = line.Length Then Exit Do
            i += 1
        Loop
        If line.Substring(i, 1) = vbTab Then i -= 1
        ' The scan stops on the first tab or on the last character. Stepping back off a tab leaves
        ' i on the field's last character. For "100<tab>45", i stops at 3 and becomes 2, so F0 is
        ' "100" and the next field starts at i + 2 = 4.
        F0 = line.Substring(0, i + 1)

        ' Check for end character
        If (F0 = "E") Then F0 = "e"

        ' check if the frequency is a default value (e)
        If (F0 <> "e") Then
            ' Fields are sent in the order frequency, phase, amplitude, prescale, divider. If a
            ' later field fails its check, the function returns False, but the earlier fields stay
            ' applied on the device.
            If Not (VerifyFreq(F0)) Then Return False
            F0 = "F0 " & F0 & vbCrLf
            If (ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0) Then Return False
            ' Send the string to the serial port to start generating the frequency
            ResponseBox.Text = ResponseBox.Text & SendToPort(F0, Port, 1) & vbCrLf
            ' Both timeout messages from SendToPort contain "Timed", and this case-insensitive
            ' search relies on that to stop the line. Any response or script text containing
            ' "timed" stops it too.
            If (ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0) Then Return False
        End If

        ' Find the phase field
        If i + 1 = line.Length Then Return True '  no more entries in the line of values in the script file
        j = i + 2
        Do Until line.Substring(j, 1) = vbTab
            If j + 1 = line.Length Then Exit Do
            j += 1
        Loop
        If line.Substring(j, 1) = vbTab Then j -= 1
        ' The second argument of Substring is the length of the field, not the index of the tab
        P0 = line.Substring(i + 2, j - (i + 1))

        ' Check for end character
        If (P0 = "E") Then P0 = "e"

        ' check if the phase is a default value (e)
        If (P0 <> "e") Then
            P0 = DegreesToBits(P0)
            If Not (VerifyPhase(P0)) Then Return False
            P0 = "P0 " & P0 & vbCrLf
            ResponseBox.Text = ResponseBox.Text & SendToPort(P0, Port, 1) & vbCrLf
            If (ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0) Then Return False
        End If

        ' Find the amplitude field
        If j + 1 = line.Length Then Return True  '    no more entries in the line of values in the script file
        k = j + 2
        Do Until line.Substring(k, 1) = vbTab
            If k + 1 = line.Length Then Exit Do
            k += 1
        Loop
        If line.Substring(k, 1) = vbTab Then k -= 1
        V0 = line.Substring(j + 2, k - (j + 1))

        ' Check for end character
        If (V0 = "E") Then V0 = "e"

        ' check if the amplitude is a default value (e)
        If (V0 <> "e") Then
            ' Convert amplitude to bits
            FieldOK = VerifyAmplitude(V0) : If FieldOK = False Then Exit Function
            ' Amplitude is range-checked as a percent before conversion. Phase is the other way
            ' round: it is converted first and then checked in converted units.
            V0 = PercentToBits(V0)
            V0 = "V0 " & V0 & vbCrLf
            ResponseBox.Text = ResponseBox.Text & SendToPort(V0, Port, 1) & vbCrLf
            If (ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0) Then Return False
        End If

        ' Find the prescale field
        If k + 1 = line.Length Then Return True ' no more entries in the line of values in the script file
        l = k + 2
        Do Until line.Substring(l, 1) = vbTab
            If l + 1 = line.Length Then Exit Do
            l += 1
        Loop
        If line.Substring(l, 1) = vbTab Then l -= 1
        PR = line.Substring(k + 2, l - (k + 1))

        ' Check for end character
        If (PR = "E") Then PR = "e"

        ' check if the prescale is a default value (e)
        If (PR <> "e") Then
            ' Valid values of PR are 1 and 2, sent as D for 1 and E for 2
            FieldOK = VerifyPrescale(PR) : If FieldOK = False Then Exit Function
            ' PR can only be "1" or "2" here, because VerifyPrescale accepts no other strings.
            If PR = "1" Then
                PR = "D"
            End If
            If PR = "2" Then
                PR = "E"
            End If
            PR = "PR " & PR & vbCrLf
            ResponseBox.Text = ResponseBox.Text & SendToPort(PR, Port, 1) & vbCrLf
            If (ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0) Then Return False
        End If

        ' Find the divider field
        If l + 1 = line.Length Then Return True ' no more entries in the line of values in the script file
        m = l + 2
        Do Until line.Substring(m, 1) = vbTab
            If (m + 1) = line.Length Then Exit Do
            m += 1
        Loop
        If line.Substring(m, 1) = vbTab Then m -= 1
        D0 = line.Substring(l + 2, m - (l + 1))

        ' Check for end character
        If (D0 = "E") Then D0 = "e"

        ' check if the Divider is a default value (e)
        If (D0 <> "e") Then
            FieldOK = VerifyDivider(D0) : If FieldOK = False Then Exit Function
            ' The device takes one less than the divider, matching the +1 added when it is read
            ' back. A divider of 10 is sent as "D0 9".
            D0 = "D0 " & CStr(CDbl(D0) - 1) & vbCrLf
            ResponseBox.Text = ResponseBox.Text & SendToPort(D0, Port, 1) & vbCrLf
            If (ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0) Then Return False
        End If

        ' Find the dwell time field
        If m + 1 = line.Length Then Return True
        n = m + 2
        Do Until line.Substring(n, 1) = vbTab
            If n + 1 = line.Length Then Exit Do
            n += 1
        Loop
        If line.Substring(n, 1) = vbTab Then n -= 1
        Dwell = line.Substring(m + 2, n - (m + 1))

        ' Check for end character
        If (Dwell = "E") Then Dwell = "e"

        ' check if the dwell time is a default value (e)
        If (Dwell <> "e") Then
            FieldOK = VerifyDwell(Dwell) : If FieldOK = False Then Exit Function
            ResponseBox.Text = ResponseBox.Text & "Waiting for " & Dwell & " seconds" & vbCrLf
            Time = CDbl(Dwell)
            Delay(Time)
        End If

        ResponseBox.Text = ResponseBox.Text & "Done. " + vbCrLf
        Return True

    End Function

    ''' <summary>
    ''' Checks the layout ScriptLineProcessor reads: at most 5 tabs (six fields), no empty field
    ''' between two tabs, no trailing tab and no spaces. Lines with fewer fields pass, as does a
    ''' leading tab. An empty line returns False.
    ''' </summary>
    Function VerifyScriptFile(ByVal line As String) As Boolean

        ' Verify that there is the correct number of tabs (5)

        Dim tabcount As Integer = 0
        ' An empty line is no script line.
        VerifyScriptFile = line <> ""

        For i As Integer = 0 To line.Length - 1 ' Check each character of the line
            If i = line.Length - 1 And line.Substring(i, 1) = vbTab Then ' Cannot end with a tab
                VerifyScriptFile = False
            End If
            If (line.Substring(i, 1) = vbTab) Then
                tabcount += 1 ' Count tab characters
                If tabcount > 5 Then VerifyScriptFile = False ' Cannot have more than 5 tabs
                If (i < line.Length - 1) Then
                    If line.Substring(i + 1, 1) = vbTab Then VerifyScriptFile = False ' Cannot have 2 sequential tabs
                End If
            End If
            If line.Substring(i, 1) = " " Then VerifyScriptFile = False ' No spaces allowed on each line 
        Next

        Return VerifyScriptFile

    End Function

#End Region
End Class
