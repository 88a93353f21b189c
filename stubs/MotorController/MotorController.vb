' Stand-in for the chain of stepper-motor controllers (a device): plays the master (address 0)
' and N slaves (addresses 1..N, N from the command line, default 2). It reads commands ending in
' CR from standard input and writes replies ending in CR to standard output, so that
'   socat pty,raw,echo=0,link=/dev/ttyUSB0 EXEC:"mono MotorController.exe 2"
' puts it at the far end of a serial port. Each reply is ":" + address + the text that
' MotorData.ParseData reads; set and motion commands get an acknowledgement holding "!".
Module MotorController

    Class Motor
        Public Position, Velocity As Integer
        Public RunCurrent As Integer = 90
        Public HoldCurrent As Integer = 10
        Public Decay, Direction As Integer
        Public EncCPR As Integer = 800
        Public LoadError As Integer = 128
        Public InitLoadError As Integer = 32
        Public MicroSteps As Integer = 16
        Public VelocityDef As Integer = 50000
        Public AccelerationDef As Integer = 50000
        Public EncIndex As Integer
        Public InputMode(4), OutputMode(2), OutputLevel(2), InputLevel(4) As Integer
        Public MotorSP(9), ValueSP(9), SpRecSeq(9), WaitSeq(9) As Integer
    End Class

    Private Slaves As Integer
    Private Motors() As Motor

    Sub Main(ByVal args() As String)
        Dim present As Integer = If(args.Length > 0, CInt(args(0)), 2)
        Slaves = present
        ReDim Motors(present)
        For i As Integer = 0 To present
            Motors(i) = New Motor
        Next
        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim line As New Text.StringBuilder
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Exit Do
            If b = 13 Then
                Dim reply As String = Answer(line.ToString())
                If reply IsNot Nothing Then
                    Console.Out.Write(reply & vbCr)
                    Console.Out.Flush()
                End If
                line.Clear()
            ElseIf b <> 10 Then
                line.Append(ChrW(b))
            End If
        Loop
    End Sub

    ''' <summary>
    ''' The reply to one command, or Nothing where no motor of that address exists. A command with
    ''' no ":" address goes to the master.
    ''' </summary>
    Function Answer(ByVal command As String) As String
        Dim address As Integer = 0
        If command.StartsWith(":") AndAlso command.Length >= 2 Then
            address = Convert.ToInt32(command.Substring(1, 1), 16)
            command = command.Substring(2)
        End If
        If address >= Motors.Length Then Return Nothing
        Dim reply As String = Run(Motors(address), command)
        Return ":" & Hex(address) & If(reply, "!")
    End Function

    ''' <summary>
    ''' Carries out one command on a motor and returns the text of a read, or Nothing for a set or
    ''' motion command, which is acknowledged.
    ''' </summary>
    Function Run(ByVal m As Motor, ByVal c As String) As String
        Dim k As Integer = If(c.Length >= 2 AndAlso Char.IsDigit(c(1)), Val(c(1)), -1)
        Dim v As Integer = Val(If(c.Length > 3, c.Substring(3), ""))
        ' Reads
        Select Case c
            Case "RDS" : Return "Slaves: " & Slaves
            Case "RP" : Return "P" & m.Position
            Case "RV" : Return "V" & m.Velocity
            Case "R2" : Return "R" & m.Velocity * 60 \ (200 * m.MicroSteps)
            Case "R4" : Return "Software Rev 1.0"
            Case "RDR" : Return "Run Current: " & m.RunCurrent
            Case "RDH" : Return "Hold Current: " & m.HoldCurrent
            Case "RDD" : Return "Decay: " & m.Decay
            Case "RDN" : Return "Direction: " & If(m.Direction = 0, "CW", "CCW")
            Case "RDE" : Return "Encoder CPR: " & m.EncCPR
            Case "RDL" : Return "Loading Error:  " & m.LoadError
            Case "RDQ" : Return "Init Load Error: " & m.InitLoadError
            Case "RDM" : Return "Micro Steps:" & m.MicroSteps
            Case "RDZ" : Return "Velocity: " & m.VelocityDef
            Case "RDA" : Return "Acceleration:" & m.AccelerationDef
            Case "RC1", "RC2", "RC3", "RC4" : Return "Input " & c(2) & ": " & m.InputMode(Val(c(2)))
            Case "RC5", "RC6" : Return "Output " & Val(c(2)) - 4 & ": " & m.OutputMode(Val(c(2)) - 4)
            Case "RCX" : Return "Index Stop: " & m.EncIndex
            Case "RI1", "RI2", "RI3", "RI4" : Return "I" & c(2) & m.InputLevel(Val(c(2)))
        End Select
        If c.Length = 3 AndAlso c(0) = "R"c AndAlso Char.IsDigit(c(2)) Then
            Dim n As Integer = Val(c(2))
            Select Case c(1)
                Case "M"c : Return "M" & n & m.MotorSP(n)
                Case "S"c : Return "S" & n & m.ValueSP(n)
                Case "F"c : Return "F" & n & m.SpRecSeq(n)
                Case "G"c : Return "G" & n & m.WaitSeq(n)
            End Select
        End If
        ' Sets and motion
        If c.StartsWith("SDS") Then
            Slaves = v
        ElseIf c.StartsWith("SD") AndAlso c.Length > 2 Then
            Select Case c(2)
                Case "R"c : m.RunCurrent = v
                Case "H"c : m.HoldCurrent = v
                Case "D"c : m.Decay = v
                Case "N"c : m.Direction = v
                Case "E"c : m.EncCPR = v
                Case "L"c : m.LoadError = v
                Case "Q"c : m.InitLoadError = v
                Case "M"c : m.MicroSteps = v
                Case "Z"c : m.VelocityDef = v
                Case "A"c : m.AccelerationDef = v
            End Select
        ElseIf c.StartsWith("SI") AndAlso c.Length > 3 Then
            m.InputMode(Val(c(2))) = Val(c.Substring(3))
        ElseIf c.StartsWith("SO") AndAlso c.Length > 3 Then
            m.OutputMode(Val(c(2))) = Val(c.Substring(3))
        ElseIf c.StartsWith("SX") Then
            m.EncIndex = Val(c.Substring(2))
        ElseIf k >= 0 AndAlso "SGMF".Contains(c(0)) Then
            v = Val(c.Substring(2))
            Select Case c(0)
                Case "S"c : m.ValueSP(k) = v
                Case "G"c : m.WaitSeq(k) = v
                Case "M"c : m.MotorSP(k) = v
                Case "F"c : m.SpRecSeq(k) = v
            End Select
        ElseIf c.StartsWith("P") Then
            m.Position = Val(c.Substring(1))
        ElseIf c.StartsWith("V") Then
            m.Velocity = Val(c.Substring(1))
        ElseIf c.StartsWith("Z") Then
            m.VelocityDef = Val(c.Substring(1))
        ElseIf c.StartsWith("A") Then
            m.AccelerationDef = Val(c.Substring(1))
        ElseIf c = "H1" OrElse c = "H2" Then
            m.Velocity = 0
        ElseIf c.StartsWith("C") Then
            m.Position = 0
        ElseIf c.StartsWith("O") AndAlso c.Length = 3 Then
            m.OutputLevel(Val(c(1))) = Val(c(2))
        End If
        Return Nothing
    End Function

End Module
