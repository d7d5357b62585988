Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ComGp1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Amp2 = New System.Windows.Forms.TextBox
        Me.Amplitude2 = New System.Windows.Forms.Label
        Me.Phase2 = New System.Windows.Forms.TextBox
        Me.Freq2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Freq2Hex = New System.Windows.Forms.TextBox
        Me.Amp2Hex = New System.Windows.Forms.TextBox
        Me.Phase2Hex = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LVCMOSFreq = New System.Windows.Forms.TextBox
        Me.LVCMOSFreqLabel = New System.Windows.Forms.Label
        Me.Divide = New System.Windows.Forms.TextBox
        Me.Prescale = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Freq3Hex = New System.Windows.Forms.TextBox
        Me.Amp3Hex = New System.Windows.Forms.TextBox
        Me.Phase3Hex = New System.Windows.Forms.TextBox
        Me.ComGp0 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CheckBox0 = New System.Windows.Forms.CheckBox
        Me.Freq0Hex = New System.Windows.Forms.TextBox
        Me.Amp0Hex = New System.Windows.Forms.TextBox
        Me.Phase0Hex = New System.Windows.Forms.TextBox
        Me.Amp0 = New System.Windows.Forms.TextBox
        Me.Amplitude0 = New System.Windows.Forms.Label
        Me.Phase0 = New System.Windows.Forms.TextBox
        Me.Freq0 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Freq1Hex = New System.Windows.Forms.TextBox
        Me.Amp1Hex = New System.Windows.Forms.TextBox
        Me.Phase1Hex = New System.Windows.Forms.TextBox
        Me.Amp1 = New System.Windows.Forms.TextBox
        Me.Amplitude1 = New System.Windows.Forms.Label
        Me.Phase1 = New System.Windows.Forms.TextBox
        Me.Freq1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadFromFileToRAMTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetWaitTimeForToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AppendSettingsToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set2FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPrescaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetDividerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set0FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput2AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput3AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput1AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput0AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LVCMOSOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrescaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPrescalerValueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DividerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetDividerValueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COMPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetGroup1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetGroup0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewAvailableCOMPortsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearComputerDisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearExternalClockFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveCurrentSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetToInternalClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetTo10MHzReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetToExternalClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnterExternalClockFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryCurrent1940ASettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryBackupSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SendACommandToGroup1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SendACommandToGroup0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisplayCurrentSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LVCMOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TurnOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TurnOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryButton = New System.Windows.Forms.Button
        Me.CommandBox = New System.Windows.Forms.TextBox
        Me.ResponseBox = New System.Windows.Forms.TextBox
        Me.CmdLabel = New System.Windows.Forms.Label
        Me.RespLabel = New System.Windows.Forms.Label
        Me.InstLabel = New System.Windows.Forms.Label
        Me.LoadSettings = New System.Windows.Forms.OpenFileDialog
        Me.SaveSettings = New System.Windows.Forms.SaveFileDialog
        Me.ClockLabel = New System.Windows.Forms.Label
        Me.IOUD = New System.Windows.Forms.TextBox
        Me.ClockSource = New System.Windows.Forms.TextBox
        Me.KpLabel = New System.Windows.Forms.Label
        Me.ExternalClockFrequency = New System.Windows.Forms.TextBox
        Me.ExternalClockFrequencyLabel = New System.Windows.Forms.Label
        Me.ReferenceLabel = New System.Windows.Forms.Label
        Me.Reference = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComGp1
        '
        Me.ComGp1.AcceptsReturn = True
        Me.ComGp1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComGp1.Cursor = System.Windows.Forms.Cursors.No
        Me.ComGp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComGp1.Location = New System.Drawing.Point(73, 502)
        Me.ComGp1.Name = "ComGp1"
        Me.ComGp1.ReadOnly = True
        Me.ComGp1.Size = New System.Drawing.Size(40, 21)
        Me.ComGp1.TabIndex = 3
        Me.ComGp1.TabStop = False
        Me.ComGp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(55, 482)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 17)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "COM Port"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.Amp2)
        Me.GroupBox4.Controls.Add(Me.Amplitude2)
        Me.GroupBox4.Controls.Add(Me.Phase2)
        Me.GroupBox4.Controls.Add(Me.Freq2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(204, 230)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sine and LVDS Outputs"
        '
        'Amp2
        '
        Me.Amp2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Amp2.Cursor = System.Windows.Forms.Cursors.No
        Me.Amp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amp2.Location = New System.Drawing.Point(79, 183)
        Me.Amp2.Name = "Amp2"
        Me.Amp2.ReadOnly = True
        Me.Amp2.Size = New System.Drawing.Size(46, 23)
        Me.Amp2.TabIndex = 9
        Me.Amp2.TabStop = False
        Me.Amp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Amplitude2
        '
        Me.Amplitude2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Amplitude2.AutoSize = True
        Me.Amplitude2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amplitude2.Location = New System.Drawing.Point(37, 165)
        Me.Amplitude2.Name = "Amplitude2"
        Me.Amplitude2.Size = New System.Drawing.Size(130, 15)
        Me.Amplitude2.TabIndex = 8
        Me.Amplitude2.Text = "Sine Amplitude (%)"
        '
        'Phase2
        '
        Me.Phase2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Phase2.Cursor = System.Windows.Forms.Cursors.No
        Me.Phase2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phase2.Location = New System.Drawing.Point(75, 114)
        Me.Phase2.Name = "Phase2"
        Me.Phase2.ReadOnly = True
        Me.Phase2.Size = New System.Drawing.Size(56, 23)
        Me.Phase2.TabIndex = 7
        Me.Phase2.TabStop = False
        Me.Phase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq2
        '
        Me.Freq2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Freq2.Cursor = System.Windows.Forms.Cursors.No
        Me.Freq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq2.Location = New System.Drawing.Point(38, 50)
        Me.Freq2.Name = "Freq2"
        Me.Freq2.ReadOnly = True
        Me.Freq2.Size = New System.Drawing.Size(126, 23)
        Me.Freq2.TabIndex = 6
        Me.Freq2.TabStop = False
        Me.Freq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(44, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Phase (Degrees)"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(43, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Frequency (MHz)"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(972, 574)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(170, 19)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.Text = "Save Settings Enabled"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'Freq2Hex
        '
        Me.Freq2Hex.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Freq2Hex.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq2Hex.Location = New System.Drawing.Point(87, -10)
        Me.Freq2Hex.Name = "Freq2Hex"
        Me.Freq2Hex.ReadOnly = True
        Me.Freq2Hex.Size = New System.Drawing.Size(126, 23)
        Me.Freq2Hex.TabIndex = 12
        Me.Freq2Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Freq2Hex.Visible = False
        '
        'Amp2Hex
        '
        Me.Amp2Hex.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Amp2Hex.Location = New System.Drawing.Point(1057, 146)
        Me.Amp2Hex.Name = "Amp2Hex"
        Me.Amp2Hex.Size = New System.Drawing.Size(56, 20)
        Me.Amp2Hex.TabIndex = 11
        Me.Amp2Hex.Visible = False
        '
        'Phase2Hex
        '
        Me.Phase2Hex.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Phase2Hex.Location = New System.Drawing.Point(1042, 523)
        Me.Phase2Hex.Name = "Phase2Hex"
        Me.Phase2Hex.Size = New System.Drawing.Size(56, 20)
        Me.Phase2Hex.TabIndex = 10
        Me.Phase2Hex.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LVCMOSFreq)
        Me.GroupBox3.Controls.Add(Me.LVCMOSFreqLabel)
        Me.GroupBox3.Controls.Add(Me.Divide)
        Me.GroupBox3.Controls.Add(Me.Prescale)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 230)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "LVCMOS Output "
        '
        'LVCMOSFreq
        '
        Me.LVCMOSFreq.AcceptsReturn = True
        Me.LVCMOSFreq.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LVCMOSFreq.Cursor = System.Windows.Forms.Cursors.No
        Me.LVCMOSFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVCMOSFreq.Location = New System.Drawing.Point(14, 50)
        Me.LVCMOSFreq.Name = "LVCMOSFreq"
        Me.LVCMOSFreq.ReadOnly = True
        Me.LVCMOSFreq.Size = New System.Drawing.Size(168, 23)
        Me.LVCMOSFreq.TabIndex = 5
        Me.LVCMOSFreq.TabStop = False
        Me.LVCMOSFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LVCMOSFreqLabel
        '
        Me.LVCMOSFreqLabel.AutoSize = True
        Me.LVCMOSFreqLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVCMOSFreqLabel.Location = New System.Drawing.Point(50, 30)
        Me.LVCMOSFreqLabel.Name = "LVCMOSFreqLabel"
        Me.LVCMOSFreqLabel.Size = New System.Drawing.Size(116, 15)
        Me.LVCMOSFreqLabel.TabIndex = 4
        Me.LVCMOSFreqLabel.Text = "Frequency (MHz)"
        '
        'Divide
        '
        Me.Divide.AcceptsReturn = True
        Me.Divide.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Divide.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Divide.Cursor = System.Windows.Forms.Cursors.No
        Me.Divide.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Divide.Location = New System.Drawing.Point(65, 177)
        Me.Divide.Name = "Divide"
        Me.Divide.ReadOnly = True
        Me.Divide.Size = New System.Drawing.Size(77, 23)
        Me.Divide.TabIndex = 3
        Me.Divide.TabStop = False
        Me.Divide.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Prescale
        '
        Me.Prescale.AcceptsReturn = True
        Me.Prescale.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Prescale.Cursor = System.Windows.Forms.Cursors.No
        Me.Prescale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prescale.Location = New System.Drawing.Point(82, 114)
        Me.Prescale.Name = "Prescale"
        Me.Prescale.ReadOnly = True
        Me.Prescale.Size = New System.Drawing.Size(48, 23)
        Me.Prescale.TabIndex = 2
        Me.Prescale.TabStop = False
        Me.Prescale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Divider Value"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Prescaler Value"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(960, 549)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(170, 19)
        Me.CheckBox3.TabIndex = 11
        Me.CheckBox3.Text = "Save Settings Enabled"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'Freq3Hex
        '
        Me.Freq3Hex.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Freq3Hex.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq3Hex.Location = New System.Drawing.Point(949, 109)
        Me.Freq3Hex.Name = "Freq3Hex"
        Me.Freq3Hex.ReadOnly = True
        Me.Freq3Hex.Size = New System.Drawing.Size(126, 23)
        Me.Freq3Hex.TabIndex = 8
        Me.Freq3Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Freq3Hex.Visible = False
        '
        'Amp3Hex
        '
        Me.Amp3Hex.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Amp3Hex.Location = New System.Drawing.Point(995, 138)
        Me.Amp3Hex.Name = "Amp3Hex"
        Me.Amp3Hex.ReadOnly = True
        Me.Amp3Hex.Size = New System.Drawing.Size(46, 20)
        Me.Amp3Hex.TabIndex = 7
        Me.Amp3Hex.Visible = False
        '
        'Phase3Hex
        '
        Me.Phase3Hex.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Phase3Hex.Location = New System.Drawing.Point(995, 166)
        Me.Phase3Hex.Name = "Phase3Hex"
        Me.Phase3Hex.Size = New System.Drawing.Size(56, 20)
        Me.Phase3Hex.TabIndex = 6
        Me.Phase3Hex.Visible = False
        '
        'ComGp0
        '
        Me.ComGp0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComGp0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComGp0.Location = New System.Drawing.Point(800, 484)
        Me.ComGp0.Name = "ComGp0"
        Me.ComGp0.ReadOnly = True
        Me.ComGp0.Size = New System.Drawing.Size(67, 26)
        Me.ComGp0.TabIndex = 4
        Me.ComGp0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ComGp0.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(965, 486)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "COM Port"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox0)
        Me.GroupBox6.Controls.Add(Me.Freq2Hex)
        Me.GroupBox6.Controls.Add(Me.Freq0Hex)
        Me.GroupBox6.Controls.Add(Me.Amp0Hex)
        Me.GroupBox6.Controls.Add(Me.Phase0Hex)
        Me.GroupBox6.Controls.Add(Me.Amp0)
        Me.GroupBox6.Controls.Add(Me.Amplitude0)
        Me.GroupBox6.Controls.Add(Me.Phase0)
        Me.GroupBox6.Controls.Add(Me.Freq0)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(917, 202)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(225, 255)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Output 0"
        Me.GroupBox6.Visible = False
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox0.Location = New System.Drawing.Point(30, 224)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(170, 19)
        Me.CheckBox0.TabIndex = 15
        Me.CheckBox0.Text = "Save Settings Enabled"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'Freq0Hex
        '
        Me.Freq0Hex.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq0Hex.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq0Hex.Location = New System.Drawing.Point(56, 70)
        Me.Freq0Hex.Name = "Freq0Hex"
        Me.Freq0Hex.ReadOnly = True
        Me.Freq0Hex.Size = New System.Drawing.Size(126, 23)
        Me.Freq0Hex.TabIndex = 14
        Me.Freq0Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Freq0Hex.Visible = False
        '
        'Amp0Hex
        '
        Me.Amp0Hex.Location = New System.Drawing.Point(144, 183)
        Me.Amp0Hex.Name = "Amp0Hex"
        Me.Amp0Hex.Size = New System.Drawing.Size(56, 23)
        Me.Amp0Hex.TabIndex = 13
        Me.Amp0Hex.Visible = False
        '
        'Phase0Hex
        '
        Me.Phase0Hex.Location = New System.Drawing.Point(92, 143)
        Me.Phase0Hex.Name = "Phase0Hex"
        Me.Phase0Hex.Size = New System.Drawing.Size(56, 23)
        Me.Phase0Hex.TabIndex = 12
        Me.Phase0Hex.Visible = False
        '
        'Amp0
        '
        Me.Amp0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Amp0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amp0.Location = New System.Drawing.Point(92, 183)
        Me.Amp0.Name = "Amp0"
        Me.Amp0.ReadOnly = True
        Me.Amp0.Size = New System.Drawing.Size(46, 23)
        Me.Amp0.TabIndex = 11
        Me.Amp0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Amplitude0
        '
        Me.Amplitude0.AutoSize = True
        Me.Amplitude0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amplitude0.Location = New System.Drawing.Point(79, 165)
        Me.Amplitude0.Name = "Amplitude0"
        Me.Amplitude0.Size = New System.Drawing.Size(97, 15)
        Me.Amplitude0.TabIndex = 10
        Me.Amplitude0.Text = "Amplitude (%)"
        '
        'Phase0
        '
        Me.Phase0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Phase0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phase0.Location = New System.Drawing.Point(92, 114)
        Me.Phase0.Name = "Phase0"
        Me.Phase0.ReadOnly = True
        Me.Phase0.Size = New System.Drawing.Size(56, 23)
        Me.Phase0.TabIndex = 9
        Me.Phase0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq0
        '
        Me.Freq0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq0.Location = New System.Drawing.Point(55, 50)
        Me.Freq0.Name = "Freq0"
        Me.Freq0.ReadOnly = True
        Me.Freq0.Size = New System.Drawing.Size(126, 23)
        Me.Freq0.TabIndex = 2
        Me.Freq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(53, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Phase (Degrees)"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(52, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Frequency (MHz)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox1)
        Me.GroupBox5.Controls.Add(Me.Freq1Hex)
        Me.GroupBox5.Controls.Add(Me.Amp1Hex)
        Me.GroupBox5.Controls.Add(Me.Phase1Hex)
        Me.GroupBox5.Controls.Add(Me.Amp1)
        Me.GroupBox5.Controls.Add(Me.Amplitude1)
        Me.GroupBox5.Controls.Add(Me.Phase1)
        Me.GroupBox5.Controls.Add(Me.Freq1)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 70)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(225, 255)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Output 1"
        Me.GroupBox5.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(28, 224)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(170, 19)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "Save Settings Enabled"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Freq1Hex
        '
        Me.Freq1Hex.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq1Hex.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq1Hex.Location = New System.Drawing.Point(42, 70)
        Me.Freq1Hex.Name = "Freq1Hex"
        Me.Freq1Hex.ReadOnly = True
        Me.Freq1Hex.Size = New System.Drawing.Size(126, 23)
        Me.Freq1Hex.TabIndex = 13
        Me.Freq1Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Freq1Hex.Visible = False
        '
        'Amp1Hex
        '
        Me.Amp1Hex.Location = New System.Drawing.Point(128, 183)
        Me.Amp1Hex.Name = "Amp1Hex"
        Me.Amp1Hex.Size = New System.Drawing.Size(56, 23)
        Me.Amp1Hex.TabIndex = 12
        Me.Amp1Hex.Visible = False
        '
        'Phase1Hex
        '
        Me.Phase1Hex.Location = New System.Drawing.Point(76, 139)
        Me.Phase1Hex.Name = "Phase1Hex"
        Me.Phase1Hex.Size = New System.Drawing.Size(56, 23)
        Me.Phase1Hex.TabIndex = 11
        Me.Phase1Hex.Visible = False
        '
        'Amp1
        '
        Me.Amp1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Amp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amp1.Location = New System.Drawing.Point(76, 183)
        Me.Amp1.Name = "Amp1"
        Me.Amp1.ReadOnly = True
        Me.Amp1.Size = New System.Drawing.Size(46, 23)
        Me.Amp1.TabIndex = 10
        Me.Amp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Amplitude1
        '
        Me.Amplitude1.AutoSize = True
        Me.Amplitude1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amplitude1.Location = New System.Drawing.Point(57, 165)
        Me.Amplitude1.Name = "Amplitude1"
        Me.Amplitude1.Size = New System.Drawing.Size(97, 15)
        Me.Amplitude1.TabIndex = 9
        Me.Amplitude1.Text = "Amplitude (%)"
        '
        'Phase1
        '
        Me.Phase1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Phase1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phase1.Location = New System.Drawing.Point(76, 114)
        Me.Phase1.Name = "Phase1"
        Me.Phase1.ReadOnly = True
        Me.Phase1.Size = New System.Drawing.Size(56, 23)
        Me.Phase1.TabIndex = 8
        Me.Phase1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq1
        '
        Me.Freq1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq1.Location = New System.Drawing.Point(42, 50)
        Me.Freq1.Name = "Freq1"
        Me.Freq1.ReadOnly = True
        Me.Freq1.Size = New System.Drawing.Size(126, 23)
        Me.Freq1.TabIndex = 2
        Me.Freq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(39, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Phase (Degrees)"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(39, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Frequency (MHz)"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FrequencyToolStripMenuItem, Me.PhaseToolStripMenuItem, Me.AmplitudeToolStripMenuItem, Me.LVCMOSOutputToolStripMenuItem, Me.PrescaleToolStripMenuItem, Me.DividerToolStripMenuItem, Me.COMPortToolStripMenuItem, Me.ClearToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ClockToolStripMenuItem, Me.QueryToolStripMenuItem, Me.CommandToolStripMenuItem, Me.LVCMOSToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1142, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadFromFileToolStripMenuItem, Me.LoadFromFileToRAMTableToolStripMenuItem, Me.SaveToFileToolStripMenuItem, Me.SetWaitTimeForToolStripMenuItem, Me.AppendSettingsToFileToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadFromFileToolStripMenuItem
        '
        Me.LoadFromFileToolStripMenuItem.Name = "LoadFromFileToolStripMenuItem"
        Me.LoadFromFileToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.LoadFromFileToolStripMenuItem.Text = "Run Commands From File"
        '
        'LoadFromFileToRAMTableToolStripMenuItem
        '
        Me.LoadFromFileToRAMTableToolStripMenuItem.Name = "LoadFromFileToRAMTableToolStripMenuItem"
        Me.LoadFromFileToRAMTableToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.LoadFromFileToRAMTableToolStripMenuItem.Text = "Load from File to RAM Table"
        Me.LoadFromFileToRAMTableToolStripMenuItem.Visible = False
        '
        'SaveToFileToolStripMenuItem
        '
        Me.SaveToFileToolStripMenuItem.Name = "SaveToFileToolStripMenuItem"
        Me.SaveToFileToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.SaveToFileToolStripMenuItem.Text = "Save/Append Displayed Settings to File"
        '
        'SetWaitTimeForToolStripMenuItem
        '
        Me.SetWaitTimeForToolStripMenuItem.Name = "SetWaitTimeForToolStripMenuItem"
        Me.SetWaitTimeForToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.SetWaitTimeForToolStripMenuItem.Text = "Set Wait Time for Saved Settings "
        '
        'AppendSettingsToFileToolStripMenuItem
        '
        Me.AppendSettingsToFileToolStripMenuItem.Name = "AppendSettingsToFileToolStripMenuItem"
        Me.AppendSettingsToFileToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.AppendSettingsToFileToolStripMenuItem.Text = "Append Settings to File"
        Me.AppendSettingsToFileToolStripMenuItem.Visible = False
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FrequencyToolStripMenuItem
        '
        Me.FrequencyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Set2FrequencyToolStripMenuItem, Me.SetPrescaleToolStripMenuItem, Me.SetDividerToolStripMenuItem, Me.Set0FrequencyToolStripMenuItem})
        Me.FrequencyToolStripMenuItem.Name = "FrequencyToolStripMenuItem"
        Me.FrequencyToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.FrequencyToolStripMenuItem.Text = "Frequency"
        '
        'Set2FrequencyToolStripMenuItem
        '
        Me.Set2FrequencyToolStripMenuItem.Name = "Set2FrequencyToolStripMenuItem"
        Me.Set2FrequencyToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Set2FrequencyToolStripMenuItem.Text = "Set Frequency"
        '
        'SetPrescaleToolStripMenuItem
        '
        Me.SetPrescaleToolStripMenuItem.Name = "SetPrescaleToolStripMenuItem"
        Me.SetPrescaleToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SetPrescaleToolStripMenuItem.Text = "Set LVCMOS Prescaler"
        Me.SetPrescaleToolStripMenuItem.Visible = False
        '
        'SetDividerToolStripMenuItem
        '
        Me.SetDividerToolStripMenuItem.Name = "SetDividerToolStripMenuItem"
        Me.SetDividerToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SetDividerToolStripMenuItem.Text = "Set LVCMOS Divider"
        Me.SetDividerToolStripMenuItem.Visible = False
        '
        'Set0FrequencyToolStripMenuItem
        '
        Me.Set0FrequencyToolStripMenuItem.Name = "Set0FrequencyToolStripMenuItem"
        Me.Set0FrequencyToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Set0FrequencyToolStripMenuItem.Text = "Set Output 0 Frequency"
        Me.Set0FrequencyToolStripMenuItem.Visible = False
        '
        'PhaseToolStripMenuItem
        '
        Me.PhaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetPhase2ToolStripMenuItem, Me.SetPhase3ToolStripMenuItem, Me.SetPhase1ToolStripMenuItem, Me.SetPhase0ToolStripMenuItem})
        Me.PhaseToolStripMenuItem.Name = "PhaseToolStripMenuItem"
        Me.PhaseToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.PhaseToolStripMenuItem.Text = "Phase"
        '
        'SetPhase2ToolStripMenuItem
        '
        Me.SetPhase2ToolStripMenuItem.Name = "SetPhase2ToolStripMenuItem"
        Me.SetPhase2ToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.SetPhase2ToolStripMenuItem.Text = "Set Phase"
        Me.SetPhase2ToolStripMenuItem.Visible = False
        '
        'SetPhase3ToolStripMenuItem
        '
        Me.SetPhase3ToolStripMenuItem.Name = "SetPhase3ToolStripMenuItem"
        Me.SetPhase3ToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.SetPhase3ToolStripMenuItem.Text = "Set Phase of Output 2 (Sine) and 3 (Square)"
        Me.SetPhase3ToolStripMenuItem.Visible = False
        '
        'SetPhase1ToolStripMenuItem
        '
        Me.SetPhase1ToolStripMenuItem.Name = "SetPhase1ToolStripMenuItem"
        Me.SetPhase1ToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.SetPhase1ToolStripMenuItem.Text = "Set Output 1 Phase"
        Me.SetPhase1ToolStripMenuItem.Visible = False
        '
        'SetPhase0ToolStripMenuItem
        '
        Me.SetPhase0ToolStripMenuItem.Name = "SetPhase0ToolStripMenuItem"
        Me.SetPhase0ToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.SetPhase0ToolStripMenuItem.Text = "Set Phase"
        '
        'AmplitudeToolStripMenuItem
        '
        Me.AmplitudeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetOutput2AmplitudeToolStripMenuItem, Me.SetOutput3AmplitudeToolStripMenuItem, Me.SetOutput1AmplitudeToolStripMenuItem, Me.SetOutput0AmplitudeToolStripMenuItem})
        Me.AmplitudeToolStripMenuItem.Name = "AmplitudeToolStripMenuItem"
        Me.AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.AmplitudeToolStripMenuItem.Text = "Amplitude"
        '
        'SetOutput2AmplitudeToolStripMenuItem
        '
        Me.SetOutput2AmplitudeToolStripMenuItem.Name = "SetOutput2AmplitudeToolStripMenuItem"
        Me.SetOutput2AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.SetOutput2AmplitudeToolStripMenuItem.Text = "Set Amplitude "
        Me.SetOutput2AmplitudeToolStripMenuItem.Visible = False
        '
        'SetOutput3AmplitudeToolStripMenuItem
        '
        Me.SetOutput3AmplitudeToolStripMenuItem.Name = "SetOutput3AmplitudeToolStripMenuItem"
        Me.SetOutput3AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.SetOutput3AmplitudeToolStripMenuItem.Text = "Set Amplitude of Sine Output 2 "
        Me.SetOutput3AmplitudeToolStripMenuItem.Visible = False
        '
        'SetOutput1AmplitudeToolStripMenuItem
        '
        Me.SetOutput1AmplitudeToolStripMenuItem.Name = "SetOutput1AmplitudeToolStripMenuItem"
        Me.SetOutput1AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.SetOutput1AmplitudeToolStripMenuItem.Text = "Set  Output 1 Amplitude"
        Me.SetOutput1AmplitudeToolStripMenuItem.Visible = False
        '
        'SetOutput0AmplitudeToolStripMenuItem
        '
        Me.SetOutput0AmplitudeToolStripMenuItem.Name = "SetOutput0AmplitudeToolStripMenuItem"
        Me.SetOutput0AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.SetOutput0AmplitudeToolStripMenuItem.Text = "Set Amplitude"
        '
        'LVCMOSOutputToolStripMenuItem
        '
        Me.LVCMOSOutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableToolStripMenuItem, Me.DisableToolStripMenuItem})
        Me.LVCMOSOutputToolStripMenuItem.Name = "LVCMOSOutputToolStripMenuItem"
        Me.LVCMOSOutputToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.LVCMOSOutputToolStripMenuItem.Text = "LVCMOS Output"
        '
        'EnableToolStripMenuItem
        '
        Me.EnableToolStripMenuItem.Name = "EnableToolStripMenuItem"
        Me.EnableToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.EnableToolStripMenuItem.Text = "Enable "
        '
        'DisableToolStripMenuItem
        '
        Me.DisableToolStripMenuItem.Name = "DisableToolStripMenuItem"
        Me.DisableToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.DisableToolStripMenuItem.Text = "Disable"
        '
        'PrescaleToolStripMenuItem
        '
        Me.PrescaleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetPrescalerValueToolStripMenuItem})
        Me.PrescaleToolStripMenuItem.Name = "PrescaleToolStripMenuItem"
        Me.PrescaleToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.PrescaleToolStripMenuItem.Text = "Prescaler"
        '
        'SetPrescalerValueToolStripMenuItem
        '
        Me.SetPrescalerValueToolStripMenuItem.Name = "SetPrescalerValueToolStripMenuItem"
        Me.SetPrescalerValueToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SetPrescalerValueToolStripMenuItem.Text = "Set Prescaler Value"
        '
        'DividerToolStripMenuItem
        '
        Me.DividerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetDividerValueToolStripMenuItem})
        Me.DividerToolStripMenuItem.Name = "DividerToolStripMenuItem"
        Me.DividerToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.DividerToolStripMenuItem.Text = "Divider"
        '
        'SetDividerValueToolStripMenuItem
        '
        Me.SetDividerValueToolStripMenuItem.Name = "SetDividerValueToolStripMenuItem"
        Me.SetDividerValueToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SetDividerValueToolStripMenuItem.Text = "Set Divider Value"
        '
        'COMPortToolStripMenuItem
        '
        Me.COMPortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetGroup1ToolStripMenuItem, Me.SetGroup0ToolStripMenuItem, Me.ViewAvailableCOMPortsToolStripMenuItem})
        Me.COMPortToolStripMenuItem.Name = "COMPortToolStripMenuItem"
        Me.COMPortToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.COMPortToolStripMenuItem.Text = "COM Port"
        '
        'SetGroup1ToolStripMenuItem
        '
        Me.SetGroup1ToolStripMenuItem.Name = "SetGroup1ToolStripMenuItem"
        Me.SetGroup1ToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.SetGroup1ToolStripMenuItem.Text = "Set COM Port Number"
        '
        'SetGroup0ToolStripMenuItem
        '
        Me.SetGroup0ToolStripMenuItem.Name = "SetGroup0ToolStripMenuItem"
        Me.SetGroup0ToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.SetGroup0ToolStripMenuItem.Text = " Set Group 0 COM Port Number"
        Me.SetGroup0ToolStripMenuItem.Visible = False
        '
        'ViewAvailableCOMPortsToolStripMenuItem
        '
        Me.ViewAvailableCOMPortsToolStripMenuItem.Name = "ViewAvailableCOMPortsToolStripMenuItem"
        Me.ViewAvailableCOMPortsToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.ViewAvailableCOMPortsToolStripMenuItem.Text = "View Available COM Ports"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearSettingsToFactoryDefaultsToolStripMenuItem, Me.ClearComputerDisplayToolStripMenuItem, Me.ClearExternalClockFrequencyToolStripMenuItem})
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ClearSettingsToFactoryDefaultsToolStripMenuItem
        '
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Name = "ClearSettingsToFactoryDefaultsToolStripMenuItem"
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Text = "Clear (Restores Factory Defaults)"
        '
        'ClearComputerDisplayToolStripMenuItem
        '
        Me.ClearComputerDisplayToolStripMenuItem.Name = "ClearComputerDisplayToolStripMenuItem"
        Me.ClearComputerDisplayToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.ClearComputerDisplayToolStripMenuItem.Text = "Clear Computer Display"
        '
        'ClearExternalClockFrequencyToolStripMenuItem
        '
        Me.ClearExternalClockFrequencyToolStripMenuItem.Name = "ClearExternalClockFrequencyToolStripMenuItem"
        Me.ClearExternalClockFrequencyToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.ClearExternalClockFrequencyToolStripMenuItem.Text = "Clear External Clock Frequency "
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveCurrentSettingsToolStripMenuItem, Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem})
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveCurrentSettingsToolStripMenuItem
        '
        Me.SaveCurrentSettingsToolStripMenuItem.Name = "SaveCurrentSettingsToolStripMenuItem"
        Me.SaveCurrentSettingsToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.SaveCurrentSettingsToolStripMenuItem.Text = "Save Settings to EEPROM"
        '
        'SaveExternalClockFrequencyToConfigFileToolStripMenuItem
        '
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Name = "SaveExternalClockFrequencyToConfigFileToolStripMenuItem"
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Text = "Save External Clock Frequency to Config File"
        '
        'ClockToolStripMenuItem
        '
        Me.ClockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetToInternalClockToolStripMenuItem, Me.SetTo10MHzReferenceToolStripMenuItem, Me.SetToExternalClockToolStripMenuItem, Me.EnterExternalClockFrequencyToolStripMenuItem})
        Me.ClockToolStripMenuItem.Name = "ClockToolStripMenuItem"
        Me.ClockToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ClockToolStripMenuItem.Text = "Clock"
        '
        'SetToInternalClockToolStripMenuItem
        '
        Me.SetToInternalClockToolStripMenuItem.Name = "SetToInternalClockToolStripMenuItem"
        Me.SetToInternalClockToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.SetToInternalClockToolStripMenuItem.Text = "Use Internal Clock "
        '
        'SetTo10MHzReferenceToolStripMenuItem
        '
        Me.SetTo10MHzReferenceToolStripMenuItem.Name = "SetTo10MHzReferenceToolStripMenuItem"
        Me.SetTo10MHzReferenceToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.SetTo10MHzReferenceToolStripMenuItem.Text = "Lock Internal Clock  to External 10MHz Reference"
        '
        'SetToExternalClockToolStripMenuItem
        '
        Me.SetToExternalClockToolStripMenuItem.Name = "SetToExternalClockToolStripMenuItem"
        Me.SetToExternalClockToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.SetToExternalClockToolStripMenuItem.Text = "Use External Clock "
        '
        'EnterExternalClockFrequencyToolStripMenuItem
        '
        Me.EnterExternalClockFrequencyToolStripMenuItem.Name = "EnterExternalClockFrequencyToolStripMenuItem"
        Me.EnterExternalClockFrequencyToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.EnterExternalClockFrequencyToolStripMenuItem.Text = "Enter External Clock Frequency"
        '
        'QueryToolStripMenuItem
        '
        Me.QueryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QueryCurrent1940ASettingsToolStripMenuItem, Me.QueryBackupSettingsToolStripMenuItem})
        Me.QueryToolStripMenuItem.Name = "QueryToolStripMenuItem"
        Me.QueryToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.QueryToolStripMenuItem.Text = "Query"
        Me.QueryToolStripMenuItem.Visible = False
        '
        'QueryCurrent1940ASettingsToolStripMenuItem
        '
        Me.QueryCurrent1940ASettingsToolStripMenuItem.Name = "QueryCurrent1940ASettingsToolStripMenuItem"
        Me.QueryCurrent1940ASettingsToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.QueryCurrent1940ASettingsToolStripMenuItem.Text = "Display Current Settings (Volatile RAM)"
        Me.QueryCurrent1940ASettingsToolStripMenuItem.Visible = False
        '
        'QueryBackupSettingsToolStripMenuItem
        '
        Me.QueryBackupSettingsToolStripMenuItem.Name = "QueryBackupSettingsToolStripMenuItem"
        Me.QueryBackupSettingsToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.QueryBackupSettingsToolStripMenuItem.Text = "Display Backup Settings  (Non-Volatile EEPROM) "
        Me.QueryBackupSettingsToolStripMenuItem.Visible = False
        '
        'CommandToolStripMenuItem
        '
        Me.CommandToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendACommandToGroup1ToolStripMenuItem, Me.SendACommandToGroup0ToolStripMenuItem, Me.DisplayCurrentSettingsToolStripMenuItem})
        Me.CommandToolStripMenuItem.Name = "CommandToolStripMenuItem"
        Me.CommandToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.CommandToolStripMenuItem.Text = "Command"
        '
        'SendACommandToGroup1ToolStripMenuItem
        '
        Me.SendACommandToGroup1ToolStripMenuItem.Name = "SendACommandToGroup1ToolStripMenuItem"
        Me.SendACommandToGroup1ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.SendACommandToGroup1ToolStripMenuItem.Text = "Send a Command "
        '
        'SendACommandToGroup0ToolStripMenuItem
        '
        Me.SendACommandToGroup0ToolStripMenuItem.Name = "SendACommandToGroup0ToolStripMenuItem"
        Me.SendACommandToGroup0ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.SendACommandToGroup0ToolStripMenuItem.Text = "Send a Command to Group 0"
        Me.SendACommandToGroup0ToolStripMenuItem.Visible = False
        '
        'DisplayCurrentSettingsToolStripMenuItem
        '
        Me.DisplayCurrentSettingsToolStripMenuItem.Name = "DisplayCurrentSettingsToolStripMenuItem"
        Me.DisplayCurrentSettingsToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.DisplayCurrentSettingsToolStripMenuItem.Text = "Display Current Settings"
        Me.DisplayCurrentSettingsToolStripMenuItem.Visible = False
        '
        'LVCMOSToolStripMenuItem
        '
        Me.LVCMOSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TurnOnToolStripMenuItem, Me.TurnOffToolStripMenuItem})
        Me.LVCMOSToolStripMenuItem.Name = "LVCMOSToolStripMenuItem"
        Me.LVCMOSToolStripMenuItem.Size = New System.Drawing.Size(22, 20)
        Me.LVCMOSToolStripMenuItem.Text = " "
        '
        'TurnOnToolStripMenuItem
        '
        Me.TurnOnToolStripMenuItem.Name = "TurnOnToolStripMenuItem"
        Me.TurnOnToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TurnOnToolStripMenuItem.Text = "Enable LVCMOS"
        '
        'TurnOffToolStripMenuItem
        '
        Me.TurnOffToolStripMenuItem.Name = "TurnOffToolStripMenuItem"
        Me.TurnOffToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TurnOffToolStripMenuItem.Text = "Disable LVCMOS"
        '
        'QueryButton
        '
        Me.QueryButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.QueryButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.QueryButton.FlatAppearance.BorderSize = 3
        Me.QueryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QueryButton.Location = New System.Drawing.Point(350, 433)
        Me.QueryButton.Name = "QueryButton"
        Me.QueryButton.Size = New System.Drawing.Size(185, 27)
        Me.QueryButton.TabIndex = 1
        Me.QueryButton.Text = "Display Current Settings"
        Me.QueryButton.UseVisualStyleBackColor = False
        '
        'CommandBox
        '
        Me.CommandBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CommandBox.Cursor = System.Windows.Forms.Cursors.No
        Me.CommandBox.Location = New System.Drawing.Point(123, 56)
        Me.CommandBox.Name = "CommandBox"
        Me.CommandBox.ReadOnly = True
        Me.CommandBox.Size = New System.Drawing.Size(170, 20)
        Me.CommandBox.TabIndex = 5
        Me.CommandBox.TabStop = False
        '
        'ResponseBox
        '
        Me.ResponseBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ResponseBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ResponseBox.Cursor = System.Windows.Forms.Cursors.No
        Me.ResponseBox.Location = New System.Drawing.Point(479, 56)
        Me.ResponseBox.Multiline = True
        Me.ResponseBox.Name = "ResponseBox"
        Me.ResponseBox.ReadOnly = True
        Me.ResponseBox.Size = New System.Drawing.Size(350, 290)
        Me.ResponseBox.TabIndex = 6
        Me.ResponseBox.TabStop = False
        '
        'CmdLabel
        '
        Me.CmdLabel.AutoSize = True
        Me.CmdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdLabel.Location = New System.Drawing.Point(25, 56)
        Me.CmdLabel.Name = "CmdLabel"
        Me.CmdLabel.Size = New System.Drawing.Size(78, 17)
        Me.CmdLabel.TabIndex = 7
        Me.CmdLabel.Text = "Command"
        '
        'RespLabel
        '
        Me.RespLabel.AutoSize = True
        Me.RespLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RespLabel.Location = New System.Drawing.Point(379, 56)
        Me.RespLabel.Name = "RespLabel"
        Me.RespLabel.Size = New System.Drawing.Size(80, 17)
        Me.RespLabel.TabIndex = 8
        Me.RespLabel.Text = "Response"
        '
        'InstLabel
        '
        Me.InstLabel.AutoSize = True
        Me.InstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstLabel.Location = New System.Drawing.Point(153, 484)
        Me.InstLabel.Name = "InstLabel"
        Me.InstLabel.Size = New System.Drawing.Size(652, 39)
        Me.InstLabel.TabIndex = 9
        Me.InstLabel.Text = resources.GetString("InstLabel.Text")
        '
        'LoadSettings
        '
        Me.LoadSettings.Filter = "txt files (*.txt)|*.txt"
        Me.LoadSettings.InitialDirectory = "c:\"
        Me.LoadSettings.Title = "Load Settings from File"
        '
        'SaveSettings
        '
        Me.SaveSettings.Filter = "Text Files|*.txt"
        '
        'ClockLabel
        '
        Me.ClockLabel.AutoSize = True
        Me.ClockLabel.Location = New System.Drawing.Point(18, 384)
        Me.ClockLabel.Name = "ClockLabel"
        Me.ClockLabel.Size = New System.Drawing.Size(71, 13)
        Me.ClockLabel.TabIndex = 10
        Me.ClockLabel.Text = "Clock Source"
        '
        'IOUD
        '
        Me.IOUD.BackColor = System.Drawing.SystemColors.ControlLight
        Me.IOUD.Cursor = System.Windows.Forms.Cursors.No
        Me.IOUD.Location = New System.Drawing.Point(785, 381)
        Me.IOUD.Name = "IOUD"
        Me.IOUD.ReadOnly = True
        Me.IOUD.Size = New System.Drawing.Size(59, 20)
        Me.IOUD.TabIndex = 11
        Me.IOUD.TabStop = False
        '
        'ClockSource
        '
        Me.ClockSource.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClockSource.Cursor = System.Windows.Forms.Cursors.No
        Me.ClockSource.Location = New System.Drawing.Point(95, 381)
        Me.ClockSource.Name = "ClockSource"
        Me.ClockSource.ReadOnly = True
        Me.ClockSource.Size = New System.Drawing.Size(61, 20)
        Me.ClockSource.TabIndex = 12
        Me.ClockSource.TabStop = False
        '
        'KpLabel
        '
        Me.KpLabel.AutoSize = True
        Me.KpLabel.Location = New System.Drawing.Point(710, 384)
        Me.KpLabel.Name = "KpLabel"
        Me.KpLabel.Size = New System.Drawing.Size(71, 13)
        Me.KpLabel.TabIndex = 13
        Me.KpLabel.Text = "Update Pulse"
        '
        'ExternalClockFrequency
        '
        Me.ExternalClockFrequency.AcceptsReturn = True
        Me.ExternalClockFrequency.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExternalClockFrequency.Cursor = System.Windows.Forms.Cursors.No
        Me.ExternalClockFrequency.Location = New System.Drawing.Point(564, 381)
        Me.ExternalClockFrequency.Name = "ExternalClockFrequency"
        Me.ExternalClockFrequency.ReadOnly = True
        Me.ExternalClockFrequency.Size = New System.Drawing.Size(132, 20)
        Me.ExternalClockFrequency.TabIndex = 14
        Me.ExternalClockFrequency.TabStop = False
        '
        'ExternalClockFrequencyLabel
        '
        Me.ExternalClockFrequencyLabel.AutoSize = True
        Me.ExternalClockFrequencyLabel.Location = New System.Drawing.Point(394, 384)
        Me.ExternalClockFrequencyLabel.Name = "ExternalClockFrequencyLabel"
        Me.ExternalClockFrequencyLabel.Size = New System.Drawing.Size(164, 13)
        Me.ExternalClockFrequencyLabel.TabIndex = 15
        Me.ExternalClockFrequencyLabel.Text = "External Clock Frequency in MHz"
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSize = True
        Me.ReferenceLabel.Location = New System.Drawing.Point(174, 384)
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ReferenceLabel.Size = New System.Drawing.Size(96, 13)
        Me.ReferenceLabel.TabIndex = 16
        Me.ReferenceLabel.Text = "Lock to Reference"
        '
        'Reference
        '
        Me.Reference.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Reference.Cursor = System.Windows.Forms.Cursors.No
        Me.Reference.Location = New System.Drawing.Point(274, 381)
        Me.Reference.Name = "Reference"
        Me.Reference.Size = New System.Drawing.Size(103, 20)
        Me.Reference.TabIndex = 17
        Me.Reference.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Location = New System.Drawing.Point(28, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(206, 231)
        Me.Panel1.TabIndex = 18
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Location = New System.Drawing.Point(249, 115)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(201, 231)
        Me.Panel2.TabIndex = 19
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(862, 560)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Reference)
        Me.Controls.Add(Me.Phase2Hex)
        Me.Controls.Add(Me.Freq3Hex)
        Me.Controls.Add(Me.Amp2Hex)
        Me.Controls.Add(Me.ReferenceLabel)
        Me.Controls.Add(Me.Phase3Hex)
        Me.Controls.Add(Me.Amp3Hex)
        Me.Controls.Add(Me.ExternalClockFrequencyLabel)
        Me.Controls.Add(Me.ExternalClockFrequency)
        Me.Controls.Add(Me.KpLabel)
        Me.Controls.Add(Me.ClockSource)
        Me.Controls.Add(Me.IOUD)
        Me.Controls.Add(Me.ClockLabel)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.ComGp0)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComGp1)
        Me.Controls.Add(Me.InstLabel)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RespLabel)
        Me.Controls.Add(Me.CmdLabel)
        Me.Controls.Add(Me.ResponseBox)
        Me.Controls.Add(Me.CommandBox)
        Me.Controls.Add(Me.QueryButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Form1"
        Me.Text = "SOF8_425"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
