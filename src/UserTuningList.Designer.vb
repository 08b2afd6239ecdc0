<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserTuningList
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserTuningList))
        Me.ListBox_UserTuning = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox_UserTuning = New System.Windows.Forms.TextBox()
        Me.Menu_UserTuning = New System.Windows.Forms.MenuStrip()
        Me.PrintFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.Menu_UserTuning.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox_UserTuning
        '
        Me.ListBox_UserTuning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_UserTuning.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_UserTuning.FormattingEnabled = True
        Me.ListBox_UserTuning.HorizontalScrollbar = True
        Me.ListBox_UserTuning.ItemHeight = 14
        Me.ListBox_UserTuning.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_UserTuning.Name = "ListBox_UserTuning"
        Me.ListBox_UserTuning.ScrollAlwaysVisible = True
        Me.ListBox_UserTuning.Size = New System.Drawing.Size(584, 285)
        Me.ListBox_UserTuning.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ListBox_UserTuning, "User Tuning List - Select entry to tune to")
        '
        'TextBox_UserTuning
        '
        Me.TextBox_UserTuning.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_UserTuning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_UserTuning.Enabled = False
        Me.TextBox_UserTuning.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_UserTuning.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_UserTuning.Name = "TextBox_UserTuning"
        Me.TextBox_UserTuning.ReadOnly = True
        Me.TextBox_UserTuning.Size = New System.Drawing.Size(584, 20)
        Me.TextBox_UserTuning.TabIndex = 0
        Me.TextBox_UserTuning.Text = "Frequency  Mode Time1  Time2  Comments"
        Me.ToolTip1.SetToolTip(Me.TextBox_UserTuning, "User Tuning List Column Headings")
        '
        'Menu_UserTuning
        '
        Me.Menu_UserTuning.BackColor = System.Drawing.Color.LightBlue
        Me.Menu_UserTuning.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintFormToolStripMenuItem})
        Me.Menu_UserTuning.Location = New System.Drawing.Point(0, 0)
        Me.Menu_UserTuning.Name = "Menu_UserTuning"
        Me.Menu_UserTuning.ShowItemToolTips = True
        Me.Menu_UserTuning.Size = New System.Drawing.Size(584, 24)
        Me.Menu_UserTuning.TabIndex = 13
        Me.Menu_UserTuning.Text = "MenuStrip1"
        Me.ToolTip1.SetToolTip(Me.Menu_UserTuning, "User Tuning List Menu")
        '
        'PrintFormToolStripMenuItem
        '
        Me.PrintFormToolStripMenuItem.Name = "PrintFormToolStripMenuItem"
        Me.PrintFormToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintFormToolStripMenuItem.Text = "Print"
        Me.PrintFormToolStripMenuItem.ToolTipText = "Prints User Tuning List"
        '
        'Panel1
        '
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.TextBox_UserTuning)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 20)
        Me.Panel1.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.Controls.Add(Me.ListBox_UserTuning)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 285)
        Me.Panel2.TabIndex = 14
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "User Tuning List"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'UserTuningList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(584, 329)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Menu_UserTuning)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.Menu_UserTuning
        Me.Name = "UserTuningList"
        Me.Text = "User Tuning List"
        Me.ToolTip1.SetToolTip(Me, "User Tuning List - Select entry to tune to")
        Me.Menu_UserTuning.ResumeLayout(False)
        Me.Menu_UserTuning.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox_UserTuning As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Menu_UserTuning As System.Windows.Forms.MenuStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_UserTuning As System.Windows.Forms.TextBox
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
