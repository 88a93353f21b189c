Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main form on one thread of its own, as the program's UI thread, with the
''' motor-controller stand-in at the far end of Port and the launcher's Mono mends started.
''' </summary>
Public Module Ui

    Public Const Port As String = "/dev/ttyUSB9"
    Private Marshal As Control
    Private Socat As Process
    Private Slaves As Integer
    Private Pulled As Boolean

    ''' <summary>
    ''' Runs the action on the UI thread and passes on what it throws.
    ''' </summary>
    Public Sub OnUi(ByVal action As Action(Of frmMain))
        If Marshal Is Nothing Then Start()
        Dim failure As Exception = Nothing
        Marshal.Invoke(New MethodInvoker(
            Sub()
                Try
                    action(Fresh())
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub))
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Start()
        StartController(2)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Socat.Kill()
        Launcher.MonoGaps.Start()
        Dim ready As New Threading.ManualResetEvent(False)
        Dim uiThread As New Threading.Thread(
            Sub()
                Marshal = New Control()
                Dim handle As IntPtr = Marshal.Handle ' makes the window that Invoke posts to
                ready.Set()
                Application.Run()
            End Sub) With {.IsBackground = True}
        uiThread.SetApartmentState(Threading.ApartmentState.STA)
        uiThread.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>
    ''' The shown main form with its port closed, its queues empty and motor 1 selected.
    ''' </summary>
    Private Function Fresh() As frmMain
        Dim main As frmMain = WindowsApplication1.My.MyProject.Forms.frmMain
        If Not main.Visible Then
            main.Show()
            ' The launcher ties the bindings of a new form within its 300 ms scan.
            Dim shown As Date = Now
            WaitFor(Function() (Now - shown).TotalMilliseconds > 500)
        End If
        main.TabControl1.SelectedTab = main.TabPage1
        If main.SerialPort1.IsOpen Then main.btnOpenPort.PerformClick()
        main.rbMotor1.Checked = True
        main.mData.TxQueue.Clear()
        main.mData.RxQueue.Clear()
        main.mData.SelectMotor = 0
        Return main
    End Function

    ''' <summary>
    ''' (Re)starts the controller stand-in with the given number of slaves at the far end of Port.
    ''' </summary>
    Public Sub StartController(ByVal count As Integer)
        If Socat IsNot Nothing Then
            If Slaves = count AndAlso Not Socat.HasExited AndAlso Not Pulled Then Exit Sub
            If Not Socat.HasExited Then Socat.Kill()
            Socat.WaitForExit()
        End If
        Slaves = count
        Pulled = False
        IO.File.Delete(Port) ' a killed socat leaves its link behind
        Dim standIn As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Ui).Assembly.Location), "MotorController.exe")
        Socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={Port} EXEC:""mono {standIn} {count}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        WaitFor(Function() IO.File.Exists(Port))
        ' Waits until the stand-in answers, so the program's first command is not lost.
        Using probe As New IO.Ports.SerialPort(Port) With {.NewLine = vbCr, .ReadTimeout = 10000}
            probe.Open()
            probe.WriteLine("RDS")
            probe.ReadLine()
        End Using
    End Sub

    ''' <summary>
    ''' Stops the stand-in where it stands, as a pulled cable does: nothing answers until the next
    ''' StartController starts a new one.
    ''' </summary>
    Public Sub PullCable()
        Process.Start("kill", "-STOP " & Socat.Id).WaitForExit()
        Pulled = True
    End Sub

    ''' <summary>
    ''' Picks Port and opens it with a controller stand-in of the given number of slaves.
    ''' </summary>
    Public Sub OpenPort(ByVal main As frmMain, Optional ByVal count As Integer = 2)
        StartController(count)
        main.cbPorts.SelectedItem = Port
        main.btnOpenPort.PerformClick()
        Assert.True(main.SerialPort1.IsOpen)
    End Sub

    ''' <summary>
    ''' Keeps the UI thread's messages and timers going until the condition holds or 10 s pass.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(10)
        Do Until condition()
            If Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Waits until every queued command has gone and every reply is parsed.
    ''' </summary>
    Public Sub Settle(ByVal main As frmMain)
        Dim quietSince As Date = Now
        Assert.True(WaitFor(Function()
                                If main.mData.TxQueue.Count > 0 OrElse main.mData.RxQueue.Count > 0 Then quietSince = Now
                                Return (Now - quietSince).TotalMilliseconds > 300
                            End Function))
    End Sub

    ''' <summary>
    ''' Raises a control's own event the way a user's click or key press does.
    ''' </summary>
    Public Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Public Sub TypeEnter(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>
    ''' Acts on the first shown form of type T (and of the named type, for a message box's own
    ''' form) once it is up, from inside its ShowDialog.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T), Optional ByVal typeName As String = Nothing)
        Dim poll As New Timer With {.Interval = 20}
        AddHandler poll.Tick,
            Sub()
                Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (typeName Is Nothing OrElse f.GetType().Name = typeName))
                If shown Is Nothing Then Exit Sub
                poll.Dispose()
                act(shown)
            End Sub
        poll.Start()
    End Sub

    Public Sub TestConnection(ByVal main As frmMain)
        main.btnTestConnection.PerformClick()
        Settle(main)
    End Sub

    Public Function Queued(ByVal main As frmMain) As String()
        Return main.mData.TxQueue.Cast(Of String)().ToArray()
    End Function

End Module
