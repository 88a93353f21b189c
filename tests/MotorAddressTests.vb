''' <summary>
''' Motors are told apart by their address: 0 for motor 1, then one hex digit for each slave.
''' </summary>
Public Class MotorAddressTests

    <Fact>
    Public Sub Motors_at_hex_addresses_answer_the_slave_poll()
        OnUi(Sub(main)
                 ' Eleven slaves run from address 1 up to B, so with the master that makes 12
                 ' motors. rbMotor12 is the last button enabled.
                 OpenPort(main, 11)
                 TestConnection(main)
                 Assert.Equal("Motors Connected: 12", main.lblMotorsConnected.Text)
                 Assert.True(main.rbMotor12.Enabled)
                 Assert.False(main.rbMotor13.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub A_lone_master_is_selected_as_motor_1_at_address_0()
        OnUi(Sub(main)
                 OpenPort(main, 0)
                 main.rbMotor1.Checked = True
                 Settle(main)
                 main.mData.RunCurrent = 0
                 TestConnection(main)
                 Assert.Equal("Motors Connected: 1", main.lblMotorsConnected.Text)
                 Assert.Equal(0, main.mData.SelectMotor)
                 Assert.Equal(90, main.mData.RunCurrent)
             End Sub)
    End Sub

    <Fact>
    Public Sub A_reused_dialog_sends_to_the_motor_selected_now()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 TestConnection(main)
                 ' Both dialogs are first opened and cancelled while motor 1 is selected. The
                 ' later reopenings must then address motor 3.
                 WhenShown(Of frmChngParameter)(Sub(dialog) dialog.Cancel_Button.PerformClick())
                 Raise(main.lblHoldCurrent, "OnClick", EventArgs.Empty)
                 WhenShown(Of frmParaBtn)(Sub(dialog) dialog.Cancel_Button.PerformClick())
                 Raise(main.lblDecay, "OnClick", EventArgs.Empty)
                 main.rbMotor3.Checked = True
                 Settle(main)
                 WhenShown(Of frmChngParameter)(Sub(dialog) dialog.btnParamChange.PerformClick())
                 Raise(main.lblHoldCurrent, "OnClick", EventArgs.Empty)
                 ' Motor 3 is at address 2, so the change and its read-back both start with ":2"
                 ' even though the dialog instance was reused.
                 Assert.Equal({":2SDH10", ":2RDH"}, Queued(main))
                 ' Settle drains the queue, so the next Queued assertion sees only the decay
                 ' change.
                 Settle(main)
                 WhenShown(Of frmParaBtn)(Sub(dialog) dialog.btnParamChange.PerformClick())
                 Raise(main.lblDecay, "OnClick", EventArgs.Empty)
                 Assert.Equal({":2SDD0", ":2RDD"}, Queued(main))
                 Settle(main)
             End Sub)
    End Sub

End Class
