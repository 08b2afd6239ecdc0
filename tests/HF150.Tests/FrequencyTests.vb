Imports HF150.My

Public Class FrequencyTests
    Inherits ProgramTest

    <Fact>
    Public Sub Keypad_SetTunesAndShowsKHzMHzBandAndBar()
        Start(Ini7100)
        UI(Sub(f)
               ' The keys spell 1, 4, 2, 3, 0, point, 1, so the entry box reads 14230.1 before
               ' Set. Set pads it to five whole digits and three decimals (14230.100), shows it in
               ' MHz as 14230.100 / 1000 = 14.230100, and empties the entry box.
               For Each key As Button In {f.butFreq1, f.butFreq4, f.butFreq2, f.butFreq3, f.butFreq0, f.butFreqPoint, f.butFreq1}
                   key.PerformClick()
               Next
               Assert.Equal("14230.1", f.txtFreq.Text)
               f.butFreqSet.PerformClick()
               Assert.Equal("14230.100", f.txtFrequency.Text)
               Assert.Equal("14.230100", f.txtFrequencyMHz.Text)
               Assert.Equal("20", f.txtBand.Text)
               Assert.Equal(21, f.FrequencyBar.Value)
               Assert.Equal("10MHz", f.lblFreqBar1.Text)
               Assert.Equal("", f.txtFreq.Text)
           End Sub)
        ' Start sends the ini file's FRQ 07100.000 first, so the last command is the keypad's.
        Assert.Equal("FRQ 14230.100", Sent().Last())
    End Sub

    <Fact>
    Public Sub TypedEntry_EnterSets_BadEntriesAreBlanked_EmptySetResends()
        Start(Ini7100)
        UI(Sub(f)
               ' Setting Text runs the box's change handling at once. A letter is expected to
               ' blank the box, and so is 7100.1234, which has four decimals.
               f.txtFreq.Text = "71a0"
               Assert.Equal("", f.txtFreq.Text)
               f.txtFreq.Text = "7100.1234"
               Assert.Equal("", f.txtFreq.Text)
               f.txtFreq.Text = "3500"
               ' There is no real keyboard, so Enter is raised through OnKeyDown. 3500 is padded
               ' to 03500.000.
               Raise(f.txtFreq, "OnKeyDown", New KeyEventArgs(Keys.Enter))
               Assert.Equal("03500.000", f.cur_freq)
           End Sub)
        ' Post, not UI: 30000 kHz opens the modal error dialog, which would hold an Invoke until
        ' it is answered.
        Post(Sub(f) f.txtFreq.Text = "30000")
        Assert.Equal("Frequency 30000 exceeds 29999.999 kHz", Answer())
        UI(Sub(f)
               Assert.Equal("", f.txtFreq.Text)
               ' Set with an empty entry box sends the current frequency again, which gives the
               ' second FRQ 03500.000.
               f.butFreqSet.PerformClick()
           End Sub)
        ' Skip(2) drops the FRQ and MOD that every start sends.
        Assert.Equal({"FRQ 03500.000", "FRQ 03500.000"}, Sent().Skip(2))
    End Sub

    <Fact>
    Public Sub BelowThirtyKHz_IsRefusedInTheErrorDialog()
        Start(Ini7100)
        ' Keys 1 and 2 make 12 kHz, below the 30 kHz floor, so Set opens the error dialog.
        Post(Sub(f)
                 f.butFreq1.PerformClick()
                 f.butFreq2.PerformClick()
                 f.butFreqSet.PerformClick()
             End Sub)
        Assert.Equal("Frequency below 30 kHz", Answer())
        UI(Sub(f) Assert.Equal("07100.000", f.txtFrequency.Text))
        ' The refused entry sends nothing, so the last command is still the one from the start.
        Assert.Equal("FRQ 07100.000", Sent().Last())
    End Sub

    <Fact>
    Public Sub Steps_MoveUpAndDownByTheChosenSizes()
        Start(Ini7100)
        UI(Sub(f)
               ' Trace with large 10.0 and small 0.50: 7100 + 10 = 7110, 7110 − 0.5 = 7109.5,
               ' 7109.5 − 10 = 7099.5, 7099.5 + 0.5 = 7100.
               f.cbFreqLargeStep.SelectedItem = "10.0"
               f.cbFreqSmallStep.SelectedItem = "0.50"
               Assert.Equal("+10.0", f.butFreqUpLarge.Text)
               Assert.Equal("-0.50", f.butFreqDownSmall.Text)
               f.butFreqUpLarge.PerformClick()
               f.butFreqDownSmall.PerformClick()
               f.butFreqDownLarge.PerformClick()
               f.butFreqUpSmall.PerformClick()
           End Sub)
        Assert.Equal({"FRQ 07110.000", "FRQ 07109.500", "FRQ 07099.500", "FRQ 07100.000"}, Sent().Skip(2))
    End Sub

    <Fact>
    Public Sub StepBelowThirtyKHz_IsRefusedAndKeepsTheFrequency()
        Start("ini_freq=00030.500" & vbCrLf)
        ' The test expects the large step down from 30.500 to cross 30 kHz, so it is refused and
        ' cur_freq keeps 00030.500.
        Post(Sub(f) f.butFreqDownLarge.PerformClick())
        Assert.Equal("Frequency below 30 kHz", Answer())
        UI(Sub(f) Assert.Equal("00030.500", f.cur_freq))
    End Sub

    <Fact>
    Public Sub BandTune_NamedBandOrWavelengthInMetres()
        Start(Ini7100)
        UI(Sub(f)
               ' Choosing the listed band "20" tunes to 14000.000. The typed "49" plus Enter is
               ' read as metres and tunes 06122.000, which the band box shows as "60".
               f.cbBand.SelectedItem = "20"
               Assert.Equal("14000.000", f.cur_freq)
               f.cbBand.Text = "49"
               Raise(f.cbBand, "OnKeyDown", New KeyEventArgs(Keys.Enter))
               Assert.Equal("06122.000", f.cur_freq)
               Assert.Equal("60", f.txtBand.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Modes_ButtonsSendModAndArrowsCycle()
        Start(Ini7100)
        UI(Sub(f)
               ' Starting from LSB, up sends ASU and down returns to LSB. The AM Wide button sends
               ' "MOD AM", not AMW, and down from there gives ASD.
               f.butModeUp.PerformClick()
               f.butModeDown.PerformClick()
               f.rbAMW.PerformClick()
               Assert.Equal("AM Wide - 7.0kHz", f.txtMode.Text)
               f.butModeDown.PerformClick()
               Assert.Equal("ASD", f.txtTMode.Text)
           End Sub)
        Assert.Equal({"MOD ASU", "MOD LSB", "MOD AM", "MOD ASD"}, Sent().Skip(2))
    End Sub

    <Fact>
    Public Sub ScratchPad_RecallTunesTheSavedFrequencyAndMode()
        Start(Ini7100)
        UI(Sub(f)
               ' Recall stays disabled until something has been saved.
               Assert.False(f.butScratchRecall.Enabled)
               f.butScratchSave.PerformClick()
               Assert.Equal("07100.000", f.lblScratchFreq.Text)
               f.cbBand.SelectedItem = "20"
               f.rbUSB.PerformClick()
               f.butScratchRecall.PerformClick()
           End Sub)
        ' Skip(4) passes the start's two commands, the band change's FRQ and the USB button's MOD.
        ' Recall then sends the saved frequency and mode.
        Assert.Equal({"FRQ 07100.000", "MOD LSB"}, Sent().Skip(4))
    End Sub

End Class
