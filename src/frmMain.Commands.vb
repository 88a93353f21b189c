' Turns user actions on the main form into text commands for the selected motor and carries them
' over the serial port. Handlers build strings of a colon, the motor number in hex and a command
' code, and add them to mData.TxQueue without writing to the port themselves. tmrTxStack then
' sends one queued string per tick. tmrComPoll keeps the queue fed with periodic read requests
' whose sequence depends on the mode and on the ScanInput flags set by the input checkboxes.
' Replies arrive in SerialPort1_DataReceived, which records polled slave addresses, flags replies
' that contain "!", or hands other lines on through mData.RxQueue.
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes a single colour, the same one-argument shape as the SetRxLED and SetTxLED calls below.
    ''' </summary>
    Public Delegate Sub SetLED(ByVal LEDcolor As System.Drawing.Color)

    ''' <summary>
    ''' Enter sends the typed value as a position or velocity target, depending on mData.IsPosition.
    ''' A minus sign and control keys pass through, and any other non-digit key is swallowed.
    ''' </summary>
    Private Sub txtNewPosition_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewPosition.KeyPress
        Dim NewPos As Long
        Dim GraphRange As Long

        Try

            If e.KeyChar = ControlChars.Cr Then
                ' Len returns a nonzero length for non-empty text, so an empty box sends nothing.
                ' Val reads the leading number, so "250x" gives 250.
                If Len(txtNewPosition.Text) Then
                    NewPos = Val(txtNewPosition.Text)
                    If mData.IsPosition Then
                        ' Position mode accepts the full Int32 range. Velocity mode uses the
                        ' narrower symmetric bound shown in its messages. An out-of-range value
                        ' only shows a message and queues nothing.
                        If NewPos > Integer.MaxValue Then
                            MsgBox("Maximum Position Value is 2147483647", MsgBoxStyle.OkOnly)
                            Exit Sub
                        ElseIf NewPos < Integer.MinValue Then
                            MsgBox("Minimum Position Value is -2147483648", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    Else
                        If NewPos > 66535 Then
                            MsgBox("Maximum Velocity Value is 66535", MsgBoxStyle.OkOnly)
                            Exit Sub
                        ElseIf NewPos < -66535 Then
                            MsgBox("Minimum Velocity Value is -66535", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    End If

                    ' Starts the graph's timer only when the graph is open, so the chart follows
                    ' the new move.
                    If My.Forms.frmGraph.Visible Then My.Forms.frmGraph.Timer1.Enabled = True

                    If mData.IsPosition Then
                        GraphRange = NewPos
                        ' For motor 10 and a value of 1500, the queued text is ":AP1500".
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "P" & NewPos)
                        ' Widens the Y axis past the target by a tenth of its value. A target of
                        ' 1000 above the current maximum sets the maximum to 1100, and a target of
                        ' -1000 below the minimum sets the minimum to -1100.
                        If NewPos > My.Forms.frmGraph.LightningChartBasic1.YAxes(0).Maximum Then
                            GraphRange = GraphRange + (NewPos * 0.1)
                            My.Forms.frmGraph.LightningChartBasic1.YAxes(0).Maximum = GraphRange
                        End If
                        If NewPos < My.Forms.frmGraph.LightningChartBasic1.YAxes(0).Minimum Then
                            GraphRange = GraphRange + (NewPos * 0.1)
                            My.Forms.frmGraph.LightningChartBasic1.YAxes(0).Minimum = GraphRange
                        End If
                    Else
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "V" & NewPos)
                    End If

                End If
            ElseIf e.KeyChar = "-"c Then
            ElseIf Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On Enter, queues the typed value with code "Z" if it lies within 0 to 65535. Because "-" is
    ''' filtered out as a non-digit, a negative value can only arrive by pasting.
    ''' </summary>
    Private Sub txtVelocitySet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVelocitySet.KeyPress
        Dim Vel As Integer
        Try
            If e.KeyChar = ControlChars.Cr Then
                If Len(txtVelocitySet.Text) Then
                    Vel = Val(txtVelocitySet.Text)
                    If Vel > 65535 Then
                        MsgBox("Maximum Velocity Value is 65535", MsgBoxStyle.OkOnly)
                        Exit Sub
                    ElseIf Vel < 0 Then
                        MsgBox("Minimum Velocity Value is 0", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If
                    mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "Z" & Vel)
                End If
            ElseIf Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Global Velocity")
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the velocity box but sends code "A". The same range and the same
    ''' message texts are reused.
    ''' </summary>
    Private Sub txtAccelerationSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAccelerationSet.KeyPress
        Dim Acc As Integer
        Try
            If e.KeyChar = ControlChars.Cr Then
                If Len(txtAccelerationSet.Text) Then
                    Acc = Val(txtAccelerationSet.Text)
                    If Acc > 65535 Then
                        MsgBox("Maximum Velocity Value is 65535", MsgBoxStyle.OkOnly)
                        Exit Sub
                    ElseIf Acc < 0 Then
                        MsgBox("Minimum Velocity Value is 0", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If
                    mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "A" & Acc)
                End If
            ElseIf Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Global Velocity")
        End Try
    End Sub

    Private Sub btnHardStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHardStop.Click
        Try
            ' The hard and soft stop buttons differ only in the digit after "H", 1 or 2.
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "H1")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Hard Stop")
        End Try
    End Sub

    Private Sub btnSoftStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSoftStop.Click
        Try
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "H2")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Soft Stop")
        End Try
    End Sub

    Private Sub btnJ1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnJ1.Click
        Try
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "J1")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Initialize")
        End Try
    End Sub

    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click
        Try
            ' Sends the homing index last chosen with the rbHome radio buttons. With motor 3 and
            ' index 2, the text is ":3C2".
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "C" & mData.InitType)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Home")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the output number and the new state to code "O". Checking output 1 on motor 2 queues
    ''' ":2O11", and unchecking it queues ":2O10".
    ''' </summary>
    Private Sub ckbOutput1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbOutput1.CheckedChanged
        If ckbOutput1.Checked Then
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "O11")
        Else
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "O10")
        End If
    End Sub

    Private Sub ckbOutput2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbOutput2.CheckedChanged
        If ckbOutput2.Checked Then
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "O21")
        Else
            mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "O20")
        End If
    End Sub

    ''' <summary>
    ''' The input checkboxes only set the ScanInput flags that tmrComPoll reads to decide whether
    ''' its cycle goes on to the input reads.
    ''' </summary>
    Private Sub ckbInput1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbInput1.CheckedChanged
        If ckbInput1.Checked Then
            ScanInput1 = True
        Else
            ScanInput1 = False
        End If
    End Sub

    Private Sub ckbInput2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbInput2.CheckedChanged
        If ckbInput2.Checked Then
            ScanInput2 = True
        Else
            ScanInput2 = False
        End If
    End Sub

    Private Sub ckbInput3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbInput3.CheckedChanged
        If ckbInput3.Checked Then
            ScanInput3 = True
        Else
            ScanInput3 = False
        End If
    End Sub

    Private Sub ckbInput4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbInput4.CheckedChanged
        If ckbInput4.Checked Then
            ScanInput4 = True
        Else
            ScanInput4 = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all six home radio buttons. It scans InitSelect entries 0 to 5 and stores
    ''' the index of the checked one, which is the last checked entry if more than one reports
    ''' Checked.
    ''' </summary>
    Private Sub rbHome0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHome0.CheckedChanged, rbHome5.CheckedChanged, rbHome4.CheckedChanged, rbHome3.CheckedChanged, rbHome2.CheckedChanged, rbHome1.CheckedChanged
        Try
            For x As Integer = 0 To 5
                If InitSelect(x).Checked Then mData.InitType = x
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Home Selection")
        End Try
    End Sub

    'Get data for Tab Motor Setup
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Motor 0 also gets the set point reads. Those requests are queued after the settings
        ' requests, so they go out after them.
        GetMotorSettings()
        If mData.SelectMotor = 0 Then ReadSetPoints()
    End Sub

    ''' <summary>
    ''' Only enqueues the read requests, and motor 0 gets an extra "R4" at the front. The button is
    ''' therefore enabled again before tmrTxStack sends any of these requests.
    ''' </summary>
    Private Sub GetMotorSettings()
        Dim MsgHead As String
        Try
            btnUpdate.Enabled = False
            MsgHead = ":" & Hex(mData.SelectMotor)
            If mData.SelectMotor = 0 Then mData.TxQueue.Enqueue(MsgHead + "R4")
            mData.TxQueue.Enqueue(MsgHead + "RDR")
            mData.TxQueue.Enqueue(MsgHead + "RDH")
            mData.TxQueue.Enqueue(MsgHead + "RDD")
            mData.TxQueue.Enqueue(MsgHead + "RDN")
            mData.TxQueue.Enqueue(MsgHead + "RDE")
            mData.TxQueue.Enqueue(MsgHead + "RDL")
            mData.TxQueue.Enqueue(MsgHead + "RDQ")
            mData.TxQueue.Enqueue(MsgHead + "RDM")
            mData.TxQueue.Enqueue(MsgHead + "RDZ")
            mData.TxQueue.Enqueue(MsgHead + "RDA")

            mData.TxQueue.Enqueue(MsgHead + "RC1")
            mData.TxQueue.Enqueue(MsgHead + "RC2")
            mData.TxQueue.Enqueue(MsgHead + "RC3")
            mData.TxQueue.Enqueue(MsgHead + "RC4")
            mData.TxQueue.Enqueue(MsgHead + "RC5")
            mData.TxQueue.Enqueue(MsgHead + "RC6")
            mData.TxQueue.Enqueue(MsgHead + "RCX")
            btnUpdate.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Motor Settings")
        End Try

    End Sub

    ''' <summary>
    ''' Records which label was clicked in mData.ChangeParameter, so the modal edit dialog can tell
    ''' which setting to change. Nothing opens while the port is closed.
    ''' </summary>
    Private Sub ChangeParameter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInitLoadError.Click, lblLoadError.Click, lblVelocitySet.Click, lblAccelerationSet.Click _
    , lblEncCPR.Click, lblRunCurrent.Click, lblHoldCurrent.Click
        If SerialPort1.IsOpen = False Then Exit Sub

        mData.ChangeParameter = CType(sender, Control).Name
        My.Forms.frmChngParameter.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works the same way for the parameter labels edited through frmParaBtn, which is also modal
    ''' and also needs the port open.
    ''' </summary>
    Private Sub ParaBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDecay.Click, lblMicroStep.Click, lblDirection.Click, lblEncIndex.Click, lblInput2.Click _
    , lblInput1.Click, lblInput3.Click, lblInput4.Click, lblOutput1.Click, lblOutput2.Click
        If SerialPort1.IsOpen = False Then Exit Sub

        mData.ChangeParameter = CType(sender, Control).Name
        My.Forms.frmParaBtn.ShowDialog()
    End Sub


    Private Sub btnSpUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpUpdate.Click
        ReadSetPoints()
    End Sub

    ''' <summary>
    ''' Queues 40 requests, RM, RS, RF and RG for each index from 0 to 9 in that order. Unlike the
    ''' other commands, they carry no colon or motor-address prefix.
    ''' </summary>
    Private Sub ReadSetPoints()
        Try
            For x As Byte = 0 To 9
                mData.TxQueue.Enqueue("RM" & x)
                mData.TxQueue.Enqueue("RS" & x)
                mData.TxQueue.Enqueue("RF" & x)
                mData.TxQueue.Enqueue("RG" & x)

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Set Points")
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmMotors without blocking and without checking the port. The clicked label's name in
    ''' mData.ChangeParameter tells the form which set point or sequence entry to edit.
    ''' </summary>
    Private Sub lblMotorSP0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMotorSP0.Click, lblMotorSP1.Click, lblMotorSP2.Click, lblMotorSP3.Click, lblMotorSP4.Click, lblMotorSP5.Click _
    , lblMotorSP6.Click, lblMotorSP7.Click, lblMotorSP8.Click, lblMotorSP9.Click, lblSpRecSeq0.Click, lblSpRecSeq1.Click, lblSpRecSeq2.Click, lblSpRecSeq3.Click, lblSpRecSeq4.Click _
    , lblSpRecSeq5.Click, lblSpRecSeq6.Click, lblSpRecSeq7.Click, lblSpRecSeq8.Click, lblSpRecSeq9.Click
        mData.ChangeParameter = CType(sender, Control).Name
        My.Forms.frmMotors.Show()

    End Sub

    ''' <summary>
    ''' Same as above for the value and wait labels, using the shared parameter form shown
    ''' non-modally.
    ''' </summary>
    Private Sub lblValueSP0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWaitSeq2.Click, lblWaitSeq3.Click, lblWaitSeq1.Click, lblWaitSeq4.Click, lblWaitSeq5.Click, lblWaitSeq6.Click, lblWaitSeq7.Click, lblWaitSeq8.Click, lblWaitSeq9.Click _
    , lblWaitSeq0.Click, lblValueSP9.Click, lblValueSP8.Click, lblValueSP7.Click, lblValueSP6.Click, lblValueSP5.Click, lblValueSP4.Click, lblValueSP3.Click, lblValueSP0.Click, lblValueSP2.Click _
    , lblValueSP1.Click
        mData.ChangeParameter = CType(sender, Control).Name
        My.Forms.frmChngParameter.Show()
    End Sub

    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread. ReadLine waits until the port's NewLine
    ''' sequence arrives, so each call handles one complete reply line.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim RxString As String
        Dim RxSlave As Byte

        Try
            RxString = SerialPort1.ReadLine
            MsgSent = False
            If SlavePoll Then
                ' The second character is the slave address in hex, e.g. ":B..." marks SlaveCount(11).
                RxSlave = CByte("&H" & Mid(RxString, 2, 1))
                SlaveCount(RxSlave) = 1
            ElseIf InStr(RxString, "!") Then
                SetRxLED(Color.Cyan)
                MsgSent = False
            Else
                SetRxLED(Color.Lime)
                mData.RxQueue.Enqueue(RxString)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Serial Rx")
        End Try
    End Sub

    ''' <summary>
    ''' Sends at most one command per tick, so the timer interval sets the pacing of outgoing
    ''' traffic. While the port is closed, pending commands are discarded rather than held.
    ''' </summary>
    Private Sub tmrTxStack_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrTxStack.Tick
        Dim TxString As String
        If SerialPort1.IsOpen = False Then
            mData.TxQueue.Clear()
            Exit Sub
        End If
        mData.StartParse = True
        If mData.TxQueue.Count Then
            TxString = mData.TxQueue.Dequeue
            ' A carriage return ends every command, so queued strings must not include one
            ' themselves.
            SerialPort1.Write(TxString & vbCr)
            ' The Tx indicator goes lime on each send. tmrComLEDs sets both indicators back to
            ' dark green, so traffic appears as a blink.
            SetTxLED(Color.Lime)
        End If
    End Sub

    Private Sub SerialPort1_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort1.ErrorReceived
        MessageBox.Show(e.EventType.ToString())
    End Sub

    Private Sub tmrComLEDs_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrComLEDs.Tick
        tssRx.BackColor = Color.DarkGreen
        tssTx.BackColor = Color.DarkGreen
    End Sub

    ''' <summary>
    ''' Builds one read request per tick from a step counter that lives across calls. In position
    ''' mode with no inputs scanned, it alternates between RP and RV. Velocity mode adds R2 after
    ''' RV. Each input read runs only if the previous one did, so input 2 is never read unless input
    ''' 1 is also checked.
    ''' </summary>
    Private Sub tmrComPoll_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrComPoll.Tick
        'Set Pointer for Poll sequence
        Static tmrPointer As Integer

        Try
            ' The counter is not reset while the port is closed, so polling resumes at the step
            ' where it stopped.
            If SerialPort1.IsOpen Then
                MsgSent = False
                Select Case tmrPointer
                    Case 0
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "RP")
                        tmrPointer = 1
                    Case 1
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "RV")
                        If mData.IsPosition Then
                            If ScanInput1 Then tmrPointer = 3 Else tmrPointer = 0
                        Else
                            tmrPointer = 2
                        End If
                    Case 2
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "R2")
                        If ScanInput1 Then tmrPointer = 3 Else tmrPointer = 0
                    Case 3
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "RI1")
                        If ScanInput2 Then tmrPointer = 4 Else tmrPointer = 0
                    Case 4
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "RI2")
                        If ScanInput3 Then tmrPointer = 5 Else tmrPointer = 0
                    Case 5
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "RI3")
                        If ScanInput4 Then tmrPointer = 6 Else tmrPointer = 0
                    Case 6
                        mData.TxQueue.Enqueue(":" & Hex(mData.SelectMotor) & "RI4")
                        tmrPointer = 0
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Poll Timer")

        End Try
    End Sub

    ''' <summary>
    ''' Turns itself off on its first tick, so each time it is enabled it fires exactly once.
    ''' </summary>
    Private Sub tmrDelay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDelay.Tick
        tmrDelay.Enabled = False
    End Sub

End Class
