' Holds the latest values reported by a motor controller and turns each received response string
' into property updates that bound views can observe. Responses wait in RxQueue, and each
' assignment to StartParse takes at most one of them and hands it to ParseData. ParseData reads
' the controller address, matches the instruction prefix, converts the trailing text with Val and
' stores it in one property. Apart from MasterRDSOK, each value ParseData stores is followed by a
' PropertyChanged notification named after that property, so listeners read the new value.
' Conversion and event failures are shown in message boxes rather than passed to the caller.
Imports System.ComponentModel

Public Class MotorData
    Implements INotifyPropertyChanged
    'class for storing and manipulating the controller data and values
    Public Property ComPortClosed As String = "Serial Port is Closed"
    Public Property SerialError As String = "Communication Error. Unable to Communicate with Controller. Check Serial Port and Cable"
    Public Property TxQueue As New Queue()
    ''' <summary>
    ''' Non-generic queue of incoming responses; ParseData converts each dequeued item to String, so
    ''' only text should be enqueued here.
    ''' </summary>
    Public Property RxQueue As New Queue()
    Public Property BadChar As String
    ''' <summary>
    ''' Set from the second character of every parsed response before the instruction is matched, so
    ''' it changes even when the response ends in the BadChar branch.
    ''' </summary>
    Public Property ControllerAddress As String
    Public Property SelectMotor As Byte
    Public Property RDSmotors As Byte
    ''' <summary>
    ''' Only ever set to True, by an "Sl" response; no change event is raised for it.
    ''' </summary>
    Public Property MasterRDSOK As Boolean
    Public Property ChangeParameter As String
    Public Property InitType As Byte
    Public Property I1 As Byte
    Public Property I2 As Byte
    Public Property I3 As Byte
    Public Property I4 As Byte
    Public Property VelocityDef As Integer
    Public Property AccelerationDef As Integer
    Public Property SoftVer As String
    Public Property Input1 As Byte
    Public Property Input2 As Byte
    Public Property Input3 As Byte
    Public Property Input4 As Byte
    Public Property Output1 As Byte
    Public Property Output2 As Byte
    Public Property EncIndex As Integer
    Public Property RunCurrent As Integer
    Public Property HoldCurrent As Integer
    Public Property Decay As Byte
    Public Property Direction As String
    Public Property EncCPR As Integer
    Public Property LoadError As Integer
    Public Property InitLoadError As Integer
    Public Property MicroSteps As Integer
    Public Property Position As Integer
    Public Property Velocity As Integer
    Public Property VelocityGl As Integer
    Public Property AccelerationGl As Integer
    Public Property InputStatus As String
    Public Property OutputStatus As String
    Public Property FollowError As Integer
    Public Property EncRPM As Integer
    ''' <summary>
    ''' Unsigned, so a negative count in a "C" response overflows the conversion and ends in the
    ''' parse error box instead of being stored.
    ''' </summary>
    Public Property EncPosition As UInteger
    Public Property SystemStatus As String
    ''' <summary>
    ''' Kept as text although filled from Val, so leading zeros are lost: an "E007" instruction
    ''' stores "7". SystemStatus is filled the same way from "K" instructions.
    ''' </summary>
    Public Property MotorStatus As String
    Public Property MotorSP0 As Byte
    Public Property MotorSP1 As Byte
    Public Property MotorSP2 As Byte
    Public Property MotorSP3 As Byte
    Public Property MotorSP4 As Byte
    Public Property MotorSP5 As Byte
    Public Property MotorSP6 As Byte
    Public Property MotorSP7 As Byte
    Public Property MotorSP8 As Byte
    Public Property MotorSP9 As Byte
    Public Property ValueSP0 As Integer
    Public Property ValueSP1 As Integer
    Public Property ValueSP2 As Integer
    Public Property ValueSP3 As Integer
    Public Property ValueSP4 As Integer
    Public Property ValueSP5 As Integer
    Public Property ValueSP6 As Integer
    Public Property ValueSP7 As Integer
    Public Property ValueSP8 As Integer
    Public Property ValueSP9 As Integer
    Public Property SpRecSeq0 As Byte
    Public Property SpRecSeq1 As Byte
    Public Property SpRecSeq2 As Byte
    Public Property SpRecSeq3 As Byte
    Public Property SpRecSeq4 As Byte
    Public Property SpRecSeq5 As Byte
    Public Property SpRecSeq6 As Byte
    Public Property SpRecSeq7 As Byte
    Public Property SpRecSeq8 As Byte
    Public Property SpRecSeq9 As Byte
    Public Property WaitSeq0 As Integer
    Public Property WaitSeq1 As Integer
    Public Property WaitSeq2 As Integer
    Public Property WaitSeq3 As Integer
    Public Property WaitSeq4 As Integer
    Public Property WaitSeq5 As Integer
    Public Property WaitSeq6 As Integer
    Public Property WaitSeq7 As Integer
    Public Property WaitSeq8 As Integer
    Public Property WaitSeq9 As Integer

    Public Event PropertyChanged As PropertyChangedEventHandler _
               Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Exceptions thrown by any PropertyChanged handler are shown and swallowed here, so a failing
    ''' listener does not abort the ParseData call that raised the event.
    ''' </summary>
    Private Sub NotifyPropertyChanged(ByVal info As String)
        Try
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Class Notify Prop Change")
        End Try
    End Sub
    Public tIsPosition As Boolean
    Public Property IsPosition() As Boolean
        Get
            Return tIsPosition
        End Get
        Set(ByVal value As Boolean)
            tIsPosition = value
            ' Raised on every assignment, even when the value is unchanged.
            NotifyPropertyChanged("IsPosition")
        End Set
    End Property

    ''' <summary>
    ''' Parses exactly one queued response per call. Numbers come from Val, which skips spaces,
    ''' stops at the first character it cannot read and gives 0 when no digits are found. A bad
    ''' Integer value therefore becomes 0, while a result that does not fit a Byte or UInteger
    ''' property throws into the catch.
    ''' </summary>
    Private Sub ParseData()
        Dim Parameter As String
        Dim InstructionCode As String
        Dim ResponseString As String
        Dim i As Integer
        Dim InputState As Byte
        Dim InputNumber As Byte

        Try
            ' Dequeue throws on an empty queue; ParseData is only called from StartParse, which
            ' checks the count first.
            ResponseString = RxQueue.Dequeue
            ' Worked case: a response whose second character is 3 followed by "P1200" sets
            ' ControllerAddress to "3" and InstructionCode to "P1200". The first character is not
            ' read.
            ControllerAddress = Mid(ResponseString, 2, 1) 'Address of the Controller sending the response (0 - 9)
            InstructionCode = Mid(ResponseString, 3)

            ' Branch order matters where prefixes share a first letter: "Ve", "Ac", "En", "Lo" and
            ' "Ru" are tested inside their single-letter branch, and "Ind", "Ini" and "Input n"
            ' come before the plain "I" branch.
            If (Left(InstructionCode, 1) = "P") Then
                ' "P1200" gives Val("1200") = 1200; "P-50" gives -50.
                Position = Val(Mid(InstructionCode, 2))
                NotifyPropertyChanged("Position")

            ElseIf (Left(InstructionCode, 1) = "V") Then
                If (Left(InstructionCode, 2) = "Ve") Then
                    ' The long form carries its number from character 11 on, so the first ten
                    ' characters are skipped as a label.
                    VelocityDef = Val(Mid(InstructionCode, 11))
                    NotifyPropertyChanged("VelocityDef")
                Else
                    Velocity = Val(Mid(InstructionCode, 2))
                    NotifyPropertyChanged("Velocity")
                End If


            ElseIf (Left(InstructionCode, 1) = "A") Then
                If (Left(InstructionCode, 2) = "Ac") Then
                    ' Both the long form (number from character 14) and the short "A" form write
                    ' AccelerationDef, and the single notification below covers either one.
                    AccelerationDef = Val(Mid(InstructionCode, 14))
                Else
                    AccelerationDef = Val(Mid(InstructionCode, 2))
                End If

                NotifyPropertyChanged("AccelerationDef")

            ElseIf (Left(InstructionCode, 1) = "C") Then
                EncPosition = Val(Mid(InstructionCode, 2))
                NotifyPropertyChanged("EncPosition")

            ElseIf (Left(InstructionCode, 2) = "De") Then
                ' Decay is a Byte, so a value above 255 raises an overflow error, which the catch
                ' shows.
                Decay = Val(Mid(InstructionCode, 8))
                NotifyPropertyChanged("Decay")

            ElseIf (Left(InstructionCode, 2) = "Di") Then
                ' Only the last three characters are kept, with spaces trimmed: a code ending in "
                ' CW" stores "CW".
                Direction = Trim(Right(InstructionCode, 3))
                NotifyPropertyChanged("Direction")

            ElseIf (Left(InstructionCode, 1) = "E") Then
                If (Left(InstructionCode, 2) = "En") Then
                    EncCPR = Val(Mid(InstructionCode, 14))
                    NotifyPropertyChanged("EncCPR")
                Else
                    ' Any "E" instruction not starting "En" lands here.
                    MotorStatus = Val(Mid(InstructionCode, 2))
                    NotifyPropertyChanged("MotorStatus")
                End If

            ElseIf (Left(InstructionCode, 2) = "F0") Then
                ' Only the final character is read, so the stored step is 0 to 9, and a non-digit
                ' last character gives 0. F1 to F9 work the same way.
                SpRecSeq0 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq0")

            ElseIf (Left(InstructionCode, 2) = "F1") Then
                SpRecSeq1 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq1")

            ElseIf (Left(InstructionCode, 2) = "F2") Then
                SpRecSeq2 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq2")

            ElseIf (Left(InstructionCode, 2) = "F3") Then
                SpRecSeq3 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq3")

            ElseIf (Left(InstructionCode, 2) = "F4") Then
                SpRecSeq4 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq4")

            ElseIf (Left(InstructionCode, 2) = "F5") Then
                SpRecSeq5 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq5")

            ElseIf (Left(InstructionCode, 2) = "F6") Then
                SpRecSeq6 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq6")

            ElseIf (Left(InstructionCode, 2) = "F7") Then
                SpRecSeq7 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq7")

            ElseIf (Left(InstructionCode, 2) = "F8") Then
                SpRecSeq8 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq8")

            ElseIf (Left(InstructionCode, 2) = "F9") Then
                SpRecSeq9 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("SpRecSeq9")

            ElseIf (Left(InstructionCode, 2) = "G0") Then
                ' The number starts right after the two-character prefix, so "G5250" would store
                ' 250 in WaitSeq5.
                WaitSeq0 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq0")

            ElseIf (Left(InstructionCode, 2) = "G1") Then
                WaitSeq1 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq1")

            ElseIf (Left(InstructionCode, 2) = "G2") Then
                WaitSeq2 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq2")

            ElseIf (Left(InstructionCode, 2) = "G3") Then
                WaitSeq3 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq3")

            ElseIf (Left(InstructionCode, 2) = "G4") Then
                WaitSeq4 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq4")

            ElseIf (Left(InstructionCode, 2) = "G5") Then
                WaitSeq5 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq5")

            ElseIf (Left(InstructionCode, 2) = "G6") Then
                WaitSeq6 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq6")

            ElseIf (Left(InstructionCode, 2) = "G7") Then
                WaitSeq7 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq7")

            ElseIf (Left(InstructionCode, 2) = "G8") Then
                WaitSeq8 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq8")

            ElseIf (Left(InstructionCode, 2) = "G9") Then
                WaitSeq9 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("WaitSeq9")

            ElseIf (Left(InstructionCode, 1) = "H") Then
                ' Any instruction beginning with "H" is taken as hold current, with its number
                ' from character 15.
                HoldCurrent = Val(Mid(InstructionCode, 15))
                NotifyPropertyChanged("HoldCurrent")

            ElseIf (Left(InstructionCode, 3) = "Ind") Then
                ' "Ind" and "Ini" are checked before the "Input n" forms and the plain "I" branch,
                ' which would otherwise catch them.
                EncIndex = Val(Mid(InstructionCode, 12))
                NotifyPropertyChanged("EncIndex")

            ElseIf (Left(InstructionCode, 3) = "Ini") AndAlso (InStr(InstructionCode, ":") <> 0) Then
                ' The value follows the first colon: with the colon at position 10, reading starts
                ' at 11. An "Ini" code without a colon skips this branch and is matched by the
                ' later ones.
                i = InStr(InstructionCode, ":")
                InitLoadError = Val(Mid(InstructionCode, i + 1))
                NotifyPropertyChanged("InitLoadError")

            ElseIf (Left(InstructionCode, 7) = "Input 1") Then
                ' Only the final character is read, so 0 to 9; Input2 to Input4 below are read the
                ' same way.
                Input1 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("Input1")

            ElseIf (Left(InstructionCode, 7) = "Input 2") Then
                Input2 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("Input2")

            ElseIf (Left(InstructionCode, 7) = "Input 3") Then
                Input3 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("Input3")

            ElseIf (Left(InstructionCode, 7) = "Input 4") Then
                Input4 = Val(Right(InstructionCode, 1))
                NotifyPropertyChanged("Input4")

            ElseIf (Left(InstructionCode, 1) = "I") Then
                ' InputNumber and InputState are converted straight from a character to Byte. A
                ' non-digit character throws, and the error is shown by the catch. Input numbers
                ' other than 1 to 4 change nothing.
                InputNumber = Mid(InstructionCode, 2, 1)
                InputState = Right(InstructionCode, 1)
                Select Case (InputNumber)
                    Case 1
                        I1 = InputState
                        NotifyPropertyChanged("I1")
                    Case 2
                        I2 = InputState
                        NotifyPropertyChanged("I2")
                    Case 3
                        I3 = InputState
                        NotifyPropertyChanged("I3")
                    Case 4
                        I4 = InputState
                        NotifyPropertyChanged("I4")
                End Select


            ElseIf (Left(InstructionCode, 1) = "K") Then

                ' Converted from Val to text, so "K0042" stores "42".
                SystemStatus = Val(Mid(InstructionCode, 2))
                NotifyPropertyChanged("SystemStatus")

            ElseIf (Left(InstructionCode, 1) = "L") Then
                If (Left(InstructionCode, 2) = "Lo") Then
                    ' Long form carries its number from character 17. The plain "L" form below
                    ' starts at character 2, so "L-25" sets FollowError to -25.
                    LoadError = Val(Mid(InstructionCode, 17))
                    NotifyPropertyChanged("LoadError")
                Else
                    FollowError = Val(Mid(InstructionCode, 2))
                    NotifyPropertyChanged("FollowError")
                End If

            ElseIf (Left(InstructionCode, 2) = "Mi") Then
                ' "Mi" is tested before the "M0" to "M9" forms, which share the first letter.
                MicroSteps = Val(Mid(InstructionCode, 13))
                NotifyPropertyChanged("MicroSteps")

            ElseIf (Left(InstructionCode, 2) = "M0") Then
                ' MotorSP values are Bytes, so a value above 255 or below 0 ends in the catch
                ' instead of being stored.
                MotorSP0 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP0")

            ElseIf (Left(InstructionCode, 2) = "M1") Then
                MotorSP1 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP1")

            ElseIf (Left(InstructionCode, 2) = "M2") Then
                MotorSP2 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP2")

            ElseIf (Left(InstructionCode, 2) = "M3") Then
                MotorSP3 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP3")

            ElseIf (Left(InstructionCode, 2) = "M4") Then
                MotorSP4 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP4")

            ElseIf (Left(InstructionCode, 2) = "M5") Then
                MotorSP5 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP5")

            ElseIf (Left(InstructionCode, 2) = "M6") Then
                MotorSP6 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP6")

            ElseIf (Left(InstructionCode, 2) = "M7") Then
                MotorSP7 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP7")

            ElseIf (Left(InstructionCode, 2) = "M8") Then
                MotorSP8 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP8")

            ElseIf (Left(InstructionCode, 2) = "M9") Then
                MotorSP9 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("MotorSP9")

            ElseIf (Left(InstructionCode, 8) = "Output 1") Then
                ' The last two characters are read, so values up to 99 fit; a leading space is
                ' skipped by Val.
                Output1 = Val(Right(InstructionCode, 2))
                NotifyPropertyChanged("Output1")

            ElseIf (Left(InstructionCode, 8) = "Output 2") Then
                Output2 = Val(Right(InstructionCode, 2))
                NotifyPropertyChanged("Output2")

            ElseIf (Left(InstructionCode, 1) = "R") Then
                If (Left(InstructionCode, 2) = "Ru") Then
                    ' Long form carries its number from character 14; any other "R" instruction is
                    ' read as EncRPM from character 2.
                    RunCurrent = Val(Mid(InstructionCode, 14))
                    NotifyPropertyChanged("RunCurrent")
                Else
                    EncRPM = Val(Mid(InstructionCode, 2))
                    NotifyPropertyChanged("EncRPM")
                End If

            ElseIf (Left(InstructionCode, 2) = "Sl") Then
                ' Reads the last two characters, so a code ending "12" stores 12.
                RDSmotors = Val(Right(InstructionCode, 2))
                NotifyPropertyChanged("RDSmotors")

                ' Set without a notification, so bound views are not told of this change.
                MasterRDSOK = True

            ElseIf (Left(InstructionCode, 2) = "S0") Then
                ' ValueSP0 to ValueSP9 take their number from character 3, just after the
                ' two-character prefix.
                ValueSP0 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP0")

            ElseIf (Left(InstructionCode, 2) = "S1") Then
                ValueSP1 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP1")

            ElseIf (Left(InstructionCode, 2) = "S2") Then
                ValueSP2 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP2")

            ElseIf (Left(InstructionCode, 2) = "S3") Then
                ValueSP3 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP3")

            ElseIf (Left(InstructionCode, 2) = "S4") Then
                ValueSP4 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP4")

            ElseIf (Left(InstructionCode, 2) = "S5") Then
                ValueSP5 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP5")

            ElseIf (Left(InstructionCode, 2) = "S6") Then
                ValueSP6 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP6")

            ElseIf (Left(InstructionCode, 2) = "S7") Then
                ValueSP7 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP7")

            ElseIf (Left(InstructionCode, 2) = "S8") Then
                ValueSP8 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP8")

            ElseIf (Left(InstructionCode, 2) = "S9") Then
                ValueSP9 = Val(Mid(InstructionCode, 3))
                NotifyPropertyChanged("ValueSP9")

            ElseIf (Left(InstructionCode, 1) = "Z") Then
                ' Writes the same VelocityDef as the long "Ve" form, so whichever arrives last
                ' wins.
                VelocityDef = Val(Mid(InstructionCode, 2))
                NotifyPropertyChanged("VelocityDef")

            ElseIf (InStr(InstructionCode, "Rev")) Then
                ' Reached only when no earlier prefix matched and "Rev" appears anywhere in the
                ' code; the whole instruction text is kept as is.
                SoftVer = InstructionCode
                NotifyPropertyChanged("SoftVer")

            Else
                ' BadChar itself is not assigned, so listeners get only the notification and
                ' BadChar keeps its previous value.
                NotifyPropertyChanged("BadChar")

            End If


        Catch ex As Exception
            ' Catches failed conversions, overflows and dequeue errors for this one response. The
            ' response has already left the queue, so it is dropped.
            MessageBox.Show(ex.Message, "Class Parse Data")
        End Try

    End Sub

    ''' <summary>
    ''' Backing field that is reset to False as soon as it is set, so the getter always returns
    ''' False after any assignment.
    ''' </summary>
    Private _StartParse As Boolean
    Public Property StartParse() As Boolean
        Get
            Return _StartParse
        End Get
        Set(ByVal value As Boolean)
            ' Any assignment, True or False, acts as a trigger to parse.
            _StartParse = value
            If (_StartParse) Then
                _StartParse = False
            End If

            ' Each assignment handles at most one response, and the rest stay queued, so the
            ' caller must set StartParse once per queued item to drain RxQueue.
            If (RxQueue.Count = 0) Then
                Exit Property
            Else
                ' Runs synchronously inside the setter, so all property change events for this
                ' response fire before the assignment returns.
                ParseData()
            End If

        End Set
    End Property

End Class
