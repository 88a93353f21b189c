' Stand-in for three things that .NET Framework does and Mono does not, kept out of the program's
' own code. It runs a Windows Forms program's entry point (the path of its .exe is the first
' argument) and, while it runs:
' - while bytes wait on an open SerialPort of an open form, it raises that port's DataReceived
'   (SerialData.Chars), one call at a time, off the UI thread;
' - when the INotifyPropertyChanged data source of a form's binding raises PropertyChanged for
'   the bound property, it refreshes that binding (Binding.ReadValue) on the UI thread;
' - where a Label is less than a line of its font high, Mono draws none of its text
'   (StringFormatFlags.LineLimit) and .NET Framework draws it clipped: it clears that flag.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Reflection

Public Module MonoGaps

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
    Private ReadOnly OnDataReceived As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Members, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
    Private ReadOnly CharsReceived As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Members, Nothing, New Object() {SerialData.Chars}, Nothing)
    Private ReadOnly PortFields As New Dictionary(Of Type, List(Of FieldInfo))
    Private ReadOnly Hooked As New HashSet(Of Binding)
    Private ReadOnly LabelFormat As FieldInfo = GetType(Label).GetField("string_format", Members)

    <STAThread>
    Sub Main(ByVal args() As String)
        Start()
        Dim entry As MethodInfo = Assembly.LoadFrom(args(0)).EntryPoint
        entry.Invoke(Nothing, If(entry.GetParameters().Length = 0, Nothing, New Object() {args.Skip(1).ToArray()}))
    End Sub

    ''' <summary>
    ''' Starts the background thread that watches the open forms.
    ''' </summary>
    Public Sub Start()
        Dim watcher As New Threading.Thread(AddressOf Watch) With {.IsBackground = True}
        watcher.Start()
    End Sub

    Private Sub Watch()
        Dim lastScan As Date
        Do
            Threading.Thread.Sleep(10)
            Dim forms() As Form
            Try
                forms = Application.OpenForms.Cast(Of Form)().ToArray()
            Catch ex As InvalidOperationException
                Continue Do ' the collection changed while it was read
            End Try
            Dim scan As Boolean = (Now - lastScan).TotalMilliseconds > 300
            If scan Then lastScan = Now
            For Each f As Form In forms
                For Each field As FieldInfo In SerialPortFields(f.GetType())
                    Dim port As SerialPort = field.GetValue(f)
                    Try
                        If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then
                            OnDataReceived.Invoke(port, {CharsReceived})
                        End If
                    Catch ex As InvalidOperationException
                        ' the port was closed meanwhile
                    Catch ex As IO.IOException
                        ' the far end of the pseudo-terminal went away: nothing waits
                    End Try
                Next
                If scan AndAlso f.IsHandleCreated AndAlso Not f.IsDisposed Then
                    Try
                        f.BeginInvoke(New Action(Of Control)(AddressOf Mend), f)
                    Catch ex As InvalidOperationException
                        ' the form's handle went away meanwhile
                    End Try
                End If
            Next
        Loop
    End Sub

    ''' <summary>
    ''' The fields of a form class, below Form itself, that hold a SerialPort.
    ''' </summary>
    Private Function SerialPortFields(ByVal formType As Type) As List(Of FieldInfo)
        SyncLock PortFields
            If Not PortFields.ContainsKey(formType) Then
                Dim fields As New List(Of FieldInfo)
                Dim t As Type = formType
                Do While t IsNot GetType(Form)
                    fields.AddRange(t.GetFields(Members).Where(Function(f) GetType(SerialPort).IsAssignableFrom(f.FieldType)))
                    t = t.BaseType
                Loop
                PortFields(formType) = fields
            End If
            Return PortFields(formType)
        End SyncLock
    End Function

    ''' <summary>
    ''' Runs on the UI thread: ties each new binding of the control and its children to its data
    ''' source's PropertyChanged, and lets their labels draw a clipped line.
    ''' </summary>
    Private Sub Mend(ByVal c As Control)
        Dim format As StringFormat = If(TypeOf c Is Label, LabelFormat?.GetValue(c), Nothing)
        If format IsNot Nothing AndAlso (format.FormatFlags And StringFormatFlags.LineLimit) <> 0 Then
            format.FormatFlags = format.FormatFlags And Not StringFormatFlags.LineLimit
            c.Invalidate()
        End If
        For Each b As Binding In c.DataBindings
            Dim source As INotifyPropertyChanged = TryCast(b.DataSource, INotifyPropertyChanged)
            If source IsNot Nothing AndAlso Hooked.Add(b) Then
                AddHandler source.PropertyChanged,
                    Sub(sender As Object, e As PropertyChangedEventArgs)
                        If e.PropertyName <> b.BindingMemberInfo.BindingField OrElse b.Control.IsDisposed Then Exit Sub
                        If b.Control.InvokeRequired Then
                            b.Control.BeginInvoke(New Action(AddressOf b.ReadValue))
                        Else
                            b.ReadValue()
                        End If
                    End Sub
            End If
        Next
        For Each child As Control In c.Controls
            Mend(child)
        Next
    End Sub

End Module
