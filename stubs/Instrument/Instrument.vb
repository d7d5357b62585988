''' <summary>
''' Stand-in for the signal generator behind a part's serial port (there is no instrument on this
''' machine). Started by socat with the part's number (001, 002, 003 or 004), it reads command lines
''' on standard input and writes each reply, whole, on standard output, as ../shared/INSTRUMENTS.md
''' describes. Set commands change the state that the queries report; "s" keeps a saved copy that
''' "qe" reports; "CLR" / "c" put the power-on values back.
''' </summary>
Module Instrument
    Dim Part As String
    Dim Current As Dictionary(Of String, Double)
    Dim Saved As Dictionary(Of String, Double)
    Dim Table As New Dictionary(Of String, String)

    Function PowerOn() As Dictionary(Of String, Double)
        Dim State As New Dictionary(Of String, Double)
        For Channel As Integer = 0 To 3
            State("F" & Channel) = 10
            State("P" & Channel) = 0
            State("V" & Channel) = If(Part = "002", 0, 1023)
        Next
        State("PR") = 0
        State("D") = 0
        State("LVCMOS") = 1
        State("CLOCK") = 0
        State("KP") = 15
        Return State
    End Function

    Sub Main(ByVal Args As String())
        Part = If(Args.Length > 0, Args(0), "003")
        Current = PowerOn()
        Saved = PowerOn()
        Dim Output As IO.Stream = Console.OpenStandardOutput()
        Dim Line As String = Console.In.ReadLine()
        Do While Line IsNot Nothing
            If Line.Trim() <> "" Then
                Dim Reply As Byte() = Text.Encoding.ASCII.GetBytes(Answer(Line))
                Output.Write(Reply, 0, Reply.Length)
                Output.Flush()
            End If
            Line = Console.In.ReadLine()
        Loop
    End Sub

    ''' <summary>Carries out one command line and returns the whole reply.</summary>
    Function Answer(ByVal Line As String) As String
        Dim Words As String() = Line.Replace(",", " ").Split(New Char() {" "c, ChrW(9), ChrW(13)}, StringSplitOptions.RemoveEmptyEntries)
        Dim Word As String = Words(0).ToUpperInvariant()
        Dim Value As String = If(Words.Length > 1, Words(1).ToUpperInvariant(), "")
        Dim Number As Double
        Dim IsNumber As Boolean = Double.TryParse(Line.Substring(Line.IndexOf(Words(0)) + Words(0).Length).Replace(",", "").Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Number)
        Select Case True
            Case Word = "QR" Or Word = "QUE"
                Return Report(Current)
            Case Word = "QE"
                Return Report(Saved)
            Case Word = "S"
                Saved = New Dictionary(Of String, Double)(Current)
            Case Word = "CLR" Or (Word = "C" And Value = "")
                Current = PowerOn()
            Case Word = "PR" And (Value = "D" Or Value = "E")
                Current("PR") = If(Value = "E", 1, 0)
            Case Word = "A" And (Value = "D" Or Value = "E")
                Current("LVCMOS") = If(Value = "E", 1, 0)
            Case Word = "C" And (Value = "I" Or Value = "E" Or Value = "R")
                Current("CLOCK") = "IER".IndexOf(Value)
            Case Word = "KP" And Value <> ""
                Current("KP") = Convert.ToInt32(Value, 16)
            Case (Word = "T0" Or Word = "T1") And Words.Length > 2
                Table(Word & " " & Words(1)) = Line.Substring(Line.IndexOf(Words(1)) + Words(1).Length).Trim()
            Case Word = "D0" And IsNumber
                Current("D") = Number
            Case Word.Length = 2 And "FPVA".Contains(Word(0)) And "SCAB0123".Contains(Word(1)) And IsNumber
                Current(If(Word(0) = "A"c, "V", Word(0)) & Channel(Word(1))) = Number
            Case Else
                Return "?" & vbCrLf
        End Select
        Return "OK" & vbCrLf
    End Function

    ''' <summary>Channel letters S and A are output 0, C and B output 1; digits stand for themselves.</summary>
    Function Channel(ByVal Letter As Char) As Integer
        Return If("SA".Contains(Letter), 0, If("CB".Contains(Letter), 1, AscW(Letter) - AscW("0"c)))
    End Function

    ''' <summary>The query reply of this part, built from the given state.</summary>
    Function Report(ByVal State As Dictionary(Of String, Double)) As String
        Dim Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Select Case Part
            Case "001"
                Dim Reply As String = ""
                For Each Pair As String() In {New String() {"Fc ", "1"}, New String() {"Fs ", "0"}}
                    Reply &= Pair(0) & State("F" & Pair(1)).ToString("000.0000000", Inv) & " " & State("V" & Pair(1)).ToString("0000", Inv) & " " & State("P" & Pair(1)).ToString("00000", Inv) & "  " & vbCrLf
                Next
                Return Reply
            Case "002"
                Return "Fa " & State("F0").ToString("000.000000", Inv) & " " & State("V0") & vbCrLf & "Fb " & State("F1").ToString("000.000000", Inv) & " " & State("V1") & vbCrLf
            Case "004"
                Dim Reply As String = ""
                For Channel As Integer = 0 To 3
                    Reply &= CLng(Math.Round(State("F" & Channel) * 10000000.0)).ToString("X8") & " " & CInt(State("P" & Channel)).ToString("X4") & " " & CInt(State("V" & Channel)).ToString("X4") & New String("0"c, 30) & vbCrLf
                Next
                Dim ClockByte As String = If(State("CLOCK") = 1, "00", "02")
                Return Reply & "000" & (CInt(State("KP")) << 2).ToString("X2") & New String("0"c, 12) & ClockByte & New String("0"c, 9) & vbCrLf
            Case Else
                Dim ClockDigit As String = {"0", "2", "9"}(CInt(State("CLOCK")))
                Return CLng(Math.Round(State("F0") * 300000000000.0)).ToString("X12") & " " & CInt(State("P0")).ToString("X4") & " " & CInt(State("V0")).ToString("X4") & " " & CInt(State("PR")).ToString("X2") & CInt(State("D")).ToString("X4") & "000" & If(State("LVCMOS") = 1, "4", "0") & "10" & ClockDigit & "000" & vbCrLf
        End Select
    End Function
End Module
