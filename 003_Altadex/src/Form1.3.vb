Imports System.IO
Imports System.IO.Ports
Imports System.Text.Encoding
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The port must be in ComGp1.Text before the first query, because every send builds its
        ' port name as "COM" plus this text.
        ComGp1.Text = My.Settings.ComGp1Config ' load the Com port number from settings.  
        ExternalClockFrequencyVariable = My.Settings.ExternalClockFreqConfig
        gWait = My.Settings.Wait
        StopRamLoad = 0
        ' The message box is modal, so the first query runs only after the user clicks OK.
        MsgBox("The SOF8 Program will attempt to establish communications with the Signal Generator.  This may take a few seconds", MsgBoxStyle.OkOnly, "Loading Program")
        ' Runs on every start, so a missing or unpowered unit shows up immediately on load.
        QueryProcessor("QUE") 'This queries the 425a once to establish communcations 
    End Sub

    Private Sub SetGroup1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGroup1ToolStripMenuItem.Click
        Dim PortEntry As String
        PortEntry = InputBox("Enter an Integer Number between 1 and 999", "COM Port Number")
        Try
            ' Converting an empty or non-numeric string throws InvalidCastException, and a number
            ' too large for an Integer OverflowException, which the Catch below handles.
            ComGp1Variable = CType(PortEntry, Integer)
            Select Case ComGp1Variable
                Case Is > 999
                    MsgBox("Port Number too Large", MsgBoxStyle.OkOnly, "COM Port Number")
                    Exit Sub
                Case Is < 1
                    MsgBox("Port Number too Small", MsgBoxStyle.OkOnly, "COM Port Number")
                    Exit Sub
            End Select
        Catch ex As Exception ' I think InvalidCastException is the error that occurs when you try to convert a string to a number value
            ' InputBox returns "" on Cancel, so cancelling leaves the port unchanged without a
            ' message.
            If PortEntry = "" Then
                Exit Sub
            End If
            MsgBox("Bad Entry. Only Integers can be entered. ", MsgBoxStyle.OkOnly, "COM Port Number")
            Exit Sub
        End Try
        ' Stored before the query, so a failed QUE does not undo the new port number.
        My.Settings.ComGp1Config = ComGp1Variable
        ComGp1.Text = CStr(ComGp1Variable)
        ' Queries through the new port so communication is checked right away.
        QueryProcessor("QUE") 'The QUE query does not change the 425a settings but may generate a PLL error if the 425a is setup to lock to a 1 MHz reference and the reference is not present.  
    End Sub
    
    Private Sub SetGroup0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGroup0ToolStripMenuItem.Click
        Dim PortEntry As String
        PortEntry = InputBox("Enter an Integer Number between 1 and 999", "COM Port Number for Group 1")

        Try
            ComGp0Variable = CType(PortEntry, Integer)
            Select Case ComGp0Variable
                Case Is > 999
                    MsgBox("Port Number too Large")
                    Exit Sub
                Case Is < 1
                    MsgBox("Port Number too Small")
                    Exit Sub
            End Select
        Catch ex As Exception ' I think InvalidCastException is the error that occurs when you try to convert a string to a number value
            If PortEntry = "" Then
                Exit Sub
            End If
            MsgBox("Bad Entry. Only Integers can be entered. ")
            Exit Sub
        End Try
        My.Settings.ComGp0Config = ComGp0Variable
        ComGp0.Text = CStr(ComGp0Variable)

    End Sub
 
    Private Sub LoadFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFromFileToolStripMenuItem.Click
        Dim Result As Windows.Forms.DialogResult = LoadSettings.ShowDialog()
        ' Cancel or closing the dialog loads nothing.
        If Result = Windows.Forms.DialogResult.OK Then
            Try
                Dim Line As String
                Dim LineCount As Long = 1
                ' Cleared before reading so the display shows only results from this file.
                ClearDisplay()
                Using reader As New StreamReader(LoadSettings.FileName)
                    While True
                        Line = reader.ReadLine()
                        ' Only the end of file ends the load; a blank line fails VerifyScriptFile.
                        If Line Is Nothing Then
                            Exit While
                        End If

                        If Not VerifyScriptFile(Line) Then
                            Dim Answer As MsgBoxResult = MsgBox("Error in line " & CStr(LineCount) & ". Check for spaces and extra tabs. Click Yes to continue reading file, No to stop.", MsgBoxStyle.YesNo, "425A Load from File")
                            ' Yes keeps reading without processing this line.
                            If Answer = MsgBoxResult.No Then 'If No then exit while loop
                                Exit While
                            End If 'else continue loop
                        Else 'verify file returns true, file is good.
                            Dim LineProcess As Boolean = ScriptLineProcessor(Line, LineCount) 'since file is good try to process the line
                            If LineProcess = False Then
                                Dim Answer As MsgBoxResult = MsgBox("Bad Script File or Script Command in line " & CStr(LineCount) & " or Communication Error." _
                                                     & vbCrLf & vbCrLf & "Click YES to skip this line but continue reading file" _
                                                     & vbCrLf & vbCrLf & "Click NO to stop reading file.", _
                                                    MsgBoxStyle.YesNo, "425 Script File")
                                If Answer = MsgBoxResult.No Then 'if no then exit while loop
                                    Exit While
                                End If
                            End If
                        End If
                        ' Counts every physical line, including rejected or skipped ones, so the
                        ' line numbers in messages match the file starting at 1.
                        LineCount += 1
                    End While
                    MsgBox("Done Reading File", MsgBoxStyle.OkOnly, "425A Load from File")
                    reader.Close()
                End Using
            Catch ex As Exception
                ' Any exception ends the whole load. Lines processed before it have already been
                ' sent to the unit and stay applied.
                MsgBox("Catch Exception Error when reading line,  A possible error source is that the file is open in another application.", MsgBoxStyle.OkOnly, "Load Settings From File")
            End Try
        End If
    End Sub

    Private Sub SaveToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToFileToolStripMenuItem.Click

        ' Saving appends to the chosen file, so an overwrite prompt would be misleading.
        SaveSettings.OverwritePrompt = False 'This will prevent a prompt to overwrite the file if the file already exists. 
        ' Captured before the dialog, so the wait written is the value at the moment the menu item
        ' was chosen.
        Dim WaitStorage As String = gWait

        Try
            'Note DialogResult gets set for the button with the focus when enter is pressed or a button is pressed.  
            'Hopefully, it is set by now 
            Dim SaveResult As Windows.Forms.DialogResult = SaveSettings.ShowDialog()
            ' Any result other than Cancel goes on to write.
            If SaveResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim SaveString As String = ""
            'At this point get current data from Controls
            Dim TempNumber As Double = CDbl(gFrequency)
            ' Six tab separated fields: frequency, phase, amplitude, prescale, divide, wait,
            ' ending with CRLF.
            SaveString = gFrequency & vbTab & gPhase & vbTab & gAmplitude _
                & vbTab & gPrescale & vbTab & gDivide & vbTab & WaitStorage _
                & vbCrLf
            ' The third argument True appends, so each save adds one line and leaves the earlier
            ' lines in place.
            My.Computer.FileSystem.WriteAllText(SaveSettings.FileName, SaveString, True)
        Catch
            MsgBox("Save to File Error")
        End Try
    End Sub

    Private Sub AppendSettingsToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppendSettingsToFileToolStripMenuItem.Click

        SaveSettings.OverwritePrompt = False 'This will prevent a prompt to overwrite the file if the file already exists. 

        Try
            'Note DialogResult gets set for the button with the focus when enter is pressed or a button is pressed.  
            'Hopefully, it is set by now 
            Dim SaveResult As Windows.Forms.DialogResult = SaveSettings.ShowDialog()
            If SaveResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim SaveString As String = ""
            'At this point get current data from Controls
            Dim TempNumber As Double = CDbl(gFrequency)
            SaveString = gFrequency & vbTab & gPhase & vbTab & gAmplitude _
                & vbTab & gPrescale & vbTab & gDivide _
                & vbTab & "2" & vbCrLf 'This is the wait command
            My.Computer.FileSystem.WriteAllText(SaveSettings.FileName, SaveString, True)
        Catch
            MsgBox("Save to File Error")
        End Try
        ' Restored here so later uses of SaveSettings prompt before overwriting again.
        SaveSettings.OverwritePrompt = True
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SetPrescaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPrescaleToolStripMenuItem.Click
        Dim PrescaleEntry As String = InputBox("1 = Disable, 2 = Enable" & vbCrLf _
                                              & vbCrLf _
                                                & "Enable will cause the Sine Frequency to be divided by 2 when generating the LVCMOS Output.", _
                                              "Disable or Enable Prescale.")
        Dim PrescaleOK As Boolean = VerifyPrescale(PrescaleEntry)
        If Not PrescaleOK Then
            Exit Sub
        End If

        ' VerifyPrescale has already passed the value. Only 1 and 2 send a command, and anything
        ' else falls through to the message at the end.
        If CType(PrescaleEntry, Integer) = 1 Then
            ' Sends "PR D" to disable or "PR E" to enable.
            PrescaleEntry = "PR D" & vbCrLf
            Dim COM As String = "COM" & ComGp1.Text
            CommandBox.Text = PrescaleEntry
            ResponseBox.Text = SendToPort(PrescaleEntry, COM, 1)
            ClearDisplayBottom()
            Exit Sub
        End If

        If CType(PrescaleEntry, Integer) = 2 Then
            PrescaleEntry = "PR E" & vbCrLf
            Dim COM As String = "COM" & ComGp1.Text
            CommandBox.Text = PrescaleEntry
            ResponseBox.Text = SendToPort(PrescaleEntry, COM, 1)
            ClearDisplayBottom()
            Exit Sub
        End If
        MsgBox("The value entered for Prescale was not valid  ", , "425A")
        Exit Sub
    End Sub

    Private Sub SetFrequency2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set2FrequencyToolStripMenuItem.Click
        If gClockText = "Internal" Then
            Dim FreqX As String
            FreqX = InputBox("Enter Frequency in MHz.", "Frequency")
            Dim FrequencyOK As Boolean = VerifyFreq(FreqX)
            If Not FrequencyOK Then
                Exit Sub
            End If
            ''''Added for 10 Mhz reference logic
            'This converts for the 10 mHz reference Locked Condition. It is empirically derived
            Dim FreqQ As Double  'Double PreCision Frequency
            ' When a reference is set but not locked, the user is warned and the typed value is
            ' still sent without the scale factor.
            If ReferenceSet Then
                If ReferenceLock Then
                    ' The "n11" format below inserts group separators and uses the current
                    ' culture's decimal separator, so the command text depends on the machine's
                    ' regional settings.
                    FreqQ = CDbl(FreqX) * 0.998138215288  ' This scales the frequency to the actual output frequency.   
                    FreqX = FreqQ.ToString("n11") 'n11 is numerical with 11 decimal digits
                Else 'this handles the case where there is a set reference but it is not locked.  
                    MsgBox("The 425A is set to lock to 10MHz but is not actually locked.  The frequency output may be erratic " & FreqX)
                End If
            End If
            ''''End of Added Code
            FreqX = "f0 " & FreqX & vbCrLf
            CommandBox.Text = FreqX
            Dim COM As String = "COM" & ComGp1.Text
            ResponseBox.Text = SendToPort(FreqX, COM, 1)
            ClearDisplayBottom()
        Else     'This handles the case when the clock is on external so it does not perform certain actions
            ' Checked before prompting, so no frequency is requested while the stored external
            ' clock value is outside 240 to 1100.
            If ExternalClockFrequencyVariable > 1100 Or ExternalClockFrequencyVariable < 240 Then
                MsgBox("External Clock Frequency Not Valid.  Please use the Clock Menu to enter a valid External Clock Frequency")
                Exit Sub
            End If
            Dim FreqX As String
            FreqX = InputBox("Enter Frequency in MHz.", "Frequency")
            Dim FrequencyOK As Boolean = VerifyFreq(FreqX)
            If Not FrequencyOK Then
                Exit Sub
            End If
            Dim FreqQ As Double  'Double PreCision Frequency
            ' Scales the request by 938.24992237 over the external clock value. With a clock of
            ' 500 and a request of 10, this gives 18.7649984474, sent as "18.76499844740".
            FreqQ = CDbl(FreqX) * 938.24992237 / ExternalClockFrequencyVariable
            FreqX = FreqQ.ToString("n11") 'n11 is numerical with 11 decimal digits
            FreqX = "f0 " & FreqX & vbCrLf
            CommandBox.Text = FreqX
            Dim COM As String = "COM" & ComGp1.Text
            ResponseBox.Text = SendToPort(FreqX, COM, 1)
            ClearDisplayBottom()
        End If
     
    End Sub

    Private Sub SetDividerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDividerToolStripMenuItem.Click
        Dim DivideX As String
        DivideX = InputBox("Enter Divider Value. Valid entries are intergers from 1 to 65536", "Divider Value")
        Dim DividerOK As Boolean = VerifyDivider(DivideX)
        If Not DividerOK Then
            Exit Sub
        End If
        ' The device counts from zero, so an entry of 1 sends 0 and an entry of 65536 sends 65535.
        DivideX = CStr(CType(DivideX, Integer) - 1) 'Subtract one because an entry of one is actually an entry of 0 for the Altadex device
        DivideX = "D0 " & DivideX & vbCrLf ' Note this is divide in the 1940a
        CommandBox.Text = DivideX
        Dim COM As String = "COM" & ComGp1.Text
        ResponseBox.Text = SendToPort(DivideX, COM, 1)
        ClearDisplayBottom()
    End Sub

    Private Sub SetFrequency0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set0FrequencyToolStripMenuItem.Click
        Dim FreqX As String
        FreqX = InputBox("Enter Frequency in MHz. This menu selection assumes your are using the internal clock", "Frequency for Output 0")
        Dim FrequencyOK As Boolean = VerifyFreq(FreqX)
        If Not FrequencyOK Then
            Exit Sub
        End If
        ' Sends the typed value unchanged, with no reference or external clock scaling.
        FreqX = "f0 " & FreqX & vbCrLf
        CommandBox.Text = FreqX
        Dim COM As String = "COM" & ComGp1.Text
        ResponseBox.Text = SendToPort(FreqX, COM, 1)
    End Sub

    Private Sub SetPhase3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase3ToolStripMenuItem.Click
        Dim PhaseX As String
        ' Phase is N*360/16384 degrees, so 4096 is 90 degrees and 16383 is just under 360.
        PhaseX = InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", "Phase for Output 3")
        Dim PhaseOK As Boolean = VerifyPhase(PhaseX)
        If Not PhaseOK Then
            Exit Sub
        End If
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim PhaseCommand As String = "P3 " & PhaseX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = PhaseX & vbCrLf
        ResponseBox.Text = SendToPort(PhaseCommand, COM, 1)
    End Sub
    Private Sub SetPhase2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase2ToolStripMenuItem.Click
        Dim PhaseX As String
        PhaseX = InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", "Phase for Output 2")
        Dim PhaseOK As Boolean = VerifyPhase(PhaseX)
        If Not PhaseOK Then
            Exit Sub
        End If
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim PhaseCommand As String = "P2 " & PhaseX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = PhaseX & vbCrLf
        ResponseBox.Text = SendToPort(PhaseCommand, COM, 1)
    End Sub

    Private Sub SetPhase1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase1ToolStripMenuItem.Click
        Dim PhaseX As String
        PhaseX = InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", "Phase for Output 1")
        Dim PhaseOK As Boolean = VerifyPhase(PhaseX)
        If Not PhaseOK Then
            Exit Sub
        End If
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim PhaseCommand As String = "P1 " & PhaseX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = PhaseX & vbCrLf
        ResponseBox.Text = SendToPort(PhaseCommand, COM, 1)
    End Sub

    Private Sub SetPhase0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPhase0ToolStripMenuItem.Click
        Dim PhaseX As String
        PhaseX = InputBox("Enter a Phase between 0.00 and 359.98", "Phase Output")
        ' Degrees are converted before VerifyPhase, so the check runs on the converted value, not
        ' on the degrees typed.
        PhaseX = DegreesToBits(PhaseX)
        Dim PhaseOK As Boolean = VerifyPhase(PhaseX)
        If Not PhaseOK Then
            Exit Sub
        End If
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim PhaseCommand As String = "P0 " & PhaseX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = PhaseX & vbCrLf
        ResponseBox.Text = SendToPort(PhaseCommand, COM, 1)
        ClearDisplayBottom()
    End Sub

    Private Sub SetAmplitude3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput3AmplitudeToolStripMenuItem.Click
        Dim AmplitudeX As String
        AmplitudeX = InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", "Amplitude in Percent of Full Scale for Output 3")
        Dim AmplitudeOK As Boolean = VerifyAmplitude(AmplitudeX)
        If Not AmplitudeOK Then
            Exit Sub
        End If
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim AmplitudeCommand As String = "V3 " & AmplitudeX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = AmplitudeX & vbCrLf
        ResponseBox.Text = SendToPort(AmplitudeCommand, COM, 1)
    End Sub
    Private Sub SetAmplitude2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput2AmplitudeToolStripMenuItem.Click
        Dim AmplitudeX As String
        AmplitudeX = InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", "Amplitude in Percent of Full Scale for Output 2")
        Dim AmplitudeOK As Boolean = VerifyAmplitude(AmplitudeX)
        If Not AmplitudeOK Then
            Exit Sub
        End If
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim AmplitudeCommand As String = "V2 " & AmplitudeX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = AmplitudeX & vbCrLf
        ResponseBox.Text = SendToPort(AmplitudeCommand, COM, 1)
    End Sub

    Private Sub SetAmplitude1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput1AmplitudeToolStripMenuItem.Click
        Dim AmplitudeX As String
        AmplitudeX = InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", "Amplitude in Percent of Full Scale for Output 1")
        Dim AmplitudeOK As Boolean = VerifyAmplitude(AmplitudeX)
        If Not AmplitudeOK Then
            Exit Sub
        End If
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim AmplitudeCommand As String = "V1 " & AmplitudeX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = AmplitudeX & vbCrLf
        ResponseBox.Text = SendToPort(AmplitudeCommand, COM, 1)
    End Sub

    Private Sub SetAmplitude0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOutput0AmplitudeToolStripMenuItem.Click
        Dim AmplitudeX As String
        AmplitudeX = InputBox("Enter a number between 26.9 and 100.0 This is the amplitude in percent of full scale.   ", "Amplitude in Percent of Full Scale")
        Dim AmplitudeOK As Boolean = VerifyAmplitude(AmplitudeX)
        If Not AmplitudeOK Then
            Exit Sub
        End If
        Dim AmplitudeCode As Double
        ' Maps percent of full scale to the 0 to 1023 code: 100 gives (1.00625 - 0.27) *
        ' 1389.4736842105262 = 1023, and 26.9 gives about 0.95, which rounds to 1. VerifyAmplitude
        ' runs on the typed percent, not on this code.
        AmplitudeCode = (((1.00625 * CDbl(AmplitudeX)) / 100) - 0.27) * 1389.4736842105262
        ' Math.Round defaults to round-half-to-even, so an exact .5 goes to the even neighbour.
        AmplitudeCode = Round(AmplitudeCode)
        AmplitudeX = CInt(AmplitudeCode).ToString
        'Note the reentry of the Response into the command box is here because the response will not be echoed from the programmed board.
        Dim AmplitudeCommand As String = "V0 " & AmplitudeX & vbCrLf
        Dim COM As String = "COM" & ComGp1.Text
        CommandBox.Text = AmplitudeX & vbCrLf
        ResponseBox.Text = SendToPort(AmplitudeCommand, COM, 1)
        ClearDisplayBottom()
    End Sub

    Private Sub ClearComputerDisplayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearComputerDisplayToolStripMenuItem.Click
        ClearDisplay()
    End Sub

    Private Sub ClearSettingsToFactoryDefaultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSettingsToFactoryDefaultsToolStripMenuItem.Click
        Dim Cmd As String = "CLR" & vbCrLf
        CommandBox.Text = Cmd
        Dim COM As String = "COM" & ComGp1.Text
        ResponseBox.Text = SendToPort(Cmd, COM, 99)
        ClearDisplayBottom()
    End Sub

    Private Sub DisplayCurrentSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryCurrent1940ASettingsToolStripMenuItem.Click
        ' "qr" reads the current RAM settings.
        QueryProcessor("qr")
    End Sub

    Private Sub DisplayBackupSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryBackupSettingsToolStripMenuItem.Click
        MsgBox("This will Display the 1940A settings stored in EEPROM.  The EEPROM settings are retained after the power is turned off.  When power is restored the EEPROM settings are loaded into RAM and become the current settings.", MsgBoxStyle.OkOnly, "Display Backup Settings")
        ' "qe" reads the EEPROM settings that are loaded into RAM at power-up.
        QueryProcessor("qe")
    End Sub

End Class
