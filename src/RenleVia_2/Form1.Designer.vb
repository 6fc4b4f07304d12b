Namespace RenleVia_2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonNavigator1 = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        Me.KryptonPage1 = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonPage2 = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton11 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.KryptonNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonNavigator1.SuspendLayout()
        CType(Me.KryptonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage1.SuspendLayout()
        CType(Me.KryptonPage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.KryptonNavigator1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(523, 220)
        Me.KryptonPanel.TabIndex = 0
        '
        'KryptonNavigator1
        '
        Me.KryptonNavigator1.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.KryptonNavigator1.Location = New System.Drawing.Point(3, 3)
        Me.KryptonNavigator1.Name = "KryptonNavigator1"
        Me.KryptonNavigator1.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage1, Me.KryptonPage2})
        Me.KryptonNavigator1.SelectedIndex = 0
        Me.KryptonNavigator1.Size = New System.Drawing.Size(516, 217)
        Me.KryptonNavigator1.TabIndex = 8
        Me.KryptonNavigator1.Text = "KryptonNavigator1"
        '
        'KryptonPage1
        '
        Me.KryptonPage1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.KryptonPage1.Controls.Add(Me.KryptonCheckBox1)
        Me.KryptonPage1.Controls.Add(Me.KryptonButton5)
        Me.KryptonPage1.Controls.Add(Me.KryptonButton7)
        Me.KryptonPage1.Controls.Add(Me.Label1)
        Me.KryptonPage1.Controls.Add(Me.KryptonButton6)
        Me.KryptonPage1.Controls.Add(Me.KryptonButton1)
        Me.KryptonPage1.Controls.Add(Me.KryptonButton2)
        Me.KryptonPage1.Controls.Add(Me.KryptonButton4)
        Me.KryptonPage1.Controls.Add(Me.KryptonButton3)
        Me.KryptonPage1.Flags = 65534
        Me.KryptonPage1.LastVisibleSet = True
        Me.KryptonPage1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage1.Name = "KryptonPage1"
        Me.KryptonPage1.Size = New System.Drawing.Size(514, 191)
        Me.KryptonPage1.Text = "Stopwatch"
        Me.KryptonPage1.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage1.UniqueName = "A466AC3C9C144EDBD28038D7654D08A3"
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Location = New System.Drawing.Point(378, 123)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(111, 23)
        Me.KryptonButton5.TabIndex = 5
        Me.KryptonButton5.Values.Text = "Log time"
        '
        'KryptonButton7
        '
        Me.KryptonButton7.Location = New System.Drawing.Point(16, 12)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.Size = New System.Drawing.Size(92, 25)
        Me.KryptonButton7.TabIndex = 7
        Me.KryptonButton7.Values.Text = "Start at last time"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(162, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "00:00:00:00"
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Location = New System.Drawing.Point(435, 12)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(69, 25)
        Me.KryptonButton6.TabIndex = 6
        Me.KryptonButton6.Values.Text = "Show Log"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(23, 92)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(113, 56)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Values.Text = "Start Timing"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(140, 92)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(113, 56)
        Me.KryptonButton2.TabIndex = 2
        Me.KryptonButton2.Values.Text = "Reset Timing"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Location = New System.Drawing.Point(378, 92)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(111, 23)
        Me.KryptonButton4.TabIndex = 4
        Me.KryptonButton4.Values.Text = "Save time"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(259, 92)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(113, 56)
        Me.KryptonButton3.TabIndex = 3
        Me.KryptonButton3.Values.Text = "Pause Timing"
        '
        'KryptonPage2
        '
        Me.KryptonPage2.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.KryptonPage2.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPage2.Controls.Add(Me.KryptonTextBox1)
        Me.KryptonPage2.Controls.Add(Me.Label2)
        Me.KryptonPage2.Controls.Add(Me.KryptonButton8)
        Me.KryptonPage2.Controls.Add(Me.KryptonButton9)
        Me.KryptonPage2.Controls.Add(Me.KryptonButton11)
        Me.KryptonPage2.Flags = 65534
        Me.KryptonPage2.LastVisibleSet = True
        Me.KryptonPage2.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage2.Name = "KryptonPage2"
        Me.KryptonPage2.Size = New System.Drawing.Size(514, 164)
        Me.KryptonPage2.Text = "Countdown"
        Me.KryptonPage2.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage2.UniqueName = "909557B8021E4BA7A7B018A236F2BD86"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(111, 97)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(49, 19)
        Me.KryptonLabel1.TabIndex = 9
        Me.KryptonLabel1.Values.Text = "Start at:"
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.Location = New System.Drawing.Point(90, 122)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.Size = New System.Drawing.Size(100, 19)
        Me.KryptonTextBox1.TabIndex = 8
        Me.KryptonTextBox1.Text = "00:00:20"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(159, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 39)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "00:00:00:00"
        '
        'KryptonButton8
        '
        Me.KryptonButton8.Location = New System.Drawing.Point(202, 92)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(113, 56)
        Me.KryptonButton8.TabIndex = 5
        Me.KryptonButton8.Values.Text = "Start Countdown"
        '
        'KryptonButton9
        '
        Me.KryptonButton9.Location = New System.Drawing.Point(319, 92)
        Me.KryptonButton9.Name = "KryptonButton9"
        Me.KryptonButton9.Size = New System.Drawing.Size(113, 56)
        Me.KryptonButton9.TabIndex = 6
        Me.KryptonButton9.Values.Text = "Reset Countdown"
        '
        'KryptonButton11
        '
        Me.KryptonButton11.Location = New System.Drawing.Point(83, 92)
        Me.KryptonButton11.Name = "KryptonButton11"
        Me.KryptonButton11.Size = New System.Drawing.Size(113, 56)
        Me.KryptonButton11.TabIndex = 10
        Me.KryptonButton11.Values.Text = ""
        '
        'KryptonManager
        '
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
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "CylaTo Timer"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(104, 26)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(23, 161)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(155, 19)
        Me.KryptonCheckBox1.TabIndex = 8
        Me.KryptonCheckBox1.Text = "Start timing with Windows"
        Me.KryptonCheckBox1.Values.Text = "Start timing with Windows"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 220)
        Me.Controls.Add(Me.KryptonPanel)
        Me.Name = "Form1"
        Me.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.Text = "00:00:00:00"
        Me.TextExtra = "CylaTo Timer"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        CType(Me.KryptonNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonNavigator1.ResumeLayout(False)
        CType(Me.KryptonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage1.ResumeLayout(False)
        Me.KryptonPage1.PerformLayout()
        CType(Me.KryptonPage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage2.ResumeLayout(False)
        Me.KryptonPage2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents KryptonButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonNavigator1 As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents KryptonPage1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonPage2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents KryptonButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton9 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton11 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox

End Class
End Namespace
