''' <summary>
''' Edits the motor that a set point drives (lblMotorSP0-9) or the set point number that a
''' sequence uses (lblSpRecSeq0-9), as named by frmMain.mData.ChangeParameter.
''' </summary>
Public Class frmMotors

    Private SetCommand As String
    Private Mot As String

    Private Sub frmMotors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetCommand = frmMain.mData.ChangeParameter
        Mot = ":" & Hex(frmMain.mData.SelectMotor)
        ' The last character of the label's name is the set point or sequence number, 0 to 9.
        Dim k As String = Strings.Right(SetCommand, 1)

        If InStr(SetCommand, "lblMotorSP") <> 0 Then
            lblParamName.Text = "Set Point Motor"
            lblDesc.Text = "Motor address (0 - 15) of Set Point " & k
            lblCommand.Text = "Command:  M" & k & "xy"
            numInputParam.Maximum = 15
            numInputParam.Value = CallByName(frmMain.mData, "MotorSP" & k, CallType.Get)
        Else
            lblParamName.Text = "Sequence Set Point"
            lblDesc.Text = "Set Point number (0 - 9) of Sequence " & k
            lblCommand.Text = "Command:  F" & k & "xy"
            numInputParam.Maximum = 9
            numInputParam.Value = CallByName(frmMain.mData, "SpRecSeq" & k, CallType.Get)
        End If
    End Sub

    Private Sub btnParamChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParamChange.Click
        ' Returning here leaves the form open, so the user can retry once the port is open.
        If Not frmMain.SerialPort1.IsOpen Then
            MsgBox("Serial Port is Closed", MsgBoxStyle.Exclamation, "No Communication")
            Exit Sub
        End If

        Dim k As String = Strings.Right(SetCommand, 1)
        ' The set command is queued before its read-back, so the new value is read once sent.
        If InStr(SetCommand, "lblMotorSP") <> 0 Then
            frmMain.mData.TxQueue.Enqueue(Mot & "M" & k & numInputParam.Value)
            frmMain.mData.TxQueue.Enqueue(Mot & "RM" & k)
        Else
            frmMain.mData.TxQueue.Enqueue(Mot & "F" & k & numInputParam.Value)
            frmMain.mData.TxQueue.Enqueue(Mot & "RF" & k)
        End If
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

End Class
