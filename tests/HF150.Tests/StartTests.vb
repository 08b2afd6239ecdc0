Imports HF150.My

Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub Start_ReadsItsFilesAndTunesTheReceiver()
        ' The start is given an ini, a memory file and a notepad file.
        Start(Ini7100, Mem78, "my notes" & vbCrLf)
        UI(Sub(f)
               ' There are no COM ports, so the title mentions TEST MODE.
               Assert.Contains("TEST MODE", f.Text)
               Assert.Equal("07100.000", f.txtFrequency.Text)
               ' The MHz form keeps two whole digits: 07.100000.
               Assert.Equal("07.100000", f.txtFrequencyMHz.Text)
               Assert.Equal("40", f.txtBand.Text)
               Assert.Equal("LSB", f.txtTMode.Text)
               Assert.Equal("mem=07,07100.000,LSB,00:00,00:00,forty metres", f.memory(7))
               ' A blank line and a Startup stamp follow the saved notes.
               Assert.Matches("^my notes\r\n\r\n.* Startup:\r\n$", f.txtNotepad.Text)
           End Sub)
        ' Only the frequency and then the mode are sent at start.
        Assert.Equal({"FRQ 07100.000", "MOD LSB"}, Sent())
    End Sub

    <Fact>
    Public Sub Close_SavesSettingsMemoriesAndNotepad_AndTheNextStartReadsThem()
        Start(Ini7100, Nothing, "my notes")
        UI(Sub(f)
               ' Step 0.10 up gives 07100.100. The mode goes to USB, the tuning is stored in 12
               ' with a comment, and text is added to the notepad.
               f.cbFreqSmallStep.SelectedItem = "0.10"
               f.butFreqUpSmall.PerformClick()
               f.rbUSB.PerformClick()
               f.butLocStore.PerformClick()
               f.butMem1.PerformClick()
               f.butMem2.PerformClick()
               f.txtMemComment.Text = "forty"
               f.txtNotepad.Text &= "heard"
           End Sub)
        Post(Sub(f) f.butMemSet.PerformClick())
        Answer()
        ' Closing the form as a user would is what writes the three files checked below.
        StopApp()
        Assert.Contains("ini_freq=07100.100" & vbCrLf & "ini_mode=USB" & vbCrLf, File.ReadAllText("hf150-ini.ini"))
        Assert.Contains("ini_stps=0.10" & vbCrLf, File.ReadAllText("hf150-ini.ini"))
        Assert.Contains("mem=12,07100.100,USB,00:00,00:00,forty" & vbCrLf, File.ReadAllText("hf150-mem.ini"))
        ' The notes file gets the typed text between the Startup stamp and a Shutdown stamp.
        Assert.Matches("^my notes\r\n.* Startup:\r\nheard\r\n.* Shutdown:\r\n$", File.ReadAllText("hf150-note.ini"))

        ' With an ini of Nothing, the files written by the closed run stay as they are.
        Start(Nothing)
        UI(Sub(f)
               Assert.Equal("07100.100", f.txtFrequency.Text)
               Assert.Equal("USB", f.txtTMode.Text)
               Assert.Equal("0.10", f.cbFreqSmallStep.Text)
               Assert.Equal("mem=12,07100.100,USB,00:00,00:00,forty", f.memory(12))
               Assert.Contains(" Startup:" & vbCrLf & "heard" & vbCrLf, f.txtNotepad.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Clocks_ShowLocalAndGmtTimeEachSecond()
        Start(Ini7100)
        Dim first As String = UI(Function(f) f.txtClockGMT.Text)
        ' The GMT clock must change within 5 s, which shows it ticks.
        WaitFor(Function() UI(Function(f) f.txtClockGMT.Text) <> first, 5)
        UI(Sub(f)
               ' Each clock must be within 3 s before the system time, GMT against UtcNow and
               ' local against Now.
               Assert.InRange(Date.Parse(f.txtClockGMT.Text), Date.UtcNow.AddSeconds(-3), Date.UtcNow)
               Assert.InRange(Date.Parse(f.txtClock.Text), Date.Now.AddSeconds(-3), Date.Now)
           End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheProgramAndItsVersion()
        Start(Ini7100)
        Post(Sub(f) f.AboutToolStripMenuItem.PerformClick())
        Dim version As String = UI(Function(f) f.version)
        Assert.Contains("HF150 Control Program  " & version, Answer())
        ' The version is four dotted numbers, and the About dialog shows it after the program's
        ' name.
        Assert.Matches("^\d+\.\d+\.\d+\.\d+$", version)
    End Sub

    <Fact>
    Public Sub DeviceChange_RescansThePortsAndStaysInTestMode()
        Start(Ini7100)
        Post(Sub(f)
                 ' WndProc is protected, so it is called by reflection. The call is posted because
                 ' the rescan shows the modal no-ports dialog again.
                 Dim m As Message = Message.Create(f.Handle, f.WM_DEVICECHANGE, New IntPtr(&H8000), IntPtr.Zero)
                 GetType(HF150.formMain).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {m})
             End Sub)
        Assert.Equal("No COM ports available on system! - TEST MODE ENTERED", Answer())
        UI(Sub(f)
               ' After the rescan the port list is empty and the title ends with the test mode
               ' warning.
               Assert.Equal(0, f.cbPortSelect.Items.Count)
               Assert.EndsWith("WARNING - RUNNING IN TEST MODE!", f.Text)
           End Sub)
    End Sub

End Class
