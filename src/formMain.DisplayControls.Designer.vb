Partial Class formMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Friend WithEvents lblStepL As System.Windows.Forms.Label
    Friend WithEvents lblChev2Dwn As System.Windows.Forms.Label
    Friend WithEvents lblChev2Up As System.Windows.Forms.Label
    Friend WithEvents lblChev1Up As System.Windows.Forms.Label
    Friend WithEvents lblChev1Dwn As System.Windows.Forms.Label
    Friend WithEvents txtClock As System.Windows.Forms.TextBox
    Friend WithEvents TimerClock As System.Windows.Forms.Timer
    Friend WithEvents grpFreqDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents txtTMode As System.Windows.Forms.TextBox
    Friend WithEvents txtBand As System.Windows.Forms.TextBox
    Friend WithEvents lblBand As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents cbBand As System.Windows.Forms.ComboBox
    Friend WithEvents lblBandTune As System.Windows.Forms.Label
    Friend WithEvents txtFrequency As System.Windows.Forms.TextBox
    Friend WithEvents butMemPlus As System.Windows.Forms.Button
    Friend WithEvents butMemMinus As System.Windows.Forms.Button
    Friend WithEvents butMemSet As System.Windows.Forms.Button
    Friend WithEvents lblMemUp1 As System.Windows.Forms.Label
    Friend WithEvents lblMemDown1 As System.Windows.Forms.Label
    Friend WithEvents butMemLoad As System.Windows.Forms.Button
    Friend WithEvents grpTuningControl As System.Windows.Forms.GroupBox
    Friend WithEvents butModeDown As System.Windows.Forms.Button
    Friend WithEvents butModeUp As System.Windows.Forms.Button
    Friend WithEvents lblASU As System.Windows.Forms.Label
    Friend WithEvents lblASL As System.Windows.Forms.Label
    Friend WithEvents lblASF As System.Windows.Forms.Label
    Friend WithEvents lblASD As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents lblAN As System.Windows.Forms.Label
    Friend WithEvents lblLSB As System.Windows.Forms.Label
    Friend WithEvents lblUSB As System.Windows.Forms.Label
    Friend WithEvents grpMemDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemComment As System.Windows.Forms.TextBox
    Friend WithEvents txtMemMode As System.Windows.Forms.TextBox
    Friend WithEvents txtMemFreq As System.Windows.Forms.TextBox
    Friend WithEvents txtMemNum As System.Windows.Forms.TextBox
    Friend WithEvents lblMemMode As System.Windows.Forms.Label
    Friend WithEvents lblMemFreq As System.Windows.Forms.Label
    Friend WithEvents lblMem As System.Windows.Forms.Label
    Friend WithEvents txtMemBand As System.Windows.Forms.TextBox
    Friend WithEvents lblMemBand As System.Windows.Forms.Label
    Friend WithEvents gpClock As System.Windows.Forms.GroupBox
    Friend WithEvents txtClockGMT As System.Windows.Forms.TextBox
    Friend WithEvents butLocRecall As System.Windows.Forms.Button
    Friend WithEvents txtMemMatch As System.Windows.Forms.TextBox
    Friend WithEvents lblGMT As System.Windows.Forms.Label
    Friend WithEvents gpComControl As System.Windows.Forms.GroupBox
    Friend WithEvents ComLight As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents grpMemHF150 As System.Windows.Forms.GroupBox
    Friend WithEvents butLocStore As System.Windows.Forms.Button
    Friend WithEvents grpMemLocal As System.Windows.Forms.GroupBox
    Friend WithEvents butFTune As System.Windows.Forms.Button
    Friend WithEvents grpFastTune As System.Windows.Forms.GroupBox
    Friend WithEvents LoadProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents lblLoadProgress As System.Windows.Forms.Label
    Friend WithEvents grpMemMatch As System.Windows.Forms.GroupBox
    Friend WithEvents MemFreqHigh As System.Windows.Forms.ProgressBar
    Friend WithEvents MemFreqLow As System.Windows.Forms.ProgressBar
    Friend WithEvents lblLocalTime As System.Windows.Forms.Label
    Friend WithEvents grpFreqBar As System.Windows.Forms.GroupBox
    Friend WithEvents lblFreqBar2 As System.Windows.Forms.Label
    Friend WithEvents lblFreqBar1 As System.Windows.Forms.Label
    Friend WithEvents grpScratchPad As System.Windows.Forms.GroupBox
    Friend WithEvents butScratchRecall As System.Windows.Forms.Button
    Friend WithEvents butScratchSave As System.Windows.Forms.Button
    Friend WithEvents lblScratchMode As System.Windows.Forms.Label
    Friend WithEvents lblScratchFreq As System.Windows.Forms.Label
    Friend WithEvents grpNotepad As System.Windows.Forms.GroupBox
    Friend WithEvents txtNotepad As System.Windows.Forms.TextBox
#End Region 
End Class
