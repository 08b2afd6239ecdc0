Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Ports
Partial Public Class formMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' wParam codes carried by WM_DEVICECHANGE. WndProc acts only on DBT_DEVICEARRIVAL and
    ''' DBT_DEVICEREMOVECOMPLETE, and ignores the others.
    ''' </summary>
    Enum WM_DEVICECHANGE_WPPARAMS
        DBT_CONFIGCHANGECANCELED = &H19
        DBT_CONFIGCHANGED = &H18
        DBT_CUSTOMEVENT = &H8006
        DBT_DEVICEARRIVAL = &H8000
        DBT_DEVICEQUERYREMOVE = &H8001
        DBT_DEVICEQUERYREMOVEFAILED = &H8002
        DBT_DEVICEREMOVECOMPLETE = &H8004
        DBT_DEVICEREMOVEPENDING = &H8003
        DBT_DEVICETYPESPECIFIC = &H8005
        DBT_DEVNODES_CHANGED = &H7
        DBT_QUERYCHANGECONFIG = &H17
        DBT_USERDEFINED = &HFFFF
    End Enum

#Region "3rd party scan - defines"

    ''' <summary>
    ''' Mirrors the checkbox into freq_scan_loop so other code can read the flag rather than the
    ''' control.
    ''' </summary>
    Private Sub CheckBoxFreqScanLoop_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxFreqScanLoop.CheckedChanged
        If CheckBoxFreqScanLoop.Checked Then
            freq_scan_loop = True
        Else
            freq_scan_loop = False
        End If
    End Sub

    Private Sub CheckBoxMemScanLoop_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxMemScanLoop.CheckedChanged
        If CheckBoxMemScanLoop.Checked Then
            mem_scan_loop = True
        Else
            mem_scan_loop = False
        End If
    End Sub


    ''' <summary>
    ''' Len counts characters, not bytes. Int truncates, so 1536 gives 1 KB and 3,000,000 gives 2
    ''' MB. Anything above notepad_warn_size MB turns the label red.
    ''' </summary>
    Private Sub Notepad_Check_Size(ByVal data As String)
        Dim notepad_size As Integer
        Dim notepad_sizeKB As Double
        Dim notepad_sizeMB As Double
        notepad_size = Len(data)
        notepad_sizeMB = Int(notepad_size / 1024 / 1024)
        notepad_sizeKB = Int(notepad_size / 1024)
        If notepad_size > notepad_warn_size * 1048576 Then
            lblNotepadSize.Text = "WARNING! Data size of " & notepad_sizeMB & " MB exceeds recommended " & notepad_warn_size & " MB"
            lblNotepadSize.ForeColor = Color.Red
        Else
            If notepad_size < 1024 Then
                lblNotepadSize.Text = "Current size = " & notepad_size & "Bytes"
            End If
            If (notepad_size >= 1024) And (notepad_size < 1048576) Then
                lblNotepadSize.Text = "Current size = " & notepad_sizeKB & " KB"
            End If
            If notepad_size >= 1048576 Then
                lblNotepadSize.Text = "Current size = " & notepad_sizeMB & " MB"
            End If
            lblNotepadSize.ForeColor = Color.Black
        End If
    End Sub

#End Region


    Private Sub HelpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start("HF150-Manual.html")
    End Sub

    Private Sub UserTimedTuneToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles UserTimedTuneToolStripMenuItem.Click
        WriteLog("=> UserTimedTuneToolStripMenuItem_Click()")

        ' An already loaded list is brought forward instead of being reloaded from a file.
        If UserTimedList.form_loaded Then
            UserTimedList.WindowState = FormWindowState.Normal
            UserTimedList.TopMost = True
        Else
            ' Set file dialog defaults
            OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).LocalPath)
            OpenFileDialog1.FileName = "*.txt"

            Dim dialog_result As System.Windows.Forms.DialogResult = OpenFileDialog1.ShowDialog() ' Open the file select dialog box

            If dialog_result = System.Windows.Forms.DialogResult.OK AndAlso Not IsNothing(OpenFileDialog1.FileName) Then
                ' The full path is kept, so a file in any folder is read from where it was chosen.
                user_timed_file = OpenFileDialog1.FileName
                Read_User_Tuning_Data("timed")
                UserTimedList.Show()
            End If
        End If
        WriteLog("<= UserTimedTuneToolStripMenuItem_Click()")
    End Sub


#Region " Manage WM_DEVICECHANGE Messages "

    '
    ' WM_DEVICECHANGE is *the* Windows message containing device addition and
    ' removal notices.  When a device arrives or is removed, the list of
    ' serial ports is scanned again.
    '

    ' http://msdn.microsoft.com/library/default.asp?url=/library/en-us/devio/base/wm_devicechange.asp

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' See:
        ' http://support.microsoft.com/kb/q155766/
        ' The WndProc is a *sub*, not a *function*.  The work of the function
        ' needs to happen in the form of calls to the base WndProc method,
        ' the Message object itself needs modification, including return
        ' values.
        If m.Msg = Me.WM_DEVICECHANGE Then
            ' Arrival and removal of any device both trigger a full rescan of the serial ports.
            Select Case CType(m.WParam, Integer)
                Case WM_DEVICECHANGE_WPPARAMS.DBT_DEVICEARRIVAL
                    GetSerialPortNamesRescan()
                Case WM_DEVICECHANGE_WPPARAMS.DBT_DEVICEREMOVECOMPLETE
                    GetSerialPortNamesRescan()
            End Select
        End If

        ' The base handler runs for every message, including device changes, so default processing
        ' is never skipped.
        MyBase.WndProc(m)

    End Sub

    ''' <summary>
    ''' Clears all port state and rebuilds it from the current port list. cur_port survives only if
    ''' it is still listed. Otherwise a modal error dialog is shown and the form switches to test
    ''' mode.
    ''' </summary>
    Private Sub GetSerialPortNamesRescan()

        WriteLog("=> GetSerialPortNamesRescan()")

        ' Stays True unless cur_port is found, and then drives the test-mode branch.
        Dim SerialPortFlag As Boolean = True

        port_present = False ' Set flag down to begin re-evaluation of state of com ports
        port_selected = False
        Me.cbPortSelect.Items.Clear() ' Clear out com port selection pulldown
        ComLight.FillColor = Color.Red ' Set communications light to red

        ' WriteLog empties log_data only when logging is on or forced. Otherwise each rescan
        ' appends to the text left by the previous one.
        log_data = log_data & "Detected Serial Ports: "

        ' Names are matched case-insensitively on their first three characters. A name shorter
        ' than three characters makes Substring throw.
        For Each PortName As String In My.Computer.Ports.SerialPortNames
            'Add the portnames to the combo box.
            If StrComp(PortName.Substring(0, 3), "com", CompareMethod.Text) = 0 Then
                ' If the physical comm ports on this system begin with chars "COM" then handle them
                ' NB: This saves us from adding things like the Sena Bluetooth fake com port.
                Me.cbPortSelect.Items.Add(PortName) ' Add the new com port to the selection list
                port_present = True
                ' An exact, case-sensitive match against the port already in use.
                If PortName = cur_port Then
                    SerialPortFlag = False
                    port_selected = True
                    txtPort.Text = cur_port
                    cbPortSelect.Text = cur_port
                    ComLight.FillColor = Color.Green
                    ' WriteLog empties log_data, so the list built so far is put back after it.
                    Dim detected_ports As String = log_data
                    WriteLog("Port " & PortName & " still valid")
                    log_data = detected_ports
                End If
                log_data = log_data & PortName & " "
            End If
        Next PortName

        WriteLog(log_data)

        ' This also fires when cur_port was already empty, for example before any port was chosen.
        If (port_present = False) Or (SerialPortFlag = True) Then
            txtPort.Text = ""
            cbPortSelect.Text = cur_port
            set_port = ""
            ' Clearing cur_port means later rescans cannot match until a port is selected again.
            cur_port = ""

            If port_present = False Then
                Error_Message.txtError_Message.Text = "No COM ports available on system! - TEST MODE ENTERED"
            Else
                Error_Message.txtError_Message.Text = "Please select a valid COM port! - TEST MODE ENTERED"
            End If
            Error_Message.ShowDialog()
            test_banner = "WARNING - RUNNING IN TEST MODE!"
            Me.Text = program_banner & test_banner
            Me.BackColor = Color.Bisque
        End If
        WriteLog("<= GetSerialPortNamesRescan()")

    End Sub


#End Region

    ''' <summary>
    ''' Appends one line holding local time, GMT time, tick count and the milliseconds since the
    ''' last written line. For example, last_tick 1000 and current_tick 1250 gives 250.
    ''' </summary>
    Public Sub WriteLog(ByVal data As String)

        If log_data_flag = True Or log_data_force = True Then

            Dim curr_time As String
            Dim loop_time As Integer

            current_tick = My.Computer.Clock.TickCount
            ' Subtracted as Long and kept to 31 bits, so the interval stays right, and nothing
            ' overflows, when the tick count wraps from Integer.MaxValue to Integer.MinValue.
            loop_time = CInt((CLng(current_tick) - last_tick) And Integer.MaxValue)
            curr_time = My.Computer.Clock.LocalTime & " (GMT:" & My.Computer.Clock.GmtTime & ") " & current_tick & " " & loop_time
            data = curr_time & " -> " & data & vbNewLine
            ' Appends to log_file, creating the file if it does not exist.
            My.Computer.FileSystem.WriteAllText(log_file, data, True)
            log_data = ""
            ' The force flag applies to one write only.
            log_data_force = False
            ' last_tick moves only when a line is written, so the interval spans any skipped
            ' calls.
            last_tick = current_tick

        End If

    End Sub

End Class
