Imports System.IO.Ports.SerialPort

Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    Private Sub formMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Write_Ini_Data()
        Write_Mem_Data()

        ' The shutdown stamp has to be added before Write_Notepad_Data, or it is not saved.
        txtNotepad.Text = txtNotepad.Text & vbNewLine & txtClock.Text & " Shutdown:" & vbNewLine
        Write_Notepad_Data()

        WriteLog("Shutdown")
        WriteLog("---------------------------------------------------------------------------")
    End Sub

    Private Sub formMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stopped first so the timed tune list cannot fire while the port and receiver are still
        ' being set up.
        UserTimedList.Timer1.Stop()
        ' Get program version info
        version = My.Application.Info.Version.ToString

        ' show title info
        program_banner = "HF150 Control Program © Sam Example 2009-2012 " & version & _
                         "   ( http://www.radio-tools.example )    "
        Me.Text = program_banner
        txtClock.Text = My.Computer.Clock.LocalTime
        txtClockGMT.Text = My.Computer.Clock.GmtTime
        Me.Show()
        Me.Cursor = Cursors.AppStarting

        ' Lets the form paint and the AppStarting cursor show before the slower file and serial
        ' port setup below.
        Application.DoEvents()

        log_data_flag = False

        ' Set here as well as in InitDefaults because WriteLog("Startup") runs before
        ' InitDefaults.
        log_file = ".\hf150-runlog.log"

        WriteLog("Startup")

        ' Initialise variables and controls
        InitDefaults()

        ' Overide defaults if users config files found
        OverideDefaults()

        ' Initialise serial port
        InitSerialPort()

        ' Initialise Radio
        InitialiseReceiver()

        Me.Cursor = Cursors.Arrow

    End Sub

    ' ----------------------------------------------------------------------------------
    ' Initialise variables and controls
    ' ----------------------------------------------------------------------------------
    Private Sub InitDefaults()
        WriteLog("=> InitDefaults()")

        error_msg_flag = False
        ini_file = ".\hf150-ini.ini"
        mem_file = ".\hf150-mem.ini"
        note_file = ".\hf150-note.ini"
        log_file = ".\hf150-runlog.log"
        port_name = def_port_name
        port_rate = def_port_rate
        port_parity = def_port_parity
        port_data_bits = def_port_data_bits
        port_stop_bits = def_port_stop_bits
        com_data = ""
        ' Every command sent to the receiver ends with CR LF.
        com_end = vbNewLine
        serial_timeout_factor = 105
        set_freq = def_freq_start
        cur_freq = def_freq_start
        reset_frequency = True
        freq_step_small = def_freq_step_small
        freq_step_large = def_freq_step_large
        set_mode = def_mode_start
        cur_mode = def_mode_start
        fast_tune = False
        butFreqScanPause.Enabled = False
        butFreqScanStop.Enabled = False
        ' PerformClick runs the click handlers, so manual tune and location recall set their
        ' controls as a user click would.
        rbManualTune.PerformClick()
        ' No scratch memory is held at start, so Recall stays disabled until something is stored.
        scratch_data = False
        butScratchRecall.Enabled = False
        scratch_freq = ""
        scratch_mode = ""
        lblScratchFreq.Text = scratch_freq
        lblScratchMode.Text = scratch_mode
        butLocRecall.PerformClick()

        WriteLog("<= InitDefaults()")

    End Sub

    ' ----------------------------------------------------------------------------------
    ' If config files exist read then and overide defaults
    ' ----------------------------------------------------------------------------------
    Private Sub OverideDefaults()
        WriteLog("=> OverideDefaults()")

        ' Get user defined data from hf150-ini.ini if it exist
        Read_Ini_Data()
        ' Step boxes and button captions are refreshed after Read_Ini_Data so they show the loaded
        ' steps. For example, a small step of 5 gives the captions "+5" and "-5".
        cbFreqSmallStep.Text = freq_step_small
        cbFreqLargeStep.Text = freq_step_large
        butFreqUpSmall.Text = "+" & freq_step_small
        butFreqDownSmall.Text = "-" & freq_step_small
        butFreqUpLarge.Text = "+" & freq_step_large
        butFreqDownLarge.Text = "-" & freq_step_large

        ' Get user defined data from hf150-mem.ini if it exist
        Read_Mem_Data()

        ' Get user defined data from hf150-note.ini if it exist
        Read_Notepad_Data()

        WriteLog("<= OverideDefaults()")

    End Sub

    ' ----------------------------------------------------------------------------------
    ' Initialise Receiver to defaults the set up program starting values
    ' ----------------------------------------------------------------------------------
    Private Sub InitialiseReceiver()
        WriteLog("=> InitialiseReceiver()")

        ' Goes through the Set button's click handler so the frequency is sent exactly as a user
        ' click would send it. This needs InitSerialPort to have run first.
        butFreqSet.PerformClick()
        ModeSet(set_mode)

        WriteLog("<= InitialiseReceiver()")

    End Sub

    ' ----------------------------------------------------------------------------------
    ' Set radio mode
    ' ----------------------------------------------------------------------------------
    Private Sub Mode(mode As String)
        WriteLog("=> Mode(" & mode & ")")

        set_mode = mode
        ' Only AMW is translated, to the receiver's AM. Any other value is sent to the receiver as
        ' given after "MOD ".
        If mode = "AMW" Then
            com_data = "MOD AM" & com_end
        Else
            com_data = "MOD " & set_mode & com_end
        End If
        SendSerialData(com_data)

        ' cur_mode and the display are updated once SendSerialData returns. No reply from the
        ' receiver is checked here.
        cur_mode = set_mode
        txtTMode.Text = cur_mode
        WriteLog("<= Mode(" & mode & ")")

    End Sub

    ' ----------------------------------------------------------------------------------
    ' User selected LSB Clicked
    ' ----------------------------------------------------------------------------------
    Private Sub rbLSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLSB.Click
        ' Handled on Click rather than CheckedChanged, so setting Checked from code does not send
        ' a mode command.
        txtMode.Text = LSB
        Mode("LSB")
    End Sub

    ' ----------------------------------------------------------------------------------
    ' User selected USB Clicked
    ' ----------------------------------------------------------------------------------
    Private Sub rbUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUSB.Click
        txtMode.Text = USB
        Mode("USB")
    End Sub

    ' ----------------------------------------------------------------------------------
    ' User selected AMW Clicked
    ' ----------------------------------------------------------------------------------
    Private Sub rbAMW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAMW.Click
        txtMode.Text = AMW
        ' Mode turns AMW into the "MOD AM" command, while set_mode keeps AMW.
        Mode("AMW")
    End Sub

End Class
