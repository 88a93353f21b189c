Option Explicit On

Imports System.Threading
Imports System.Math
Imports Arction.LightningChartBasic


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents MotorBinding As Binding
    ''' <summary>
    ''' Main form load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Commands and replies end with a carriage return, so ReadLine and WriteLine use vbCr
            ' as the line end.
            SerialPort1.NewLine = vbCr
            GetComPorts()
            ' Must run before anything that indexes Motors or InitSelect, including the handlers
            ' that SetBindings and the selection can trigger.
            LoadRadioButtons()
            ' Set before the bindings are added so the controls first show motor 1's data.
            mData.SelectMotor = 0
            SetBindings()
            ' Cleared so Test Connection reports no motors unless a reply sets it again.
            mData.MasterRDSOK = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Form Load")
        End Try

     End Sub
    ''' <summary>
    ''' Close form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'Check if port is open
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region "Com Activity"
    ''' <summary>
    ''' Set a receive LED color
    ''' </summary>
    ''' <param name="LEDcolor"></param>
    ''' <remarks></remarks>
    Private Sub SetRxLED(ByVal LEDcolor As Color)
        ' Reached from a thread other than the UI thread when serial traffic updates the LEDs.
        ' Invoke runs this same method again on the UI thread and blocks the caller until it
        ' finishes.
        If Me.StatusStrip1.InvokeRequired Then
            Dim d As New SetLED(AddressOf SetRxLED)
            Me.StatusStrip1.Invoke(d, New Object() {LEDcolor})
        Else
            Me.tssRx.BackColor = LEDcolor
        End If
    End Sub
    ''' <summary>
    ''' Set transmit LED color
    ''' </summary>
    ''' <param name="LEDcolor"></param>
    ''' <remarks></remarks>
    Private Sub SetTxLED(ByVal LEDcolor As Color)
        ' Same thread marshalling as SetRxLED, for the transmit LED.
        If Me.StatusStrip1.InvokeRequired Then
            Dim d As New SetLED(AddressOf SetTxLED)
            Me.StatusStrip1.Invoke(d, New Object() {LEDcolor})
        Else
            Me.tssTx.BackColor = LEDcolor
        End If
    End Sub
#End Region


#Region "New Settings"
    Private Sub SetBindings()
        ' The binding is two-way, so changing numSlaves writes back to RDSmotors before SDS is
        ' sent.
        Me.numSlaves.DataBindings.Add("Value", mData, "RDSmotors")
        ' Kept in a field so its Format event can be handled and add one to the shown count.
        MotorBinding = New Binding("Text", mData, "RDSmotors")
        Me.lblMotorsConfigured.DataBindings.Add(MotorBinding)
        Me.txtPosition.DataBindings.Add("Text", mData, "Position")
        Me.txtVelocity.DataBindings.Add("Text", mData, "Velocity")
        Me.txtRPM.DataBindings.Add("Text", mData, "EncRPM")

        Me.lblI1.DataBindings.Add("Text", mData, "I1")
        Me.lblI2.DataBindings.Add("Text", mData, "I2")
        Me.lblI3.DataBindings.Add("Text", mData, "I3")
        Me.lblI4.DataBindings.Add("Text", mData, "I4")

        Me.lblSoftVer.DataBindings.Add("Text", mData, "SoftVer")
        Me.lblRunCurrent.DataBindings.Add("Text", mData, "RunCurrent")
        Me.lblHoldCurrent.DataBindings.Add("Text", mData, "HoldCurrent")
        Me.lblDecay.DataBindings.Add("Text", mData, "Decay")
        Me.lblDirection.DataBindings.Add("Text", mData, "Direction")
        Me.lblEncCPR.DataBindings.Add("Text", mData, "EncCPR")
        Me.lblLoadError.DataBindings.Add("Text", mData, "LoadError")
        Me.lblInitLoadError.DataBindings.Add("Text", mData, "InitLoadError")
        Me.lblMicroStep.DataBindings.Add("Text", mData, "MicroSteps")
        Me.lblVelocitySet.DataBindings.Add("Text", mData, "VelocityDef")
        Me.lblAccelerationSet.DataBindings.Add("Text", mData, "AccelerationDef")
        Me.lblInput1.DataBindings.Add("Text", mData, "Input1")
        Me.lblInput2.DataBindings.Add("Text", mData, "Input2")
        Me.lblInput3.DataBindings.Add("Text", mData, "Input3")
        Me.lblInput4.DataBindings.Add("Text", mData, "Input4")
        Me.lblOutput1.DataBindings.Add("Text", mData, "Output1")
        Me.lblOutput2.DataBindings.Add("Text", mData, "Output2")
        Me.lblEncIndex.DataBindings.Add("Text", mData, "EncIndex")

        Me.lblMotorSP0.DataBindings.Add("Text", mData, "MotorSP0")
        Me.lblMotorSP1.DataBindings.Add("Text", mData, "MotorSP1")
        Me.lblMotorSP2.DataBindings.Add("Text", mData, "MotorSP2")
        Me.lblMotorSP3.DataBindings.Add("Text", mData, "MotorSP3")
        Me.lblMotorSP4.DataBindings.Add("Text", mData, "MotorSP4")
        Me.lblMotorSP5.DataBindings.Add("Text", mData, "MotorSP5")
        Me.lblMotorSP6.DataBindings.Add("Text", mData, "MotorSP6")
        Me.lblMotorSP7.DataBindings.Add("Text", mData, "MotorSP7")
        Me.lblMotorSP8.DataBindings.Add("Text", mData, "MotorSP8")
        Me.lblMotorSP9.DataBindings.Add("Text", mData, "MotorSP9")

        Me.lblValueSP0.DataBindings.Add("Text", mData, "ValueSP0")
        Me.lblValueSP1.DataBindings.Add("Text", mData, "ValueSP1")
        Me.lblValueSP2.DataBindings.Add("Text", mData, "ValueSP2")
        Me.lblValueSP3.DataBindings.Add("Text", mData, "ValueSP3")
        Me.lblValueSP4.DataBindings.Add("Text", mData, "ValueSP4")
        Me.lblValueSP5.DataBindings.Add("Text", mData, "ValueSP5")
        Me.lblValueSP6.DataBindings.Add("Text", mData, "ValueSP6")
        Me.lblValueSP7.DataBindings.Add("Text", mData, "ValueSP7")
        Me.lblValueSP8.DataBindings.Add("Text", mData, "ValueSP8")
        Me.lblValueSP9.DataBindings.Add("Text", mData, "ValueSP9")

        Me.lblSpRecSeq0.DataBindings.Add("Text", mData, "SpRecSeq0")
        Me.lblSpRecSeq1.DataBindings.Add("Text", mData, "SpRecSeq1")
        Me.lblSpRecSeq2.DataBindings.Add("Text", mData, "SpRecSeq2")
        Me.lblSpRecSeq3.DataBindings.Add("Text", mData, "SpRecSeq3")
        Me.lblSpRecSeq4.DataBindings.Add("Text", mData, "SpRecSeq4")
        Me.lblSpRecSeq5.DataBindings.Add("Text", mData, "SpRecSeq5")
        Me.lblSpRecSeq6.DataBindings.Add("Text", mData, "SpRecSeq6")
        Me.lblSpRecSeq7.DataBindings.Add("Text", mData, "SpRecSeq7")
        Me.lblSpRecSeq8.DataBindings.Add("Text", mData, "SpRecSeq8")
        Me.lblSpRecSeq9.DataBindings.Add("Text", mData, "SpRecSeq9")

        Me.lblWaitSeq0.DataBindings.Add("Text", mData, "WaitSeq0")
        Me.lblWaitSeq1.DataBindings.Add("Text", mData, "WaitSeq1")
        Me.lblWaitSeq2.DataBindings.Add("Text", mData, "WaitSeq2")
        Me.lblWaitSeq3.DataBindings.Add("Text", mData, "WaitSeq3")
        Me.lblWaitSeq4.DataBindings.Add("Text", mData, "WaitSeq4")
        Me.lblWaitSeq5.DataBindings.Add("Text", mData, "WaitSeq5")
        Me.lblWaitSeq6.DataBindings.Add("Text", mData, "WaitSeq6")
        Me.lblWaitSeq7.DataBindings.Add("Text", mData, "WaitSeq7")
        Me.lblWaitSeq8.DataBindings.Add("Text", mData, "WaitSeq8")
        Me.lblWaitSeq9.DataBindings.Add("Text", mData, "WaitSeq9")

    End Sub

    Private Sub MotorBinding_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs) Handles MotorBinding.Format
        ' RDSmotors does not count the first motor, so the label adds one; a value of 0 shows
        ' "Motors Configured: 1" and 3 shows "Motors Configured: 4".
        e.Value = "Motors Configured: " & (e.Value + 1)
    End Sub
#End Region

#Region "Tab Control"
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab page 4 is hidden whenever a motor other than the first is selected.
        If mData.SelectMotor <> 0 Then
            If TabControl1.SelectedTab Is TabPage4 Then
                TabPage4.Hide()
            End If
        End If
    End Sub
#End Region

#Region "Com Port"
    Private Sub btnOpenPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPort.Click
        Try
            If SerialPort1.IsOpen = True Then
                ' The send timer stops before the port closes and starts only after it opens, so
                ' it never runs while the port is closed.
                tmrTxStack.Enabled = False
                SerialPort1.Close()
                btnOpenPort.Text = "Open Com Port"
                ' The queue is cleared on both open and close so commands left from an earlier
                ' session are never sent.
                mData.TxQueue.Clear()
                DisablePort()
            Else
                SerialPort1.Open()
                mData.TxQueue.Clear()
                Me.btnOpenPort.Text = "Close Com Port"
                EnablePort()
                tmrTxStack.Enabled = True
            End If
            ' Both LEDs go back to idle on every open or close.
            tssRx.BackColor = Color.DarkGreen
            tssTx.BackColor = Color.DarkGreen
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Set com port for serial port 1
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPorts.SelectedIndexChanged
        Try
            ' Get the selected port from the list
            Dim selectedPort As String = CStr(Me.cbPorts.SelectedItem)
            ' Set the serial port COM property to the selected port
            Me.SerialPort1.PortName = selectedPort
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    '''  Get a list of the serial ports
    ''' </summary>
    ''' <remarks>
    ''' get list of serial ports
    ''' </remarks>
    Private Sub GetComPorts()
        Dim portCount As Integer = -1
        Dim port As String

        Try
            ' setup the combo boxes
            Me.cbPorts.Items.Clear()
            ' get a list of serial port names
            For Each port In My.Computer.Ports.SerialPortNames
                ' add the ports to the combo boxes
                Me.cbPorts.Items.Add(port)
                portCount += 1
            Next
            ' set the initial selected index to the first
            ' serial port detected for the serial port
            If portCount >= 0 Then Me.cbPorts.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    '''  Update the controls when the port is opened
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EnablePort()
        Me.tssComPort.Text = Me.SerialPort1.PortName + " Open"
        Me.cbPorts.Enabled = False
        Me.btnTestConnection.Enabled = True
        Me.btnUpdate.Enabled = True
        Me.gboxSlaves.Enabled = True
        Me.gboxSelect.Enabled = True
    End Sub
    ''' <summary>
    '''  Update the controls when the port is closed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisablePort()
        Me.cbPorts.Enabled = True
        Me.btnTestConnection.Enabled = False
        Me.btnUpdate.Enabled = False
        Me.tssComPort.Text = "Com Port Closed"
        Me.gboxSlaves.Enabled = False
        Me.gboxSelect.Enabled = False
    End Sub
#End Region

#Region "Test Connecting"
    ''' <summary>
    ''' First routine to test the motor controller Test slaves
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestConnection.Click
        Try
            ' The button stays disabled during the DoEvents wait so a second click cannot start
            ' another test inside this one. Every path that finishes the test turns it back on.
            Me.btnTestConnection.Enabled = False
            Dim i As Integer = 0
            ' Cleared so the test reports no motors unless a reply to this RDS sets it again.
            mData.MasterRDSOK = False
            'Disable motor radio buttons 
            For i = 0 To 15
                Motors(i).Enabled = False
            Next
            ' Send command to check if Master sees connected slaves.
            mData.TxQueue.Enqueue("RDS")
            tmrDelay.Enabled = True
            ' Busy-waits until tmrDelay is switched off. DoEvents keeps the form and its timers
            ' running meanwhile, so MasterRDSOK and RDSmotors must be set before tmrDelay stops or
            ' the checks below read old values.
            Do While tmrDelay.Enabled
                System.Windows.Forms.Application.DoEvents()
            Loop
            Motors(0).Enabled = True
            Me.numSlaves.Value = mData.RDSmotors
            If mData.MasterRDSOK = False Then
                MsgBox("No Motors Connected.  Please check cables, power, serial port.")
                Me.btnTestConnection.Enabled = True
            ElseIf mData.RDSmotors <> 0 Then
                PollSlaves()
            Else
                Me.btnTestConnection.Enabled = True
                Me.lblMotorsConnected.Text = "Motors Connected: 1"
                tssMotorSelected.Text = "Motor Selected: Motor 1"
                mData.SelectMotor = 0
                rbMotor1.Checked = True
                GetMotorSettings()
                ReadSetPoints()
            End If
            ' Enable change slave number button
            Me.gboxSlaves.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Test Connection")
        End Try

    End Sub
    ''' <summary>
    ''' Verify if more than one motor is connected and which motors are exactly connected
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PollSlaves()
        ' Starts at 1 to count motor 1, which already answered RDS before polling.
        Dim nModules As Integer = 1
        Dim i As Integer = 1
        Try
            ' Only entries 1 to 15 are cleared before the poll. Entry 0 is still read by the count
            ' loop below.
            For i = 1 To 15
                SlaveCount(i) = 0
            Next
            'Set the poll flags true
            SlavePoll = True
            'Send poll command to check for connected slaves
            For i = 1 To 15
                Motors(i).Enabled = False
            Next
            For i = 1 To 15
                ' The address is one hex digit, so i from 1 to 15 sends ":1RP" through ":FRP".
                ' Motors(i) is the button for that address, and index 0 is motor 1.
                mData.TxQueue.Enqueue(":" + Hex(i) + "RP")
            Next
            tmrDelay.Enabled = True
            ' Same DoEvents wait as in btnTestConnection_Click. SlaveCount is read only after
            ' tmrDelay stops.
            Do While tmrDelay.Enabled
                System.Windows.Forms.Application.DoEvents()
            Loop
            SlavePoll = False
            'Find any slaves that have responded.
            For i = 0 To 15
                If SlaveCount(i) = 1 Then
                    Motors(i).Enabled = True
                    nModules = nModules + 1
                End If
            Next
            Me.lblMotorsConnected.Text = "Motors Connected: " & nModules
            Me.btnTestConnection.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Poll String")
        End Try

    End Sub

#End Region

#Region "MotorSelect"
    ''' <summary>
    ''' load motor radio buttons into arrays
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadRadioButtons()
        Motors(0) = Me.rbMotor1
        Motors(1) = Me.rbMotor2
        Motors(2) = Me.rbMotor3
        Motors(3) = Me.rbMotor4
        Motors(4) = Me.rbMotor5
        Motors(5) = Me.rbMotor6
        Motors(6) = Me.rbMotor7
        Motors(7) = Me.rbMotor8
        Motors(8) = Me.rbMotor9
        Motors(9) = Me.rbMotor10
        Motors(10) = Me.rbMotor11
        Motors(11) = Me.rbMotor12
        Motors(12) = Me.rbMotor13
        Motors(13) = Me.rbMotor14
        Motors(14) = Me.rbMotor15
        Motors(15) = Me.rbMotor16
        'Load InitSelect array
        InitSelect(0) = Me.rbHome0
        InitSelect(1) = Me.rbHome1
        InitSelect(2) = Me.rbHome2
        InitSelect(3) = Me.rbHome3
        InitSelect(4) = Me.rbHome4
        InitSelect(5) = Me.rbHome5
    End Sub
    ''' <summary>
    ''' Runs when a motor is selected, gets the motor settings.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rbMotor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMotor1.CheckedChanged, rbMotor2.CheckedChanged, rbMotor3.CheckedChanged, rbMotor4.CheckedChanged, rbMotor5.CheckedChanged, rbMotor6.CheckedChanged, rbMotor7.CheckedChanged, rbMotor8.CheckedChanged, rbMotor9.CheckedChanged, rbMotor10.CheckedChanged, rbMotor11.CheckedChanged, rbMotor12.CheckedChanged, rbMotor13.CheckedChanged, rbMotor14.CheckedChanged, rbMotor15.CheckedChanged, rbMotor16.CheckedChanged
        Dim i As Integer = 0
        ' The loop records the checked button, turning the 0-based index into the "Motor n" text.
        ' A radio button raises CheckedChanged both when it turns off and when it turns on, so one
        ' switch reads the settings twice.
        For i = 0 To 15
            If Motors(i).Checked = True Then
                mData.SelectMotor = CByte(i)
                tssMotorSelected.Text = "Motor Selected: Motor " & (i + 1)
            End If
        Next
        ' New motor set selected
        GetMotorSettings()
        ' Set points are read only for the first motor. TabControl1_SelectedIndexChanged hides tab
        ' page 4 for any other motor.
        If mData.SelectMotor = 0 Then
            ReadSetPoints()
        End If
    End Sub
#End Region

#Region "ChangeSlaves"
    ''' <summary>
    ''' Change number of motors connected in slave:  SDS9  is 9
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnChangeSlaves_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeSlaves.Click
        Try
            ' NumericUpDown.Value is Decimal; Convert.ToInt32 rounds it, so 9 sends "SDS9".
            Dim i As Integer = Convert.ToInt32(Me.numSlaves.Value)
            mData.TxQueue.Enqueue("SDS" & i)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Change Slaves")
        End Try
    End Sub
#End Region

#Region "Update Controls"
    ''' <summary>
    ''' Start if enter first tab.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TabPage2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Enter
        If SerialPort1.IsOpen = True Then
            ' Status polling runs only while tab 2 is shown and the port is open; leaving the tab
            ' stops it.
            tmrComPoll.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Off if leave first tab.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TabPage2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Leave
        tmrComPoll.Enabled = False
    End Sub
#End Region

#Region "Graph"
    ''' <summary>
    ''' Show or close graph
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnShowGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowGraph.Click
        Try
            If My.Forms.frmGraph.Visible = False Then
                My.Forms.frmGraph.Show()
                btnShowGraph.Text = "Close Graph"
            Else
                ' After Dispose, the next My.Forms.frmGraph access creates a new form, so Show
                ' Graph always opens a fresh chart.
                My.Forms.frmGraph.LightningChartBasic1 = Nothing
                My.Forms.frmGraph.Dispose()
                btnShowGraph.Text = "Show Graph"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Show Graph")
        End Try
    End Sub
#End Region

#Region "Position/Velocity"
    ''' <summary>
    ''' Select position or velocity
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rbPosition_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPosition.CheckedChanged, rbMode.CheckedChanged
        ' This handles both rbPosition and rbMode, so one switch runs it twice; both runs set the
        ' same values.
        Try
            If rbPosition.Checked = True Then
                mData.IsPosition = True
                lblModeSet.Text = "Motor Position Set"
                ' Position mode has no velocity reading, so the shown RPM is reset to zero.
                mData.EncRPM = 0
            Else
                mData.IsPosition = False
                lblModeSet.Text = "Motor Velocity Set"
            End If
            ' The new-position entry is zeroed on every mode change so a value typed for one mode
            ' is not reused in the other.
            txtNewPosition.Text = "0"
            ' An open graph keeps the axis of the mode it was built for, so it is closed here.
            If btnShowGraph.Text = "Close Graph" Then btnShowGraph_Click(sender, e)
            btnShowGraph.Text = "Show Graph"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Position or Velocity")
        End Try

    End Sub

#End Region

End Class
