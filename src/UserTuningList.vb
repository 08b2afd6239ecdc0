''' <summary>
''' A window listing user tuning entries, where picking an entry sends its frequency and mode to
''' formMain and retunes through formMain's own frequency button and ModeSet. Its position and size
''' are read from formMain on load and written back on closing. The form_loaded flag keeps selection
''' changes made during load from retuning.
''' </summary>
Public Class UserTuningList

    Public form_loaded As Boolean

    Private Sub UserTuningList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(formMain.user_list_pos_x, formMain.user_list_pos_y)
        Me.Size = New System.Drawing.Size(formMain.user_list_width, formMain.user_list_height)
        Me.Text = Me.Text & "          File = " & formMain.user_tuning_file

        ' The last index is restored only if it exists, so with 5 items index 4 is used and 5 is
        ' skipped; both changes happen before form_loaded is set, so the handler ignores them.
        If ListBox_UserTuning.Items.Count - 1 >= formMain.user_list_last_index Then
            ListBox_UserTuning.SelectedIndex = formMain.user_list_last_index
            ListBox_UserTuning.ClearSelected()
        End If

        form_loaded = True

    End Sub

    Private Sub ListBox_UserTuning_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_UserTuning.SelectedIndexChanged
        If form_loaded Then
            Dim set_mode As String
            Dim set_freq As String

            formMain.user_list_last_index = ListBox_UserTuning.SelectedIndex

            ' Each entry is read by fixed columns, with characters 1–9 as the frequency and 12–14
            ' as the mode.
            set_freq = Mid(ListBox_UserTuning.Text, 1, 9)
            set_mode = Mid(ListBox_UserTuning.Text, 12, 3)
            formMain.set_freq = set_freq
            formMain.set_mode = set_mode

            ' set_freq must be assigned before the click, which applies the frequency.
            formMain.butFreqSet.PerformClick()
            formMain.ModeSet(set_mode)
        Else
        End If
    End Sub

    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFormToolStripMenuItem.Click
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub UserTuningList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        formMain.user_list_pos_x = Me.Location.X
        formMain.user_list_pos_y = Me.Location.Y
        formMain.user_list_width = Me.Size.Width
        formMain.user_list_height = Me.Size.Height
        ' Clearing the flag lets the next load restore the selection without retuning.
        form_loaded = False
    End Sub

End Class
