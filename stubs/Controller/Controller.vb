' Stand-in for the pressure controller with its throttle valve, which can't be had here. It reads
' commands ended by a carriage return on standard input and answers on standard output, so that
' socat can join it to a pseudo-terminal; each command it receives is written to standard error.
' Its pressure and valve position come from a plain model worked out at each answer: the valve
' moves toward its target, and the pressure toward a value that falls as the valve opens.
Imports System.Globalization
Imports System.IO
Imports System.Text

Module Controller

    Private Const ValveSpeed As Double = 40.0      ' % of travel a second
    Private Const PressureLag As Double = 1.0      ' seconds

    Private Pressure As Double = 100.0
    Private Valve As Double = 0.0
    Private Control As String = "H"                ' O, C, H, T10 (valve) or T11 (pressure)
    Private SetPoint As Double = 0.0
    Private LastUpdate As DateTime = DateTime.Now

    Sub Main()
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim command As New StringBuilder
        Dim b As Integer = input.ReadByte()
        Do Until b < 0
            If b = 13 Then
                Console.Error.WriteLine(command.ToString())
                Dim reply As String = Answer(command.ToString())
                If reply IsNot Nothing Then
                    Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply & vbCr)
                    output.Write(bytes, 0, bytes.Length)
                    output.Flush()
                End If
                command.Clear()
            ElseIf b <> 10 Then
                command.Append(ChrW(b))
            End If
            b = input.ReadByte()
        Loop
    End Sub

    ''' <summary>
    ''' The answer to one command, or Nothing for a command that is taken without one.
    ''' </summary>
    Function Answer(ByVal command As String) As String
        Update()
        Select Case command
            Case "R5"
                Return "P" & Pressure.ToString("+000.0;-000.0", CultureInfo.InvariantCulture)
            Case "R6"
                Return "V" & Valve.ToString("+000.0;-000.0", CultureInfo.InvariantCulture)
            Case "O", "C", "H", "T10", "T11"
                Control = command
                Return Nothing
            Case "D1"
                Return Nothing
        End Select
        If command.StartsWith("S1") AndAlso IsNumeric(command.Substring(2)) Then
            SetPoint = Val(command.Substring(2))
            Return Nothing
        End If
        Return "?" & command
    End Function

    ''' <summary>
    ''' Moves the valve and the pressure on by the time since the last answer.
    ''' </summary>
    Sub Update()
        Dim seconds As Double = (DateTime.Now - LastUpdate).TotalSeconds
        LastUpdate = DateTime.Now
        Dim target As Double
        Select Case Control
            Case "O" : target = 100
            Case "C" : target = 0
            Case "H" : target = Valve
            Case "T10" : target = SetPoint
            Case Else : target = 100 - SetPoint      ' the valve opening whose pressure is the set point
        End Select
        target = Math.Max(0, Math.Min(100, target))
        Dim stepSize As Double = ValveSpeed * seconds
        Valve = If(Math.Abs(target - Valve) <= stepSize, target, Valve + Math.Sign(target - Valve) * stepSize)
        Dim settled As Double = 100 - Valve
        Pressure += (settled - Pressure) * Math.Min(1, seconds / PressureLag)
    End Sub

End Module
