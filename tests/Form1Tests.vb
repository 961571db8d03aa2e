Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports JT_02_control
Imports Xunit

' Drives Form1 the way Timer1_Tick does, with the clock fields set by hand where a test needs
' a given second and minute.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' GetMethod and GetField return Nothing for a name that isn't a non-public instance member of
    ''' Form1, so a misspelt name fails as a NullReferenceException rather than as an assertion.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ''' <summary>
    ''' xUnit builds a new Form1Tests for each test and calls Dispose afterwards, so every test
    ''' starts from a fresh form.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Sub Invoke(name As String)
        GetType(Form1).GetMethod(name, Flags).Invoke(form, Nothing)
    End Sub

    Private Function Field(name As String) As Object
        Return GetType(Form1).GetField(name, Flags).GetValue(form)
    End Function

    Private Function Control(Of T As Control)(name As String) As T
        ' Looks the control up by its Name among the form's own Controls collection.
        Return CType(form.Controls(name), T)
    End Function

    ' Sequences one timer step at the given half minute (Datum_mmpul) and second.
    Private Sub Tick(mmpul As Single, ss As Integer)
        GetType(Form1).GetField("Datum_mmpul", Flags).SetValue(form, mmpul)
        ' Datum_ss holds the second as a two-digit string, so 5 is stored as "05".
        GetType(Form1).GetField("Datum_ss", Flags).SetValue(form, ss.ToString("00"))
        Invoke("Nastavuj_sekvence")
    End Sub

    ' LNA, ANT, PA, TX as 1 (checked) or 0.
    Private Function Switches() As String
        Dim result = ""
        For Each name In {"LNA", "ANT", "PA", "TX"}
            ' For example, with only LNA checked the result is "1000".
            result &= If(Control(Of CheckBox)(name).Checked, "1", "0")
        Next
        Return result
    End Function

    <Fact>
    Public Sub ClockShowsTimeAndHalfMinute()
        Dim before = DateTime.Now
        Invoke("Prave_nyni")
        Dim after = DateTime.Now
        ' Either sample is accepted in case the clock ticks over during the call; 14:07:09 gives
        ' "14.07 09  h.min s".
        Dim texts = {before, after}.Select(Function(d) d.ToString("HH.mm ss", CultureInfo.InvariantCulture) & "  h.min s")
        Assert.Contains(Control(Of Label)("cas_nyni").Text, texts)
        ' Datum_mmpul is the minute halved, so minute 7 must read 3.5.
        Assert.Contains(CSng(Field("Datum_mmpul")), {before.Minute / 2.0F, after.Minute / 2.0F})
    End Sub

    <Fact>
    Public Sub ReceiveAlwaysResetsTransmitState()
        For Each name In {"ANT", "PA", "TX"}
            Control(Of CheckBox)(name).Checked = True
        Next
        Control(Of Label)("Label5").Text = "- ON AIR"
        Control(Of RadioButton)("Radio1").Checked = True
        ' The last second of minute 21 with Radio1 selected; the switches and labels were set to
        ' the transmit state beforehand.
        Tick(10.5F, 59)
        ' LNA was never checked here, so "1000" shows the tick itself turning LNA on and clearing
        ' ANT, PA and TX.
        Assert.Equal("1000", Switches())
        Assert.Equal("- neaktivní ", Control(Of Label)("Label5").Text)
        Assert.Equal("- neaktivní ", Control(Of Label)("Label6").Text)
    End Sub

    ' Switch-over in the minute whose Datum_mmpul is switchHalfMinute, transmit through second 51
    ' of the next minute, receive again from its second 52.
    Private Sub AssertCycle(radio As String, switchHalfMinute As Single, onAir As String, idle As String)
        Control(Of RadioButton)(radio).Checked = True
        Control(Of CheckBox)("LNA").Checked = True
        For ss = 0 To 53
            Tick(switchHalfMinute, ss)
            Assert.Equal("1000", Switches())
        Next
        ' Second 54 drops LNA and raises ANT, then PA follows from 55 and TX at 59.
        Tick(switchHalfMinute, 54)
        Assert.Equal("0100", Switches())
        For ss = 55 To 58
            Tick(switchHalfMinute, ss)
            Assert.Equal("0110", Switches())
        Next
        Tick(switchHalfMinute, 59)
        Assert.Equal("0111", Switches())
        Assert.Equal("- ON AIR", Control(Of Label)(onAir).Text)
        Assert.Equal("- neaktivní", Control(Of Label)(idle).Text)
        For ss = 0 To 51
            ' Adding 0.5 to the half minute moves to the next minute.
            Tick(switchHalfMinute + 0.5F, ss)
            Assert.Equal("0111", Switches())
        Next
        Tick(switchHalfMinute + 0.5F, 52)
        Assert.Equal("1000", Switches())
    End Sub

    <Fact>
    Public Sub TransmitOddSwitchesOverInEvenMinute()
        ' Half minute 10.0 is minute 20, so Radio2 goes on air at minute 21.
        AssertCycle("Radio2", 10.0F, "Label5", "Label6")
    End Sub

    <Fact>
    Public Sub TransmitEvenSwitchesOverInOddMinute()
        ' Half minute 10.5 is minute 21, so Radio3 goes on air at minute 22.
        AssertCycle("Radio3", 10.5F, "Label6", "Label5")
    End Sub
End Class
