' Stand-in for the four-motor stepper controller, a device these machines lack. It plays the far
' end of the serial line (the pseudo-terminal named by its argument) and answers the protocol that
' MainFrm speaks from its own state: four motor positions for each address, moved by AMOV and RMOV
' at a fixed rate within a travel of plus or minus Travel steps, where a limit switch stops them.
Imports System.IO.Ports

Module Controller

    Const Travel As Integer = 10000
    Const StepsPerSecond As Double = 5000

    ''' <summary>The four motors at one address, and the move they make, if any.</summary>
    Class Unit
        Public From(3), Target(3) As Integer
        Public Forward(3), Moving As Boolean
        Public Started, Ends As DateTime

        Function Position(motor As Integer) As Integer
            If Not Moving OrElse DateTime.Now >= Ends Then Return Target(motor)
            Dim part = (DateTime.Now - Started).TotalMilliseconds / (Ends - Started).TotalMilliseconds
            Return From(motor) + CInt((Target(motor) - From(motor)) * part)
        End Function

        Sub Move(values As String(), relative As Boolean)
            Dim longest = 0
            For motor = 0 To 3
                From(motor) = Position(motor)
                Target(motor) = From(motor)
                Dim value As Integer
                If motor < values.Length AndAlso Integer.TryParse(values(motor), value) Then
                    Target(motor) = Math.Max(-Travel, Math.Min(Travel, If(relative, From(motor) + value, value)))
                    If Target(motor) <> From(motor) Then Forward(motor) = Target(motor) > From(motor)
                    longest = Math.Max(longest, Math.Abs(Target(motor) - From(motor)))
                End If
            Next
            Started = DateTime.Now
            Ends = Started.AddMilliseconds(100 + longest * 1000 / StepsPerSecond)
            Moving = True
        End Sub

        Sub Halt()
            For motor = 0 To 3
                Target(motor) = Position(motor)
            Next
            Ends = DateTime.Now
        End Sub

        ''' <summary>Bits 0-3 motors moving, 4-7 their directions, 8-11 their limit switches.</summary>
        Function Status() As Integer
            Dim bits = 0
            For motor = 0 To 3
                If Moving AndAlso Position(motor) <> Target(motor) Then bits = bits Or (1 << motor)
                If Forward(motor) Then bits = bits Or (16 << motor)
                If Math.Abs(Position(motor)) = Travel Then bits = bits Or (256 << motor)
            Next
            Return bits
        End Function
    End Class

    ReadOnly Units As New Dictionary(Of String, Unit)
    Dim Port As SerialPort

    Sub Main(args As String())
        Port = New SerialPort(args(0), 57600) With {.ReadTimeout = 20}
        Port.Open()
        Dim line = ""
        Do
            For Each address In Units.Keys
                Dim unit = Units(address)
                If unit.Moving AndAlso DateTime.Now >= unit.Ends Then
                    unit.Moving = False
                    Port.Write("!" & address & vbCr)
                End If
            Next
            Try
                Dim ch = Chr(Port.ReadChar())
                If ch = vbCr Then
                    Answer(line)
                    line = ""
                ElseIf ch <> vbLf Then
                    line &= ch
                End If
            Catch timeout As TimeoutException
            End Try
        Loop
    End Sub

    ''' <summary>Answers one command line, "@NN CMD params", with its "#NN" line.</summary>
    Sub Answer(line As String)
        Dim words = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If words.Length = 0 Then Return
        Dim address = If(words(0).StartsWith("@"), words(0).Substring(1), "00")
        Dim command = If(words.Length > 1, words(1).ToUpper(), "")
        Dim values = words.Skip(2).ToArray()
        If Not Units.ContainsKey(address) Then Units(address) = New Unit()
        Dim unit = Units(address)
        Dim reply = "#" & address
        Select Case command
            Case "AMOV", "RMOV"
                unit.Move(values, command = "RMOV")
            Case "STOP"
                unit.Halt()
            Case "STAT"
                reply &= " " & unit.Status()
            Case "PSTT"
                reply &= " " & String.Join(" ", Enumerable.Range(0, 4).Select(Function(motor) unit.Position(motor)))
        End Select
        Port.Write(reply & vbCr)
    End Sub

End Module
