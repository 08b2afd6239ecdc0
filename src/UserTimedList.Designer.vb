<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserTimedList
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserTimedList))
        Me.Menu_UserTimedTuning = New System.Windows.Forms.MenuStrip
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox_UserTimedTuning = New System.Windows.Forms.TextBox
        Me.txtUser_Timed_Tuning = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Menu_UserTimedTuning.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Menu_UserTimedTuning
        '
        Me.Menu_UserTimedTuning.BackColor = System.Drawing.Color.LightBlue
        Me.Menu_UserTimedTuning.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem})
        Me.Menu_UserTimedTuning.Location = New System.Drawing.Point(0, 0)
        Me.Menu_UserTimedTuning.Name = "Menu_UserTimedTuning"
        Me.Menu_UserTimedTuning.ShowItemToolTips = True
        Me.Menu_UserTimedTuning.Size = New System.Drawing.Size(584, 24)
        Me.Menu_UserTimedTuning.TabIndex = 0
        Me.Menu_UserTimedTuning.Text = "MenuStrip1"
        Me.ToolTip1.SetToolTip(Me.Menu_UserTimedTuning, "User Timed Tuning List Menu")
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        Me.PrintToolStripMenuItem.ToolTipText = "Print Form to Default Printer"
        '
        'TextBox_UserTimedTuning
        '
        Me.TextBox_UserTimedTuning.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_UserTimedTuning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_UserTimedTuning.Enabled = False
        Me.TextBox_UserTimedTuning.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_UserTimedTuning.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_UserTimedTuning.Name = "TextBox_UserTimedTuning"
        Me.TextBox_UserTimedTuning.ReadOnly = True
        Me.TextBox_UserTimedTuning.Size = New System.Drawing.Size(584, 20)
        Me.TextBox_UserTimedTuning.TabIndex = 0
        Me.TextBox_UserTimedTuning.Text = "Frequency  Mode Time1  Time2  Comments"
        Me.ToolTip1.SetToolTip(Me.TextBox_UserTimedTuning, "User Timed Tuning List Column Headings")
        '
        'txtUser_Timed_Tuning
        '
        Me.txtUser_Timed_Tuning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUser_Timed_Tuning.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser_Timed_Tuning.Location = New System.Drawing.Point(0, 0)
        Me.txtUser_Timed_Tuning.Multiline = True
        Me.txtUser_Timed_Tuning.Name = "txtUser_Timed_Tuning"
        Me.txtUser_Timed_Tuning.ReadOnly = True
        Me.txtUser_Timed_Tuning.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUser_Timed_Tuning.Size = New System.Drawing.Size(584, 285)
        Me.txtUser_Timed_Tuning.TabIndex = 0
        Me.txtUser_Timed_Tuning.Text = "User Timed Tuning"
        Me.ToolTip1.SetToolTip(Me.txtUser_Timed_Tuning, "User Timed Tuning - Automatically Tuned on Time1")
        Me.txtUser_Timed_Tuning.WordWrap = False
        '
        'Panel1
        '
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.TextBox_UserTimedTuning)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 20)
        Me.Panel1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.Controls.Add(Me.txtUser_Timed_Tuning)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 285)
        Me.Panel2.TabIndex = 3
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'UserTimedList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(584, 329)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Menu_UserTimedTuning)
        Me.MainMenuStrip = Me.Menu_UserTimedTuning
        Me.Name = "UserTimedList"
        Me.Text = "User Timed Tuning List"
        Me.ToolTip1.SetToolTip(Me, "User Timed Tuning List - Frequencies Automaticall Tuned on Time1")
        Me.Menu_UserTimedTuning.ResumeLayout(False)
        Me.Menu_UserTimedTuning.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Menu_UserTimedTuning As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox_UserTimedTuning As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents txtUser_Timed_Tuning As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
