Imports System.ComponentModel

''' <summary>
''' Replies are parsed by MotorData (StartParse, ParseData) into its properties.
''' </summary>
Public Class MotorDataTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets an empty MotorData and an
    ''' empty Raised list.
    ''' </summary>
    Private ReadOnly Data As New MotorData
    Private ReadOnly Raised As New List(Of String)

    Public Sub New()
        AddHandler Data.PropertyChanged, Sub(sender As Object, e As PropertyChangedEventArgs) Raised.Add(e.PropertyName)
    End Sub

    ''' <summary>
    ''' Parsing happens within the StartParse assignment, which is why every test asserts straight
    ''' after calling Parse.
    ''' </summary>
    Private Sub Parse(ByVal reply As String)
        Data.RxQueue.Enqueue(reply)
        Data.StartParse = True
    End Sub

    <Fact>
    Public Sub A_queued_reply_lands_in_its_property_and_is_announced()
        Parse(":0P-1234")
        Assert.Equal(-1234, Data.Position)
        Assert.Equal({"Position"}, Raised)
        Assert.Empty(Data.RxQueue)
    End Sub

    <Theory>
    <InlineData(":0Index Stop: 3", "EncIndex", 3)>
    <InlineData(":0Init Load Error: 40", "InitLoadError", 40)>
    <InlineData(":0Input 2: 4", "Input2", 4)>
    <InlineData(":0I31", "I3", 1)>
    <InlineData(":0Micro Steps:8", "MicroSteps", 8)>
    <InlineData(":0M715", "MotorSP7", 15)>
    <InlineData(":0Velocity: 1200", "VelocityDef", 1200)>
    <InlineData(":0V-300", "Velocity", -300)>
    <InlineData(":0Acceleration:900", "AccelerationDef", 900)>
    <InlineData(":0Run Current: 75", "RunCurrent", 75)>
    <InlineData(":0R42", "EncRPM", 42)>
    Public Sub Overlapping_prefixes_reach_the_right_branch(ByVal reply As String, ByVal name As String, ByVal value As Integer)
        ' Each reply must raise exactly one property name. Several replies share a leading letter,
        ' such as "Index Stop", "Init Load Error", "Input 2" and "I3". For ":0M715", M7 selects
        ' set point 7 and 15 is its value.
        Parse(reply)
        Assert.Equal({name}, Raised)
        ' Both sides are compared as strings, so properties of other numeric types, such as Byte,
        ' still match the Integer in the test data.
        Assert.Equal(CStr(value), CStr(CallByName(Data, name, CallType.Get)))
    End Sub

    <Fact>
    Public Sub The_slave_count_reply_sets_the_count_and_marks_the_master_found()
        Parse(":0Slaves: 11")
        ' The count is stored as a Byte, and the same reply also marks the master as found.
        Assert.Equal(CByte(11), Data.RDSmotors)
        Assert.True(Data.MasterRDSOK)
    End Sub

    <Fact>
    Public Sub An_unmatched_reply_is_consumed_and_raises_BadChar()
        Parse(":0Xyz")
        Assert.Equal({"BadChar"}, Raised)
        ' A reply nobody understands is still removed from the queue, so it cannot block the
        ' replies after it.
        Assert.Empty(Data.RxQueue)
    End Sub

    <Fact>
    Public Sub StartParse_with_an_empty_queue_does_nothing()
        Data.StartParse = True
        Assert.Empty(Raised)
        ' The flag reads back False even when there was nothing to parse.
        Assert.False(Data.StartParse)
    End Sub

End Class
