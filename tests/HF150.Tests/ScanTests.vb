Imports HF150.My

Public Class ScanTests
    Inherits ProgramTest

    ''' <summary>
    ''' Counts exact matches in everything sent since the start.
    ''' </summary>
    Private Function Count(ByVal command As String) As Integer
        Return Sent().Where(Function(c) c = command).Count()
    End Function

    ''' <summary>
    ''' Runs a scan until it has looped back to its first command, then pauses, continues and
    ''' stops it, checking the commands and the tuning mode text at each step.
    ''' </summary>
    Private Sub PauseContinueStop(ByVal name As String, ByVal first As String, ByVal start As Func(Of HF150.formMain, Button), ByVal pause As Func(Of HF150.formMain, Button), ByVal halt As Func(Of HF150.formMain, Button))
        Post(Sub(f) start(f).PerformClick())
        ' The third send of the first command means the scan has come round to it again. For the
        ' memory scan, one of the three is the start's own FRQ 07100.000.
        WaitFor(Function() Count(first) = 3)
        UI(Sub(f) pause(f).PerformClick())
        Dim paused As Integer = Sent().Count
        ' While paused, nothing may be sent for 1.5 s.
        Threading.Thread.Sleep(1500)
        Assert.Equal(paused, Sent().Count)
        Assert.Equal(name & " Scan-Paused", UI(Function(f) f.txtTuningMode.Text))
        UI(Sub(f) pause(f).PerformClick())
        ' Continue must send again before Stop is clicked.
        WaitFor(Function() Sent().Count > paused)
        UI(Sub(f) halt(f).PerformClick())
        UI(Sub(f)
               Assert.Equal(name & " Scan-Stopped", f.txtTuningMode.Text)
               Assert.True(start(f).Enabled)
               Assert.False(f.scan_running)
           End Sub)
    End Sub

    <Fact>
    Public Sub FrequencyScan_StepsLoopsPausesAndStops_EndMustBeAboveStart()
        Start(Ini7100)
        UI(Sub(f)
               f.rbFrequencyScan.PerformClick()
               ' The scan goes from 7000 to 7001 in 1.0 kHz steps with no delay and loops, so it
               ' sends 7000, 7001, 7000 and on.
               f.txtScanF1.Text = "7000"
               f.txtScanF2.Text = "7001"
               f.cbScanFStep.Text = "1.0"
               f.cbScanFDelay.Text = "0"
               f.CheckBoxFreqScanLoop.Checked = True
           End Sub)
        PauseContinueStop("Frequency", "FRQ 07000.000", Function(f) f.butFreqScanStart, Function(f) f.butFreqScanPause, Function(f) f.butFreqScanStop)
        Assert.Equal({"FRQ 07000.000", "FRQ 07001.000", "FRQ 07000.000"}, Sent().Skip(2).Take(3))
        ' A Stop clicked while the last frequency of a looping pass is tuned ends the scan too.
        UI(Sub(f) f.cbScanFDelay.Text = "1000")
        ' With a 1000 ms delay, Stop falls while 7001, the last step, is tuned. No command for 2.5
        ' s shows that the loop did not begin again.
        Dim last As Integer = Count("FRQ 07001.000")
        Post(Sub(f) f.butFreqScanStart.PerformClick())
        WaitFor(Function() Count("FRQ 07001.000") > last)
        UI(Sub(f) f.butFreqScanStop.PerformClick())
        Dim stopped As Integer = Sent().Count
        Threading.Thread.Sleep(2500)
        Assert.Equal(stopped, Sent().Count)
        Assert.Equal("Frequency Scan-Stopped", UI(Function(f) f.txtTuningMode.Text))
        ' Start after such a stop must send again.
        Post(Sub(f) f.butFreqScanStart.PerformClick())
        WaitFor(Function() Sent().Count > stopped)
        UI(Sub(f) f.butFreqScanStop.PerformClick())
        Post(Sub(f)
                 ' An end equal to the start is refused.
                 f.txtScanF2.Text = "7000"
                 f.butFreqScanStart.PerformClick()
             End Sub)
        Assert.Equal("End Frequency must be greater than Start frequency", Answer())
    End Sub

    <Fact>
    Public Sub MemoryScan_TunesEachMemoryLoopsPausesAndStops_EndMustBeAboveStart()
        Start(Ini7100, Mem78)
        UI(Sub(f)
               f.rbMemoryScan.PerformClick()
               ' Each memory sends FRQ then MOD, and memory 8's AMW goes out as MOD AM.
               f.txtScanM1.Text = "7"
               f.txtScanM2.Text = "8"
               f.cbScanMDelay.Text = "0"
               f.CheckBoxMemScanLoop.Checked = True
           End Sub)
        PauseContinueStop("Memory", "FRQ 07100.000", Function(f) f.butMemScanStart, Function(f) f.butMemScanPause, Function(f) f.butMemScanStop)
        Assert.Equal({"FRQ 07100.000", "MOD LSB", "FRQ 05975.000", "MOD AM", "FRQ 07100.000"}, Sent().Skip(2).Take(5))
        Post(Sub(f)
                 f.txtScanM2.Text = "7"
                 f.butMemScanStart.PerformClick()
             End Sub)
        ' An equal end memory is refused, and the message names both numbers.
        Assert.Equal("End Memory 7 must be greater than Start Memory 7", Answer())
    End Sub

End Class
