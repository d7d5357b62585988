Imports System.Threading

' Class used to create a collate and properly format the data to send to the 1940A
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

        BaudRate = 9600
        DataBits = 8
    End Sub

End Class

Public Class SerCom

    ''' <summary>
    ''' Appended to and never cleared here, so a reused instance keeps the earlier reply in front of
    ''' the new one.
    ''' </summary>
    Public ReturnedData As String = ""  'Variable to store the returned data so we can parse and use it
    Public Done As Boolean = False

    Public IncomingBytes As Integer

    Public Sub SendCommandToSerial(ByVal Data As Object)

        ' This cast is outside the Try, so a non-DataToSend argument throws and Done is never set.
        Dim DataToSend As DataToSend = CType(Data, DataToSend)

        ' Port 1 is always the open port. 
        Dim Port1 As New System.IO.Ports.SerialPort

        Try    ' Open communication port using a function in Global.My

            With DataToSend
                Port1 = My.Computer.Ports.OpenSerialPort(.ComPort, .BaudRate, IO.Ports.Parity.None, .DataBits, IO.Ports.StopBits.One)

                Port1.Write(.CommandToSend)
                Thread.Sleep(10)
            End With

            Dim i As Integer

            ' Since this is a threaded function we need to explicitly pass the Port argument above.  This should assign the correct Port here.
            ' Select Case the command to send so we handle the different responses accordingly.  
            Select Case DataToSend.CommandNumber


                Case 1  ' This is for commands where we expect just "OK" returned.
                    i = 0
                    Do

                        ReturnedData &= Port1.ReadExisting()
                        Thread.Sleep(10)

                        If ReturnedData.Contains("OK" & vbCrLf) Then

                            ' The port may deliver the data in more than one chunk, so wait and read the rest
                            Thread.Sleep(10)
                            ReturnedData &= Port1.ReadExisting()

                            Exit Do

                        End If
                        i += 1
                        ' 101 passes of about 10 ms each gives roughly one second before timing
                        ' out, and the message replaces any partial reply.
                        If i > 100 Then
                            ReturnedData = "Port timed out, check command validity and 1940A COM Port setting and cabling."
                            Exit Do
                        End If

                    Loop

                Case 2  ' This is for commands where we expect the usual "Fb, <command>" returned

                    i = 0
                    Do
                        ReturnedData &= Port1.ReadExisting()
                        Thread.Sleep(10)

                        ' A reply counts only once it also ends with CrLf, so a half-received line
                        ' keeps the loop waiting.
                        If ReturnedData.Contains("Fb ") And ReturnedData.EndsWith(vbCrLf) Then

                            ' The port may deliver the data in more than one chunk, so wait and read the rest
                            Thread.Sleep(10)
                            ReturnedData &= Port1.ReadExisting()

                            Exit Do

                        End If
                        i += 1
                        If i > 100 Then
                            ReturnedData = "Port timed out.  Check the COM Port setting, verify 1940A Power is on and check cabling etc."
                            Exit Do
                        End If
                    Loop

                Case 99

                    i = 0
                    Thread.Sleep(500)
                    ' After the 500 ms wait, 101 reads about 10 ms apart give the reply about one
                    ' more second.
                    Do
                        ReturnedData &= Port1.ReadExisting()
                        Thread.Sleep(10)

                        If ReturnedData.Contains("OK" & vbCrLf) Or (ReturnedData.Contains("Fb ") And ReturnedData.EndsWith(vbCrLf)) Then
                            ' This is the behaviour expected.  Waiting on the clear command which returns many times or the UR command which returns the Sweep Stop listing 
                            ' every time control returns to the local front panel when communicating with the port 
                            Thread.Sleep(100)
                            ReturnedData &= Port1.ReadExisting()

                            Exit Do

                        End If

                        i += 1
                        If i > 100 Then
                            ReturnedData = "Port timed out.  This is normal for the clear command.  For other commands check COM Port settings, verify that the instrument has power and check all cabling."
                            Exit Do
                        End If

                    Loop

            End Select

        Catch ex As Exception
            ' A failed open, write or read replaces any partial reply, and "Timed" marks it as
            ' failed for the callers.
            ReturnedData = "COM Timed Out (port error: " & ex.Message & ")"
        Finally
            ' Runs even when the open, write or a read fails, so the port is released for the next
            ' command.
            Port1.Dispose()
        End Try

        ' Set after the port is released and also after a failure, so callers polling
        ' Done always return.
        Done = True

    End Sub

End Class
