' Sends one command to a serial port and collects the reply, with the way of waiting for the reply
' chosen by a command number. DataToSend carries the text, the port name and the command number,
' and fixes 19200 baud and 8 data bits. SendCommandToSerial takes it as an Object, which fits a
' ParameterizedThreadStart delegate, leaves the reply or an error text in ReturnedData, and then
' sets Done. A caller reads ReturnedData only after Done turns True.
Imports System.IO.Ports
Imports System.Threading
Public Class SerCom
    Public ReturnedData As String = ""
    Public Done As Boolean = False
    Public IncomingBytes As Integer

    ''' <summary>
    ''' Opens the port with no parity and one stop bit, writes the command, then polls ReadExisting
    ''' about every 10 ms; each case gives up after 101 unsuccessful polls, roughly one second.
    ''' ReturnedData is appended to and is not cleared first, so it also keeps text left from an
    ''' earlier call on the same object. A command number other than 1, 2, 3 or 99 sends without
    ''' reading.
    ''' </summary>
    Public Sub SendCommandToSerial(ByVal Data As Object)
        Dim InData As DataToSend = DirectCast(Data, DataToSend)
        Dim ComPort As New SerialPort
        Try
            ComPort = My.Computer.Ports.OpenSerialPort(InData.ComPort, InData.BaudRate, Parity.None, InData.DataBits, StopBits.One)

            ComPort.Write(InData.CommandToSend)
            System.Threading.Thread.Sleep(10)

            Select Case InData.CommandNumber
                ' The wait ends on OK followed by CR LF, and one more read after 10 ms picks up
                ' trailing text. On timeout the message is added after whatever has already
                ' arrived.
                Case Is = 1  ' any command that returns OK
                    Dim Count As Integer = 0
                    Do
                        ReturnedData = ReturnedData & ComPort.ReadExisting()
                        System.Threading.Thread.Sleep(10)
                        If ReturnedData.Contains("OK" & vbCrLf) Then
                            System.Threading.Thread.Sleep(10)
                            ReturnedData = ReturnedData & ComPort.ReadExisting()
                            Exit Do
                        Else
                            Count = Count + 1
                            If Count > 100 Then
                                ReturnedData = ReturnedData & "Port timed out, check command validity and 425A COM Port setting and cabling."
                                Exit Do
                            End If
                        End If
                    Loop
                ' The wait ends once more than 35 characters are held; on timeout the reply is
                ' replaced by the error text.
                Case Is = 2 'any command that returns a byte to be displayed
                    Dim Count As Integer = 0
                    Do
                        ReturnedData = ReturnedData & ComPort.ReadExisting
                        System.Threading.Thread.Sleep(10)
                        If ReturnedData.Length > 35 Then  'quick fix
                            System.Threading.Thread.Sleep(10)
                            ReturnedData = ReturnedData & ComPort.ReadExisting
                            Exit Do
                        Else
                            Count = Count + 1
                            If Count > 100 Then
                                ReturnedData = "Case 2 error in SendCommandtoSerial Sub.  Port timed out.  Check the COM Port setting, verify 425A Power is on and check cabling etc."
                                Exit Do
                            End If
                        End If
                    Loop
                ' Any CR LF ends the wait, and the reply is then replaced by a Sent message that
                ' echoes the command.
                Case Is = 3  'any command that sends a value to the RAM DDS settings
                    Dim Count As Integer = 0
                    Do
                        System.Threading.Thread.Sleep(10)
                        ReturnedData = ReturnedData & ComPort.ReadExisting
                        If ReturnedData.Contains(vbCrLf) Then
                            ReturnedData = "Sent " & InData.CommandToSend & " to 425A"
                            Exit Do
                        Else
                            Count = Count + 1
                            If Count > 100 Then
                                ReturnedData = "Case 3 Timeout"
                                Exit Do
                            End If
                        End If
                    Loop
                Case Is = 99  'any MISCcommand
                    Dim Count As Integer = 0
                    ' After this 500 ms wait, 101 polls 10 ms apart give the reply about one more
                    ' second.
                    System.Threading.Thread.Sleep(500)
                    Do
                        ReturnedData = ReturnedData & ComPort.ReadExisting
                        System.Threading.Thread.Sleep(10)
                        ' For a command containing QUE, any reply ending in CR LF also ends the
                        ' wait; a 100 ms pause and a last read collect the rest.
                        If ReturnedData.Contains("OK" & vbCrLf) Or (InData.CommandToSend.Contains("QUE") And (ReturnedData.EndsWith(vbCrLf))) Then
                            System.Threading.Thread.Sleep(100)
                            ReturnedData = ReturnedData & ComPort.ReadExisting
                            Exit Do


                        Else
                            Count = Count + 1
                            If Count > 100 Then
                                ReturnedData = "Case 99 error. Port timed out. Verify the command is a valid 425A command, check COM Port settings, verify that the instrument has power and check all cabling."
                                Exit Do
                            End If

                        End If

                    Loop
            End Select


        Catch ex As Exception
            ' A failed open, write or read replaces any partial reply, and "Timed" marks it as
            ' failed for the callers.
            ReturnedData = "COM Timed Out (port error: " & ex.Message & ")"
        Finally
            ' The port is disposed on success and on error, and Done is set only afterward, so a
            ' caller that sees Done True finds the port already released.
            ComPort.Dispose()
        End Try
        Done = True
    End Sub

End Class
''' <summary>
''' Holds the settings SendCommandToSerial reads for each command; only the text, the port and the
''' command number come from the caller.
''' </summary>
Public Class DataToSend
    Public CommandToSend As String
    Public BaudRate As Integer
    Public ComPort As String
    Public DataBits As Short
    Public CommandNumber As Integer

    Public Sub New(ByVal Data As String, ByVal Port As String, ByVal CmdNum As Integer)
        CommandToSend = Data
        ComPort = Port
        CommandNumber = CmdNum
        BaudRate = 19200
        DataBits = 8
    End Sub
End Class
