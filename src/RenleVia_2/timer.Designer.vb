Namespace RenleVia_2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class timer
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(timer))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonTextBox2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonListBox1 = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartTimingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PauseTimingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetTimingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.website = New System.Windows.Forms.ToolTip(Me.components)
        Me.settingstt = New System.Windows.Forms.ToolTip(Me.components)
        Me.starttt = New System.Windows.Forms.ToolTip(Me.components)
        Me.resettt = New System.Windows.Forms.ToolTip(Me.components)
        Me.showlogtt = New System.Windows.Forms.ToolTip(Me.components)
        Me.logtimett = New System.Windows.Forms.ToolTip(Me.components)
        Me.startatselectedtt = New System.Windows.Forms.ToolTip(Me.components)
        Me.deleteselectedtt = New System.Windows.Forms.ToolTip(Me.components)
        Dim pausett As System.Windows.Forms.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.KryptonButton9)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton8)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton6)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton7)
        Me.KryptonPanel.Controls.Add(Me.KryptonTextBox2)
        Me.KryptonPanel.Controls.Add(Me.KryptonCheckBox1)
        Me.KryptonPanel.Controls.Add(Me.KryptonListBox1)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel.Controls.Add(Me.KryptonTextBox1)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton4)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton5)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton3)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton2)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanel.Controls.Add(Me.Label1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(377, 243)
        Me.KryptonPanel.TabIndex = 0
        '
        'KryptonButton9
        '
        Me.KryptonButton9.Location = New System.Drawing.Point(343, 3)
        Me.KryptonButton9.Name = "KryptonButton9"
        Me.KryptonButton9.Size = New System.Drawing.Size(31, 25)
        Me.KryptonButton9.TabIndex = 12
        Me.website.SetToolTip(Me.KryptonButton9, "Click here to see the CylaTo website where you can check out all the latest soft" & _
                "ware.")
        Me.KryptonButton9.Values.Image = CType(resources.GetObject("KryptonButton9.Values.Image"), System.Drawing.Image)
        Me.KryptonButton9.Values.Text = ""
        '
        'KryptonButton8
        '
        Me.KryptonButton8.Location = New System.Drawing.Point(306, 3)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(31, 25)
        Me.KryptonButton8.TabIndex = 11
        Me.settingstt.SetToolTip(Me.KryptonButton8, "Opens a Settings dialog where you can change several settings relating to CylaTo " & _
                "Timer as a whole.")
        Me.KryptonButton8.Values.Image = CType(resources.GetObject("KryptonButton8.Values.Image"), System.Drawing.Image)
        Me.KryptonButton8.Values.Text = ""
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Location = New System.Drawing.Point(401, 195)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(106, 27)
        Me.KryptonButton6.TabIndex = 10
        Me.startatselectedtt.SetToolTip(Me.KryptonButton6, "This button enables you to restore the time that is selected in the listbox above" & _
                ".")
        Me.KryptonButton6.Values.Text = "Start at Selected"
        '
        'KryptonButton7
        '
        Me.KryptonButton7.Location = New System.Drawing.Point(513, 195)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.Size = New System.Drawing.Size(106, 27)
        Me.KryptonButton7.TabIndex = 9
        Me.deleteselectedtt.SetToolTip(Me.KryptonButton7, "This deletes the logged time that is currently selected in the listbox above.")
        Me.KryptonButton7.Values.Text = "Delete Selected"
        '
        'KryptonTextBox2
        '
        Me.KryptonTextBox2.Location = New System.Drawing.Point(262, 205)
        Me.KryptonTextBox2.Name = "KryptonTextBox2"
        Me.KryptonTextBox2.Size = New System.Drawing.Size(76, 20)
        Me.KryptonTextBox2.TabIndex = 8
        Me.KryptonTextBox2.Text = "00:05:00"
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(194, 205)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(66, 20)
        Me.KryptonCheckBox1.TabIndex = 7
        Me.KryptonCheckBox1.Text = "Alert at:"
        Me.KryptonCheckBox1.Values.Text = "Alert at:"
        '
        'KryptonListBox1
        '
        Me.KryptonListBox1.Location = New System.Drawing.Point(401, 12)
        Me.KryptonListBox1.Name = "KryptonListBox1"
        Me.KryptonListBox1.Size = New System.Drawing.Size(218, 177)
        Me.KryptonListBox1.TabIndex = 6
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(55, 205)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(53, 20)
        Me.KryptonLabel1.TabIndex = 1
        Me.KryptonLabel1.Values.Text = "Start at:"
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.Location = New System.Drawing.Point(110, 205)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.Size = New System.Drawing.Size(76, 20)
        Me.KryptonTextBox1.TabIndex = 2
        Me.KryptonTextBox1.Text = "00:00:00"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Location = New System.Drawing.Point(251, 129)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(97, 27)
        Me.KryptonButton4.TabIndex = 5
        Me.showlogtt.SetToolTip(Me.KryptonButton4, "This button shows or hides the log. The log contains all the times that you have " & _
                "logged.")
        Me.KryptonButton4.Values.Text = "Show Log"
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Location = New System.Drawing.Point(251, 162)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(97, 27)
        Me.KryptonButton5.TabIndex = 4
        Me.logtimett.SetToolTip(Me.KryptonButton5, "This enables you to save the time that you are currently at, and restore that time" & _
                " later. You can manage your logged times by showing the log and using the button" & _
                "s underneath the list.")
        Me.KryptonButton5.Values.Text = "Log Time"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(148, 129)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(97, 27)
        Me.KryptonButton3.TabIndex = 3
        pausett.SetToolTip(Me.KryptonButton3, "Pauses the timer - stops the timer and enables you to start from where you paused" & _
                ". Press Start Timing to start from where you paused.")
        Me.KryptonButton3.Values.Text = "Pause Timing"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(148, 162)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(97, 27)
        Me.KryptonButton2.TabIndex = 2
        Me.resettt.SetToolTip(Me.KryptonButton2, "Resets the timer to 0.")
        Me.KryptonButton2.Values.Text = "Reset Timing"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(45, 129)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(97, 60)
        Me.KryptonButton1.TabIndex = 1
        Me.starttt.SetToolTip(Me.KryptonButton1, "Starts the timer. The elapsed time will be shown on the large label above.")
        Me.KryptonButton1.Values.Text = "Start Timing"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 28)
        Me.Label1.MaximumSize = New System.Drawing.Size(367, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(367, 66)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "00:00:00.00000"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "CylaTo Timer: Your specified time has been reached."
        Me.NotifyIcon1.BalloonTipTitle = "Time's up!"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "CylaTo Timer"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.StartTimingToolStripMenuItem, Me.PauseTimingToolStripMenuItem, Me.ResetTimingToolStripMenuItem, Me.ShowLogToolStripMenuItem, Me.LogTimeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(142, 136)
        Me.ContextMenuStrip1.Text = "CylaTo Timer"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'StartTimingToolStripMenuItem
        '
        Me.StartTimingToolStripMenuItem.Name = "StartTimingToolStripMenuItem"
        Me.StartTimingToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.StartTimingToolStripMenuItem.Text = "Start Timing"
        '
        'PauseTimingToolStripMenuItem
        '
        Me.PauseTimingToolStripMenuItem.Name = "PauseTimingToolStripMenuItem"
        Me.PauseTimingToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.PauseTimingToolStripMenuItem.Text = "Pause Timing"
        '
        'ResetTimingToolStripMenuItem
        '
        Me.ResetTimingToolStripMenuItem.Name = "ResetTimingToolStripMenuItem"
        Me.ResetTimingToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ResetTimingToolStripMenuItem.Text = "Reset Timing"
        '
        'ShowLogToolStripMenuItem
        '
        Me.ShowLogToolStripMenuItem.Name = "ShowLogToolStripMenuItem"
        Me.ShowLogToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ShowLogToolStripMenuItem.Text = "Show Log "
        '
        'LogTimeToolStripMenuItem
        '
        Me.LogTimeToolStripMenuItem.Name = "LogTimeToolStripMenuItem"
        Me.LogTimeToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.LogTimeToolStripMenuItem.Text = "Log Time"
        '
        'website
        '
        Me.website.ToolTipTitle = "Visit the CylaTo Website"
        '
        'settingstt
        '
        Me.settingstt.ToolTipTitle = "Settings"
        '
        'starttt
        '
        Me.starttt.ToolTipTitle = "Start Timing"
        '
        'resettt
        '
        Me.resettt.ToolTipTitle = "Reset Timing"
        '
        'pausett
        '
        pausett.ToolTipTitle = "Pause Timing"
        '
        'showlogtt
        '
        Me.showlogtt.ToolTipTitle = "Show/Hide Log"
        '
        'logtimett
        '
        Me.logtimett.ToolTipTitle = "Log Time"
        '
        'startatselectedtt
        '
        Me.startatselectedtt.ToolTipTitle = "Start at Selected"
        '
        'deleteselectedtt
        '
        Me.deleteselectedtt.ToolTipTitle = "Delete Selected"
        '
        'timer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 243)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "timer"
        Me.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.Text = "00:00:00000"
        Me.TextExtra = "CylaTo Timer"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents KryptonListBox1 As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents KryptonTextBox2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartTimingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseTimingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetTimingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton9 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents website As System.Windows.Forms.ToolTip
    Friend WithEvents settingstt As System.Windows.Forms.ToolTip
    Friend WithEvents startatselectedtt As System.Windows.Forms.ToolTip
    Friend WithEvents deleteselectedtt As System.Windows.Forms.ToolTip
    Friend WithEvents showlogtt As System.Windows.Forms.ToolTip
    Friend WithEvents logtimett As System.Windows.Forms.ToolTip
    Friend WithEvents resettt As System.Windows.Forms.ToolTip
    Friend WithEvents starttt As System.Windows.Forms.ToolTip
End Class
End Namespace
