' Drives the memory panel, steps the receiver mode up and down, and loads saved settings from the
' ini file at startup. Each of the two memory mode handlers sets one of the flags mem_loc_recall,
' mem_loc_store and mem_hf150_load to True, clears the others, and sets up the input boxes.
' butMemSet_Click then acts on whichever flag is set, and Enter in txtMemory goes through that
' same click. Read_Ini_Data parses the ini file one character at a time into shared fields and
' controls, then moves the main form and list windows to the saved positions.
Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Put into an empty time box when storing, so validate_time always checks a value and the
    ''' stored record always has both times.
    ''' </summary>
    Public Const default_time As String = "00:00"

#Region "Memory"

    ''' <summary>
    ''' Enters local store mode: the comment and both time boxes become editable (white, I-beam
    ''' cursor) so the user can enter what is stored along with the current frequency and mode.
    ''' </summary>
    Private Sub butLocStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLocStore.Click
        mem_loc_recall = False
        mem_loc_store = True
        mem_hf150_load = False
        butMemSet.Text = "Local Store"
        butMemSet.BackColor = Color.Yellow

        txtMemComment.ReadOnly = False
        txtMemComment.BackColor = Color.White
        txtMemComment.Cursor = Cursors.IBeam

        txtMemTime1.ReadOnly = False
        txtMemTime1.BackColor = Color.White
        txtMemTime1.Cursor = Cursors.IBeam

        txtMemTime2.ReadOnly = False
        txtMemTime2.BackColor = Color.White
        txtMemTime2.Cursor = Cursors.IBeam

        FastTuneButton(False)
        Memory_Display_Clear()
        ' Input buttons are enabled before Clear is clicked; the load handler below clicks Clear
        ' first and disables the buttons afterwards.
        Memory_Input_Buttons(True)
        butMemClear.PerformClick()
    End Sub

    ''' <summary>
    ''' Enters receiver load mode: the comment and time boxes are locked and greyed, because a load
    ''' writes every receiver memory rather than one entry.
    ''' </summary>
    Private Sub butHF150Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemLoad.Click
        mem_loc_recall = False
        mem_loc_store = False
        mem_hf150_load = True
        butMemSet.Text = "HF-150 Load"
        butMemSet.BackColor = Color.Fuchsia

        txtMemComment.ReadOnly = True
        txtMemComment.BackColor = Control.DefaultBackColor
        txtMemComment.Cursor = Cursors.No

        txtMemTime1.ReadOnly = True
        txtMemTime1.BackColor = Control.DefaultBackColor
        txtMemTime1.Cursor = Cursors.No

        txtMemTime2.ReadOnly = True
        txtMemTime2.BackColor = Control.DefaultBackColor
        txtMemTime2.Cursor = Cursors.No

        FastTuneButton(False)
        Memory_Display_Clear()

        butMemClear.PerformClick()
        Memory_Input_Buttons(False)
    End Sub

    ''' <summary>
    ''' The flag tests are separate Ifs rather than ElseIf, so every branch whose flag is True runs
    ''' in turn; the mode handlers above leave exactly one set.
    ''' </summary>
    Private Sub butMemSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMemSet.Click
        Dim M_NUM As String
        Dim errors As String
        Dim m As Integer

        If mem_loc_recall Then
            ' With no location chosen, an error dialog is shown and nothing is recalled.
            If set_mem = "" Then
                Error_Message.txtError_Message.Text = "No memory location selected!"
                Error_Message.ShowDialog()
                Exit Sub
            End If
            M_NUM = set_mem
            If MemoryList.form_loaded Then
                ' List rows start at zero and memory numbers at one, so set_mem "5" selects row 4;
                ' if the list form is not open, the memory is tuned directly.
                MemoryList.ListBox_LocalMemory.SelectedIndex = CInt(Val(M_NUM)) - 1
                txtMemory.Text = ""
            Else
                Memory_Tune(M_NUM)
            End If
        End If

        If mem_loc_store = True Then
            If set_mem = "" Then
                Error_Message.txtError_Message.Text = "No memory location selected!"
                Error_Message.ShowDialog()
                Exit Sub
            End If

            ' Empty times become "00:00" before trimming and validation, and the trimmed text is
            ' written back so the boxes show exactly what gets stored.
            If txtMemTime1.Text = "" Then txtMemTime1.Text = default_time
            If txtMemTime2.Text = "" Then txtMemTime2.Text = default_time

            txtMemTime1.Text = LTrim(txtMemTime1.Text)
            txtMemTime2.Text = LTrim(txtMemTime2.Text)
            txtMemTime1.Text = RTrim(txtMemTime1.Text)
            txtMemTime2.Text = RTrim(txtMemTime2.Text)

            cur_time1 = txtMemTime1.Text
            cur_time2 = txtMemTime2.Text

            ' An empty comment is stored as "*".
            If txtMemComment.Text = "" Then txtMemComment.Text = "*"

            ' validate_time returns an empty string for a good time, or else a message, shown here
            ' with "Time 1" and the bad value; the first failure stops the store.
            errors = validate_time(cur_time1)
            If errors <> "" Then
                Error_Message.txtError_Message.Text = "Time 1 " & errors & " - " & cur_time1
                Error_Message.ShowDialog()
                Exit Sub
            End If

            errors = validate_time(cur_time2)
            If errors <> "" Then
                Error_Message.txtError_Message.Text = "Time 2 " & errors & " - " & cur_time2
                Error_Message.ShowDialog()
                Exit Sub
            End If

            m = Val(set_mem)
            ' memory(m) is read as fixed columns (9 characters from position 8, 3 from 18, 5 from
            ' 22, 5 from 28, then the rest from 34), so the old entry is shown above the new one
            ' in the same field order.
            Memory_Confirm.txtMsg1.Text = set_mem & " : " & Mid(memory(m), 8, 9) & " : " & Mid(memory(m), 18, 3) & " : " & Mid(memory(m), 22, 5) & " : " & Mid(memory(m), 28, 5) & " : " & Mid(memory(m), 34)
            Memory_Confirm.txtMsg2.Text = set_mem & " : " & cur_freq & " : " & cur_mode & " : " & cur_time1 & " : " & cur_time2 & " : " & txtMemComment.Text

            ' Only OK writes the entry; on cancel the location's current contents are shown again.
            Memory_Confirm.ShowDialog()
            If Memory_Confirm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' After storing, the display is cleared and refilled from the same location, so it
                ' shows the entry as saved.
                Memory_Store_Local(set_mem)

                Memory_Display_Clear()

                Memory_Display(set_mem)
                txtMemory.Text = ""
            Else
                Memory_Display(set_mem)
            End If
        End If

        If mem_hf150_load = True Then
            ' Loading overwrites every receiver memory, so it runs only after the user confirms.
            Memory_Confirm.txtMsg1.Text = "Are you sure you want to load HF-150 Receiver Memories?"
            Memory_Confirm.txtMsg2.Text = "All exisitng receiver data will be over written!"
            Memory_Confirm.ShowDialog()

            If Memory_Confirm.DialogResult = Windows.Forms.DialogResult.OK Then
                HF150_Memory_Load()
            End If

        End If
    End Sub
    Private Sub txtMemory_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMemory.KeyDown
        ' Execute and Enter both act as a click on the set button.
        If e.KeyCode = Keys.Execute Then butMemSet.PerformClick()
        If e.KeyCode = Keys.Enter Then butMemSet.PerformClick()
    End Sub

#End Region

#Region "Mode"

    ''' <summary>
    ''' Steps one place back through LSB, USB, AMN, AMW, ASD, ASF, ASL, ASU, going from LSB round to
    ''' ASU. Select Case True takes the first checked button, and nothing happens if none is
    ''' checked. PerformClick is used so each radio button's own click handling runs.
    ''' </summary>
    Private Sub butModeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butModeUp.Click
        Select Case True
            Case rbLSB.Checked
                rbASU.PerformClick()
            Case rbUSB.Checked
                rbLSB.PerformClick()
            Case rbAMN.Checked
                rbUSB.PerformClick()
            Case rbAMW.Checked
                rbAMN.PerformClick()
            Case rbASD.Checked
                rbAMW.PerformClick()
            Case rbASF.Checked
                rbASD.PerformClick()
            Case rbASL.Checked
                rbASF.PerformClick()
            Case rbASU.Checked
                rbASL.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Steps forward through the same order, going from ASU round to LSB.
    ''' </summary>
    Private Sub butModeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butModeDown.Click
        Select Case True
            Case rbLSB.Checked
                rbUSB.PerformClick()
            Case rbUSB.Checked
                rbAMN.PerformClick()
            Case rbAMN.Checked
                rbAMW.PerformClick()
            Case rbAMW.Checked
                rbASD.PerformClick()
            Case rbASD.Checked
                rbASF.PerformClick()
            Case rbASF.Checked
                rbASL.PerformClick()
            Case rbASL.Checked
                rbASU.PerformClick()
            Case rbASU.Checked
                rbLSB.PerformClick()
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Reads the whole ini file and builds one setting at a time. A character not in valid_data is
    ''' dropped, spaces are dropped (so "ini_freq = 7" becomes "ini_freq=7"), and ";", CR, LF or
    ''' Chr(3) ends the setting. Text after the last terminator is never acted on. Chr(3) can end a
    ''' setting only if valid_chars contains it.
    ''' </summary>
    Private Sub Read_Ini_Data()
        WriteLog("=> Read_Ini_Data()")
        Dim ini_line As String
        Dim c As String
        Dim k As Integer
        Dim ini_data As String

        Dim valid_data As String
        Dim maxk As Integer

        ' CR and LF are added so that line breaks pass the filter and can end a setting.
        valid_data = valid_chars & vbCr & vbLf  'allow special chsrs

        If My.Computer.FileSystem.FileExists(ini_file) Then
            ini_data = My.Computer.FileSystem.ReadAllText(ini_file)
            maxk = Len(ini_data)
            ini_line = ""
            For k = 1 To maxk
                c = Mid(ini_data, k, 1)
                If InStr(valid_data, c) > 0 Then
                    ' ";" ends a setting just as a line break does, so several settings can share
                    ' a line, but no value can contain ";".
                    If c = ";" Or c = vbCr Or _
                       c = vbLf Or c = Chr(3) Then
                        ini_line = LTrim(ini_line)
                        ' Keys are matched by exact prefix and the first match in this chain wins.
                        ' The log and timeout keys are tested before the comment check, so they
                        ' are read even if their first character is in valid_comment_chars.
                        If Mid(ini_line, 1, 13) = "ini_log_flag=" Then
                            ' The comparison ignores case ("true" works), and any other value
                            ' leaves logging as it was.
                            If String.Compare(Mid(ini_line, 14), "True", True) = 0 Then
                                log_data_flag = True
                                WriteLog("Read_Ini_Data()")
                            End If
                        ElseIf Mid(ini_line, 1, 26) = "ini_serial_timeout_factor=" Then
                            ' Converted with CInt, while most of the numeric keys below use Val,
                            ' which gives 0 for text that does not begin with a number.
                            serial_timeout_factor = CInt(Mid(ini_line, 27))
                        ElseIf InStr(valid_comment_chars, Mid(ini_line, 1, 1)) > 0 Then
                            ' A setting whose first character is a comment character is skipped.
                            GoTo reject_line
                        ElseIf Mid(ini_line, 1, 9) = "ini_freq=" Then
                            ' The saved frequency becomes the set, current and previous frequency
                            ' alike.
                            set_freq = Mid(ini_line, 10)
                            cur_freq = Mid(ini_line, 10)
                            prev_freq = Mid(ini_line, 10)
                        ElseIf Mid(ini_line, 1, 9) = "ini_mode=" Then
                            set_mode = Mid(ini_line, 10)
                        ElseIf Mid(ini_line, 1, 9) = "ini_port=" Then
                            ini_port = Mid(ini_line, 10)
                        ElseIf Mid(ini_line, 1, 9) = "ini_stps=" Then
                            freq_step_small = Mid(ini_line, 10)
                        ElseIf Mid(ini_line, 1, 9) = "ini_stpl=" Then
                            freq_step_large = Mid(ini_line, 10)
                        ElseIf Mid(ini_line, 1, 20) = "ini_main_form_pos_x=" Then
                            ' Example: "ini_main_form_pos_x=120" gives Mid from position 21,
                            ' "120", and Val turns that into 120.
                            main_form_pos_x = Val(Mid(ini_line, 21))
                        ElseIf Mid(ini_line, 1, 20) = "ini_main_form_pos_y=" Then
                            main_form_pos_y = Val(Mid(ini_line, 21))
                        ElseIf Mid(ini_line, 1, 20) = "ini_user_list_pos_x=" Then
                            user_list_pos_x = Val(Mid(ini_line, 21))
                        ElseIf Mid(ini_line, 1, 20) = "ini_user_list_pos_y=" Then
                            user_list_pos_y = Val(Mid(ini_line, 21))
                        ElseIf Mid(ini_line, 1, 20) = "ini_user_list_width=" Then
                            user_list_width = Val(Mid(ini_line, 21))
                        ElseIf Mid(ini_line, 1, 21) = "ini_user_list_height=" Then
                            user_list_height = Val(Mid(ini_line, 22))
                        ElseIf Mid(ini_line, 1, 25) = "ini_user_list_last_index=" Then
                            user_list_last_index = Val(Mid(ini_line, 26))
                        ElseIf Mid(ini_line, 1, 28) = "ini_user_list_last_filename=" Then
                            user_list_last_filename = Mid(ini_line, 29)
                            user_list_last_filename.Trim()
                        ElseIf Mid(ini_line, 1, 22) = "ini_memory_list_pos_x=" Then
                            memory_list_pos_x = Val(Mid(ini_line, 23))
                        ElseIf Mid(ini_line, 1, 22) = "ini_memory_list_pos_y=" Then
                            memory_list_pos_y = Val(Mid(ini_line, 23))
                        ElseIf Mid(ini_line, 1, 22) = "ini_memory_list_width=" Then
                            memory_list_width = Val(Mid(ini_line, 23))
                        ElseIf Mid(ini_line, 1, 23) = "ini_memory_list_height=" Then
                            memory_list_height = Val(Mid(ini_line, 24))
                        ElseIf Mid(ini_line, 1, 27) = "ini_memory_list_last_index=" Then
                            memory_list_last_index = Val(Mid(ini_line, 28))
                        ElseIf Mid(ini_line, 1, 21) = "ini_timed_list_pos_x=" Then
                            user_timed_list_pos_x = Val(Mid(ini_line, 22))
                        ElseIf Mid(ini_line, 1, 21) = "ini_timed_list_pos_y=" Then
                            user_timed_list_pos_y = Val(Mid(ini_line, 22))
                        ElseIf Mid(ini_line, 1, 26) = "ini_user_timed_list_width=" Then
                            user_timed_list_width = Val(Mid(ini_line, 27))
                        ElseIf Mid(ini_line, 1, 27) = "ini_user_timed_list_height=" Then
                            user_timed_list_height = Val(Mid(ini_line, 28))
                        ElseIf Mid(ini_line, 1, 12) = "ini_scan_f1=" Then
                            ' Scan limits go both to their text boxes and to the scan fields, so
                            ' the screen and the fields agree.
                            Me.txtScanF1.Text = Mid(ini_line, 13)
                            scan_F1 = Mid(ini_line, 13)
                        ElseIf Mid(ini_line, 1, 12) = "ini_scan_f2=" Then
                            Me.txtScanF2.Text = Mid(ini_line, 13)
                            scan_F2 = Mid(ini_line, 13)
                        ElseIf Mid(ini_line, 1, 16) = "ini_scan_f_step=" Then
                            ' Step and delay values go straight into the combo boxes' text.
                            Me.cbScanFStep.Text = Mid(ini_line, 17)
                        ElseIf Mid(ini_line, 1, 16) = "ini_scan_fdelay=" Then
                            Me.cbScanFDelay.Text = Mid(ini_line, 17)
                        ElseIf Mid(ini_line, 1, 19) = "ini_freq_scan_loop=" Then
                            ' Only "True" (any case) turns looping on; any other value leaves the
                            ' flag and check box as they were.
                            If String.Compare(Mid(ini_line, 20), "True", True) = 0 Then
                                freq_scan_loop = True
                                CheckBoxFreqScanLoop.Checked = True
                                CheckBoxFreqScanLoop.CheckState = CheckState.Checked
                            End If
                        ElseIf Mid(ini_line, 1, 12) = "ini_scan_m1=" Then
                            Me.txtScanM1.Text = Mid(ini_line, 13)
                            scan_M1 = Mid(ini_line, 13)
                        ElseIf Mid(ini_line, 1, 12) = "ini_scan_m2=" Then
                            Me.txtScanM2.Text = Mid(ini_line, 13)
                            scan_M2 = Mid(ini_line, 13)
                        ElseIf Mid(ini_line, 1, 16) = "ini_scan_mdelay=" Then
                            cbScanMDelay.Text = Mid(ini_line, 17)
                        ElseIf Mid(ini_line, 1, 18) = "ini_mem_scan_loop=" Then
                            If String.Compare(Mid(ini_line, 19), "True", True) = 0 Then
                                mem_scan_loop = True
                                CheckBoxMemScanLoop.Checked = True
                                CheckBoxMemScanLoop.CheckState = CheckState.Checked
                            End If
                        End If
' Every path, including the GoTo for comment settings, ends here and empties the buffer for the
' next setting.
reject_line:            ini_line = ""
                    ElseIf c = " " Then
                        ' Dropping the space just means it is never appended.
                        c = ""  'remove spcs from ini_line
                    Else
                        ini_line = ini_line & c
                    End If
                End If
            Next k
            ' Positions are applied only after the whole file is parsed; any key left out keeps
            ' whatever value its field already had.
            Me.Location = New Point(main_form_pos_x, main_form_pos_y)
            UserTuningList.Location = New Point(user_list_pos_x, user_list_pos_y)
            MemoryList.Location = New Point(memory_list_pos_x, memory_list_pos_y)

            ' A width or height of 0, whether left out or not numeric, falls back to 600 by 365;
            ' the sizes are only stored here, not applied to any form.
            If user_list_width = 0 Then user_list_width = 600
            If user_list_height = 0 Then user_list_height = 365

            If memory_list_width = 0 Then memory_list_width = 600
            If memory_list_height = 0 Then memory_list_height = 365

            If user_timed_list_width = 0 Then user_timed_list_width = 600
            If user_timed_list_height = 0 Then user_timed_list_height = 365

        Else
            ' With no ini file, every setting and window position stays as it was.
            ini_data = ""
        End If
        WriteLog("<= Read_Ini_Data()")
    End Sub

End Class
