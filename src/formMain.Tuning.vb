' Tuning side of the main form: the frequency keypad, step buttons and band box all feed the
' shared set_freq string, and butFreqSet formats it, sends it to the radio as an "FRQ" command
' through SendSerialData, then makes it cur_freq and refreshes the display. Serial setup runs
' GetSerialPortNames before SetPort, so the port_present and port_selected flags are fixed before
' any command is sent. With no port at all, the form switches to a test mode in which commands are
' only timed, not written. A parallel keypad edits a memory number, and a clock timer also blinks
' the scan pause buttons.
Imports System.IO.Ports

Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each mode radio button shows its constant in txtMode and passes the matching three-letter
    ''' code to Mode; the five handlers differ only in that code.
    ''' </summary>
    Private Sub rbAMN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAMN.Click

        txtMode.Text = AMN
        Call Mode("AMN")

    End Sub

    Private Sub rbASD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbASD.Click

        txtMode.Text = ASD
        Call Mode("ASD")

    End Sub

    Private Sub rbASF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbASF.Click

        txtMode.Text = ASF
        Call Mode("ASF")

    End Sub

    Private Sub rbASL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbASL.Click

        txtMode.Text = ASL
        Call Mode("ASL")

    End Sub

    Private Sub rbASU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbASU.Click

        txtMode.Text = ASU
        Call Mode("ASU")

    End Sub

    ''' <summary>
    ''' port_name is cleared before the scan and then set from set_port, which GetSerialPortNames
    ''' fills only when the saved ini_port is among the detected ports; otherwise SetPort gets an
    ''' empty name and, if ports exist, enters test mode.
    ''' </summary>
    Private Sub InitSerialPort()

        Call WriteLog("=> InitSerialPort()")

        port_name = ""

        Call GetSerialPortNames()

        port_name = set_port

        Call SetPort(port_name)

        Call WriteLog("<= InitSerialPort()")

    End Sub

    ''' <summary>
    ''' Flags, caption, background and the light are reset before scanning, so every rescan starts
    ''' from the "no port chosen" state and only a detected match can turn it back.
    ''' </summary>
    Private Sub GetSerialPortNames()

        Call WriteLog("=> GetSerialPortNames()")

        port_present = False
        port_selected = False
        txtPort.Text = ""
        set_port = ""
        cbPortSelect.Items.Clear()
        test_banner = ""
        Me.Text = program_banner & test_banner
        Me.BackColor = SystemColors.Control
        ComLight.FillColor = Color.Red
        log_data = log_data & "Detected Serial Ports: "

        'Get a list of serial port names.
        For Each sp As String In My.Computer.Ports.SerialPortNames

            ' Only names whose first three letters are "com", compared without regard to case, are
            ' offered in the combo box and count as a present port.
            If StrComp(sp.Substring(0, 3), "com", CompareMethod.Text) = 0 Then
                cbPortSelect.Items.Add(sp)
                port_present = True
                ' The saved port is preselected only when it appears in this scan, which also
                ' turns the light green; a saved port that has vanished leaves port_selected
                ' False.
                If sp = ini_port Then
                    set_port = ini_port
                    cur_port = set_port
                    port_selected = True
                    ComLight.FillColor = Color.Green
                End If
                log_data = log_data & sp & " "
            End If

        Next sp

        Call WriteLog(log_data)

        ' port_present stays False here, which makes SendSerialData only sleep and SetPort do
        ' nothing, so the program keeps running without hardware.
        If port_present = False Then
            Error_Message.txtError_Message.Text = "No COM ports available on system! - TEST MODE ENTERED"
            Error_Message.ShowDialog()
            test_banner = "WARNING - RUNNING IN TEST MODE!"
            Me.Text = program_banner & test_banner
            Me.BackColor = Color.Bisque
        End If

        Call WriteLog("<= GetSerialPortNames()")

    End Sub

    ''' <summary>
    ''' The UI thread blocks for the whole call: the cursor and a red light mark the wait, and both
    ''' are restored even in test mode, where only the FRQ delay is slept. A failure to open the
    ''' port propagates out of this method and leaves the light red.
    ''' </summary>
    Private Sub SendSerialData(ByVal data As String)

        Call WriteLog("=> SendSerialData(" & data & ")")

        Me.Cursor = Cursors.AppStarting
        ComLight.FillColor = Color.Red

        If port_present = False Or port_selected = False Then

            System.Threading.Thread.Sleep(delay_frq)

        Else

            If port_name <> "" Then

                ' The delay is picked from the command's first three letters, so callers must
                ' start data with FRQ, MOD, RCL or STO to get the matching delay.
                If Mid(data, 1, 3) = "FRQ" Then
                    serial_timeout = delay_frq
                End If
                If Mid(data, 1, 3) = "MOD" Then
                    serial_timeout = delay_mod
                End If
                If Mid(data, 1, 3) = "RCL" Then
                    serial_timeout = delay_rcl
                End If
                If Mid(data, 1, 3) = "STO" Then
                    serial_timeout = delay_sto
                End If

                ' serial_timeout is a shared field, so a command whose first three letters match
                ' none of FRQ, MOD, RCL or STO keeps the previous value. The delay is then scaled
                ' by serial_timeout_factor as a percentage, with integer division: a delay of 800
                ' and a factor of 50 give 400 ms.
                serial_timeout = (serial_timeout * serial_timeout_factor) \ 100

                ' The port is opened with the stored settings, written and closed again for every
                ' command, so no handle is held between commands.
                Using com As IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort(port_name, port_rate, port_parity, port_data_bits, port_stop_bits)
                    com.Write(data)
                End Using

                ' The scaled wait happens after the port is closed, so a caller such as butFreqSet
                ' only updates cur_freq and the display once the delay has passed.
                System.Threading.Thread.Sleep(serial_timeout)

            Else

                ' Reached when ports exist and one counts as selected but port_name is still
                ' empty; nothing is sent.
                Error_Message.txtError_Message.Text = "Please select a valid COM port"
                Error_Message.ShowDialog()

            End If

        End If

        ComLight.FillColor = Color.Green
        Me.Cursor = Cursors.Arrow

        Call WriteLog("<= SendSerialData(" & data & ")")

    End Sub

    ''' <summary>
    ''' The combo text becomes the working port name at once and SetPort marks it selected, ending
    ''' test mode if it was shown.
    ''' </summary>
    Private Sub cbPortSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPortSelect.SelectedIndexChanged

        Call WriteLog("=> cbPortSelect_SelectedIndexChanged")

        port_name = cbPortSelect.Text
        txtPort.Text = port_name

        Call SetPort(port_name)

        Call WriteLog("<= cbPortSelect_SelectedIndexChanged")

    End Sub

    Private Sub SetPort(ByVal port As String)

        Call WriteLog("=> SetPort(" & port & ")")

        ' When no port was detected, nothing is changed here, so the test mode set up by
        ' GetSerialPortNames stays in force.
        If port_present Then

            If port <> "" Then

                txtPort.Text = port
                ComLight.FillColor = Color.Green
                SerialPort1.PortName = port
                cur_port = port
                port_selected = True
                Call WriteLog("Port Seclection Made to " & port)
                test_banner = ""
                Me.Text = program_banner & test_banner
                Me.BackColor = SystemColors.Control

            Else

                ' An empty name with ports present shows the test mode message, banner and
                ' background, but port_selected is left as it was.
                Error_Message.txtError_Message.Text = "No COM port selected! - TEST MODE ENTERED"
                Error_Message.ShowDialog()
                test_banner = "WARNING - RUNNING IN TEST MODE!"
                Me.Text = program_banner & test_banner
                Me.BackColor = Color.Bisque

            End If

        End If

        Call WriteLog("<= SetPort(" & port & ")")

    End Sub

    ''' <summary>
    ''' The button caption follows emptiness before validation: an empty box turns butFreqSet into
    ''' "Reset Frequency" and sets reset_frequency.
    ''' </summary>
    Private Sub txtFreq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFreq.TextChanged

        If txtFreq.Text = "" Then
            butFreqSet.Text = "Reset Frequency"
            reset_frequency = True
        Else
            butFreqSet.Text = "Set Frequency"
            reset_frequency = False
        End If
        ' When validation changes the text, this assignment raises TextChanged again with the
        ' cleaned value. Keypad digits therefore pass through here before FrequencyUpdate runs.
        txtFreq.Text = Validate_Frequency(txtFreq.Text)
        set_freq = txtFreq.Text

    End Sub

    ''' <summary>
    ''' A single character outside valid_freq_digits clears the whole entry, as does more than three
    ''' digits after the point, a value above max_freq (with an error dialog), while over-long text
    ''' is cut to nine characters.
    ''' </summary>
    Private Function Validate_Frequency(ByVal freq As String) As String

        Dim x As Integer
        Dim y As Integer

        y = Len(freq)

        For x = 1 To y

            If InStr(valid_freq_digits, Mid(freq, x, 1)) = 0 Then
                freq = ""
            End If

        Next x

        ' With no point, the point is taken to sit at position 5: "14074.1234" has its point at 6
        ' and length 10, so 10 − 6 = 4 clears it, and "14074.123" (9 − 6 = 3) passes. A pointless
        ' "123456789" gives 9 − 5 = 4 and is cleared.
        y = InStr(freq, ".")

        If y = 0 Then
            y = 5
        End If

        If Len(freq) - y > 3 Then
            freq = ""
        End If

        ' Val reads only the leading number and gives 0 for an empty string, so an empty entry
        ' never trips the maximum check.
        If Val(freq) > max_freq Then
            Error_Message.txtError_Message.Text = "Frequency " & freq & " exceeds " & max_freq & " kHz"
            Error_Message.ShowDialog()
            freq = ""
        End If

        'Validate maximum length of frequency
        If Len(freq) > 9 Then
            freq = Mid(freq, 1, 9)
        End If

        Return freq

    End Function

    ''' <summary>
    ''' Each digit button appends one character. The change first goes through Validate_Frequency
    ''' via TextChanged, then through Frequency_Limit in FrequencyUpdate.
    ''' </summary>
    Private Sub butFreq0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq0.Click

        txtFreq.Text = txtFreq.Text & "0"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq1.Click

        txtFreq.Text = txtFreq.Text & "1"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq2.Click

        txtFreq.Text = txtFreq.Text & "2"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq3.Click

        txtFreq.Text = txtFreq.Text & "3"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq4.Click

        txtFreq.Text = txtFreq.Text & "4"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq5.Click

        txtFreq.Text = txtFreq.Text & "5"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq6.Click

        txtFreq.Text = txtFreq.Text & "6"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq7.Click

        txtFreq.Text = txtFreq.Text & "7"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq8.Click

        txtFreq.Text = txtFreq.Text & "8"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreq9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreq9.Click

        txtFreq.Text = txtFreq.Text & "9"
        Call FrequencyUpdate()

    End Sub

    Private Sub butFreqPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqPoint.Click

        txtFreq.Text = txtFreq.Text & "."
        Call FrequencyUpdate()

    End Sub

    ''' <summary>
    ''' Emptying the box sets set_freq to "", so a following Set press falls back to cur_freq and
    ''' resends the current frequency.
    ''' </summary>
    Private Sub butFreqClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqClear.Click

        txtFreq.Text = ""
        Call FrequencyUpdate()

    End Sub

    ''' <summary>
    ''' Applies only the maximum and length limits and copies the result into set_freq, the value
    ''' butFreqSet will send.
    ''' </summary>
    Private Sub FrequencyUpdate()

        txtFreq.Text = Frequency_Limit(txtFreq.Text)
        set_freq = txtFreq.Text

    End Sub

    ''' <summary>
    ''' Every tuning path (keypad, Enter key, step buttons and band box) ends in this handler, which
    ''' is the only place here that sends an FRQ command and changes cur_freq.
    ''' </summary>
    Private Sub butFreqSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqSet.Click

        'Check to see if , was given and if so convert to .
        set_freq = set_freq.Replace(",", ".")

        If set_freq <> "" Then
            ' The lower limit is checked for every frequency given, typed or stepped. A rejected
            ' or empty entry falls back to cur_freq.
            If Val(set_freq) < min_freq Then
                Error_Message.txtError_Message.Text = "Frequency below " & min_freq & " kHz"
                Error_Message.ShowDialog()
                set_freq = ""
            End If
        End If
        If set_freq = "" Then
            set_freq = cur_freq
        End If

        'Format Frequency
        set_freq = Format_Frequency(set_freq)
        ' com_data is formatted before sending, so the radio always receives the fixed
        ' nine-character form followed by com_end.
        com_data = "FRQ " & set_freq & com_end
        ' prev_freq must be captured before cur_freq is overwritten below.
        prev_freq = cur_freq
        Call SendSerialData(com_data)

        ' cur_freq is updated after SendSerialData returns, also in test mode where nothing was
        ' written.
        cur_freq = set_freq

        Call Update_Tuning_Display()

        ' Clearing the keypad after each send empties txtFreq and set_freq, so the next entry
        ' starts fresh.
        butFreqClear.PerformClick()

    End Sub

    ''' <summary>
    ''' Builds a nine-character string with five integer digits, a point and three decimals. "7000"
    ''' gains ".000", and its Val of 7000 is below 10000, giving "07000.000". "530" passes both the
    ''' 1000 and 10000 tests, giving "00530.000". "14074.1" needs no zeros in front and is padded at
    ''' the end to "14074.100".
    ''' </summary>
    Private Function Format_Frequency(ByVal freq As String) As String

        Dim x As Integer

        x = InStr(freq, ".")

        If x = 0 Then
            freq = freq & ".000"
        End If

        ' Leading zeros and spaces are stripped first, so the padding below always starts from the
        ' bare number.
        While Mid(freq, 1, 1) = "0" Or Mid(freq, 1, 1) = " "

            freq = Mid(freq, 2)

        End While

        ' The three tests run in turn on the growing string, so a small value collects up to three
        ' leading zeros, as "50.000" becomes "00050.000".
        If Val(freq) < 100 Then
            freq = "0" & freq
        End If
        If Val(freq) < 1000 Then
            freq = "0" & freq
        End If
        If Val(freq) < 10000 Then
            freq = "0" & freq
        End If

        While Len(freq) < 9
            freq = freq & "0"
        End While

        Return freq

    End Function

    Private Sub Update_Tuning_Display()

        txtFrequency.Text = cur_freq
        ' Relies on the layout from Format_Frequency: "14074.100" gives "14" & "." & "074" &
        ' "100", shown as "14.074100".
        txtFrequencyMHz.Text = Mid(cur_freq, 1, 2) & "." & Mid(cur_freq, 3, 3) & Mid(cur_freq, 7, 3)

        ' The thresholds rise, so each later match overwrites the band and the highest passed
        ' lower edge wins: 7150 stops at "40". Below 30, txtBand keeps its previous text.
        Dim freq As Double = Val(cur_freq)
        If freq >= 30 Then txtBand.Text = "VLW"
        If freq >= 148 Then txtBand.Text = "LW"
        If freq >= 526 Then txtBand.Text = "MW"
        If freq >= 1800 Then txtBand.Text = "160"
        If freq >= 3500 Then txtBand.Text = "80"
        If freq >= 5258 Then txtBand.Text = "60"
        If freq >= 7000 Then txtBand.Text = "40"
        If freq >= 10100 Then txtBand.Text = "30"
        If freq >= 14000 Then txtBand.Text = "20"
        If freq >= 18068 Then txtBand.Text = "17"
        If freq >= 21000 Then txtBand.Text = "15"
        If freq >= 24890 Then txtBand.Text = "12"
        If freq >= 28000 Then txtBand.Text = "10"

        Call MemFreqMatch(cur_freq)
        Call TunerBar(cur_freq)

    End Sub

    ''' <summary>
    ''' Unlike Validate_Frequency, this function does not check characters or decimals and shows no
    ''' dialog: too high a value is silently emptied, so butFreqSet falls back to cur_freq.
    ''' </summary>
    Private Function Frequency_Limit(ByVal freq As String) As String

        If Val(freq) > max_freq Then freq = ""

        'Validate maximum length of frequency
        If Len(freq) > 9 Then
            freq = Mid(freq, 1, 9)
        End If

        Return freq

    End Function

    ''' <summary>
    ''' Enables or disables the same sixteen memory entry controls together, so the entry keypad is
    ''' either fully usable or fully locked.
    ''' </summary>
    Private Sub Memory_Input_Buttons(ByVal state As Boolean)

        If state Then
            txtMemory.Enabled = True
            butFTune.Enabled = True
            butMemMinus.Enabled = True
            butMemPlus.Enabled = True
            butMemNull1.Enabled = True
            butMemClear.Enabled = True
            butMem0.Enabled = True
            butMem1.Enabled = True
            butMem2.Enabled = True
            butMem3.Enabled = True
            butMem4.Enabled = True
            butMem5.Enabled = True
            butMem6.Enabled = True
            butMem7.Enabled = True
            butMem8.Enabled = True
            butMem9.Enabled = True
        End If

        If state = False Then
            txtMemory.Enabled = False
            butFTune.Enabled = False
            butMemMinus.Enabled = False
            butMemPlus.Enabled = False
            butMemNull1.Enabled = False
            butMemClear.Enabled = False
            butMem0.Enabled = False
            butMem1.Enabled = False
            butMem2.Enabled = False
            butMem3.Enabled = False
            butMem4.Enabled = False
            butMem5.Enabled = False
            butMem6.Enabled = False
            butMem7.Enabled = False
            butMem8.Enabled = False
            butMem9.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Appending a digit fires txtMemory_TextChanged, which limits and displays the entry.
    ''' MemoryUpdate then limits it again and copies it into set_mem and txtMemNum.
    ''' </summary>
    Private Sub butMem0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem0.Click

        txtMemory.Text = txtMemory.Text & "0"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem1.Click

        txtMemory.Text = txtMemory.Text & "1"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem2.Click

        txtMemory.Text = txtMemory.Text & "2"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem3.Click

        txtMemory.Text = txtMemory.Text & "3"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem4.Click

        txtMemory.Text = txtMemory.Text & "4"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem5.Click

        txtMemory.Text = txtMemory.Text & "5"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem6.Click

        txtMemory.Text = txtMemory.Text & "6"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem7.Click

        txtMemory.Text = txtMemory.Text & "7"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem8.Click

        txtMemory.Text = txtMemory.Text & "8"
        Call MemoryUpdate()

    End Sub

    Private Sub butMem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMem9.Click

        txtMemory.Text = txtMemory.Text & "9"
        Call MemoryUpdate()

    End Sub

    ''' <summary>
    ''' Only the text is emptied; txtMemory_TextChanged then blanks set_mem and txtMemNum.
    ''' </summary>
    Private Sub butMemClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemClear.Click

        txtMemory.Text = ""

    End Sub

    Public Sub MemoryUpdate()

        txtMemory.Text = Memory_Limit(txtMemory.Text)
        set_mem = txtMemory.Text
        txtMemNum.Text = set_mem

    End Sub

    ''' <summary>
    ''' Any character outside valid_mem_digits clears the entry. A value above mem_max also clears
    ''' it, with a dialog, while a value below mem_min is cleared silently, as is a lone "0" when
    ''' mem_min is 1.
    ''' </summary>
    Private Function Memory_Limit(ByVal mem As String) As String

        Dim x As Integer
        Dim y As Integer

        y = Len(mem)

        For x = 1 To y

            If InStr(valid_mem_digits, Mid(mem, x, 1)) = 0 Then
                mem = ""
            End If

        Next x

        If Val(mem) > mem_max Then
            Error_Message.txtError_Message.Text = "Memory " & mem & " exceeds memory " & mem_max & " location"
            Error_Message.ShowDialog()
            mem = ""
        End If

        If Val(mem) < mem_min Then
            mem = ""
        End If

        Return mem

    End Function

    ''' <summary>
    ''' Writing the limited value back raises this event again if it changed the text, and the
    ''' second pass leaves it as it is.
    ''' </summary>
    Private Sub txtMemory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMemory.TextChanged

        set_mem = Memory_Limit(txtMemory.Text)
        txtMemory.Text = set_mem
        txtMemNum.Text = set_mem
        Memory_Display(set_mem)

    End Sub

    Private Sub grpFrequency_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpFrequency.Enter

    End Sub

    ''' <summary>
    ''' freq_step_small only mirrors the choice; the step buttons read cbFreqSmallStep.Text
    ''' directly.
    ''' </summary>
    Private Sub cbFreqSmallStep_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFreqSmallStep.SelectedIndexChanged

        butFreqUpSmall.Text = "+" & cbFreqSmallStep.Text
        butFreqDownSmall.Text = "-" & cbFreqSmallStep.Text
        freq_step_small = cbFreqSmallStep.Text

    End Sub

    Private Sub cbFreqLargeStep_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFreqLargeStep.SelectedIndexChanged

        butFreqUpLarge.Text = "+" & cbFreqLargeStep.Text
        butFreqDownLarge.Text = "-" & cbFreqLargeStep.Text
        freq_step_large = cbFreqLargeStep.Text

    End Sub

    ''' <summary>
    ''' The Double result is stored in the string set_freq, then butFreqSet formats and sends it.
    ''' With cur_freq "14074.100" and a step of "1", this gives 14073.1 and so "14073.100". A result
    ''' above max_freq is emptied and falls back to cur_freq; one below min_freq brings up the
    ''' lower-limit dialog.
    ''' </summary>
    Private Sub butFreqDownLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqDownLarge.Click

        Dim cur_freq_val As Double = Val(cur_freq)
        Dim freq_val As Double = Val(cbFreqLargeStep.Text)
        set_freq = cur_freq_val - freq_val
        ' Frequency_Limit also cuts any result longer than nine characters, fractional digits
        ' included.
        set_freq = Frequency_Limit(set_freq)

        butFreqSet.PerformClick()

    End Sub

    Private Sub butFreqDownSmall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqDownSmall.Click

        Dim cur_freq_val As Double = Val(cur_freq)
        Dim freq_val As Double = Val(cbFreqSmallStep.Text)
        set_freq = cur_freq_val - freq_val
        set_freq = Frequency_Limit(set_freq)

        butFreqSet.PerformClick()

    End Sub

    Private Sub butFreqUpSmall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqUpSmall.Click

        Dim cur_freq_val As Double = Val(cur_freq)
        Dim freq_val As Double = Val(cbFreqSmallStep.Text)
        set_freq = cur_freq_val + freq_val
        set_freq = Frequency_Limit(set_freq)

        butFreqSet.PerformClick()

    End Sub

    Private Sub butFreqUpLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqUpLarge.Click

        Dim cur_freq_val As Double = Val(cur_freq)
        Dim freq_val As Double = Val(cbFreqLargeStep.Text)
        set_freq = cur_freq_val + freq_val
        set_freq = Frequency_Limit(set_freq)

        butFreqSet.PerformClick()

    End Sub

    ''' <summary>
    ''' Both Enter and the Execute key act as the Set button.
    ''' </summary>
    Private Sub txtFreq_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFreq.KeyDown

        If e.KeyCode = Keys.Execute Then
            butFreqSet.PerformClick()
        End If
        If e.KeyCode = Keys.Enter Then
            butFreqSet.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Each tick refreshes the local and GMT clocks. While a frequency or memory scan runs, the
    ''' tick swaps the matching pause button between orange and gold, so it blinks at the timer
    ''' interval.
    ''' </summary>
    Private Sub TimerClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClock.Tick

        txtClock.Text = My.Computer.Clock.LocalTime
        txtClockGMT.Text = My.Computer.Clock.GmtTime

        If scan_running Then
            If freq_scan Then
                If scan_running Then
                    If butFreqScanPause.BackColor = Color.Orange Then
                        butFreqScanPause.BackColor = Color.Gold
                    Else
                        butFreqScanPause.BackColor = Color.Orange
                    End If
                End If
            End If
            If mem_scan Then
                If scan_running Then
                    If butMemScanPause.BackColor = Color.Orange Then
                        butMemScanPause.BackColor = Color.Gold
                    Else
                        butMemScanPause.BackColor = Color.Orange
                    End If
                End If
            End If
        End If

        ' The notepad button is clicked on the first tick only; the flag keeps later ticks from
        ' repeating it.
        If notepad_bottom_done = False Then
            butNotepadBot.PerformClick()
            notepad_bottom_done = True
        End If

    End Sub

    ''' <summary>
    ''' Named bands map to the fixed lower edges that Update_Tuning_Display uses. Any other text is
    ''' read as a wavelength in metres and turned into kHz as 300000 divided by it.
    ''' </summary>
    Private Sub cbBand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBand.SelectedIndexChanged

        If cbBand.Text = "VLW" Then
            set_freq = "30"
        ElseIf cbBand.Text = "LW" Then
            set_freq = "148"
        ElseIf cbBand.Text = "MW" Then
            set_freq = "526"
        ElseIf cbBand.Text = "10" Then
            set_freq = "28000"
        ElseIf cbBand.Text = "12" Then
            set_freq = "24890"
        ElseIf cbBand.Text = "15" Then
            set_freq = "21000"
        ElseIf cbBand.Text = "17" Then
            set_freq = "18068"
        ElseIf cbBand.Text = "20" Then
            set_freq = "14000"
        ElseIf cbBand.Text = "30" Then
            set_freq = "10100"
        ElseIf cbBand.Text = "40" Then
            set_freq = "7000"
        ElseIf cbBand.Text = "60" Then
            set_freq = "5258"
        ElseIf cbBand.Text = "80" Then
            set_freq = "3500"
        ElseIf cbBand.Text = "160" Then
            set_freq = "1800"
        Else
            ' For example "49" gives 300000 / 49 = 6122.45, rounded to 6122. Math.Round on a
            ' Double rounds halves to even.
            set_freq = Math.Round(300000 / Val(cbBand.Text))
            ' A wavelength such as "10.0" is not caught by the band name "10" and yields 30000,
            ' which is replaced by 29999.999.
            If set_freq = "30000" Then
                set_freq = "29999.999"
            End If
        End If

        ' The value goes through txtFreq's validation and FrequencyUpdate before the Set click
        ' sends whatever remains.
        txtFreq.Text = set_freq
        Call FrequencyUpdate()

        butFreqSet.PerformClick()

    End Sub

    Private Sub cbBand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbBand.KeyDown

        ' A wavelength typed in the box selects no item, so the Enter key tunes it.
        If e.KeyCode = Keys.Enter Then
            Call cbBand_SelectedIndexChanged(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' With an empty entry, stepping starts from cur_mem, otherwise from the typed number. Reaching
    ''' mem_max wraps to mem_min, and writing txtMemory.Text runs its TextChanged limit and display
    ''' first.
    ''' </summary>
    Private Sub butMemPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemPlus.Click

        If txtMemory.Text = "" Then
            If Val(cur_mem) = mem_max Then
                txtMemory.Text = mem_min
            Else
                txtMemory.Text = Val(cur_mem) + 1
            End If
        Else
            If Val(txtMemory.Text) = mem_max Then
                txtMemory.Text = mem_min
            Else
                txtMemory.Text = Val(txtMemory.Text) + 1
            End If
        End If

        set_mem = txtMemory.Text
        Call Memory_Display(set_mem)

        If fast_tune Then

            ' With the memory list open in local recall mode, memory n selects list index n − 1,
            ' so the list's first entry stands for memory 1. Otherwise the Set button is clicked.
            If MemoryList.form_loaded And mem_loc_recall Then
                MemoryList.ListBox_LocalMemory.SelectedIndex = CInt(Val(set_mem)) - 1
            Else
                butMemSet.PerformClick()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirror of butMemPlus: steps down from cur_mem or the typed number and wraps from mem_min to
    ''' mem_max.
    ''' </summary>
    Private Sub butMemMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemMinus.Click

        If txtMemory.Text = "" Then
            If Val(cur_mem) = mem_min Then
                txtMemory.Text = mem_max
            Else
                txtMemory.Text = Val(cur_mem) - 1
            End If
        Else
            If Val(txtMemory.Text) = mem_min Then
                txtMemory.Text = mem_max
            Else
                txtMemory.Text = Val(txtMemory.Text) - 1
            End If
        End If

        set_mem = txtMemory.Text
        Call Memory_Display(set_mem)

        If fast_tune Then

            If MemoryList.form_loaded And mem_loc_recall Then
                MemoryList.ListBox_LocalMemory.SelectedIndex = CInt(Val(set_mem)) - 1
            Else
                butMemSet.PerformClick()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Blanks the seven memory display fields but leaves the txtMemory entry and set_mem untouched.
    ''' </summary>
    Private Sub Memory_Display_Clear()

        txtMemNum.Text = ""
        txtMemFreq.Text = ""
        txtMemMode.Text = ""
        txtMemBand.Text = ""
        txtMemTime1.Text = ""
        txtMemTime2.Text = ""
        txtMemComment.Text = ""


    End Sub

    ''' <summary>
    ''' Of the three memory mode flags, only mem_loc_recall is left True, which the plus and minus
    ''' buttons check before selecting in the memory list.
    ''' </summary>
    Private Sub butLocRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLocRecall.Click

        mem_loc_recall = True
        mem_loc_store = False
        mem_hf150_load = False
        butMemSet.Text = "Local Recall"
        butMemSet.BackColor = Color.LimeGreen
        ' The comment and time fields become read-only, take the default colour and show the "No"
        ' cursor.
        txtMemComment.ReadOnly = True
        txtMemComment.BackColor = Control.DefaultBackColor
        txtMemComment.Cursor = Cursors.No
        txtMemTime1.ReadOnly = True
        txtMemTime1.BackColor = Control.DefaultBackColor
        txtMemTime1.Cursor = Cursors.No
        txtMemTime2.ReadOnly = True
        txtMemTime2.BackColor = Control.DefaultBackColor
        txtMemTime2.Cursor = Cursors.No
        Call FastTuneButton(True)
        Call Memory_Display_Clear()
        Call MemFreqMatch(cur_freq)
        Call Memory_Input_Buttons(True)
        ' Clearing the entry last fires txtMemory_TextChanged, which empties set_mem and
        ' txtMemNum.
        butMemClear.PerformClick()

    End Sub

End Class
