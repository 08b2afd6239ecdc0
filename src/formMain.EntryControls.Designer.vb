Partial Class formMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtMode As System.Windows.Forms.TextBox
    Friend WithEvents rbLSB As System.Windows.Forms.RadioButton
    Friend WithEvents rbUSB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAMW As System.Windows.Forms.RadioButton
    Friend WithEvents rbAMN As System.Windows.Forms.RadioButton
    Friend WithEvents rbASD As System.Windows.Forms.RadioButton
    Friend WithEvents rbASF As System.Windows.Forms.RadioButton
    Friend WithEvents rbASL As System.Windows.Forms.RadioButton
    Friend WithEvents rbASU As System.Windows.Forms.RadioButton
    Friend WithEvents grpMode As System.Windows.Forms.GroupBox

    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents cbPortSelect As System.Windows.Forms.ComboBox

    Friend WithEvents grpFrequency As System.Windows.Forms.GroupBox
    Friend WithEvents txtFreq As System.Windows.Forms.TextBox
    Friend WithEvents grpMemory As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemory As System.Windows.Forms.TextBox
    Friend WithEvents butFreq0 As System.Windows.Forms.Button
    Friend WithEvents butFreq9 As System.Windows.Forms.Button
    Friend WithEvents butFreq8 As System.Windows.Forms.Button
    Friend WithEvents butFreq7 As System.Windows.Forms.Button
    Friend WithEvents butFreq6 As System.Windows.Forms.Button
    Friend WithEvents butFreq5 As System.Windows.Forms.Button
    Friend WithEvents butFreq4 As System.Windows.Forms.Button
    Friend WithEvents butFreq3 As System.Windows.Forms.Button
    Friend WithEvents butFreq2 As System.Windows.Forms.Button
    Friend WithEvents butFreq1 As System.Windows.Forms.Button
    Friend WithEvents butFreqPoint As System.Windows.Forms.Button
    Friend WithEvents butFreqClear As System.Windows.Forms.Button
    Friend WithEvents butFreqSet As System.Windows.Forms.Button
    Friend WithEvents lblFreqkHz As System.Windows.Forms.Label
    Friend WithEvents txtFrequencyMHz As System.Windows.Forms.TextBox
    Friend WithEvents lblFrequencykHz As System.Windows.Forms.Label
    Friend WithEvents lblFrequencyMHz As System.Windows.Forms.Label
    Friend WithEvents butMem7 As System.Windows.Forms.Button
    Friend WithEvents butMemClear As System.Windows.Forms.Button
    Friend WithEvents butMem3 As System.Windows.Forms.Button
    Friend WithEvents butMem6 As System.Windows.Forms.Button
    Friend WithEvents butMem5 As System.Windows.Forms.Button
    Friend WithEvents butMem2 As System.Windows.Forms.Button
    Friend WithEvents butMemNull1 As System.Windows.Forms.Button
    Friend WithEvents butMem0 As System.Windows.Forms.Button
    Friend WithEvents butMem1 As System.Windows.Forms.Button
    Friend WithEvents butMem4 As System.Windows.Forms.Button
    Friend WithEvents butMem9 As System.Windows.Forms.Button
    Friend WithEvents butMem8 As System.Windows.Forms.Button
    Friend WithEvents butFreqDownLarge As System.Windows.Forms.Button
    Friend WithEvents butFreqUpLarge As System.Windows.Forms.Button
    Friend WithEvents butFreqUpSmall As System.Windows.Forms.Button
    Friend WithEvents butFreqDownSmall As System.Windows.Forms.Button
    Friend WithEvents cbFreqSmallStep As System.Windows.Forms.ComboBox
    Friend WithEvents cbFreqLargeStep As System.Windows.Forms.ComboBox
    Friend WithEvents lblStepS As System.Windows.Forms.Label
End Class
