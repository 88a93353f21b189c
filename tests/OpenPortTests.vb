''' <summary>
''' Actions that need the serial link: the controller stand-in at the far end of the port, with the
''' launcher raising DataReceived and refreshing the bindings.
''' </summary>
Public Class OpenPortTests

    <Fact>
    Public Sub Open_and_close_the_port()
        OnUi(Sub(main)
                 OpenPort(main)
                 Assert.Equal(Port & " Open", main.tssComPort.Text)
                 ' Opening the port enables the connection test, the motor selection box and the
                 ' transmit timer, and locks the port list.
                 Assert.True(main.btnTestConnection.Enabled AndAlso main.gboxSelect.Enabled AndAlso main.tmrTxStack.Enabled)
                 Assert.False(main.cbPorts.Enabled)
                 ' The same button toggles, so a second click closes the port.
                 main.btnOpenPort.PerformClick()
                 Assert.False(main.SerialPort1.IsOpen)
                 Assert.Equal("Com Port Closed", main.tssComPort.Text)
                 Assert.False(main.btnTestConnection.Enabled OrElse main.gboxSelect.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub Test_connection_finds_the_master_and_its_slaves()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 TestConnection(main)
                 ' Two slaves plus the master give three connected motors. Only the first three
                 ' motor buttons become enabled.
                 Assert.Equal("Motors Connected: 3", main.lblMotorsConnected.Text)
                 Assert.Equal("Motors Configured: 3", main.lblMotorsConfigured.Text)
                 Assert.True(main.rbMotor1.Enabled AndAlso main.rbMotor2.Enabled AndAlso main.rbMotor3.Enabled)
                 Assert.False(main.rbMotor4.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub A_test_with_the_cable_pulled_says_no_motors_and_can_be_run_again()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 TestConnection(main)
                 PullCable()
                 Dim told As Boolean
                 WhenShown(Of Form)(Sub(box)
                                        told = True
                                        box.Close()
                                    End Sub, "MessageBoxForm")
                 main.btnTestConnection.PerformClick()
                 Assert.True(told)
                 ' After reporting that no motors were found, the test button is enabled again so
                 ' the test can be repeated.
                 Assert.True(main.btnTestConnection.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub Change_number_of_slaves_sets_the_count_the_master_reports()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 TestConnection(main)
                 main.numSlaves.Value = 5
                 main.btnChangeSlaves.PerformClick()
                 ' The slave count goes out as SDS with no address prefix.
                 Assert.Equal({"SDS5"}, Queued(main))
                 Settle(main)
                 TestConnection(main)
                 ' Five slaves plus the master give six configured motors.
                 Assert.Equal("Motors Configured: 6", main.lblMotorsConfigured.Text)
                 main.numSlaves.Value = 2
                 main.btnChangeSlaves.PerformClick()
                 Settle(main)
             End Sub)
    End Sub

    <Fact>
    Public Sub Selecting_a_motor_reads_its_settings()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 TestConnection(main)
                 ' RunCurrent is zeroed first, so 90 after Settle proves the reply to ":2RDR" was
                 ' parsed.
                 main.mData.RunCurrent = 0
                 main.rbMotor3.Checked = True
                 Assert.Equal("Motor Selected: Motor 3", main.tssMotorSelected.Text)
                 ' Contains is used because selecting a motor may queue other reads besides the
                 ' run current.
                 Assert.Contains(":2RDR", Queued(main))
                 Settle(main)
                 Assert.Equal(2, main.mData.SelectMotor)
                 Assert.Equal(90, main.mData.RunCurrent)
             End Sub)
    End Sub

    <Fact>
    Public Sub The_motor_test_readouts_follow_a_new_position()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 main.rbPosition.Checked = True
                 main.TabControl1.SelectedTab = main.TabPage2
                 main.txtNewPosition.Focus()
                 ' The poll timer must be running, because only polling brings the new position
                 ' back into txtPosition.
                 Assert.True(main.tmrComPoll.Enabled)
                 TypeEnter(main.txtNewPosition, "4321")
                 Assert.True(WaitFor(Function() main.txtPosition.Text = "4321"))
                 Assert.Equal(4321, main.mData.Position)
             End Sub)
    End Sub

    <Fact>
    Public Sub Update_settings_fills_the_motor_defaults_labels()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 main.TabControl1.SelectedTab = main.TabPage3
                 main.btnUpdate.PerformClick()
                 Dim settings As String() = {"R4", "RDR", "RDH", "RDD", "RDN", "RDE", "RDL", "RDQ", "RDM", "RDZ", "RDA", "RC1", "RC2", "RC3", "RC4", "RC5", "RC6", "RCX"}
                 ' Only the first 18 commands are compared, in their fixed order, because more may
                 ' follow them in the queue.
                 Assert.Equal(settings.Select(Function(s) ":0" & s), Queued(main).Take(settings.Length))
                 Settle(main)
                 Assert.Equal({"Software Rev 1.0", "90", "10", "800", "128", "32", "16", "50000", "CW"},
                              {main.lblSoftVer.Text, main.lblRunCurrent.Text, main.lblHoldCurrent.Text, main.lblEncCPR.Text, main.lblLoadError.Text,
                               main.lblInitLoadError.Text, main.lblMicroStep.Text, main.lblVelocitySet.Text, main.lblDirection.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub A_numeric_setting_is_clamped_changed_and_read_back()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 WhenShown(Of frmChngParameter)(Sub(dialog)
                                                    dialog.txtInputParam.Text = "150"
                                                    dialog.btnParamChange.PerformClick()
                                                End Sub)
                 Raise(main.lblRunCurrent, "OnClick", EventArgs.Empty)
                 ' The typed 150 goes out as 100, the clamped value, and is followed by a
                 ' read-back of the same setting.
                 Assert.Equal({":0SDR100", ":0RDR"}, Queued(main))
                 Settle(main)
                 Assert.Equal(100, main.mData.RunCurrent)
                 main.mData.ChangeParameter = "lblRunCurrent"
                 WhenShown(Of frmChngParameter)(Sub(dialog)
                                                    dialog.txtInputParam.Text = "90"
                                                    dialog.btnParamChange.PerformClick()
                                                End Sub)
                 Raise(main.lblRunCurrent, "OnClick", EventArgs.Empty)
                 Settle(main)
             End Sub)
    End Sub

    <Fact>
    Public Sub A_load_error_is_typed_digit_by_digit_and_raised_to_its_minimum_on_change()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 ' SelectMotor is set directly, without a connection test, which gives address 2
                 ' in the commands.
                 main.mData.SelectMotor = 2
                 Dim change = Sub(typed As String)
                                  WhenShown(Of frmChngParameter)(Sub(dialog)
                                                                     dialog.txtInputParam.Clear()
                                                                     For Each digit As Char In typed
                                                                         ' AppendText feeds the box one character at a time,
                                                                         ' as typing does, instead of setting Text all at
                                                                         ' once.
                                                                         dialog.txtInputParam.AppendText(digit)
                                                                     Next
                                                                     dialog.btnParamChange.PerformClick()
                                                                 End Sub)
                                  Raise(main.lblLoadError, "OnClick", EventArgs.Empty)
                              End Sub
                 change("100")
                 Assert.Equal({":2SDL100", ":2RDL"}, Queued(main))
                 Settle(main)
                 change("5")
                 ' The 5 typed here goes out as 32, the minimum for this setting.
                 Assert.Equal({":2SDL32", ":2RDL"}, Queued(main))
                 Settle(main)
             End Sub)
    End Sub

    <Fact>
    Public Sub An_option_setting_is_changed_through_its_choices()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 WhenShown(Of frmParaBtn)(Sub(dialog)
                                              ' The third choice of the option dialog sends 16.
                                              dialog.RadioButton3.Checked = True
                                              dialog.btnParamChange.PerformClick()
                                          End Sub)
                 Raise(main.lblMicroStep, "OnClick", EventArgs.Empty)
                 ' Motor 1 gets no read-back.
                 Assert.Equal({":0SDM16"}, Queued(main))
             End Sub)
    End Sub

    <Fact>
    Public Sub A_set_point_value_is_changed_and_read_back()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 main.TabControl1.SelectedTab = main.TabPage4
                 ' Raise returns while the dialog is still open, so it is driven directly instead
                 ' of through WhenShown.
                 Raise(main.lblValueSP3, "OnClick", EventArgs.Empty)
                 Dim dialog As frmChngParameter = WindowsApplication1.My.MyProject.Forms.frmChngParameter
                 dialog.txtInputParam.Text = "2500"
                 dialog.btnParamChange.PerformClick()
                 ' Set point 3 is written with the value 2500 and then read back with RS3.
                 Assert.Equal({":0S32500", ":0RS3"}, Queued(main))
                 Settle(main)
                 Assert.Equal("2500", main.lblValueSP3.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub The_motor_of_a_set_point_and_the_set_point_of_a_sequence_are_changed()
        OnUi(Sub(main)
                 OpenPort(main, 2)
                 main.TabControl1.SelectedTab = main.TabPage4
                 Raise(main.lblMotorSP3, "OnClick", EventArgs.Empty)
                 Dim dialog As frmMotors = WindowsApplication1.My.MyProject.Forms.frmMotors
                 ' A set point's motor can range from 0 to 15, which covers one hex digit of
                 ' addresses.
                 Assert.Equal(15D, dialog.numInputParam.Maximum)
                 dialog.numInputParam.Value = 2
                 dialog.btnParamChange.PerformClick()
                 Raise(main.lblSpRecSeq4, "OnClick", EventArgs.Empty)
                 dialog = WindowsApplication1.My.MyProject.Forms.frmMotors
                 ' A sequence's set point can range from 0 to 9, matching the ten set points.
                 Assert.Equal(9D, dialog.numInputParam.Maximum)
                 dialog.numInputParam.Value = 5
                 dialog.btnParamChange.PerformClick()
                 ' M32 gives set point 3 motor 2, and F45 gives sequence 4 set point 5. Each write
                 ' is followed by its read.
                 Assert.Equal({":0M32", ":0RM3", ":0F45", ":0RF4"}, Queued(main))
                 Settle(main)
                 Assert.Equal({"2", "5"}, {main.lblMotorSP3.Text, main.lblSpRecSeq4.Text})
             End Sub)
    End Sub

End Class
