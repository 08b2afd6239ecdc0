' Drives a radio control's operator screen: a band bar for the current frequency, a one-slot
' scratch memory, a notepad kept in note_file, frequency and memory scans, and checks of memory
' and user tuning file lines. Each scan runs as a loop inside its Start click handler on the UI
' thread. Application.DoEvents and Scan_Delay let the Stop, Pause and tuning-mode handlers run
' during that loop, and they talk to it only through the shared scan_stop and scan_pause flags.
' File line checks report through valid_file_data and show Error_Message for the first failure
' found.
Imports System.Threading
Imports System.Drawing.Color
Imports System.IO.Ports
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization

Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses one of six fixed bands for the frequency in kHz, sets the two end labels to match,
    ''' and puts the frequency's position within that band on FrequencyBar.
    ''' </summary>
    Private Sub TunerBar(ByVal frequency As String)
        Dim percent As Integer
        Dim min As Integer
        Dim max As Integer
        Dim current As Integer

        ' Val reads the leading number of the string, and storing it in an Integer rounds away any
        ' fractional kHz, so "7055.6" becomes 7056.
        current = Val(frequency)
        ' Select Case True takes the first Case whose test is True. Every band includes its lower
        ' bound and excludes its upper one, except the 10000-30000 band, which also takes exactly
        ' 30000.
        Select Case True
            Case current >= min_freq And current < 100
                max = 100
                min = min_freq
                lblFreqBar1.Text = "30kHz"
                lblFreqBar2.Text = "100kHz"

            Case current >= 100 And current < 1000
                max = 1000
                min = 100
                lblFreqBar1.Text = "100kHz"
                lblFreqBar2.Text = "1MHz"

            Case current >= 1000 And current < 5000
                max = 5000
                min = 1000
                lblFreqBar1.Text = "1MHz"
                lblFreqBar2.Text = "5MHz"

            Case current >= 5000 And current < 10000
                max = 10000
                min = 5000
                lblFreqBar1.Text = "5MHz"
                lblFreqBar2.Text = "10MHz"

            Case current >= 10000 And current <= 30000
                max = 30000
                min = 10000
                lblFreqBar1.Text = "10MHz"
                lblFreqBar2.Text = "30MHz"

            ' Above 30000 the labels stay those of the 10-30 MHz band, but the range runs to
            ' 1000000000, so the bar only shows that the frequency is past the top band.
            Case current > 30000
                max = 1000000000
                min = 10000
                lblFreqBar1.Text = "10MHz"
                lblFreqBar2.Text = "30MHz"

        End Select
        ' Integer division scales the position within the band to 0..100. For example, 7000 in the
        ' 5000-10000 band gives 100*2000\5000 = 40, two fifths of full scale. Above 30000
        ' the 10000-1000000000 range leaves the result near zero.
        percent = 100 * (current - min) \ (max - min)
        FrequencyBar.Value = percent
        ' A computed 0, such as 30000 kHz in the top case (100*20000\999990000), is raised to 1,
        ' so the bar never looks empty.
        If FrequencyBar.Value < 1 Then FrequencyBar.Value = 1
    End Sub



#Region " Scratch Pad"

    ''' <summary>
    ''' Keeps the current frequency and mode in the scratch fields and enables Recall. Each save
    ''' replaces the previous one.
    ''' </summary>
    Private Sub butScratchSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butScratchSave.Click

        scratch_freq = cur_freq
        scratch_mode = cur_mode
        scratch_data = True
        lblScratchFreq.Text = scratch_freq
        lblScratchMode.Text = scratch_mode
        butScratchRecall.Enabled = True
    End Sub

    ''' <summary>
    ''' Recall tunes through the same path as a typed frequency. It loads set_freq, clicks
    ''' butFreqSet, and then applies the saved mode.
    ''' </summary>
    Private Sub butScratchRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butScratchRecall.Click
        If scratch_data = True Then
            set_freq = scratch_freq
            butFreqSet.PerformClick()
            ModeSet(scratch_mode)
        Else
            butScratchRecall.Enabled = False
        End If

    End Sub
#End Region

#Region " Notepad Page"
    ''' <summary>
    ''' Unknown mode strings select nothing. An empty string falls back to AMW.
    ''' </summary>
    Public Sub ModeSet(ByVal setmode As String)
        WriteLog("=> ModeSet(" & setmode & ")")
        ' PerformClick raises the radio button's Click event as if the user had clicked it, so the
        ' mode is changed by that button's own handling.
        Select Case setmode
            Case "LSB"
                rbLSB.PerformClick()
            Case "USB"
                rbUSB.PerformClick()
            Case "AMN"
                rbAMN.PerformClick()
            Case "AMW"
                rbAMW.PerformClick()
            Case "ASD"
                rbASD.PerformClick()
            Case "ASF"
                rbASF.PerformClick()
            Case "ASL"
                rbASL.PerformClick()
            Case "ASU"
                rbASU.PerformClick()
            Case ""
                rbAMW.PerformClick()

        End Select
        WriteLog("<= ModeSet(" & setmode & ")")
    End Sub

    ''' <summary>
    ''' Only one backup is kept. A second Clear replaces it with whatever is in the box at that
    ''' moment, even an empty text.
    ''' </summary>
    Private Sub butNotepadClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNotepadClear.Click
        notepad_backup = txtNotepad.Text
        txtNotepad.Text = ""

    End Sub
    ''' <summary>
    ''' Loads the saved notepad, if the file exists, and adds a clock-stamped " Startup:" line, then
    ''' scrolls to the end. A missing file leaves the box unchanged.
    ''' </summary>
    Public Sub Read_Notepad_Data()
        Dim in_file As String

        WriteLog("=> Read_Notepad_Data()")
        If My.Computer.FileSystem.FileExists(note_file) Then
            in_file = My.Computer.FileSystem.ReadAllText(note_file)
            txtNotepad.Text = in_file
            ' Write_Notepad_Data saves the whole box, so once it runs, each session's startup line
            ' stays in the file after the older ones.
            txtNotepad.Text = txtNotepad.Text & vbCrLf & txtClock.Text & " Startup:" & vbCrLf
            butNotepadBot.PerformClick()
        End If
        WriteLog("<= Read_Notepad_Data()")
    End Sub
    Public Sub Write_Notepad_Data()
        WriteLog("=> Write_Notepad_Data()")
        ' The False argument overwrites note_file with the box's full text instead of appending to
        ' it.
        My.Computer.FileSystem.WriteAllText(note_file, txtNotepad.Text, False)
        WriteLog("<= Write_Notepad_Data()")
    End Sub
    ''' <summary>
    ''' A double-click starts a new log line with the clock, current frequency and mode, ending in
    ''' ": " so a note can be typed after it, and scrolls so that line is visible.
    ''' </summary>
    Private Sub txtNotepad_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNotepad.MouseDoubleClick

        txtNotepad.Text = txtNotepad.Text & vbCrLf & txtClock.Text & " " & cur_freq & " " & cur_mode & ": "

        butNotepadBot.PerformClick()

    End Sub

    ''' <summary>
    ''' Runs on every change, including the ones this code makes by appending or restoring text.
    ''' </summary>
    Private Sub txtNotepad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotepad.TextChanged
        Notepad_Check_Size(txtNotepad.Text)

    End Sub


    ''' <summary>
    ''' Memory_Display runs again on each keystroke in the match box.
    ''' </summary>
    Private Sub txtMemMatch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMemMatch.TextChanged
        Memory_Display(txtMemMatch.Text)

    End Sub

    Private Sub butNotePadRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNotePadRestore.Click
        ' The backup goes before the current text, so anything typed since Clear ends up below the
        ' restored part.
        txtNotepad.Text = notepad_backup & vbCrLf & txtNotepad.Text
        butNotepadBot.PerformClick()
    End Sub

#End Region

#Region " Scan Page"

    ''' <summary>
    ''' Clears all eight mode radio buttons, leaving no mode shown as selected.
    ''' </summary>
    Private Sub NoModeSelected()
        rbLSB.Checked = False
        rbUSB.Checked = False
        rbAMN.Checked = False
        rbAMW.Checked = False
        rbASD.Checked = False
        rbASF.Checked = False
        rbASL.Checked = False
        rbASU.Checked = False

    End Sub
    ''' <summary>
    ''' These three handlers do not test Checked, so each one also runs, and sets the flags, when
    ''' its button is being unchecked.
    ''' </summary>
    Private Sub rbManualTune_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbManualTune.CheckedChanged
        txtTuningMode.Text = "Manual Tune"
        no_scan = True
        freq_scan = False
        mem_scan = False
        grpFreqScan.Enabled = False
        grpMemScan.Enabled = False
        ' Setting scan_stop makes any running scan loop leave at its next check, so changing the
        ' tuning mode ends a scan.
        scan_stop = True

    End Sub

    Private Sub rbFrequencyScan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFrequencyScan.CheckedChanged
        txtTuningMode.Text = "Frequency Scan-Stopped"
        no_scan = False
        freq_scan = True
        mem_scan = False
        grpFreqScan.Enabled = True
        grpMemScan.Enabled = False
        scan_stop = True

    End Sub

    Private Sub rbMemoryScan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMemoryScan.CheckedChanged
        txtTuningMode.Text = "Memory Scan-Stopped"
        no_scan = False
        freq_scan = False
        mem_scan = True
        grpFreqScan.Enabled = False
        grpMemScan.Enabled = True
        scan_stop = True

    End Sub


    ''' <summary>
    ''' Writing Text inside its own TextChanged raises the event again only when the text actually
    ''' changes. The repeat ends once Validate_Frequency returns its input unchanged.
    ''' </summary>
    Private Sub txtScanF1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScanF1.TextChanged
        txtScanF1.Text = Validate_Frequency(txtScanF1.Text)
        scan_F1 = Format_Frequency(txtScanF1.Text)
    End Sub

    Private Sub txtScanF2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScanF2.TextChanged
        txtScanF2.Text = Validate_Frequency(txtScanF2.Text)
        scan_F2 = Format_Frequency(txtScanF2.Text)
    End Sub

    ''' <summary>
    ''' Checks run in order and only the first failure is reported. Start must be non-empty and
    ''' within min_freq..max_freq, End the same, and End must be strictly above Start. For example,
    ''' 7000 to 7000 is refused.
    ''' </summary>
    Private Sub butFreqScanStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqScanStart.Click

        If scan_F1 = "" Or scan_F2 = "" Then
            Error_Message.txtError_Message.Text = "You must enter a Start and End Frequency for scan"
            Error_Message.ShowDialog()
        ElseIf Val(scan_F1) < min_freq Then
            Error_Message.txtError_Message.Text = "Start Frequency below" & min_freq & " kHz"
            Error_Message.ShowDialog()
        ElseIf Val(scan_F1) > max_freq Then
            Error_Message.txtError_Message.Text = "Start Frequency exceeds" & max_freq & " kHz"
            Error_Message.ShowDialog()
        ElseIf Val(scan_F2) < min_freq Then
            Error_Message.txtError_Message.Text = "End Frequency below" & min_freq & " kHz"
            Error_Message.ShowDialog()
        ElseIf Val(scan_F2) > max_freq Then
            Error_Message.txtError_Message.Text = "End Frequency exceeds" & max_freq & " kHz"
            Error_Message.ShowDialog()
        ElseIf Val(scan_F2) <= Val(scan_F1) Then
            Error_Message.txtError_Message.Text = "End Frequency must be greater than Start frequency"
            Error_Message.ShowDialog()
        Else

            ' Disabling Start stops the click from re-entering while DoEvents is running. Stop and
            ' Pause are enabled so their handlers can change the flags this loop reads.
            butFreqScanStop.Enabled = True
            butFreqScanPause.Enabled = True
            butFreqScanStart.Enabled = False
            scan_pause = False
            scan_stop = False
            scan_running = True
            txtTuningMode.Text = "Frequency Scan-Running"
            ' Each pass steps from scan_F1 up to the first value above scan_F2, tuning each step.
            Do
                set_freq = Val(scan_F1)
                Do Until Val(set_freq) > Val(scan_F2)
                    ' Exit Sub leaves at once. Resetting the buttons is left to whichever handler
                    ' set scan_stop.
                    If scan_stop = True Then Exit Sub
                    ' While paused, the loop waits in 500 ms slices and wakes when Pause is
                    ' clicked again or Stop sets scan_stop.
                    If scan_pause = True Then
                        Do Until scan_stop = True Or scan_pause = False
                            Scan_Delay(500)
                        Loop
                    End If
                    ' Tuning goes through butFreqSet's handler, and txtFreq then shows cur_freq as
                    ' that handler left it.
                    butFreqSet.PerformClick()
                    txtFreq.Text = cur_freq
                    Application.DoEvents()
                    ' The delay combo box is read again on every step, so a change made during a
                    ' scan takes effect at the next frequency.
                    Scan_Delay(Val(cbScanFDelay.Text))
                    ' The next step is built from cur_freq, the frequency actually tuned, and not
                    ' from set_freq. With cur_freq 7000 and a step of 5, the next target is 7005
                    ' before Frequency_Limit is applied.
                    set_freq = Val(cur_freq) + Val(cbScanFStep.Text)
                    set_freq = Frequency_Limit(set_freq)
                Loop
            Loop While freq_scan_loop = True
            ' After a single pass, clicking Stop resets the flags and buttons just as a user's
            ' Stop would.
            butFreqScanStop.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Resets the shared flags that the running loop polls and returns all three buttons and the
    ''' Pause label and colour to their idle state.
    ''' </summary>
    Private Sub butFreqScanStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqScanStop.Click
        scan_pause = False
        scan_stop = True
        scan_running = False
        txtTuningMode.Text = "Frequency Scan-Stopped"
        butFreqScanPause.Text = "Pause"
        butFreqScanPause.Enabled = False
        butFreqScanStop.Enabled = False
        butFreqScanPause.BackColor = Orange
        butFreqScanStart.Enabled = True

    End Sub

    ''' <summary>
    ''' Toggles scan_pause. The running loop picks up the change at its next check.
    ''' </summary>
    Private Sub butFreqScanPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqScanPause.Click
        If scan_pause = True Then
            scan_pause = False
            butFreqScanPause.Text = "Pause"
            txtTuningMode.Text = "Frequency Scan-Running"
        Else
            scan_pause = True
            butFreqScanPause.Text = "Cont."
            txtTuningMode.Text = "Frequency Scan-Paused"
        End If

    End Sub

    ''' <summary>
    ''' The box holds the text after Memory_Limit, and scan_M1 copies it for the Start checks.
    ''' </summary>
    Private Sub txtScanM1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScanM1.TextChanged
        txtScanM1.Text = Memory_Limit(txtScanM1.Text)
        scan_M1 = txtScanM1.Text
    End Sub


    Private Sub txtScanM2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScanM2.TextChanged
        txtScanM2.Text = Memory_Limit(txtScanM2.Text)
        scan_M2 = txtScanM2.Text
    End Sub

    ''' <summary>
    ''' The checks follow the frequency scan's pattern against mem_min and mem_max, and End must be
    ''' strictly above Start.
    ''' </summary>
    Private Sub butMemScanStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemScanStart.Click
        Dim mem_index As Integer
        Dim e_mem As Integer

        If scan_M1 = "" Or scan_M2 = "" Then
            Error_Message.txtError_Message.Text = "You must enter a Start and End Memory for scan"
            Error_Message.ShowDialog()
        ElseIf Val(scan_M1) < mem_min Then
            Error_Message.txtError_Message.Text = "Start Memory " & scan_M1 & " below Memory " & mem_min
            Error_Message.ShowDialog()
        ElseIf Val(scan_M1) > mem_max Then
            Error_Message.txtError_Message.Text = "Start Memory " & scan_M1 & " exceeds Memory " & mem_max
            Error_Message.ShowDialog()
        ElseIf Val(scan_M2) < mem_min Then
            Error_Message.txtError_Message.Text = "End Memory " & scan_M2 & " below Memory " & mem_min
            Error_Message.ShowDialog()
        ElseIf Val(scan_M2) > mem_max Then
            Error_Message.txtError_Message.Text = "End Memory " & scan_M2 & " exceeds Memory " & mem_max
            Error_Message.ShowDialog()
        ElseIf Val(scan_M2) <= Val(scan_M1) Then
            Error_Message.txtError_Message.Text = "End Memory " & scan_M2 & " must be greater than Start Memory " & scan_M1
            Error_Message.ShowDialog()
        Else

            ' The memory scan uses the same scan_stop, scan_pause and scan_running flags as the
            ' frequency scan, so the two scans share one set of state.
            scan_pause = False
            scan_stop = False
            scan_running = True
            butMemScanStop.Enabled = True
            butMemScanPause.Enabled = True
            butMemScanStart.Enabled = False
            txtTuningMode.Text = "Memory Scan-Running"
            Do
                set_mem = CInt(Val(scan_M1))
                ' The bounds are read again at the top of every pass. A For loop fixes its end
                ' value when it starts, so an edit to scan_M2 during a scan applies from the next
                ' pass.
                Dim s As Integer = CInt(Val(scan_M1))
                e_mem = CInt(Val(scan_M2))
                For mem_index = s To e_mem
                    set_mem = mem_index
                    set_mem = Memory_Limit(set_mem)
                    If scan_stop = True Then Exit Sub
                    If scan_pause = True Then
                        Do Until scan_stop = True Or scan_pause = False
                            Scan_Delay(500)
                        Loop
                    End If
                    ' When the MemoryList form is open, the memory is chosen by setting its list's
                    ' SelectedIndex to the memory number minus one, so memory 5 selects row 4.
                    ' Otherwise Memory_Tune is called directly.
                    If MemoryList.form_loaded = True Then
                        MemoryList.ListBox_LocalMemory.SelectedIndex = CInt(Val(set_mem)) - 1
                    Else
                        Memory_Tune(set_mem)
                    End If
                    Application.DoEvents()
                    Scan_Delay(Val(cbScanMDelay.Text))
                Next
            Loop While mem_scan_loop = True
            ' After one pass with mem_scan_loop False, the scan ends through Stop's handler, which
            ' restores the idle state.
            butMemScanStop.PerformClick()
        End If
    End Sub

    Private Sub butMemScanPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemScanPause.Click
        If scan_pause = True Then
            scan_pause = False
            butMemScanPause.Text = "Pause"
            txtTuningMode.Text = "Memory Scan-Running"
        Else
            scan_pause = True
            butMemScanPause.Text = "Cont."
            txtTuningMode.Text = "Memory Scan-Paused"
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the frequency Stop, and because the flags are shared it stops whichever scan is
    ''' running.
    ''' </summary>
    Private Sub butMemScanStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemScanStop.Click
        scan_pause = False
        scan_stop = True
        scan_running = False
        txtTuningMode.Text = "Memory Scan-Stopped"
        butMemScanPause.Text = "Pause"
        butMemScanPause.Enabled = False
        butMemScanStop.Enabled = False
        butMemScanPause.BackColor = Orange
        butMemScanStart.Enabled = True

    End Sub
    ''' <summary>
    ''' For example, 250 runs the loop at 1, 101 and 201, giving three slices and 300 ms.
    ''' </summary>
    Private Sub Scan_Delay(ByVal time As Integer)

        ' Sleeps in slices of 100 ms with DoEvents between them to keep the form responsive. The
        ' total rounds up to a whole number of slices, and a time below 1 returns at once.
        For count = 1 To time Step 100
            Thread.Sleep(100)
            Application.DoEvents()
        Next
    End Sub

#End Region

#Region " Tuning Guide"

    ''' <summary>
    ''' Putting the caret at position 0 and calling ScrollToCaret brings the top of the notes into
    ''' view.
    ''' </summary>
    Private Sub butNotepadTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNotepadTop.Click
        txtNotepad.SelectionStart = 0
        txtNotepad.ScrollToCaret()

    End Sub

    ''' <summary>
    ''' Other notepad code clicks this button after appending, so new text is scrolled into view.
    ''' </summary>
    Private Sub butNotepadBot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNotepadBot.Click
        txtNotepad.SelectionStart = txtNotepad.TextLength

        txtNotepad.ScrollToCaret()
    End Sub
#End Region

#Region " Tool Menus"

    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' An open MemoryList is restored from minimized and made topmost instead of being shown a
    ''' second time.
    ''' </summary>
    Private Sub MemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryToolStripMenuItem.Click

        WriteLog("=> MemoryToolStripMenuItem_Click()")
        If MemoryList.form_loaded = True Then
            MemoryList.WindowState = FormWindowState.Normal
            MemoryList.TopMost = True
        Else
            MemoryList.Show()
        End If
        WriteLog("<= MemoryToolStripMenuItem_Click()")
    End Sub

    ''' <summary>
    ''' Checks one line of a memory file or a user tuning file. The result is left in
    ''' valid_file_data, which the caller reads after the call.
    ''' </summary>
    Public Sub Validate_File_Data(ByVal data As String)
        Dim line As String  'the input line
        Dim mem_data As Boolean
        Dim this_mem As String 'the memory location entered by user, for validation
        Dim this_freq As String 'the frequency entered by user
        Dim this_mode As String 'the mode entered by user
        Dim this_time1 As String 'The first time entered by user
        Dim this_time2 As String 'The second time entered by user
        Dim this_note As String

        Dim i As Integer 'loop counter
        Dim l As Integer 'length
        Dim user_error As String = ""

        ' Comment lines return with the value still True. Any failed check sets it to False, shows
        ' the message with the whole line, and returns at once.
        valid_file_data = True 'start off assuming good data 

        mem_data = False
        Dim error_string As String
        line = LTrim(data)
        line = RTrim(line)

        'first make sure not a comment
        If InStr(valid_comment_chars, Mid(line, 1, 1)) > 0 Then Exit Sub

        ' A "mem=" prefix selects the memory file's fixed column layout. After the prefix is
        ' removed, "05,000007000,USB,08:00,09:30,News" has memory in 1-2, frequency in 4-12, mode
        ' in 14-16, times in 18-22 and 24-28, a note from 30, and commas at 3, 13, 17, 23 and 29.
        If Mid(line, 1, 4) = "mem=" Then
            mem_data = True
            line = Mid(line, 5)
        End If
        If mem_data = True Then

            ' The message prefix is mem_file without its first two characters.
            user_error = Mid(mem_file, 3) & " file "

            ' Mid past the end of the string returns an empty string, which is not a comma, so a
            ' line too short to reach column 29 fails here.
            If Mid(line, 3, 1) <> "," Or Mid(line, 13, 1) <> "," Or Mid(line, 17, 1) <> "," Or Mid(line, 23, 1) <> "," Or Mid(line, 29, 1) <> "," Then
                Error_Message.txtError_Message.Text = user_error & "incorrect format - " & data

                Error_Message.ShowDialog()
                valid_file_data = False
                Exit Sub
            End If

            this_mem = Mid(line, 1, 2)
            this_freq = Mid(line, 4, 9)
            this_mode = Mid(line, 14, 3)
            this_time1 = Mid(line, 18, 5)
            this_time2 = Mid(line, 24, 5)
            this_note = Mid(line, 30)
        Else

            user_error = user_tuning_file & " "
            ' The user file has no memory column. Frequency is in 1-9, mode in 11-13, times in
            ' 15-19 and 21-25, a note from 27, and commas at 10, 14, 20 and 26.
            If Mid(line, 10, 1) <> "," Or Mid(line, 14, 1) <> "," Or Mid(line, 20, 1) <> "," Or Mid(line, 26, 1) <> "," Then

                Error_Message.txtError_Message.Text = user_error & "incorrect format - " & data
                Error_Message.ShowDialog()
                valid_file_data = False
                Exit Sub
            End If

            ' The fixed "01" is put through the same memory checks, so it passes only while 1 lies
            ' between mem_min and mem_max.
            this_mem = "01"
            this_freq = Mid(line, 1, 9)
            this_mode = Mid(line, 11, 3)
            this_time1 = Mid(line, 15, 5)
            this_time2 = Mid(line, 21, 5)
            this_note = Mid(line, 27)


        End If


        'validate Memory

        l = Len(this_mem)
        ' Each character must appear in valid_mem_digits. The range check below runs only after
        ' this passes.
        For i = 1 To l
            If InStr(valid_mem_digits, Mid(this_mem, i, 1)) = 0 Then

                Error_Message.txtError_Message.Text = user_error & "memory has invalid characters - " & data
                Error_Message.ShowDialog()
                valid_file_data = False
                Exit Sub
            End If
        Next

        If Val(this_mem) < mem_min Or Val(this_mem) > mem_max Then

            Error_Message.txtError_Message.Text = user_error & "memory out of bounds - " & data

            Error_Message.ShowDialog()
            valid_file_data = False
            Exit Sub
        End If

        ' Each character of the 9-character frequency field must appear in valid_freq_digits, and
        ' then its Val must lie within min_freq..max_freq.
        l = Len(this_freq)
        For i = 1 To l
            If InStr(valid_freq_digits, Mid(this_freq, i, 1)) = 0 Then

                Error_Message.txtError_Message.Text = user_error & "frequency has invalid characters - " & data
                Error_Message.ShowDialog()
                valid_file_data = False
                Exit Sub
            End If
        Next

        If Val(this_freq) < min_freq Or Val(this_freq) > max_freq Then

            Error_Message.txtError_Message.Text = user_error & "frequency out of bounds - " & data

            Error_Message.ShowDialog()

            valid_file_data = False
            Exit Sub
        End If

        ' this_mode is accepted only as one whole token of valid_modes.
        If InStr(" " & valid_modes & " ", " " & this_mode & " ") = 0 Then

            Error_Message.txtError_Message.Text = user_error & "mode is invalid - " & data

            Error_Message.ShowDialog()

            valid_file_data = False
            Exit Sub
        End If

        ' An empty return from validate_time means the time passed, and anything else is the
        ' reason it failed.
        error_string = validate_time(this_time1)
        If error_string <> "" Then

            Error_Message.txtError_Message.Text = user_error & "Time 1 " & error_string & " - " & data

            Error_Message.ShowDialog()

            valid_file_data = False
            Exit Sub
        End If
        error_string = validate_time(this_time2)
        If error_string <> "" Then

            Error_Message.txtError_Message.Text = user_error & "Time 2 " & error_string & " - " & data

            Error_Message.ShowDialog()

            valid_file_data = False
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Returns "" for a good time, or the time followed by the first problem found. Each character
    ''' must be in valid_time_digits, the third must be ":", hours must be at most 23 and minutes at
    ''' most 59. For example, "12:75" gives "12:75 minutes is invalid".
    ''' </summary>
    Private Function validate_time(ByVal this_time As String) As String

        ' this "12:34"
        validate_time = ""
        Dim user_error As String = this_time & " "

        Dim i As Integer 'loop counter
        Dim l As Integer 'length

        l = Len(this_time)
        For i = 1 To l
            If InStr(valid_time_digits, Mid(this_time, i, 1)) = 0 Then
                Return user_error & "has invalid characters"

            End If
        Next

        If Mid(this_time, 3, 1) <> ":" Then
            Return user_error & "has invalid format"

        End If

        ' Val reads only the two hour characters, so "24:00" fails here with "hours is invalid".
        If Val(Mid(this_time, 1, 2)) > 23 Then
            Return user_error & "hours is invalid"

        End If

        If Val(Mid(this_time, 4, 2)) > 59 Then
            Return user_error & "minutes is invalid"

        End If
        ' Reaching this point means every check passed, so the empty value set at the top is
        ' returned.
        Return validate_time
    End Function

    ''' <summary>
    ''' Brings an open UserTuningList to the front. Otherwise it asks for a tuning file, loads it,
    ''' and shows the list.
    ''' </summary>
    Private Sub UserFileTuneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserFileTuneToolStripMenuItem.Click
        Dim file_data As String
        WriteLog("=> UserFileTuneToolStripMenuItem_Click()")
        If UserTuningList.form_loaded = True Then
            UserTuningList.WindowState = FormWindowState.Normal
            UserTuningList.TopMost = True
        Else

            ' The dialog opens in the folder of the running assembly. Its CodeBase is a URI, so it
            ' is turned into a local path before the directory is taken.
            OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).LocalPath)
            OpenFileDialog1.FileName = "*.txt"
            ' And evaluates both tests. The FileName check only runs alongside the OK result.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK And Not IsNothing(OpenFileDialog1.FileName) Then
                ' The full path is kept in user_tuning_file, so a file in any folder is read from
                ' where it was chosen.
                file_data = OpenFileDialog1.FileName

                user_tuning_file = file_data

                ' Picking the same file as last time keeps user_list_last_index, and a different
                ' file resets it to 0.
                If file_data = user_list_last_filename Then
                Else
                    user_list_last_index = 0
                End If
                user_list_last_filename = file_data

                Read_User_Tuning_Data("instant")

                UserTuningList.Show()
            End If
        End If
        WriteLog("<= UserFileTuneToolStripMenuItem_Click()")
    End Sub

#End Region


End Class
