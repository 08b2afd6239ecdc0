Imports HF150.My

Public Class MemoryTests
    Inherits ProgramTest

    <Fact>
    Public Sub LocalStore_NeedsValidTimes_CancelKeepsTheMemory_OKStoresIt()
        Start(Ini7100)
        UI(Sub(f)
               ' Store mode with keys 1 and 2 picks location 12. A Time 1 of 2500 is out of range.
               f.butLocStore.PerformClick()
               f.butMem1.PerformClick()
               f.butMem2.PerformClick()
               f.txtMemTime1.Text = "2500"
           End Sub)
        Post(Sub(f) f.butMemSet.PerformClick())
        ' The error shows the typed time as hh:mm.
        Assert.Equal("Time 1 25:00 hours is invalid - 25:00", Answer())
        UI(Sub(f)
               f.txtMemTime1.Text = "1900"
               f.txtMemComment.Text = "news"
           End Sub)
        Post(Sub(f) f.butMemSet.PerformClick())
        ' The confirm dialog lists location, frequency, mode, both times and comment. Cancel
        ' leaves memory(12) empty.
        Assert.Contains("12 : 07100.000 : LSB : 19:00 : 00:00 : news", Answer(ok:=False))
        UI(Sub(f) Assert.Null(f.memory(12)))
        Post(Sub(f) f.butMemSet.PerformClick())
        Answer()
        UI(Sub(f)
               ' OK stores the row in the memory file's format and sets mem_loc_changed.
               Assert.Equal("mem=12,07100.000,LSB,19:00,00:00,news", f.memory(12))
               Assert.True(f.mem_loc_changed)
           End Sub)
    End Sub

    <Fact>
    Public Sub LocalRecall_TunesTheMemory_AndTheMatchShowsHowClose()
        ' At 7103 kHz the nearest memory is 7 at 7100, 3 kHz off. The match box turns yellow and
        ' MemFreqHigh shows 3.
        Start("ini_freq=07103.000" & vbCrLf & "ini_mode=LSB" & vbCrLf, Mem78)
        UI(Sub(f)
               Assert.Equal("7", f.txtMemMatch.Text)
               Assert.Equal(Color.Yellow, f.txtMemMatch.BackColor)
               Assert.Equal(3, f.MemFreqHigh.Value)
           End Sub)
        Post(Sub(f) f.butMemSet.PerformClick())
        ' Set with no location chosen is refused.
        Assert.Equal("No memory location selected!", Answer())
        Post(Sub(f)
                 ' Keys 6 then 1 make 61, past the last location, 60.
                 f.butMem6.PerformClick()
                 f.butMem1.PerformClick()
             End Sub)
        Assert.Equal("Memory 61 exceeds memory 60 location", Answer())
        UI(Sub(f)
               ' After the refused 61, key 8 picks memory 8. An exact tune turns the match box
               ' lime green and the tuned box shows MEM.
               f.butMem8.PerformClick()
               f.butMemSet.PerformClick()
               Assert.Equal("05975.000", f.txtMemFreq.Text)
               Assert.Equal("news", f.txtMemComment.Text)
               Assert.Equal("8", f.txtMemMatch.Text)
               Assert.Equal(Color.LimeGreen, f.txtMemMatch.BackColor)
               Assert.Equal("MEM", f.txtMemTuned.Text)
           End Sub)
        Assert.Equal({"FRQ 05975.000", "MOD AM"}, Sent().Skip(2))
    End Sub

    <Fact>
    Public Sub FastTunePlusAndMinus_ReachSixtyAndOne_AndWrap()
        Start(Ini7100, "mem=01,01000.000,AMW,00:00,00:00,one" & vbCrLf & "mem=02,02000.000,AMN,00:00,00:00,two" & vbCrLf &
                       "mem=59,05900.000,USB,00:00,00:00,fifty-nine" & vbCrLf & "mem=60,06000.000,LSB,00:00,00:00,sixty" & vbCrLf)
        Dim steps As New List(Of String)
        UI(Sub(f)
               ' Fast tune picks 59 with keys 5 and 9. Plus gives 60, plus again wraps to 1, and
               ' minus wraps back to 60. From 2, minus gives 1. cur_mem has no leading zero.
               f.butFTune.PerformClick()
               f.butMem5.PerformClick()
               f.butMem9.PerformClick()
               f.butMemSet.PerformClick()
               For Each key As Button In {f.butMemPlus, f.butMemPlus, f.butMemMinus}
                   key.PerformClick()
                   steps.Add(f.cur_mem)
               Next
               f.butMem2.PerformClick()
               f.butMemSet.PerformClick()
               f.butMemMinus.PerformClick()
               steps.Add(f.cur_mem)
           End Sub)
        Assert.Equal({"60", "1", "60", "1"}, steps)
        ' The second-to-last command is memory 1's frequency, sent by the last minus.
        Assert.Equal("FRQ 01000.000", Sent()(Sent().Count - 2))
    End Sub

    <Fact>
    Public Sub HF150Load_StoresEveryMemoryThenRestoresFrequencyAndMode()
        Start(Ini7100, Mem78)
        ' Load puts Set into receiver-load mode, and Set asks for confirmation first.
        UI(Sub(f) f.butMemLoad.PerformClick())
        Post(Sub(f) f.butMemSet.PerformClick())
        Assert.Contains("Are you sure you want to load HF-150 Receiver Memories?", Answer())
        ' Expected count: 2 from the start, plus 3 for each of the 60 locations (FRQ, MOD, STO),
        ' plus 2 to restore, which is 184. The long wait allows for the slow pace.
        WaitFor(Function() Sent().Count = 2 + 3 * 60 + 2, 240)
        Dim commands As List(Of String) = Sent()
        ' Skipping 2 + 18 commands passes six locations, so the next triple belongs to memory 7.
        ' STO has two spaces before a one-digit number.
        Assert.Equal({"FRQ 07100.000", "MOD LSB", "STO  7"}, commands.Skip(2 + 3 * 6).Take(3))
        ' After STO 60, the frequency and mode from before the load are sent again.
        Assert.Equal({"STO  60", "FRQ 07100.000", "MOD LSB"}, commands.Skip(commands.Count - 3))
    End Sub

    <Fact>
    Public Sub MemoryList_SelectingARowTunes_AndRecallMovesTheSelection()
        Start(Ini7100, Mem78)
        UI(Sub(f)
               ' The list always has 60 rows, and row index 7 holds memory 8. Selecting it tunes,
               ' and recalling memory 7 moves the selection to index 6.
               f.MemoryToolStripMenuItem.PerformClick()
               Dim rows As ListBox = MyProject.Forms.MemoryList.ListBox_LocalMemory
               Assert.Equal(60, rows.Items.Count)
               Assert.Equal("08  05975.000  AMW  19:00  20:00  news", rows.Items(7))
               rows.SelectedIndex = 7
               Assert.Equal("05975.000", f.cur_freq)
               f.butMem7.PerformClick()
               f.butMemSet.PerformClick()
               Assert.Equal(6, rows.SelectedIndex)
               Assert.Equal("LSB", f.cur_mode)
           End Sub)
        Assert.Equal({"FRQ 05975.000", "MOD AM", "FRQ 07100.000", "MOD LSB"}, Sent().Skip(2))
    End Sub

    <Fact>
    Public Sub MemoryFile_ModeThatIsOnlyAFragment_IsRefused()
        ' "SB " is only part of a mode, so the file line is refused. It is the only dialog before
        ' TEST MODE, and memory 7 stays empty.
        Dim said As List(Of String) = Start(Ini7100, "mem=07,07100.000,SB ,00:00,00:00,x" & vbCrLf)
        Assert.Equal({"hf150-mem.ini file mode is invalid - mem=07,07100.000,SB ,00:00,00:00,x"}, said)
        UI(Sub(f) Assert.Null(f.memory(7)))
    End Sub

End Class
