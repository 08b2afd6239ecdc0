<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemoryList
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
        Me.ListBox_LocalMemory = New System.Windows.Forms.ListBox()
        Me.TextBox_LocalMemory = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ListBox_LocalMemory
        '
        Me.ListBox_LocalMemory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_LocalMemory.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_LocalMemory.HorizontalScrollbar = True
        Me.ListBox_LocalMemory.ItemHeight = 14
        Me.ListBox_LocalMemory.Name = "ListBox_LocalMemory"
        Me.ListBox_LocalMemory.ScrollAlwaysVisible = True
        Me.ListBox_LocalMemory.TabIndex = 0
        '
        'TextBox_LocalMemory
        '
        Me.TextBox_LocalMemory.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_LocalMemory.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_LocalMemory.Enabled = False
        Me.TextBox_LocalMemory.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_LocalMemory.Name = "TextBox_LocalMemory"
        Me.TextBox_LocalMemory.ReadOnly = True
        Me.TextBox_LocalMemory.TabIndex = 1
        Me.TextBox_LocalMemory.Text = "Mem Frequency  Mode Time1  Time2  Comments"
        '
        'MemoryList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(584, 329)
        Me.Controls.Add(Me.ListBox_LocalMemory)
        Me.Controls.Add(Me.TextBox_LocalMemory)
        Me.Name = "MemoryList"
        Me.Text = "Local Memory Tune"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox_LocalMemory As System.Windows.Forms.ListBox
    Friend WithEvents TextBox_LocalMemory As System.Windows.Forms.TextBox
End Class
