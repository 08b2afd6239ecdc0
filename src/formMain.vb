' Holds the main window's designer-declared controls together with program-wide state kept as
' public members: mode labels, frequency and memory limits, serial port defaults and per-command
' delays, validation character sets, list window geometry, timed-tuning storage and scan flags.
' The constructor is the only method, and it builds the controls. Every other member is a field or
' constant that any code holding the form can read or write, so there is no single owner of this
' state. Fields without an initializer start at their type default (Nothing, False or 0) until
' assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates the controls and assigns them to the WithEvents fields below, so
    ''' no control field may be touched before it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves any Handles-clause
    ''' event handlers onto the new instance, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents butNotepadClear As System.Windows.Forms.Button
    Friend WithEvents butNotePadRestore As System.Windows.Forms.Button
    Friend WithEvents txtTuningMode As System.Windows.Forms.TextBox
    Friend WithEvents rbMemoryScan As System.Windows.Forms.RadioButton
    Friend WithEvents rbFrequencyScan As System.Windows.Forms.RadioButton
    Friend WithEvents rbManualTune As System.Windows.Forms.RadioButton
    Friend WithEvents grpMemScan As System.Windows.Forms.GroupBox
    Friend WithEvents grpFreqScan As System.Windows.Forms.GroupBox
    Friend WithEvents butFreqScanStop As System.Windows.Forms.Button
    Friend WithEvents butFreqScanPause As System.Windows.Forms.Button
    Friend WithEvents butFreqScanStart As System.Windows.Forms.Button
    Friend WithEvents butMemScanStop As System.Windows.Forms.Button
    Friend WithEvents butMemScanPause As System.Windows.Forms.Button
    Friend WithEvents butMemScanStart As System.Windows.Forms.Button
    Friend WithEvents txtScanF2 As System.Windows.Forms.TextBox
    Friend WithEvents txtScanF1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSanFStop As System.Windows.Forms.Label
    Friend WithEvents lblScanFStart As System.Windows.Forms.Label
    Friend WithEvents cbScanFDelay As System.Windows.Forms.ComboBox
    Friend WithEvents cbScanFStep As System.Windows.Forms.ComboBox
    Friend WithEvents lblScanStep As System.Windows.Forms.Label
    Friend WithEvents lblScanDelay As System.Windows.Forms.Label
    Friend WithEvents cbScanMDelay As System.Windows.Forms.ComboBox
    Friend WithEvents txtScanM2 As System.Windows.Forms.TextBox
    Friend WithEvents txtScanM1 As System.Windows.Forms.TextBox
    Friend WithEvents lblScanMDelay As System.Windows.Forms.Label
    Friend WithEvents lblScanMEnd As System.Windows.Forms.Label
    Friend WithEvents lblScanMStart As System.Windows.Forms.Label
    Friend WithEvents butNotepadBot As System.Windows.Forms.Button
    Friend WithEvents butNotepadTop As System.Windows.Forms.Button
    Friend WithEvents FrequencyBar As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MemoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTime1 As System.Windows.Forms.Label
    Friend WithEvents txtMemTime2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemTime1 As System.Windows.Forms.TextBox
    Friend WithEvents UserFileTuneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CheckBoxFreqScanLoop As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMemScanLoop As System.Windows.Forms.CheckBox
    Friend WithEvents lblNotepadSize As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserTimedTuneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtMemTuned As System.Windows.Forms.TextBox

    'constants
    Public Const prog = "HF150 Control Program"
    Public Const author = "Alex Morgan"
    Public Const year = "2009-2012"
    Public Const website = "( http://www.radio-author.example )"
    Public version As String
    Public program_banner As String
    Public test_banner As String

    Public ini_file As String
    Public mem_file As String
    Public note_file As String
    Public log_file As String

    ''' <summary>
    ''' These are display texts for the eight modes; each constant name matches one of the
    ''' space-separated codes in valid_modes, and the text ends with the bandwidth shown to the
    ''' user.
    ''' </summary>
    Public Const LSB = "SSB Lower - 2.5kHz"
    Public Const USB = "SSB Upper - 2.5kHz"
    Public Const AMW = "AM Wide - 7.0kHz"
    Public Const AMN = "AM Narrow - 2.5kHz"
    Public Const ASD = "AM Sync Double Sideband - 7.0kHz"
    Public Const ASF = "AM Sync Hi-Fi - 7.0kHz"
    Public Const ASL = "AM Sync Lower Sideband - 2.5kHz"
    Public Const ASU = "AM Sync Upper Sideband - 2.5kHz"

    ''' <summary>
    ''' The default mode is given as the three-letter code, not the display text, so it has to stay
    ''' one of the codes listed in valid_modes.
    ''' </summary>
    Public Const def_mode_start = "AMW"

    'mode and frequency
    Public set_mode As String
    Public cur_mode As String

    'min and max frequencies.
    'used for reference.
    Public Const mem_max As Integer = 60
    ''' <summary>
    ''' Memory numbers run from 1 to 60; these bounds fix how many entries the memory array must be
    ''' able to index.
    ''' </summary>
    Public Const mem_min As Integer = 1
    ''' <summary>
    ''' The two limits have different types, Double and Integer; both become Double when compared
    ''' with a Double frequency, so 30 behaves as 30.0.
    ''' </summary>
    Public Const max_freq As Double = 29999.999
    Public Const min_freq As Integer = 30
    'current and write mem
    Public set_mem As String
    Public cur_mem As String
    ''' <summary>
    ''' A VB array bound is the highest index, so memory(60) gives 61 slots, 0 through 60; channels
    ''' mem_min to mem_max map straight onto indices 1 to 60 and slot 0 is spare.
    ''' </summary>
    Public memory(mem_max) As String
    Public fset_mem As String
    Public mem_loc_store As Boolean
    Public mem_loc_recall As Boolean
    Public mem_loc_changed As Boolean
    Public mem_hf150_load As Boolean
    Public fast_tune As Boolean

    'frequency settings.
    Public Const def_freq_start = "01000.000"
    Public Const def_freq_step_small = "0.5"
    Public Const def_freq_step_large = "1.0"
    Public set_freq As String
    Public cur_freq As String
    Public prev_freq As String
    Public reset_frequency As Boolean
    ''' <summary>
    ''' Steps are kept as strings like the frequencies, so they must be converted before any
    ''' arithmetic is done with them.
    ''' </summary>
    Public freq_step_small As String    'xxxyy
    Public freq_step_large As String    'xxxyy

    'port settings.
    '----------------------------
    Public Const def_port_name = ""
    ''' <summary>
    ''' The defaults give 1200 baud, no parity, 8 data bits and one stop bit; the port_* fields
    ''' below hold the values actually in use.
    ''' </summary>
    Public Const def_port_rate = 1200
    Public Const def_port_parity = IO.Ports.Parity.None
    Public Const def_port_data_bits = 8
    Public Const def_port_stop_bits = IO.Ports.StopBits.One
    'port timeouts.
    '----------------------------
    'these are different for each operating mode
    Public Const delay_frq = 700
    Public Const delay_mod = 80
    Public Const delay_rcl = 230
    Public Const delay_sto = 150
    'define small number to play with these values if they don't work.
    Public serial_timeout_factor As Integer
    'define ports present, selected and query buffer to store ports.
    Public port_present As Boolean
    Public port_selected As Boolean
    Public port_name As String
    Public port_rate As Integer
    Public port_parity As IO.Ports.Parity
    Public port_data_bits As Integer
    Public port_stop_bits As IO.Ports.StopBits
    'back up of last settings.
    Public ini_port As String
    'current serial port.
    Public set_port As String
    Public cur_port As String
    'data read back from com port.
    Public com_data As String
    'flag to indicate end of serial data.
    Public com_end As String
    'timeout factor.
    Public serial_timeout As Integer

    'notepad
    Public Const notepad_warn_size As Integer = 5
    'basic backup
    Public notepad_backup As String
    'prevent continued scrolling if already at the end.
    Public notepad_bottom_done As Boolean

    'file header.
    Public valid_chars As String = " 1234567890-=!£$%^&*()_+qwertyuiop[]QWERTYUIOP{}asdfghjkl;'#ASDFGHJKL:@~\zxcvbnm,./|ZXCVBNM<>?"
    ''' <summary>
    ''' Each of these strings is a character set, so membership of a single character is the test.
    ''' The frequency set includes the dot and the time set includes the colon, so "01000.000" and
    ''' "12:30" pass character by character.
    ''' </summary>
    Public valid_mem_digits As String = "0123456789"
    Public valid_freq_digits As String = ".0123456789"
    ''' <summary>
    ''' Unlike the other sets, this one holds whole three-letter codes separated by spaces, one for
    ''' each mode constant above.
    ''' </summary>
    Public valid_modes As String = "LSB USB AMW AMN ASD ASF ASL ASU"
    Public valid_time_digits As String = ":0123456789"
    Public valid_comment_chars As String = "!*'"
    ''' <summary>
    ''' This is the marker string that identifies a file as one of this program's data files.
    ''' </summary>
    Public valid_file_header As String = "#HF150#"

    'main form position.
    Public main_form_pos_x As Integer
    Public main_form_pos_y As Integer

    'list display
    Public user_tuning_file As String
    Public user_list_pos_x As Integer
    Public user_list_pos_y As Integer
    Public user_list_width As Integer
    Public user_list_height As Integer

    ''' <summary>
    ''' These store where the user tuning list was last left, an index and a file name, so the same
    ''' place can be shown again.
    ''' </summary>
    Public user_list_last_index As Integer
    Public user_list_last_filename As String

    Public memory_list_pos_x As Integer
    Public memory_list_pos_y As Integer
    Public memory_list_width As Integer
    Public memory_list_height As Integer

    Public memory_list_last_index As Integer

    'timed file.
    Public Const timed_max As Integer = 100

    Public user_timed_file As String
    Public user_timed_list_pos_x As Integer
    Public user_timed_list_pos_y As Integer
    Public user_timed_list_width As Integer
    Public user_timed_list_height As Integer

    ''' <summary>
    ''' With timed_max at 100, this array has indices 0 through 100, which is 101 slots;
    ''' user_timed_data_count records how many of them are filled.
    ''' </summary>
    Public user_timed_data(timed_max) As String
    Public user_timed_data_temp As String
    Public user_timed_data_count As Integer
    Public user_timed_data_active As Boolean

    'user timed tuning.
    Public set_time1 As String
    Public cur_time1 As String
    Public set_time2 As String
    Public cur_time2 As String

    'Scratch stores.
    Public scratch_freq As String
    Public scratch_mode As String
    Public scratch_data As Boolean

    'clear all flags.
    Public no_scan As Boolean
    ''' <summary>
    ''' These three flags name the tuning states that match the three radio buttons: no scan,
    ''' frequency scan and memory scan.
    ''' </summary>
    Public freq_scan As Boolean
    Public mem_scan As Boolean

    'start and end memory.
    Public scan_F1 As String
    Public scan_F2 As String
    Public scan_M1 As String
    Public scan_M2 As String
    ''' <summary>
    ''' The stop, pause and running flags are separate Booleans, so any mix of them can be set at
    ''' once; code that uses them has to check them in a consistent order.
    ''' </summary>
    Public scan_stop As Boolean
    Public scan_pause As Boolean
    Public scan_running As Boolean
    Public scan_temp_data As String
    'loop.
    Public freq_scan_loop As Boolean
    Public mem_scan_loop As Boolean

    Public valid_file_data As Boolean
    Public error_msg_flag As Boolean

    'log file
    Public log_data As String
    Public log_data_flag As Boolean
    Public log_data_force As Boolean

    ' tick counts to limit swipping of freq.
    Public last_tick As Integer
    ''' <summary>
    ''' This is compared against last_tick; both are Integer millisecond-style counters, so a
    ''' difference between them is only meaningful while neither has wrapped.
    ''' </summary>
    Public current_tick As Integer

    'windows control signal
    Public WM_DEVICECHANGE As Integer = &H219
End Class
