''' <summary>
''' Lists every local memory slot held by formMain and tunes the receiver to a slot when the user
''' selects its row. The window takes its position and size from formMain when it loads and writes
''' them back when it closes. The form_loaded flag keeps the selection made during loading from
''' tuning anything.
''' </summary>
Public Class MemoryList

    ''' <summary>
    ''' Set only after loading ends and cleared on closing, so selection changes tune nothing while
    ''' it is False.
    ''' </summary>
    Public form_loaded As Boolean

    Private Sub MemoryList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Me.Location = New System.Drawing.Point(formMain.memory_list_pos_x, formMain.memory_list_pos_y)
        Me.Size = New System.Drawing.Size(formMain.memory_list_width, formMain.memory_list_height)

        ' One row for every memory, empty ones included, so row = memory - 1. Records use the
        ' fixed columns of Memory_Store_Local.
        For i = formMain.mem_min To formMain.mem_max
            ListBox_LocalMemory.Items.Add(Format(i, "00") & "  " & Mid(formMain.memory(i), 8, 9) & "  " & Mid(formMain.memory(i), 18, 3) & "  " & Mid(formMain.memory(i), 22, 5) & "  " & Mid(formMain.memory(i), 28, 5) & "  " & Mid(formMain.memory(i), 34))
        Next i

        ' As in UserTuningList, selecting then clearing before form_loaded is set tunes nothing.
        If ListBox_LocalMemory.Items.Count - 1 >= formMain.memory_list_last_index Then
            ListBox_LocalMemory.SelectedIndex = formMain.memory_list_last_index
            ListBox_LocalMemory.ClearSelected()
        End If

        form_loaded = True

    End Sub

    Private Sub ListBox_LocalMemory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_LocalMemory.SelectedIndexChanged
        If form_loaded And ListBox_LocalMemory.SelectedIndex >= 0 Then
            formMain.memory_list_last_index = ListBox_LocalMemory.SelectedIndex
            ' CStr gives the slot number with no leading space, unlike the Str text that
            ' HF150_Memory_Load passes.
            formMain.Memory_Tune(CStr(ListBox_LocalMemory.SelectedIndex + 1))
        End If
    End Sub

    Private Sub MemoryList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The next MemoryList_Load reads these values back, and Write_Ini_Data saves them to the
        ' ini file.
        formMain.memory_list_pos_x = Me.Location.X
        formMain.memory_list_pos_y = Me.Location.Y
        formMain.memory_list_width = Me.Size.Width
        formMain.memory_list_height = Me.Size.Height
        form_loaded = False
    End Sub

End Class
