''' <summary>
''' Actions of the main form whose commands can be seen in mData.TxQueue with the port closed, where
''' nothing drains it.
''' </summary>
Public Class ClosedPortTests

    ''' <summary>
    ''' Fresh has already closed any port a previous test left open, so the status text and the
    ''' disabled test button reflect that reset state. The combo box must list the system's serial
    ''' port names in the same order.
    ''' </summary>
    <Fact>
    Public Sub The_main_window_starts_closed_with_the_ports_listed()
        OnUi(Sub(main)
                 Assert.Equal("Com Port Closed", main.tssComPort.Text)
                 Assert.Equal(My.Computer.Ports.SerialPortNames.ToArray(), main.cbPorts.Items.Cast(Of String)().ToArray())
                 Assert.False(main.btnTestConnection.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub A_new_target_is_sent_in_the_chosen_mode_and_an_impossible_one_is_refused()
        ' Three targets are typed. The first two reach the queue with the ":0" prefix, because
        ' Fresh set SelectMotor to 0. While rbMode is checked, the typed value goes out as a V
        ' command rather than a P command.
        OnUi(Sub(main)
                 main.rbPosition.Checked = True
                 TypeEnter(main.txtNewPosition, "-500")
                 main.rbMode.Checked = True
                 TypeEnter(main.txtNewPosition, "300")
                 main.rbPosition.Checked = True
                 ' WhenShown must be armed before the typing, because the refusal's message box
                 ' runs its own modal loop. The poll timer ticks inside that loop and closes the
                 ' box, so TypeEnter can return.
                 WhenShown(Of Form)(Sub(box) box.Close(), "MessageBoxForm")
                 TypeEnter(main.txtNewPosition, "99999999999")
                 Assert.Equal({":0P-500", ":0V300"}, Queued(main))
             End Sub)
    End Sub

    <Fact>
    Public Sub Velocity_and_acceleration_set_are_sent()
        OnUi(Sub(main)
                 ' Velocity goes out as a Z command and acceleration as an A command, in the order
                 ' they were typed.
                 TypeEnter(main.txtVelocitySet, "65535")
                 TypeEnter(main.txtAccelerationSet, "1000")
                 Assert.Equal({":0Z65535", ":0A1000"}, Queued(main))
             End Sub)
    End Sub

    <Fact>
    Public Sub Stops_initialize_and_home_with_the_chosen_type()
        OnUi(Sub(main)
                 ' SelectMotor 10 is hex A, so every command in this test starts with ":A" rather
                 ' than ":0".
                 main.mData.SelectMotor = 10
                 ' Button.PerformClick does nothing for a button that cannot be selected, and
                 ' controls on an unselected tab page are not visible. TabPage2 must therefore be
                 ' shown before its buttons are clicked.
                 main.TabControl1.SelectedTab = main.TabPage2
                 main.btnHardStop.PerformClick()
                 main.btnSoftStop.PerformClick()
                 main.btnJ1.PerformClick()
                 main.rbHome3.Checked = True
                 main.btnHome.PerformClick()
                 ' Hard stop sends H1 and soft stop sends H2. With rbHome3 checked, homing sends
                 ' C3.
                 Assert.Equal({":AH1", ":AH2", ":AJ1", ":AC3"}, Queued(main))
             End Sub)
    End Sub

    <Fact>
    Public Sub Outputs_are_forced_on_and_off()
        ' Each change of a checkbox queues one command: O, then the output number, then 1 for on
        ' or 0 for off.
        OnUi(Sub(main)
                 main.ckbOutput1.Checked = True
                 main.ckbOutput1.Checked = False
                 main.ckbOutput2.Checked = True
                 main.ckbOutput2.Checked = False
                 Assert.Equal({":0O11", ":0O10", ":0O21", ":0O20"}, Queued(main))
             End Sub)
    End Sub

    <Fact>
    Public Sub The_graph_plots_the_parsed_readings_and_widens_for_a_far_target()
        OnUi(Sub(main)
                 main.rbPosition.Checked = True
                 main.TabControl1.SelectedTab = main.TabPage2
                 main.btnShowGraph.PerformClick()
                 Dim graph As frmGraph = WindowsApplication1.My.MyProject.Forms.frmGraph
                 Assert.True(graph.Visible)
                 Assert.Equal("Close Graph", main.btnShowGraph.Text)
                 ' The Y axis takes its title from the mode chosen on the main form, which is
                 ' position here.
                 Assert.Equal("Position", graph.LightningChartBasic1.YAxes(0).Title.Text)
                 main.mData.RxQueue.Enqueue(":0P1500")
                 main.mData.RxQueue.Enqueue(":0V70")
                 ' StartParse is set once for each queued reply, as MotorDataTests does after a
                 ' single Enqueue.
                 main.mData.StartParse = True
                 main.mData.StartParse = True
                 graph.Button1.PerformClick()
                 Dim chart = graph.LightningChartBasic1
                 ' WaitFor pumps messages so the graph can add points. Three points on the second
                 ' series shows that plotting is running before the last values are read.
                 Assert.True(WaitFor(Function() chart.PointLineSeries(1).Points.Count >= 3))
                 Assert.Equal(1500.0, chart.PointLineSeries(0).Points.Last().Y)
                 Assert.Equal(70.0, chart.PointLineSeries(1).Points.Last().Y)
                 graph.btnReset.PerformClick()
                 Assert.True(chart.PointLineSeries(0).Points.Count <= 1)
                 TypeEnter(main.txtNewPosition, "200000")
                 ' 220000 is 110% of the 200000 target, so the axis was widened beyond a target
                 ' that lies past the default maximum.
                 Assert.Equal(220000.0, chart.YAxes(0).Maximum)
                 graph.btnClose.PerformClick()
                 Assert.Equal("Show Graph", main.btnShowGraph.Text)
                 main.btnShowGraph.PerformClick()
                 ' The form is fetched afresh rather than reused from graph, and a reopened graph
                 ' must be back at the 100000 maximum.
                 Assert.Equal(100000.0, WindowsApplication1.My.MyProject.Forms.frmGraph.LightningChartBasic1.YAxes(0).Maximum)
                 ' The last toggle leaves the graph closed, so the next test finds the button
                 ' reading Show Graph.
                 main.btnShowGraph.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub Set_point_update_reads_all_ten_set_points_and_sequences()
        OnUi(Sub(main)
                 main.TabControl1.SelectedTab = main.TabPage4
                 main.btnSpUpdate.PerformClick()
                 ' Each of the ten indices 0 to 9 gets four reads, RM, RS, RF and RG in that
                 ' order, making 40 commands. None of them carries a ":0" address prefix.
                 Dim expected = Enumerable.Range(0, 10).SelectMany(Function(k) {"RM" & k, "RS" & k, "RF" & k, "RG" & k})
                 Assert.Equal(expected, Queued(main))
             End Sub)
    End Sub

End Class
