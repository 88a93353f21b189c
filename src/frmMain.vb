' A Windows Forms window class that declares its controls plus a small set of flags and arrays
' that its event handlers share. Construction runs InitializeComponent, which in the designer
' pattern creates the control fields. Until it has run, those fields are Nothing. Teardown goes
' through Dispose, which releases the designer's component container and then the base form. The
' WithEvents declarations let methods attach to the controls, the serial port, the two timers and
' the MotorData instance through Handles clauses.
Imports System.IO.Ports
Imports System.Threading
Imports System.Diagnostics.Process
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Global Variables"

    ''' <summary>
    ''' Four flags, one per numbered input; as Boolean fields they all start False, and Dim at class
    ''' level makes them Private.
    ''' </summary>
    Dim ScanInput1 As Boolean
    Dim ScanInput2 As Boolean
    Dim ScanInput3 As Boolean
    Dim ScanInput4 As Boolean

    ''' <summary>
    ''' WithEvents lets methods of this form handle MotorData's events through Handles clauses.
    ''' Because New runs as a field initializer, the object already exists before the constructor
    ''' body calls InitializeComponent.
    ''' </summary>
    Public WithEvents mData As New MotorData 'magic related to binding

    ''' <summary>
    ''' Declared with upper bound 16, so the array holds 17 slots, indices 0 through 16, each
    ''' Nothing until assigned.
    ''' </summary>
    Private Motors(16) As RadioButton    'Radio Button array of radiobuttons
    ''' <summary>
    ''' Upper bound 6 gives 7 slots, indices 0 through 6, each Nothing until assigned.
    ''' </summary>
    Private InitSelect(6) As RadioButton
    ''' <summary>
    ''' Upper bound 15 gives 16 bytes, indices 0 through 15, each starting at 0.
    ''' </summary>
    Private SlaveCount(15) As Byte       'Array to confirm connection with motor drivers
    Private SendPosition As Boolean      'Variable to indicate to send a new poisition if true
    ''' <summary>
    ''' SlavePoll and MsgSent, like SendPosition above, start False until a handler sets them.
    ''' </summary>
    Private SlavePoll As Boolean
    Private MsgSent As Boolean
#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control field, or that access hits a
    ''' Nothing reference.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose runs even if releasing the components throws,
        ' so the form's own resources are still released.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched. components stays Nothing when the designer added no components, hence the
            ' second check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the assembly. Reassigning one of
    ''' these WithEvents fields detaches its Handles-bound handlers from the old instance and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssComPort As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssTx As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssRx As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssMotorSelected As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPorts As System.Windows.Forms.ComboBox
    Friend WithEvents btnOpenPort As System.Windows.Forms.Button
    ''' <summary>
    ''' SerialPort raises DataReceived on a thread-pool thread, not the UI thread, so a handler must
    ''' marshal through Invoke or BeginInvoke before it touches any control on this form.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMotorsConfigured As System.Windows.Forms.Label
    Friend WithEvents lblMotorsConnected As System.Windows.Forms.Label
    Friend WithEvents btnTestConnection As System.Windows.Forms.Button
    Friend WithEvents gboxSlaves As System.Windows.Forms.GroupBox
    Friend WithEvents btnChangeSlaves As System.Windows.Forms.Button
    Friend WithEvents numSlaves As System.Windows.Forms.NumericUpDown
    Friend WithEvents gboxSelect As System.Windows.Forms.GroupBox
    Friend WithEvents rbMotor16 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor15 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor14 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor13 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor12 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor11 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMotor1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblOutput2 As System.Windows.Forms.Label
    Friend WithEvents lblOutput1 As System.Windows.Forms.Label
    Friend WithEvents lblInput4 As System.Windows.Forms.Label
    Friend WithEvents lblInput3 As System.Windows.Forms.Label
    Friend WithEvents lblInput2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblInput1 As System.Windows.Forms.Label
    Friend WithEvents lblAccelerationSet As System.Windows.Forms.Label
    Friend WithEvents lblVelocitySet As System.Windows.Forms.Label
    Friend WithEvents lblMicroStep As System.Windows.Forms.Label
    Friend WithEvents lblInitLoadError As System.Windows.Forms.Label
    Friend WithEvents lblLoadError As System.Windows.Forms.Label
    Friend WithEvents lblMotorSP1 As System.Windows.Forms.Label
    Friend WithEvents lblMotorSP0 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP9 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP8 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP7 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP6 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP5 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP4 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP3 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP2 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP1 As System.Windows.Forms.Label
    Friend WithEvents lblValueSP0 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq9 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq8 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq7 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq6 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq5 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq4 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq3 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq2 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq1 As System.Windows.Forms.Label
    Friend WithEvents lblSpRecSeq0 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq1 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq0 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq9 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq8 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq7 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq6 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq5 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq4 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq3 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSeq2 As System.Windows.Forms.Label
    Friend WithEvents txtAccelerationSet As System.Windows.Forms.TextBox
    Friend WithEvents txtVelocitySet As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer ticks on the UI thread through the message loop, so its Tick handler
    ''' can update controls directly but blocks the interface for as long as it runs.
    ''' </summary>
    Friend WithEvents tmrDelay As System.Windows.Forms.Timer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPosition As System.Windows.Forms.RadioButton
    Friend WithEvents lblEncIndex As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents rbMode As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtRPM As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblI4 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lblI3 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblI2 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblI1 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ckbInput4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbInput3 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbInput2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbInput1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents btnShowGraph As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents rbHome5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHome4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHome3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHome2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHome1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHome0 As System.Windows.Forms.RadioButton
    Friend WithEvents btnHome As System.Windows.Forms.Button
    ''' <summary>
    ''' Like tmrDelay, this timer raises Tick only while Enabled is True and the message loop is
    ''' pumping, so a long-running handler elsewhere delays its ticks.
    ''' </summary>
    Friend WithEvents tmrComLEDs As System.Windows.Forms.Timer

#End Region

End Class
