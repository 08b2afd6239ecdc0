' Saves and loads the receiver program's settings, its local memory slots and the user tuning
' lists as text files, and drives the memory panel, fast-tune button and memory-match indicators
' on the main form. Memory slots live in the shared memory array as fixed-layout records,
' "mem=NN," followed by frequency, mode, two times and a comment, and every reader here slices
' them by character position. Read_Mem_Data fills the array from disk, Memory_Store_Local edits
' one slot and sets mem_loc_changed, and Write_Mem_Data writes the array back only when that flag
' is set. HF150_Memory_Load walks every slot, tuning to it with Memory_Tune and storing it in the
' radio over the serial link, then restores the frequency and mode it started with.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Color

Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    Private Sub Write_Ini_Data()
        Dim x As String         'File read buffer

        WriteLog("=> Write_Ini_Data()")

        ' The first write passes append False, so it truncates the file and writes the header.
        ' Every later write appends one "key=value" line, so the file is rebuilt from scratch on
        ' each save.
        x = "! HF150 Program Ini File" & vbCrLf
        x = x & "! comments added to this file will be removed!" & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, False)


        x = "ini_log_flag=" & log_data_flag & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_serial_timeout_factor=" & serial_timeout_factor & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        ' mainform params
        x = "ini_freq=" & cur_freq & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_mode=" & cur_mode & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_port=" & port_name & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_stps=" & freq_step_small & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_stpl=" & freq_step_large & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_main_form_pos_x=" & Me.Location.X & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_main_form_pos_y=" & Me.Location.Y & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)


        ' user tuning list params
        x = "ini_user_list_pos_x=" & user_list_pos_x & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_user_list_pos_y=" & user_list_pos_y & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_user_list_width=" & user_list_width & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_user_list_height=" & user_list_height & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_user_list_last_index=" & user_list_last_index & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_user_list_last_filename=" & user_list_last_filename & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)


        ' memory list params
        x = "ini_memory_list_pos_x=" & memory_list_pos_x & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_memory_list_pos_y=" & memory_list_pos_y & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_memory_list_width=" & memory_list_width & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_memory_list_height=" & memory_list_height & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_memory_list_last_index=" & memory_list_last_index & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        ' user timed list form parms

        x = "ini_timed_list_pos_x=" & user_timed_list_pos_x & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_timed_list_pos_y=" & user_timed_list_pos_y & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_user_timed_list_width=" & user_timed_list_width & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_user_timed_list_height=" & user_timed_list_height & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)


        WriteLog("<= Write_Ini_Data()")


        ' frequency and memory scan params

        x = "ini_scan_f1=" & scan_F1 & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_scan_f2=" & scan_F2 & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        ' The scan step and delay settings are saved as the combo boxes' current text, not as
        ' parsed numbers.
        x = "ini_scan_f_step=" & cbScanFStep.Text & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_scan_fdelay=" & cbScanFDelay.Text & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_freq_scan_loop=" & freq_scan_loop & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_scan_m1=" & scan_M1 & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_scan_m2=" & scan_M2 & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_scan_mdelay=" & cbScanMDelay.Text & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)

        x = "ini_mem_scan_loop=" & mem_scan_loop & vbCrLf
        My.Computer.FileSystem.WriteAllText(ini_file, x, True)
    End Sub

    Private Sub Write_Mem_Data()
        Dim i As Integer
        Dim x As String         'File read buffer

        WriteLog("=> Write_Mem_Data()")

        ' The file is rewritten only after Memory_Store_Local has changed a slot. If nothing
        ' changed, the existing file on disk is left untouched.
        If mem_loc_changed = True Then

            x = "! HF150 Program Local Memory Ini File" & vbCrLf
            x = x & "! comments added to this file will be removed!" & vbCrLf

            My.Computer.FileSystem.WriteAllText(mem_file, x, False)

            ' Each slot from mem_min to mem_max is written as one line in its stored "mem=NN,..."
            ' form, which is the form Read_Mem_Data expects back.
            For i = mem_min To mem_max
                x = memory(i) & vbCrLf
                My.Computer.FileSystem.WriteAllText(mem_file, x, True)
            Next i
        End If
        WriteLog("<= Write_Mem_Data()")
    End Sub

    Private Sub Read_Mem_Data()
        Dim c As String         'File Character
        Dim num_chars As Integer
        Dim x As String         'File read buffer
        Dim mem_valid_chars As String   'Valid Mem Commands File Characters
        Dim li As Integer
        Dim mem_line As String  'Memory file line buffer
        Dim mem_num As Integer

        WriteLog("=> Read_Mem_Data()")

        ' Line terminators are added to the allowed set so that they reach the line-splitting test
        ' below. Any character outside this set is silently dropped from the text.
        mem_valid_chars = valid_chars & vbCrLf

        If My.Computer.FileSystem.FileExists(mem_file) Then

            ' The whole file is read at once and scanned one character at a time, building a line
            ' until a terminator arrives.
            x = My.Computer.FileSystem.ReadAllText(mem_file)

            num_chars = Len(x)
            mem_line = ""

            ' Process memory ini read buffer
            For li = 1 To num_chars

                c = Mid(x, li, 1)
                If InStr(mem_valid_chars, c) > 0 Then

                    ' A semicolon, CR, LF or Chr(3) each end a line, so a CRLF pair also produces
                    ' an empty line, which fails the "mem=" test and is skipped. A final line with
                    ' no terminator after it is never processed.
                    If c = ";" Or c = vbCr Or c = vbLf Or c = Chr(3) Then

                        If Mid(mem_line, 1, 1) = " " Then
                            mem_line = Microsoft.VisualBasic.LTrim(mem_line)
                        End If

                        ' process comments
                        If InStr(valid_comment_chars, Mid(mem_line, 1, 1)) > 0 Then
                            ' We have a comment in the file data.  It will be ignored
                        End If

                        ' Only lines starting with "mem=" are used, so comment lines and all other
                        ' text fall through here without effect.
                        If (Mid(mem_line, 1, 4) = "mem=") Then
                            Validate_File_Data(mem_line)
                            If valid_file_data = True Then
                                ' The slot number is taken from characters 5 and 6, so
                                ' "mem=07,..." goes to slot 7. If two lines name the same slot,
                                ' the later one wins, and slots with no line keep whatever they
                                ' held before.
                                mem_num = Val(Mid(mem_line, 5, 2))
                                memory(mem_num) = mem_line
                            Else
                                ' we have bad data in the file.
                                ' It is ignored and a message is output to the log by
                                ' Validate_File_Data.
                            End If
                        End If

                        mem_line = ""

                    Else
                        mem_line = mem_line & c
                    End If

                End If

            Next li

        Else

            x = ""
        End If
        WriteLog("<= Read_Mem_Data()")

    End Sub

    Private Sub Read_User_Tuning_Data(ByVal read_type As String)
        Dim c As String             'File Character
        Dim mem_l As String         'User Tuning List Memory entry
        Dim file_d As String        'User Tuning List File Data
        Dim num_chars As Integer
        Dim x As String         'File read buffer
        Dim user_tuning_valid_chars As String   'Valid User Tuning File Characters
        Dim li As Integer
        Dim line_end As Integer     'Line end counter
        Dim file_path As String
        Dim freq As String      'User Data Frequency
        Dim mode As String      'User Data Mode 
        Dim t1 As String        'User Data Time 1
        Dim t2 As String        'User Data Time 2
        Dim cmt As String       'User Data Comment

        WriteLog("=> Read_User_Tuning_Data()")

        user_tuning_valid_chars = valid_chars & vbCrLf

        ' read_type selects both the source file and the destination. "instant" lines go into the
        ' tuning list box, and "timed" lines go into the user_timed_data array, which is emptied
        ' first.
        If read_type = "instant" Then
            file_path = user_tuning_file

        ElseIf read_type = "timed" Then
            user_timed_data_count = 0
            file_path = user_timed_file
            UserTimedList.txtUser_Timed_Tuning.Text = ""

        Else
            ' With an unsupported read_type the path is empty, so the FileExists test fails and
            ' nothing is read after the error dialog.
            file_path = ""
            Error_Message.txtError_Message.Text = read_type & " is not a supported parameter of Read_User_Tuning_Data"
            Error_Message.ShowDialog()
        End If

        If My.Computer.FileSystem.FileExists(file_path) Then

            x = My.Computer.FileSystem.ReadAllText(file_path)

            num_chars = Len(x)
            file_d = ""

            ' Process User Tuning Data file read buffer
            For li = 1 To num_chars

                c = Mid(x, li, 1)
                If InStr(user_tuning_valid_chars, c) > 0 Then

                    If c = ";" Or c = vbCr Or c = vbLf Or c = Chr(3) Then

                        ' line_end counts terminators, empty lines included, so only the first
                        ' line of the file is checked for the header.
                        line_end = line_end + 1

                        If line_end = 1 Then
                            ' First line of file - check for correct program header

                            If InStr(file_d, valid_file_header) = 0 Then
                                Error_Message.txtError_Message.Text = "File " & file_path & " is not a valid file.  Missing " & valid_file_header & " header!"
                                Error_Message.ShowDialog()
                                ' When the header is missing the routine returns at once, without
                                ' loading anything and without writing the closing log entry.
                                Exit Sub
                            End If
                        End If

                        ' Leading spaces are removed so that the comment test and the fixed column
                        ' positions below see the line's first real character.
                        If Mid(file_d, 1, 1) = " " Then
                            file_d = Microsoft.VisualBasic.LTrim(file_d)
                        End If

                        ' process comments
                        If InStr(valid_comment_chars, Mid(file_d, 1, 1)) = 0 Then
                            ' We have data to process.

                            Validate_File_Data(file_d)      ' look at valid_file_data for result
                            ' Validate_File_Data reports its result through the shared
                            ' valid_file_data flag rather than a return value, so the flag must be
                            ' read right after the call.
                            If valid_file_data = True Then

                                If read_type = "instant" Then
                                    ' The list lines use the memory-record layout without the
                                    ' "mem=NN," prefix: frequency in columns 1-9, mode 11-13, time
                                    ' 1 15-19, time 2 21-25 and the comment from 27 on. The list
                                    ' entry shown to the user puts two spaces between these
                                    ' fields.
                                    freq = Mid(file_d, 1, 9)
                                    mode = Mid(file_d, 11, 3)
                                    t1 = Mid(file_d, 15, 5)
                                    t2 = Mid(file_d, 21, 5)
                                    cmt = Mid(file_d, 27)

                                    mem_l = freq & "  " & mode & "  " & t1 & "  " & t2 & "  " & cmt

                                    UserTuningList.ListBox_UserTuning.Items.Add(mem_l)

                                ElseIf read_type = "timed" Then

                                    ' The array is filled from index 1. Once timed_max entries
                                    ' have been stored, the next valid line brings up the message
                                    ' and reading stops, so the lines after it are not read.
                                    If user_timed_data_count = timed_max Then
                                        Error_Message.txtError_Message.Text = "Only " & timed_max & " timed entries are allowed.  Rest are ignored"
                                        Error_Message.ShowDialog()
                                        Exit Sub
                                    End If
                                    user_timed_data_count = user_timed_data_count + 1
                                    user_timed_data(user_timed_data_count) = file_d

                                Else
                                    Error_Message.txtError_Message.Text = read_type & " is not a supported parameter of Read_User_Tuning_Data"
                                    Error_Message.ShowDialog()
                                End If

                            Else
                                ' We have bad data in the file. It is ignored
                                ' Validate_File_data logs all errors in the log file and the Error Message Form
                            End If

                        End If

                        file_d = ""

                    Else
                        file_d = file_d & c
                    End If

                End If

            Next li

        Else

            x = ""
        End If
        WriteLog("<= Read_User_Tuning_Data()")

    End Sub

    Private Sub Memory_Display(ByVal mem_num As String)
        Dim num As Integer

        ' Memory recall
        If mem_loc_recall Then
            ' Recall fills the panel from the slot record. Frequency is in columns 8-16, mode
            ' 18-20, time 1 22-26, time 2 28-32 and the comment from 34 on, which matches the
            ' layout built in Memory_Store_Local.
            num = Val(mem_num)
            Me.txtMemNum.Text = mem_num
            Me.txtMemFreq.Text = Mid(memory(num), 8, 9)
            Me.txtMemMode.Text = Mid(memory(num), 18, 3)
            Me.txtMemTime1.Text = Mid(memory(num), 22, 5)
            Me.txtMemTime2.Text = Mid(memory(num), 28, 5)
            Me.txtMemComment.Text = Mid(memory(num), 34)

            ' Display the Amateur band for the frequency entered
            If Me.txtMemFreq.Text <> "" Then
                ' The tests run in ascending order and each later match overwrites the earlier
                ' one, so the highest threshold not above the value wins. For example, 7010 passes
                ' every test up to 7000 and fails 10100, giving "40".
                If Val(Me.txtMemFreq.Text) >= 30.0 Then Me.txtMemBand.Text = "VLW"
                If Val(Me.txtMemFreq.Text) >= 148.0 Then Me.txtMemBand.Text = "LW"
                If Val(Me.txtMemFreq.Text) >= 526.0 Then Me.txtMemBand.Text = "MW"
                If Val(Me.txtMemFreq.Text) >= 1800.0 Then Me.txtMemBand.Text = "160"
                If Val(Me.txtMemFreq.Text) >= 3500.0 Then Me.txtMemBand.Text = "80"
                If Val(Me.txtMemFreq.Text) >= 5258.0 Then Me.txtMemBand.Text = "60"
                If Val(Me.txtMemFreq.Text) >= 7000.0 Then Me.txtMemBand.Text = "40"
                If Val(Me.txtMemFreq.Text) >= 10100.0 Then Me.txtMemBand.Text = "30"
                If Val(Me.txtMemFreq.Text) >= 14000.0 Then Me.txtMemBand.Text = "20"
                If Val(Me.txtMemFreq.Text) >= 18068.0 Then Me.txtMemBand.Text = "17"
                If Val(Me.txtMemFreq.Text) >= 21000.0 Then Me.txtMemBand.Text = "15"
                If Val(Me.txtMemFreq.Text) >= 24890.0 Then Me.txtMemBand.Text = "12"
                If Val(Me.txtMemFreq.Text) >= 28000.0 Then Me.txtMemBand.Text = "10"
            Else
                Me.txtMemBand.Text = ""
            End If
        End If

        ' Memory Set
        If mem_loc_store Then
            num = Val(mem_num)
            Me.txtMemNum.Text = mem_num

            Me.txtMemFreq.Text = cur_freq
            Me.txtMemMode.Text = cur_mode
            Me.txtMemBand.Text = Me.txtBand.Text
        End If

        ' The tuned indicator is always cleared here. Memory_Tune calls MemMemMatch after this
        ' routine to set it back to "MEM", so that order must be kept.
        Me.txtMemTuned.Text = ""
        Me.txtMemTuned.BackColor = SystemColors.Control

    End Sub

    Private Sub HF150_Memory_Load()

        ' Load the memory contents of the HF150 transceiver into the program
        ' memory list box.  When finished, restore the ham radio to the current
        ' operating frequency and mode


        Dim i As Integer
        Dim freq As String
        Dim mode As String

        WriteLog("=> HF150_Memory_Load()")

        ' Memory_Tune retunes the radio for each slot, so the starting frequency and mode are
        ' captured first and restored after the loop.
        freq = cur_freq
        mode = cur_mode

        ' Make sure the progress bar touches it's ends!
        LoadProgress.Value = 0
        Me.Cursor = Cursors.WaitCursor
        ' For each slot, the radio is first tuned to the locally stored frequency and mode, and
        ' then told to store that setting in its own memory of the same number.
        For i = mem_min To mem_max
            Memory_Tune(Str(i))
            Memory_Store_HF150(Str(i))
            Application.DoEvents()          ' Release resources to other processes to avoid serial port buffer overflow
            LoadProgress.PerformStep()
        Next i

        LoadProgress.Value = 0
        ' Once the loop ends, the memory panel is cleared and the saved frequency and mode are set
        ' again through the same button and ModeSet path used for tuning.
        butMemClear.PerformClick()
        set_freq = freq
        set_mode = mode
        butFreqSet.PerformClick()
        ModeSet(set_mode)
        Me.Cursor = Cursors.Default

        WriteLog("<= HF150_Memory_Load()")
    End Sub


    Sub Memory_Tune(ByVal mem As String)
        ' Recall memory mem

        WriteLog("=> Memory_Tune(" & mem & ")")

        ' The frequency and mode are sliced from the slot record at the same columns
        ' Memory_Display uses. The frequency is applied by filling set_freq and clicking the set
        ' button.
        set_freq = Mid(memory(Val(mem)), 8, 9)
        butFreqSet.PerformClick()
        set_mode = Mid(memory(Val(mem)), 18, 3)
        ModeSet(set_mode)
        cur_mem = mem
        Me.txtMemory.Text = ""
        Memory_Display(cur_mem)
        MemMemMatch(cur_mem)
        WriteLog("<= Memory_Tune(" & mem & ")")
    End Sub

    Private Sub Memory_Store_HF150(ByVal mem_num As String)

        WriteLog("=> Memory_Store_HF150(" & mem_num & ")")

        ' STOre(xx) data IN Main Radio. CAn be used during program load fUNctio

        com_data = "STO " & mem_num & com_end
        SendSerialData(com_data)

        WriteLog("<= Memory_Store_HF150(" & mem_num & ")")
    End Sub

    Private Sub Memory_Store_Local(ByVal mem_num As String)

        ' The user stores one one ham radio memory.  However, the entire memory
        ' array read from the HF150 is stored on disk.
        '
        ' If this is the first time the user is storing data, the entire
        ' memory array is stored.

        Dim num As Integer


        WriteLog("=> Memory_Store_Local(" & mem_num & ")")

        ' store data to RAM
        ' store data to user file

        num = Val(mem_num)

        ' Single-digit slot numbers get a leading zero so that the number fills columns 5-6, which
        ' is where Read_Mem_Data reads it back.
        If Len(mem_num) < 2 Then mem_num = "0" & mem_num
        ' The record is built from the current frequency, mode and times plus the typed comment.
        ' The comment goes last, so it can contain anything without shifting the fixed columns.
        memory(num) = "mem=" & mem_num & "," & cur_freq & "," & cur_mode & "," & cur_time1 & "," & cur_time2 & "," & Me.txtMemComment.Text

        ' Setting this flag is what makes Write_Mem_Data save the file later.
        mem_loc_changed = True
        WriteLog("<= Memory_Store_Local(" & mem_num & ")")
    End Sub


    ''' <summary>
    ''' Inside this routine the parameter named memory hides the form's memory array, so memory here
    ''' is the slot number string.
    ''' </summary>
    Private Sub MemMemMatch(ByVal memory As String)

        WriteLog("=> MemoryMemMatch(" & memory & ")")

        Me.txtMemMatch.Text = memory
        Me.txtMemMatch.BackColor = Color.LimeGreen
        Me.txtMemTuned.Text = "MEM"
        Me.txtMemTuned.BackColor = Color.LimeGreen

        WriteLog("<= MemoryMemMatch(" & memory & ")")

    End Sub

    Private Sub MemFreqMatch(ByVal frequency As String)

        Dim difference As Double
        Dim abs_difference As Double
        Dim best_diff As Double
        Dim freq As Integer
        Dim best_signed_diff As Double
        Dim memory_index As Integer
        Dim mi As Integer               ' memory index based

        WriteLog("=> MemoryFreqMatch(" & frequency & ")")

        ' Both best values start at 30000, so a slot whose gap is 30000 or more can never be
        ' chosen. If no slot is closer, memory_index stays 0.
        best_signed_diff = 30000.0
        best_diff = 30000.0

        memory_index = 0
        ' Linear search for the slot whose frequency is nearest the given one. Because the
        ' comparison is strict, the lowest-numbered slot wins a tie.
        For mi = mem_min To mem_max

            difference = Val(frequency) - Val(Mid(memory(mi), 8, 9))
            abs_difference = System.Math.Abs(difference)
            ' An exact text match is forced to a gap of zero, whatever the numeric difference
            ' works out to.
            If Mid(memory(mi), 8, 9) = frequency Then
                difference = 0.0
                abs_difference = 0.0
            End If

            If abs_difference < best_diff Then
                best_signed_diff = difference
                best_diff = abs_difference
                memory_index = mi
            End If
        Next mi

        ' display the difference in frequency (0 < mem <= 10 Hz)
        Me.MemFreqHigh.Value = 0
        Me.MemFreqLow.Value = 0
        ' best_signed_diff is the signed gap, frequency minus memory, so a tuned frequency above the
        ' slot drives the high bar. For example, 7010 against a slot at 7004 gives 6 on MemFreqHigh.
        If best_signed_diff > 0 And best_signed_diff <= 10 Then
            ' Assigning the Double to an Integer rounds it, so a gap of 6.4 sets the bar to 6.
            freq = best_signed_diff
            Me.MemFreqHigh.Value = freq
            Me.MemFreqLow.Value = 0
        End If

        ' A negative gap means the tuned frequency is below the slot, and its magnitude goes to
        ' the low bar. For example, 7000 against a slot at 7004 gives -4, and the low bar shows 4.
        If best_signed_diff < 0 And best_signed_diff >= -10 Then
            freq = best_signed_diff
            Me.MemFreqLow.Value = 0 - freq
            Me.MemFreqHigh.Value = 0
        End If

        Me.txtMemMatch.Text = ""
        Me.txtMemMatch.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Me.txtMemMatch.Text = CStr(memory_index)

        ' The colour grades the nearest gap from exact (lime green) to 10 (red). A gap over 10
        ' blanks the slot number. For example, a gap of 3.5 reaches the ">= 3" branch and turns
        ' yellow.
        If best_diff = 0 Then
            Me.txtMemMatch.BackColor = Color.LimeGreen
        ElseIf best_diff > 10 Then
            Me.txtMemMatch.Text = ""
            Me.txtMemMatch.BackColor = System.Windows.Forms.Control.DefaultBackColor
        ElseIf best_diff = 10 Then
            Me.txtMemMatch.BackColor = Color.Red
        ElseIf best_diff >= 9 Then
            Me.txtMemMatch.BackColor = Color.DarkSalmon
        ElseIf best_diff >= 8 Then
            Me.txtMemMatch.BackColor = Color.LightSalmon
        ElseIf best_diff >= 7 Then
            Me.txtMemMatch.BackColor = Color.DarkOrange
        ElseIf best_diff >= 6 Then
            Me.txtMemMatch.BackColor = Color.Orange
        ElseIf best_diff >= 5 Then
            Me.txtMemMatch.BackColor = Color.Goldenrod
        ElseIf best_diff >= 4 Then
            Me.txtMemMatch.BackColor = Color.Gold
        ElseIf best_diff >= 3 Then
            Me.txtMemMatch.BackColor = Color.Yellow
        ElseIf best_diff >= 2 Then
            Me.txtMemMatch.BackColor = Color.YellowGreen
        ElseIf best_diff >= 1 Then
            Me.txtMemMatch.BackColor = Color.GreenYellow
        ElseIf best_diff >= 0 Then
            Me.txtMemMatch.BackColor = Color.LimeGreen
        End If

        WriteLog("<= MemoryFreqMatch(" & frequency & ")")

    End Sub

    Private Sub txtMemComment_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemComment.TextChanged
        If mem_loc_store Then
            ' In store mode, editing the comment so that it differs from the target slot's stored
            ' comment refreshes the panel with the current frequency and mode and clears the band.
            If Mid(memory(Val(set_mem)), 34) <> Me.txtMemComment.Text Then
                Me.txtMemFreq.Text = cur_freq
                Me.txtMemMode.Text = cur_mode
                Me.txtMemBand.Text = ""
            End If
        End If
    End Sub

    Private Sub txtMemTime1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemTime1.TextChanged
        If mem_loc_store Then
            ' Uses the same store-mode refresh as the comment box, here comparing against time 1
            ' in columns 22-26 of the target slot.
            If Mid(memory(Val(set_mem)), 22, 5) <> Me.txtMemTime1.Text Then
                Me.txtMemFreq.Text = cur_freq
                Me.txtMemMode.Text = cur_mode
                Me.txtMemBand.Text = ""
            End If
        End If

        ' fix for not being able to enter time
        If Len(Me.txtMemTime1.Text) = 4 Then
            ' Four characters with no colon are reformatted, so "1230" becomes "12:30". Setting
            ' Text raises this handler again, but the new text is five characters long, so it is
            ' not reformatted a second time.
            If InStr(Me.txtMemTime1.Text, ":") = 0 Then
                Me.txtMemTime1.Text = Mid(Me.txtMemTime1.Text, 1, 2) & ":" & Mid(Me.txtMemTime1.Text, 3, 2)
            End If
        End If
    End Sub

    Private Sub txtMemTime2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemTime2.TextChanged

        If mem_loc_store Then
            ' Uses the same store-mode refresh, comparing against time 2 in columns 28-32 of the
            ' target slot.
            If Mid(memory(Val(set_mem)), 28, 5) <> Me.txtMemTime2.Text Then
                Me.txtMemFreq.Text = cur_freq
                Me.txtMemMode.Text = cur_mode
                Me.txtMemBand.Text = ""
            End If
        End If

        ' fix for not being able to enter time
        If Len(Me.txtMemTime2.Text) = 4 Then
            ' Uses the same four-digit "HHMM" to "HH:MM" reformat as the time 1 box.
            If InStr(Me.txtMemTime2.Text, ":") = 0 Then
                Me.txtMemTime2.Text = Mid(Me.txtMemTime2.Text, 1, 2) & ":" & Mid(Me.txtMemTime2.Text, 3, 2)
            End If
        End If
    End Sub

    Private Sub butFTune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butFTune.Click


        ' Toggles fast_tune. The button only turns green when memory recall mode is active, and
        ' turning the mode off always restores the default colour.
        If fast_tune = True Then
            fast_tune = False
            Me.butFTune.BackColor = Control.DefaultBackColor
        Else
            fast_tune = True
            If mem_loc_recall Then
                Me.butFTune.BackColor = Color.LimeGreen
            End If
        End If
        Me.txtMemory.Text = ""
    End Sub

    Private Sub FastTuneButton(ByVal enable As Boolean)

        ' Prevent scanning and memory recall during Komputer or Rufzz scans
        ' during these scans, guide through multiple scan sections are generated
        ' If the user changes fast tune mode, these scans will be changing the
        ' mode back and forth as well.  This would generate error messages
        ' If the operator wants to change the fast tune mode, abort scan, change fast tune mode, start scan

        If enable = True Then
            butFTune.Enabled = True
            If fast_tune Then
                If mem_loc_recall Then
                    butFTune.BackColor = Color.LimeGreen
                End If
            End If
        Else
            If fast_tune Then
                ' Fast tune is turned off by clicking the button before it is disabled.
                ' PerformClick does nothing on a disabled button, so swapping these steps would
                ' leave fast tune on.
                butFTune.PerformClick()
            End If
            butFTune.Enabled = False

        End If
        Me.txtMemory.Text = ""
    End Sub

End Class
