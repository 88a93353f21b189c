''' <summary>
''' A reusable radio-button dialog lets the user pick one value for a motor parameter and then
''' queues the matching serial command. On Load it reads which parameter label and which motor are
''' selected in frmMain.mData. It relabels or hides up to five radio buttons and checks the one
''' matching the stored value. The CheckedChanged handler keeps btnIndex in step with the checked
''' button. The change button turns btnIndex, or for micro steps the button's Tag, into the command
''' suffix, followed by a read-back command. SetCommand, Mot and btnIndex are filled by Load and
''' read by the change handler, so Load must run before a change is sent.
''' </summary>
Public Class frmParaBtn

    ''' <summary>
    ''' Only slots 0 to 4 are filled by BtnArray and touched by the loops; slot 5 stays Nothing.
    ''' </summary>
    Dim Btns(5) As RadioButton
    ''' <summary>
    ''' Position of the checked button, appended as the digit of the set command, so button order
    ''' must match the device's value order.
    ''' </summary>
    Dim btnIndex As Integer
    ''' <summary>
    ''' Name of the main-form label that opened the dialog; the same string picks the layout in Load
    ''' and the command in btnParamChange_Click.
    ''' </summary>
    Dim SetCommand As String
    ''' <summary>
    ''' Built on each Load, since a closed dialog is reused, from the motor selected at that
    ''' moment. Hex gives the number without leading zeros, e.g. address 10 becomes ":A".
    ''' </summary>
    Dim Mot As String

    Private Sub ParaBtn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetCommand = frmMain.mData.ChangeParameter
        Mot = ":" & Hex(frmMain.mData.SelectMotor)
        ' Must run before the loops below, because Btns starts empty and setting Checked raises
        ' CheckedChanged, which scans Btns.
        BtnArray()

        ' A reused dialog keeps whatever the previous parameter hid or tagged, so every button is
        ' restored and Tags are cleared; only the micro step case sets Tags again. Checked states
        ' are not reset here.
        For n As Integer = 0 To 4                           'set all buttons visible and enabled
            Btns(n).Enabled = True
            Btns(n).Visible = True
            Btns(n).Tag = ""
        Next

        Select Case SetCommand
            Case "lblDecay"                                 'decay mode has 3 options 
                lblParamName.Text = "Decay Mode"
                lblDesc.Text = "Set slow or mixed decay"
                lblCommand.Text = "Command: SDDx"
                '
                For n As Integer = 3 To 4                   'remove 2 buttons
                    Btns(n).Enabled = False
                    Btns(n).Visible = False
                Next
                '
                Btns(0).Text = "Slow Decay  (Default)"
                Btns(1).Text = "Auto Mixed Decay"
                Btns(2).Text = "Forced Mixed Decay"
                '
                Btns(frmMain.mData.Decay).Checked = True 'set current radio button
                btnIndex = frmMain.mData.Decay
            Case "lblDirection"
                lblParamName.Text = "CW/CCW Direction"
                lblDesc.Text = "Motor direction CW/CCW when position is increasing"
                lblCommand.Text = "Command: SDNx"
                For n As Integer = 2 To 4
                    Btns(n).Enabled = False
                    Btns(n).Visible = False
                Next
                '
                Btns(0).Text = "CW  (Default)"
                Btns(1).Text = "CCW"
                ' Direction is held as text; any value other than "CW" or "CCW" leaves no button
                ' checked and btnIndex keeps its earlier value.
                If frmMain.mData.Direction = "CW" Then
                    Btns(0).Checked = True              'set current radio button
                    btnIndex = 0
                ElseIf frmMain.mData.Direction = "CCW" Then
                    Btns(1).Checked = True              'set current radio button
                    btnIndex = 1
                End If
            Case "lblMicroStep"
                lblParamName.Text = "Micro Step resolution"
                lblDesc.Text = "Micro Steps/step"
                lblCommand.Text = "Command: SDMx"
                For n As Integer = 3 To 4
                    Btns(n).Enabled = False
                    Btns(n).Visible = False
                Next
                '
                Btns(0).Text = "4"
                Btns(1).Text = "8"
                Btns(2).Text = "16  (default)"
                ' The command sends the micro step count itself, not the button index, so each Tag
                ' holds the count to send.
                Btns(0).Tag = "4"                           'tag used as micro step number
                Btns(1).Tag = "8"
                Btns(2).Tag = "16"
                ' Subtracting 4 maps counts 4, 8 and 16 to 0, 4 and 12; e.g. MicroSteps 16 gives
                ' 12 and checks Btns(2). Any other count checks nothing, and btnIndex is not
                ' assigned here but follows from CheckedChanged.
                Select Case frmMain.mData.MicroSteps - 4    'set current radio button
                    Case 0
                        Btns(0).Checked = True
                    Case 4
                        Btns(1).Checked = True
                    Case 12
                        Btns(2).Checked = True
                End Select
            Case "lblInput1"
                lblParamName.Text = "Input 1"
                lblDesc.Text = "Stop motor on input"
                ' The four input cases share one five-option layout, and the stored input value
                ' doubles as the button index 0 to 4.
                lblCommand.Text = "SI1x"
                Btns(0).Text = "0 - Disabled"
                Btns(1).Text = "1 - Rising Edge (motor hard stop)"
                Btns(2).Text = "2 - Rising Edge (motor soft stop)"
                Btns(3).Text = "3 - Falling Edge (motor hard stop)"
                Btns(4).Text = "4 - Falling Edge (motor soft stop)"
                '
                Btns(frmMain.mData.Input1).Checked = True
            Case "lblInput2"
                lblParamName.Text = "Input 2"
                lblDesc.Text = "Stop motor on input"
                lblCommand.Text = "SI2x"
                Btns(0).Text = "0 - Disabled"
                Btns(1).Text = "1 - Rising Edge (motor hard stop)"
                Btns(2).Text = "2 - Rising Edge (motor soft stop)"
                Btns(3).Text = "3 - Falling Edge (motor hard stop)"
                Btns(4).Text = "4 - Falling Edge (motor soft stop)"
                '
                Btns(frmMain.mData.Input2).Checked = True
            Case "lblInput3"
                lblParamName.Text = "Input 3"
                lblDesc.Text = "Stop motor on input"
                lblCommand.Text = "SI3x"
                Btns(0).Text = "0 - Disabled"
                Btns(1).Text = "1 - Rising Edge (motor hard stop)"
                Btns(2).Text = "2 - Rising Edge (motor soft stop)"
                Btns(3).Text = "3 - Falling Edge (motor hard stop)"
                Btns(4).Text = "4 - Falling Edge (motor soft stop)"
                '
                Btns(frmMain.mData.Input3).Checked = True
            Case "lblInput4"
                lblParamName.Text = "Input 4"
                lblDesc.Text = "Stop motor on input"
                lblCommand.Text = "SI4x"
                Btns(0).Text = "0 - Disabled"
                Btns(1).Text = "1 - Rising Edge (motor hard stop)"
                Btns(2).Text = "2 - Rising Edge (motor soft stop)"
                Btns(3).Text = "3 - Falling Edge (motor hard stop)"
                Btns(4).Text = "4 - Falling Edge (motor soft stop)"
                '
                Btns(frmMain.mData.Input4).Checked = True
            Case "lblOutput1"
                lblParamName.Text = "Output 1"
                lblDesc.Text = "Turn on Output 1"
                lblCommand.Text = "SO1x"
                ' Outputs have only four modes, so the fifth button is hidden and Output1 is
                ' expected in 0 to 3.
                Btns(4).Enabled = False                 'remove button
                Btns(4).Visible = False
                Btns(0).Text = "0 - User Defined"
                Btns(1).Text = "1 - Motor Error"
                Btns(2).Text = "2 - Motor Moving"
                Btns(3).Text = "3 - Motor Stopped"
                '
                Btns(frmMain.mData.Output1).Checked = True
            Case "lblOutput2"
                lblParamName.Text = "Output 2"
                lblDesc.Text = "Turn on Output 2"
                lblCommand.Text = "SO2x"
                Btns(4).Enabled = False                 'remove button
                Btns(4).Visible = False
                Btns(0).Text = "0 - User Defined"
                Btns(1).Text = "1 - Motor Error"
                Btns(2).Text = "2 - Motor Moving"
                Btns(3).Text = "3 - Motor Stopped"
                '
                Btns(frmMain.mData.Output2).Checked = True
            Case "lblEncIndex"
                lblParamName.Text = "Encoder Index"
                lblDesc.Text = "Stop motor on Encoder Index"
                ' Encoder index uses the same five stop options as the inputs, with the stored
                ' value as the index.
                lblCommand.Text = "SXy"
                Btns(0).Text = "0 - Disabled"
                Btns(1).Text = "1 - Rising Edge (motor hard stop)"
                Btns(2).Text = "2 - Rising Edge (motor soft stop)"
                Btns(3).Text = "3 - Falling Edge (motor hard stop)"
                Btns(4).Text = "4 - Falling Edge (motor soft stop)"
                '
                Btns(frmMain.mData.EncIndex).Checked = True
        End Select

    End Sub

    'add radio buttons to array
    Private Sub BtnArray()
        ' RadioButton1 to RadioButton5 go to positions 0 to 4, so a button's position equals the
        ' digit it sends.
        Btns(0) = RadioButton1
        Btns(1) = RadioButton2
        Btns(2) = RadioButton3
        Btns(3) = RadioButton4
        Btns(4) = RadioButton5
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel queues nothing, so the motor keeps its current setting.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all five buttons. A change of selection raises it for both the button
    ''' losing and the one gaining the check, so the scan picks whichever is checked at that moment.
    ''' If none is checked yet, btnIndex is left unchanged.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, _
        RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged

        For n As Integer = 0 To 4                           'check which button is checked
            If Btns(n).Checked = True Then
                btnIndex = n
            End If
        Next

    End Sub

    Private Sub btnParamChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParamChange.Click

        Try
            ' Built as Mot, then a code, then a value; e.g. motor 10 with decay button 2 gives
            ' ":ASDD2". Micro step button 2 gives ":ASDM16" from its Tag.
            Dim Pacmd As String = ""                        'parameter change command
            Dim Gacmd As String = ""                        'parameter get command
            '
            Select Case SetCommand
                Case "lblDecay"
                    Pacmd = Mot & "SDD" & btnIndex
                    Gacmd = Mot & "RDD"
                Case "lblDirection"
                    Pacmd = Mot & "SDN" & btnIndex
                    Gacmd = Mot & "RDN"
                Case "lblMicroStep"
                    ' Tag is an Object; the & operator turns it into text, so the count, not the
                    ' index, is sent.
                    Pacmd = Mot & "SDM" & Btns(btnIndex).Tag
                    Gacmd = Mot & "RDM"
                Case "lblInput1"
                    Pacmd = Mot & "SI1" & btnIndex
                    ' Read-back codes differ from set codes: inputs use RC1 to RC4, outputs RC5
                    ' and RC6, and the encoder index RCX.
                    Gacmd = Mot & "RC1"
                Case "lblInput2"
                    Pacmd = Mot & "SI2" & btnIndex
                    Gacmd = Mot & "RC2"
                Case "lblInput3"
                    Pacmd = Mot & "SI3" & btnIndex
                    Gacmd = Mot & "RC3"
                Case "lblInput4"
                    Pacmd = Mot & "SI4" & btnIndex
                    Gacmd = Mot & "RC4"
                Case "lblOutput1"
                    Pacmd = Mot & "SO1" & btnIndex
                    Gacmd = Mot & "RC5"
                Case "lblOutput2"
                    Pacmd = Mot & "SO2" & btnIndex
                    Gacmd = Mot & "RC6"
                Case "lblEncIndex"
                    Pacmd = Mot & "SX" & btnIndex
                    Gacmd = Mot & "RCX"
            End Select
            ' The set command is queued before its read-back, so the value read back reflects the
            ' change.
            frmMain.mData.TxQueue.Enqueue(Pacmd)            'put parameter change command in tx queue
            ' The read-back is queued only for a nonzero motor.
            If frmMain.mData.SelectMotor <> 0 Then
                frmMain.mData.TxQueue.Enqueue(Gacmd)        'put get parameter command in tx queue
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK 'close form
            Me.Close()
        Catch ex As Exception
            ' Any failure is shown to the user, and the dialog stays open because Close is not
            ' reached.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
