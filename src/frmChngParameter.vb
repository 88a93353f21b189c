''' <summary>
''' Edits the single parameter named by frmMain.mData.ChangeParameter for the motor selected when
''' this form is loaded.
''' </summary>
Public Class frmChngParameter

    ''' <summary>
    ''' Name of the main-form label that was clicked, copied on each Load. The Select blocks in
    ''' Load, TextChanged and the Change click all branch on it, so it must be assigned before
    ''' txtInputParam.Text is first set.
    ''' </summary>
    Private SetCommand As String
    ''' <summary>
    ''' Built on each Load, from the motor selected at that moment, since a closed dialog is reused.
    ''' For example, address 10 gives ":A" and address 1 gives ":1".
    ''' </summary>
    Private Mot As String

    ''' <summary>
    ''' Setting txtInputParam.Text here raises TextChanged, so a stored value is clamped the same
    ''' way as a typed one. SetCommand is already assigned by then, so the matching clamp runs.
    ''' </summary>
    Private Sub ChngParameter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Initialize the form based on what parameters need to be changed
        SetCommand = frmMain.mData.ChangeParameter
        ' Hex gives the address without leading zeros, so every address up to 15 yields a single
        ' character after the colon.
        Mot = ":" & Hex(frmMain.mData.SelectMotor)

        ' A name that matches none of these cases leaves the labels and text box as they were, and
        ' the two InStr blocks below then get a chance to match. No case here ends in a digit, so
        ' at most one block fills the form.
        Select Case SetCommand

            Case "lblRunCurrent"
                lblParamName.Text = "Run Current"
                lblDesc.Text = "Peak motor current during motion (%)"
                lblCommand.Text = "Command:  SDRxx"

                txtInputParam.Text = frmMain.mData.RunCurrent
                lblMaxMin.Text = "Default value = 90, Max value = 100, Min value = 0"

            Case "lblHoldCurrent"
                lblParamName.Text = "Hold Current"
                lblDesc.Text = "Peak motor current during stand still (%)"
                lblCommand.Text = "Command:  SDHxx"

                txtInputParam.Text = frmMain.mData.HoldCurrent
                lblMaxMin.Text = "Default value = 10, Max value = 100, Min value = 0"

            Case "lblEncCPR"
                lblParamName.Text = "Encoder CPR"
                lblDesc.Text = "Encoder counts/rev"
                lblCommand.Text = "Command:  SDExx"

                txtInputParam.Text = frmMain.mData.EncCPR
                ' Encoder CPR has no clamp in TextChanged and no minimum in the Change click, so
                ' any digits typed here are sent unchanged.
                lblMaxMin.Text = "Default value = 800, 1200"

            Case "lblLoadError"
                lblParamName.Text = "Loading Error"
                lblDesc.Text = "Allowable error when using Encoder"
                lblCommand.Text = "Command:  SDLxxx"

                txtInputParam.Text = frmMain.mData.LoadError
                lblMaxMin.Text = "Default value = 128, Min = 32, Max = 65535"

            Case "lblInitLoadError"
                lblParamName.Text = "Initialization Load Error"
                lblDesc.Text = "Separate load error when homing the motor"
                lblCommand.Text = "Command:  SDQxx"

                txtInputParam.Text = frmMain.mData.InitLoadError
                lblMaxMin.Text = "Default value = 32, Min = 1, Max = 65535"

            Case "lblVelocitySet"
                lblParamName.Text = "Motor Velocity"
                lblDesc.Text = "Maximum speed in steps/second"
                lblCommand.Text = "Command:  SDZxx"

                txtInputParam.Text = frmMain.mData.VelocityDef
                lblMaxMin.Text = "Default value = 50000, Min = 0, Max = 65535"

            Case "lblAccelerationSet"
                lblParamName.Text = "Motor Acceleration"
                lblDesc.Text = "Acceleration in steps/sec(sq)"
                lblCommand.Text = "Command:  SDAxx"

                txtInputParam.Text = frmMain.mData.AccelerationDef
                lblMaxMin.Text = "Default value = 50000, Min = 0, Max = 65535"

        End Select

        ' InStr returns 0 only when the substring is absent, so this matches the text anywhere in
        ' the name. The set point number is taken from the last character, which allows one digit:
        ' "lblValueSP3" shows "Command:  S3xy".
        If InStr(SetCommand, "lblValueSP") <> 0 Then
            lblParamName.Text = "Set Point Value"
            lblDesc.Text = "Position or Velocity of Set Point " & Strings.Right(SetCommand, 1)
            lblCommand.Text = "Command:  S" & Strings.Right(SetCommand, 1) & "xy"

            Select Case SetCommand

                Case "lblValueSP0"
                    txtInputParam.Text = frmMain.mData.ValueSP0

                Case "lblValueSP1"
                    txtInputParam.Text = frmMain.mData.ValueSP1

                Case "lblValueSP2"
                    txtInputParam.Text = frmMain.mData.ValueSP2

                Case "lblValueSP3"
                    txtInputParam.Text = frmMain.mData.ValueSP3

                Case "lblValueSP4"
                    txtInputParam.Text = frmMain.mData.ValueSP4

                Case "lblValueSP5"
                    txtInputParam.Text = frmMain.mData.ValueSP5

                Case "lblValueSP6"
                    txtInputParam.Text = frmMain.mData.ValueSP6

                Case "lblValueSP7"
                    txtInputParam.Text = frmMain.mData.ValueSP7

                Case "lblValueSP8"
                    txtInputParam.Text = frmMain.mData.ValueSP8

                Case "lblValueSP9"
                    txtInputParam.Text = frmMain.mData.ValueSP9

            End Select
            ' Set points have no minimum shown because the KeyPress filter lets no minus sign be
            ' typed.
            lblMaxMin.Text = "Max value = 2,147,483,647"
        End If

        If InStr(SetCommand, "lblWaitSeq") <> 0 Then
            lblParamName.Text = "Sequence Wait Time"
            ' As with set points, the sequence number is the final character of the name, for
            ' example "lblWaitSeq7" gives "Wait time for Sequence 7".
            lblDesc.Text = "Wait time for Sequence " & Strings.Right(SetCommand, 1)
            lblCommand.Text = "Command:  F" & Strings.Right(SetCommand, 1) & "xy"

            Select Case SetCommand

                Case "lblWaitSeq0"
                    txtInputParam.Text = frmMain.mData.WaitSeq0

                Case "lblWaitSeq1"
                    txtInputParam.Text = frmMain.mData.WaitSeq1

                Case "lblWaitSeq2"
                    txtInputParam.Text = frmMain.mData.WaitSeq2

                Case "lblWaitSeq3"
                    txtInputParam.Text = frmMain.mData.WaitSeq3

                Case "lblWaitSeq4"
                    txtInputParam.Text = frmMain.mData.WaitSeq4

                Case "lblWaitSeq5"
                    txtInputParam.Text = frmMain.mData.WaitSeq5

                Case "lblWaitSeq6"
                    txtInputParam.Text = frmMain.mData.WaitSeq6

                Case "lblWaitSeq7"
                    txtInputParam.Text = frmMain.mData.WaitSeq7

                Case "lblWaitSeq8"
                    txtInputParam.Text = frmMain.mData.WaitSeq8

                Case "lblWaitSeq9"
                    txtInputParam.Text = frmMain.mData.WaitSeq9

            End Select
            lblMaxMin.Text = "Max value = 65535"
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        ' Abort change parameter when cancel button is clicked
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Only digits and control keys such as Backspace reach the box, so a typed entry cannot
    ''' contain a sign or decimal point. Pasted text does not raise KeyPress and is checked only by
    ''' IsNumeric in the Change click.
    ''' </summary>
    Private Sub txtInputParam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInputParam.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Only upper bounds are applied while typing. Assigning Text inside this handler raises it
    ''' again; that second pass finds the value in range and stops. Typing "150" for run current
    ''' passes "1" and "15", then replaces "150" with "100".
    ''' </summary>
    Private Sub txtInputParam_TextChanged(sender As Object, e As EventArgs) Handles txtInputParam.TextChanged

        Select Case SetCommand

            Case "lblRunCurrent"
                If Val(txtInputParam.Text) > 100 Then
                    txtInputParam.Text = 100
                End If

            Case "lblHoldCurrent"
                If Val(txtInputParam.Text) > 100 Then
                    txtInputParam.Text = 100
                End If

            ' The minimum of 32 is applied on Change, so that partial entries such as "1" of "100"
            ' can be typed.
            Case "lblLoadError"
                If Val(txtInputParam.Text) > 65535 Then
                    txtInputParam.Text = 65535
                End If

            Case "lblInitLoadError"
                If Val(txtInputParam.Text) > 65535 Then
                    txtInputParam.Text = 65535
                End If

            Case "lblVelocitySet"
                If Val(txtInputParam.Text) > 65535 Then
                    txtInputParam.Text = 65535
                End If

            Case "lblAccelerationSet"
                If Val(txtInputParam.Text) > 65535 Then
                    txtInputParam.Text = 65535
                End If
        End Select

        If InStr(SetCommand, "lblValueSP") <> 0 Then
            ' Val returns a Double, so text beyond 32-bit range can still be compared.
            ' "3000000000" exceeds 2147483647 and is replaced by that maximum.
            If Val(txtInputParam.Text) > Integer.MaxValue Then
                txtInputParam.Text = Integer.MaxValue
            End If
            If Val(txtInputParam.Text) < Integer.MinValue Then
                txtInputParam.Text = Integer.MinValue
            End If
        End If

        If InStr(SetCommand, "lblWaitSeq") <> 0 Then
            ' A wait time above 65535 is cut to 65535, the same limit shown on lblMaxMin.
            If Val(txtInputParam.Text) > 65535 Then
                txtInputParam.Text = 65535
            End If
            If Val(txtInputParam.Text) < 0 Then
                txtInputParam.Text = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a write command and a matching read command from the motor prefix, a code letter
    ''' group and the entered text, then queues both. For address 10 and run current 50 the queue
    ''' receives ":ASDR50" and then ":ARDR".
    ''' </summary>
    Private Sub btnParamChange_Click(sender As Object, e As EventArgs) Handles btnParamChange.Click

        Try

            ' Checked first so that nothing is queued while the port is closed; the dialog stays
            ' open.
            If Not frmMain.SerialPort1.IsOpen Then
                MsgBox("Serial Port is Closed", MsgBoxStyle.Exclamation, "No Communication")
                Exit Sub
            End If
            ' An empty or non-numeric entry is not sent; the dialog stays open for a correction.
            If Not IsNumeric(txtInputParam.Text) Then
                MsgBox("Please enter a number", MsgBoxStyle.Exclamation, lblParamName.Text)
                Exit Sub
            End If

            ' If SetCommand matches no branch below, both commands stay empty strings and are
            ' still queued.
            Dim tx_cmd = ""
            Dim rx_cmd = ""

            Select Case SetCommand

                Case "lblRunCurrent"
                    tx_cmd = Mot & "SDR" & txtInputParam.Text
                    rx_cmd = Mot & "RDR"

                Case "lblHoldCurrent"
                    tx_cmd = Mot & "SDH" & txtInputParam.Text
                    rx_cmd = Mot & "RDH"

                Case "lblEncCPR"
                    tx_cmd = Mot & "SDE" & txtInputParam.Text
                    rx_cmd = Mot & "RDE"

                Case "lblLoadError"
                    ' The minimum load error is enforced here, at send time. An entry of "20" is
                    ' rewritten to "32" before the command is built, giving ":ASDL32" for address
                    ' 10.
                    If Val(txtInputParam.Text) < 32 Then txtInputParam.Text = 32
                    tx_cmd = Mot & "SDL" & txtInputParam.Text
                    rx_cmd = Mot & "RDL"

                Case "lblInitLoadError"
                    tx_cmd = Mot & "SDQ" & txtInputParam.Text
                    rx_cmd = Mot & "RDQ"

                Case "lblVelocitySet"
                    tx_cmd = Mot & "SDZ" & txtInputParam.Text
                    rx_cmd = Mot & "RDZ"

                Case "lblAccelerationSet"
                    tx_cmd = Mot & "SDA" & txtInputParam.Text
                    rx_cmd = Mot & "RDA"

                ' Set points and sequence waits share this branch, and their digit comes from the
                ' name's last character. "lblValueSP3" with 1000 at address 1 sends ":1S31000"
                ' then ":1RS3"; "lblWaitSeq2" with 500 sends ":1G2500" then ":1RG2".
                Case Else
                    If Not InStr(SetCommand, "ValueSP") = 0 Then
                        tx_cmd = Mot & "S" & Strings.Right(SetCommand, 1) & txtInputParam.Text
                        rx_cmd = Mot & "RS" & Strings.Right(SetCommand, 1)
                    End If
                    If Not InStr(SetCommand, "WaitSeq") = 0 Then
                        tx_cmd = Mot & "G" & Strings.Right(SetCommand, 1) & txtInputParam.Text
                        rx_cmd = Mot & "RG" & Strings.Right(SetCommand, 1)
                    End If

            End Select

            ' The read command is queued after the write, so that the value is read back only
            ' after it has been changed.
            frmMain.mData.TxQueue.Enqueue(tx_cmd)
            frmMain.mData.TxQueue.Enqueue(rx_cmd)

            ' OK is returned only after both commands are queued.
            DialogResult = DialogResult.OK
            Close()

        Catch ex As Exception
            ' Any exception is only shown. The dialog remains open, and any commands already
            ' queued stay in TxQueue.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This is the Cancel button's wired handler. It closes the dialog without queuing anything.
    ''' </summary>
    Private Sub Cancel_Button_Click_1(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

End Class
