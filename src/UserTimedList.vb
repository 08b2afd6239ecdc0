' Shows a list of timed tuning records, sorts them by start time, and retunes the main form when
' each record's start time arrives. Each record is a fixed-column string in
' formMain.user_timed_data: frequency in columns 1-9, mode in 11-13, start HH:mm in 15-19, second
' time in 21-25, and comment from 27. The Load handler sorts the shared array in place, displays
' it, sets user_timed_data_active and starts Timer1. Each tick compares the current UTC time with
' the start times. FormClosing clears the flag, stops the timer and saves the window geometry.
Imports System.Math

Public Class UserTimedList

    ''' <summary>
    ''' Indexed by record position after sorting; set when a record has been tuned so no later tick
    ''' repeats it.
    ''' </summary>
    Public user_time_tune_done(formMain.timed_max) As Boolean
    ''' <summary>
    ''' Lowest record index the timer still scans; records below it are never tuned.
    ''' </summary>
    Public user_time_tune_last_index As Integer
    Public form_loaded As Boolean

    Private Sub UserTimedList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim list_value As Double
        Dim max_list_value As Double
        Dim max_list_index As Integer
        Dim load_time1, load_time2, load_time3, load_time4 As Double
        ' Sized count + 1 so indexes 1 to count can be used; slot 0 stays unused.
        Dim list_done(formMain.user_timed_data_count) As Boolean
        Dim list_lines(formMain.user_timed_data_count) As String

        Dim j, i As Integer

        ' Reuses the position and size that FormClosing saved the last time the form was open.
        Me.Location = New Point(formMain.user_timed_list_pos_x, formMain.user_timed_list_pos_y)
        Me.Size = New Size(formMain.user_timed_list_width, formMain.user_timed_list_height)
        Me.Text = Me.Text & "          File = " & formMain.user_timed_file
        form_loaded = True

        For i = 1 To formMain.user_timed_data_count
            list_done(i) = False
            user_time_tune_done(i) = False
        Next

        user_time_tune_last_index = 1

        ' Selection sort: each pass picks the largest unplaced key and puts it at slot j, counting
        ' down, so the records end up ascending. Because the test is >=, ties go to the later
        ' record.
        For j = formMain.user_timed_data_count To 1 Step -1
            max_list_value = 0
            max_list_index = 0
            For i = 1 To formMain.user_timed_data_count
                If Not (list_done(i)) Then
                    load_time1 = CInt(Val(Mid(formMain.user_timed_data(i), 15, 2))) * 60
                    load_time2 = CInt(Val(Mid(formMain.user_timed_data(i), 18, 2))) * 1
                    load_time3 = CInt(Val(Mid(formMain.user_timed_data(i), 21, 2))) * 60
                    load_time4 = CInt(Val(Mid(formMain.user_timed_data(i), 24, 2))) * 1
                    ' Start time dominates, and the second time breaks ties; for example, 14:30
                    ' and 15:00 give 870 * 10000 + 900 = 8700900.
                    list_value = (load_time1 + load_time2) * 10000 + (load_time3 + load_time4) * 1
                    If list_value >= max_list_value Then
                        max_list_value = list_value
                        max_list_index = i
                    End If
                End If
            Next
            list_lines(j) = formMain.user_timed_data(max_list_index)
            list_done(max_list_index) = True
        Next

        ' The sorted lines are copied into the shared array, which keeps its timed_max + 1 slots;
        ' the timer and the display rely on this order.
        Array.Copy(list_lines, formMain.user_timed_data, list_lines.Length)

        Display_Data()

        ' Set only after the array is sorted, because the timer's scan depends on that order.
        formMain.user_timed_data_active = True

        Timer1.Start()

    End Sub

    Private Sub UserTimedList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        formMain.user_timed_data_active = False
        Timer1.Stop()
        formMain.user_timed_list_pos_x = Me.Location.X
        formMain.user_timed_list_pos_y = Me.Location.Y
        formMain.user_timed_list_width = Me.Size.Width
        formMain.user_timed_list_height = Me.Size.Height
        form_loaded = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim time_now As String
        Dim time_now_val, user_timed_val As Double
        Dim rec_i As Integer
        Dim frequency, mode As String

        ' Written in the invariant culture, so the 24-hour HH:mm stands at columns 12 and 15 under
        ' any system culture.
        time_now = My.Computer.Clock.GmtTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' Minutes since midnight UTC; 14:30 gives 870.
        time_now_val = CInt(Val(Mid(time_now, 12, 2))) * 60 + CInt(Val(Mid(time_now, 15, 2)))

        If formMain.user_timed_data_active Then
            ' Scans from the latest start time downward, so the first due, untuned record is the
            ' most recent one whose start has passed.
            For rec_i = formMain.user_timed_data_count To user_time_tune_last_index Step -1
                user_timed_val = CInt(Val(Mid(formMain.user_timed_data(rec_i), 15, 2))) * 60 _
                    + CInt(Val(Mid(formMain.user_timed_data(rec_i), 18, 2)))
                If time_now_val >= user_timed_val Then
                    If Not (user_time_tune_done(rec_i)) Then
                        frequency = Mid(formMain.user_timed_data(rec_i), 1, 9)
                        mode = Mid(formMain.user_timed_data(rec_i), 11, 3)
                        formMain.set_freq = frequency
                        formMain.set_mode = mode
                        formMain.butFreqSet.PerformClick()
                        formMain.ModeSet(mode)
                        ' Inserts the marker after column 26, so the time columns keep their
                        ' positions and the marker shows at the front of the comment.
                        formMain.user_timed_data(rec_i) = Mid(formMain.user_timed_data(rec_i), 1, 26) & "==>>" & Mid(formMain.user_timed_data(rec_i), 27)
                        Display_Data()
                        user_time_tune_done(rec_i) = True
                        ' Later ticks stop their scans here, so earlier records that were skipped
                        ' are never tuned.
                        user_time_tune_last_index = rec_i
                        Exit For
                    End If
                End If
            Next

        End If

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub Display_Data()
        Dim frequency, mode, comment, time1, time2 As String
        Dim i As Integer
        Dim output_line As String
        Dim display_lines As String = ""

        ' Rebuilds the whole text on each call, so the marked records are shown too.
        For i = 1 To formMain.user_timed_data_count

            frequency = Mid(formMain.user_timed_data(i), 1, 9)
            mode = Mid(formMain.user_timed_data(i), 11, 3)
            time1 = Mid(formMain.user_timed_data(i), 15, 5)
            time2 = Mid(formMain.user_timed_data(i), 21, 5)
            comment = Mid(formMain.user_timed_data(i), 27)

            output_line = frequency & "  " & mode & "  " & time1 & "  " & time2 & "  " & comment

            display_lines = display_lines & output_line & vbCrLf

        Next

        Me.txtUser_Timed_Tuning.Text = display_lines

    End Sub

End Class
