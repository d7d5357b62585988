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
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Freq2Hex = New System.Windows.Forms.TextBox
        Me.Amp2Hex = New System.Windows.Forms.TextBox
        Me.Phase2Hex = New System.Windows.Forms.TextBox
        Me.Amp2 = New System.Windows.Forms.TextBox
        Me.Amplitude2 = New System.Windows.Forms.Label
        Me.Phase2 = New System.Windows.Forms.TextBox
        Me.Freq2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Freq3Hex = New System.Windows.Forms.TextBox
        Me.Amp3Hex = New System.Windows.Forms.TextBox
        Me.Phase3Hex = New System.Windows.Forms.TextBox
        Me.Amp3 = New System.Windows.Forms.TextBox
        Me.Amplitude3 = New System.Windows.Forms.Label
        Me.Phase3 = New System.Windows.Forms.TextBox
        Me.Freq3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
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
        Me.AppendSettingsToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set3FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set2FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set1FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set0FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPhase0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput3AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput2AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput1AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOutput0AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COMPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetGroup1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetGroup0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewAvailableCOMPortsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearComputerDisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearExternalClockFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveCurrentSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryCurrent1940ASettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryBackupSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnterExternalClockFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set409AToExternalClockOperationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set409AToInternalClockOperationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetClockMultiplierForExternalClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SendACommandToGroup1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SendACommandToGroup0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryButton = New System.Windows.Forms.Button
        Me.CommandBox = New System.Windows.Forms.TextBox
        Me.ResponseBox = New System.Windows.Forms.TextBox
        Me.CmdLabel = New System.Windows.Forms.Label
        Me.RespLabel = New System.Windows.Forms.Label
        Me.InstLabel = New System.Windows.Forms.Label
        Me.LoadSettings = New System.Windows.Forms.OpenFileDialog
        Me.SaveSettings = New System.Windows.Forms.SaveFileDialog
        Me.ClockLabel = New System.Windows.Forms.Label
        Me.Kp = New System.Windows.Forms.TextBox
        Me.ClockSource = New System.Windows.Forms.TextBox
        Me.KpLabel = New System.Windows.Forms.Label
        Me.ExternalClockFrequency = New System.Windows.Forms.TextBox
        Me.ExternalClockFrequencyLabel = New System.Windows.Forms.Label
        Me.DisplayCurrentSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComGp1
        '
        Me.ComGp1.AcceptsReturn = True
        Me.ComGp1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComGp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComGp1.Location = New System.Drawing.Point(39, 558)
        Me.ComGp1.Name = "ComGp1"
        Me.ComGp1.ReadOnly = True
        Me.ComGp1.Size = New System.Drawing.Size(40, 21)
        Me.ComGp1.TabIndex = 3
        Me.ComGp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(21, 538)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 17)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "COM Port"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.Freq2Hex)
        Me.GroupBox4.Controls.Add(Me.Amp2Hex)
        Me.GroupBox4.Controls.Add(Me.Phase2Hex)
        Me.GroupBox4.Controls.Add(Me.Amp2)
        Me.GroupBox4.Controls.Add(Me.Amplitude2)
        Me.GroupBox4.Controls.Add(Me.Phase2)
        Me.GroupBox4.Controls.Add(Me.Freq2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(253, 202)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(225, 255)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Output 2"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(26, 224)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(170, 19)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.Text = "Save Settings Enabled"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Freq2Hex
        '
        Me.Freq2Hex.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq2Hex.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq2Hex.Location = New System.Drawing.Point(50, 70)
        Me.Freq2Hex.Name = "Freq2Hex"
        Me.Freq2Hex.ReadOnly = True
        Me.Freq2Hex.Size = New System.Drawing.Size(126, 23)
        Me.Freq2Hex.TabIndex = 12
        Me.Freq2Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Freq2Hex.Visible = False
        '
        'Amp2Hex
        '
        Me.Amp2Hex.Location = New System.Drawing.Point(140, 183)
        Me.Amp2Hex.Name = "Amp2Hex"
        Me.Amp2Hex.Size = New System.Drawing.Size(56, 23)
        Me.Amp2Hex.TabIndex = 11
        Me.Amp2Hex.Visible = False
        '
        'Phase2Hex
        '
        Me.Phase2Hex.Location = New System.Drawing.Point(78, 139)
        Me.Phase2Hex.Name = "Phase2Hex"
        Me.Phase2Hex.Size = New System.Drawing.Size(56, 23)
        Me.Phase2Hex.TabIndex = 10
        Me.Phase2Hex.Visible = False
        '
        'Amp2
        '
        Me.Amp2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Amp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amp2.Location = New System.Drawing.Point(78, 183)
        Me.Amp2.Name = "Amp2"
        Me.Amp2.ReadOnly = True
        Me.Amp2.Size = New System.Drawing.Size(46, 23)
        Me.Amp2.TabIndex = 9
        Me.Amp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Amplitude2
        '
        Me.Amplitude2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Amplitude2.AutoSize = True
        Me.Amplitude2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amplitude2.Location = New System.Drawing.Point(56, 165)
        Me.Amplitude2.Name = "Amplitude2"
        Me.Amplitude2.Size = New System.Drawing.Size(97, 15)
        Me.Amplitude2.TabIndex = 8
        Me.Amplitude2.Text = "Amplitude (%)"
        '
        'Phase2
        '
        Me.Phase2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Phase2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phase2.Location = New System.Drawing.Point(78, 114)
        Me.Phase2.Name = "Phase2"
        Me.Phase2.ReadOnly = True
        Me.Phase2.Size = New System.Drawing.Size(56, 23)
        Me.Phase2.TabIndex = 7
        Me.Phase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq2
        '
        Me.Freq2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq2.Location = New System.Drawing.Point(50, 50)
        Me.Freq2.Name = "Freq2"
        Me.Freq2.ReadOnly = True
        Me.Freq2.Size = New System.Drawing.Size(126, 23)
        Me.Freq2.TabIndex = 6
        Me.Freq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(47, 96)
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
        Me.Label4.Location = New System.Drawing.Point(47, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Frequency (MHz)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.Freq3Hex)
        Me.GroupBox3.Controls.Add(Me.Amp3Hex)
        Me.GroupBox3.Controls.Add(Me.Phase3Hex)
        Me.GroupBox3.Controls.Add(Me.Amp3)
        Me.GroupBox3.Controls.Add(Me.Amplitude3)
        Me.GroupBox3.Controls.Add(Me.Phase3)
        Me.GroupBox3.Controls.Add(Me.Freq3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(22, 202)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(225, 255)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Output 3"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(28, 224)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(170, 19)
        Me.CheckBox3.TabIndex = 11
        Me.CheckBox3.Text = "Save Settings Enabled"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Freq3Hex
        '
        Me.Freq3Hex.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq3Hex.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq3Hex.Location = New System.Drawing.Point(42, 70)
        Me.Freq3Hex.Name = "Freq3Hex"
        Me.Freq3Hex.ReadOnly = True
        Me.Freq3Hex.Size = New System.Drawing.Size(126, 23)
        Me.Freq3Hex.TabIndex = 8
        Me.Freq3Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Freq3Hex.Visible = False
        '
        'Amp3Hex
        '
        Me.Amp3Hex.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Amp3Hex.Location = New System.Drawing.Point(130, 183)
        Me.Amp3Hex.Name = "Amp3Hex"
        Me.Amp3Hex.ReadOnly = True
        Me.Amp3Hex.Size = New System.Drawing.Size(46, 23)
        Me.Amp3Hex.TabIndex = 7
        Me.Amp3Hex.Visible = False
        '
        'Phase3Hex
        '
        Me.Phase3Hex.Location = New System.Drawing.Point(78, 139)
        Me.Phase3Hex.Name = "Phase3Hex"
        Me.Phase3Hex.Size = New System.Drawing.Size(56, 23)
        Me.Phase3Hex.TabIndex = 6
        Me.Phase3Hex.Visible = False
        '
        'Amp3
        '
        Me.Amp3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Amp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amp3.Location = New System.Drawing.Point(78, 183)
        Me.Amp3.Name = "Amp3"
        Me.Amp3.ReadOnly = True
        Me.Amp3.Size = New System.Drawing.Size(46, 23)
        Me.Amp3.TabIndex = 5
        Me.Amp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Amplitude3
        '
        Me.Amplitude3.AutoSize = True
        Me.Amplitude3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amplitude3.Location = New System.Drawing.Point(57, 165)
        Me.Amplitude3.Name = "Amplitude3"
        Me.Amplitude3.Size = New System.Drawing.Size(97, 15)
        Me.Amplitude3.TabIndex = 4
        Me.Amplitude3.Text = "Amplitude (%)"
        '
        'Phase3
        '
        Me.Phase3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Phase3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phase3.Location = New System.Drawing.Point(78, 114)
        Me.Phase3.Name = "Phase3"
        Me.Phase3.ReadOnly = True
        Me.Phase3.Size = New System.Drawing.Size(56, 23)
        Me.Phase3.TabIndex = 3
        Me.Phase3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq3
        '
        Me.Freq3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq3.Location = New System.Drawing.Point(42, 50)
        Me.Freq3.Name = "Freq3"
        Me.Freq3.ReadOnly = True
        Me.Freq3.Size = New System.Drawing.Size(126, 23)
        Me.Freq3.TabIndex = 2
        Me.Freq3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Phase (Degrees)"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Frequency (MHz)"
        '
        'ComGp0
        '
        Me.ComGp0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComGp0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComGp0.Location = New System.Drawing.Point(779, 486)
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
        Me.Label10.Location = New System.Drawing.Point(829, 559)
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
        Me.GroupBox6.Controls.Add(Me.Freq0Hex)
        Me.GroupBox6.Controls.Add(Me.Amp0Hex)
        Me.GroupBox6.Controls.Add(Me.Phase0Hex)
        Me.GroupBox6.Controls.Add(Me.Amp0)
        Me.GroupBox6.Controls.Add(Me.Amplitude0)
        Me.GroupBox6.Controls.Add(Me.Phase0)
        Me.GroupBox6.Controls.Add(Me.Freq0)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(715, 202)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(225, 255)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Output 0"
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Checked = True
        Me.CheckBox0.CheckState = System.Windows.Forms.CheckState.Checked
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
        Me.GroupBox5.Location = New System.Drawing.Point(484, 202)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(225, 255)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Output 1"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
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
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FrequencyToolStripMenuItem, Me.PhaseToolStripMenuItem, Me.AmplitudeToolStripMenuItem, Me.COMPortToolStripMenuItem, Me.ClearToolStripMenuItem, Me.SaveToolStripMenuItem, Me.QueryToolStripMenuItem, Me.ClockToolStripMenuItem, Me.CommandToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(969, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadFromFileToolStripMenuItem, Me.LoadFromFileToRAMTableToolStripMenuItem, Me.SaveToFileToolStripMenuItem, Me.AppendSettingsToFileToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadFromFileToolStripMenuItem
        '
        Me.LoadFromFileToolStripMenuItem.Name = "LoadFromFileToolStripMenuItem"
        Me.LoadFromFileToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.LoadFromFileToolStripMenuItem.Text = "Run Commands From File"
        '
        'LoadFromFileToRAMTableToolStripMenuItem
        '
        Me.LoadFromFileToRAMTableToolStripMenuItem.Name = "LoadFromFileToRAMTableToolStripMenuItem"
        Me.LoadFromFileToRAMTableToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.LoadFromFileToRAMTableToolStripMenuItem.Text = "Load from File to RAM Table"
        '
        'SaveToFileToolStripMenuItem
        '
        Me.SaveToFileToolStripMenuItem.Name = "SaveToFileToolStripMenuItem"
        Me.SaveToFileToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SaveToFileToolStripMenuItem.Text = "Save Settings to File"
        '
        'AppendSettingsToFileToolStripMenuItem
        '
        Me.AppendSettingsToFileToolStripMenuItem.Name = "AppendSettingsToFileToolStripMenuItem"
        Me.AppendSettingsToFileToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AppendSettingsToFileToolStripMenuItem.Text = "Append Settings to File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FrequencyToolStripMenuItem
        '
        Me.FrequencyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Set3FrequencyToolStripMenuItem, Me.Set2FrequencyToolStripMenuItem, Me.Set1FrequencyToolStripMenuItem, Me.Set0FrequencyToolStripMenuItem})
        Me.FrequencyToolStripMenuItem.Name = "FrequencyToolStripMenuItem"
        Me.FrequencyToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.FrequencyToolStripMenuItem.Text = "Frequency"
        '
        'Set3FrequencyToolStripMenuItem
        '
        Me.Set3FrequencyToolStripMenuItem.Name = "Set3FrequencyToolStripMenuItem"
        Me.Set3FrequencyToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Set3FrequencyToolStripMenuItem.Text = "Set Output 3 Frequency"
        '
        'Set2FrequencyToolStripMenuItem
        '
        Me.Set2FrequencyToolStripMenuItem.Name = "Set2FrequencyToolStripMenuItem"
        Me.Set2FrequencyToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Set2FrequencyToolStripMenuItem.Text = "Set Output 2 Frequency"
        '
        'Set1FrequencyToolStripMenuItem
        '
        Me.Set1FrequencyToolStripMenuItem.Name = "Set1FrequencyToolStripMenuItem"
        Me.Set1FrequencyToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Set1FrequencyToolStripMenuItem.Text = "Set Output 1 Frequency"
        '
        'Set0FrequencyToolStripMenuItem
        '
        Me.Set0FrequencyToolStripMenuItem.Name = "Set0FrequencyToolStripMenuItem"
        Me.Set0FrequencyToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Set0FrequencyToolStripMenuItem.Text = "Set Output 0 Frequency"
        '
        'PhaseToolStripMenuItem
        '
        Me.PhaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetPhase3ToolStripMenuItem, Me.SetPhase2ToolStripMenuItem, Me.SetPhase1ToolStripMenuItem, Me.SetPhase0ToolStripMenuItem})
        Me.PhaseToolStripMenuItem.Name = "PhaseToolStripMenuItem"
        Me.PhaseToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.PhaseToolStripMenuItem.Text = "Phase"
        '
        'SetPhase3ToolStripMenuItem
        '
        Me.SetPhase3ToolStripMenuItem.Name = "SetPhase3ToolStripMenuItem"
        Me.SetPhase3ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SetPhase3ToolStripMenuItem.Text = "Set Output 3 Phase"
        '
        'SetPhase2ToolStripMenuItem
        '
        Me.SetPhase2ToolStripMenuItem.Name = "SetPhase2ToolStripMenuItem"
        Me.SetPhase2ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SetPhase2ToolStripMenuItem.Text = "Set Output 2 Phase"
        '
        'SetPhase1ToolStripMenuItem
        '
        Me.SetPhase1ToolStripMenuItem.Name = "SetPhase1ToolStripMenuItem"
        Me.SetPhase1ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SetPhase1ToolStripMenuItem.Text = "Set Output 1 Phase"
        '
        'SetPhase0ToolStripMenuItem
        '
        Me.SetPhase0ToolStripMenuItem.Name = "SetPhase0ToolStripMenuItem"
        Me.SetPhase0ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SetPhase0ToolStripMenuItem.Text = "Set Output 0 Phase"
        '
        'AmplitudeToolStripMenuItem
        '
        Me.AmplitudeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetOutput3AmplitudeToolStripMenuItem, Me.SetOutput2AmplitudeToolStripMenuItem, Me.SetOutput1AmplitudeToolStripMenuItem, Me.SetOutput0AmplitudeToolStripMenuItem})
        Me.AmplitudeToolStripMenuItem.Name = "AmplitudeToolStripMenuItem"
        Me.AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.AmplitudeToolStripMenuItem.Text = "Amplitude"
        '
        'SetOutput3AmplitudeToolStripMenuItem
        '
        Me.SetOutput3AmplitudeToolStripMenuItem.Name = "SetOutput3AmplitudeToolStripMenuItem"
        Me.SetOutput3AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SetOutput3AmplitudeToolStripMenuItem.Text = "Set Output 3 Amplitude"
        '
        'SetOutput2AmplitudeToolStripMenuItem
        '
        Me.SetOutput2AmplitudeToolStripMenuItem.Name = "SetOutput2AmplitudeToolStripMenuItem"
        Me.SetOutput2AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SetOutput2AmplitudeToolStripMenuItem.Text = "Set Output 2 Amplitude"
        '
        'SetOutput1AmplitudeToolStripMenuItem
        '
        Me.SetOutput1AmplitudeToolStripMenuItem.Name = "SetOutput1AmplitudeToolStripMenuItem"
        Me.SetOutput1AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SetOutput1AmplitudeToolStripMenuItem.Text = "Set  Output 1 Amplitude"
        '
        'SetOutput0AmplitudeToolStripMenuItem
        '
        Me.SetOutput0AmplitudeToolStripMenuItem.Name = "SetOutput0AmplitudeToolStripMenuItem"
        Me.SetOutput0AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SetOutput0AmplitudeToolStripMenuItem.Text = "Set Output 0 Amplitude"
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
        Me.ClearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearComputerDisplayToolStripMenuItem, Me.ClearSettingsToFactoryDefaultsToolStripMenuItem, Me.ClearExternalClockFrequencyToolStripMenuItem})
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ClearComputerDisplayToolStripMenuItem
        '
        Me.ClearComputerDisplayToolStripMenuItem.Name = "ClearComputerDisplayToolStripMenuItem"
        Me.ClearComputerDisplayToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ClearComputerDisplayToolStripMenuItem.Text = "Clear Computer Display"
        '
        'ClearSettingsToFactoryDefaultsToolStripMenuItem
        '
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Name = "ClearSettingsToFactoryDefaultsToolStripMenuItem"
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Text = "Clear 409A  (Restores Factory Defaults)"
        '
        'ClearExternalClockFrequencyToolStripMenuItem
        '
        Me.ClearExternalClockFrequencyToolStripMenuItem.Name = "ClearExternalClockFrequencyToolStripMenuItem"
        Me.ClearExternalClockFrequencyToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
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
        Me.SaveCurrentSettingsToolStripMenuItem.Text = "Save 409A Settings to EEPROM"
        '
        'SaveExternalClockFrequencyToConfigFileToolStripMenuItem
        '
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Name = "SaveExternalClockFrequencyToConfigFileToolStripMenuItem"
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Text = "Save External Clock Frequency to Config File"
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
        'ClockToolStripMenuItem
        '
        Me.ClockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnterExternalClockFrequencyToolStripMenuItem, Me.Set409AToExternalClockOperationToolStripMenuItem, Me.Set409AToInternalClockOperationToolStripMenuItem, Me.SetClockMultiplierForExternalClockToolStripMenuItem})
        Me.ClockToolStripMenuItem.Name = "ClockToolStripMenuItem"
        Me.ClockToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ClockToolStripMenuItem.Text = "Clock"
        '
        'EnterExternalClockFrequencyToolStripMenuItem
        '
        Me.EnterExternalClockFrequencyToolStripMenuItem.Name = "EnterExternalClockFrequencyToolStripMenuItem"
        Me.EnterExternalClockFrequencyToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.EnterExternalClockFrequencyToolStripMenuItem.Text = "Enter External Clock Frequency"
        '
        'Set409AToExternalClockOperationToolStripMenuItem
        '
        Me.Set409AToExternalClockOperationToolStripMenuItem.Name = "Set409AToExternalClockOperationToolStripMenuItem"
        Me.Set409AToExternalClockOperationToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Set409AToExternalClockOperationToolStripMenuItem.Text = "Set 409A to External Clock Operation"
        '
        'Set409AToInternalClockOperationToolStripMenuItem
        '
        Me.Set409AToInternalClockOperationToolStripMenuItem.Name = "Set409AToInternalClockOperationToolStripMenuItem"
        Me.Set409AToInternalClockOperationToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Set409AToInternalClockOperationToolStripMenuItem.Text = "Set 409A to Internal Clock Operation"
        '
        'SetClockMultiplierForExternalClockToolStripMenuItem
        '
        Me.SetClockMultiplierForExternalClockToolStripMenuItem.Name = "SetClockMultiplierForExternalClockToolStripMenuItem"
        Me.SetClockMultiplierForExternalClockToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.SetClockMultiplierForExternalClockToolStripMenuItem.Text = "Set Clock Multiplier "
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
        Me.SendACommandToGroup1ToolStripMenuItem.Text = "Send a Command to 409A"
        '
        'SendACommandToGroup0ToolStripMenuItem
        '
        Me.SendACommandToGroup0ToolStripMenuItem.Name = "SendACommandToGroup0ToolStripMenuItem"
        Me.SendACommandToGroup0ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.SendACommandToGroup0ToolStripMenuItem.Text = "Send a Command to Group 0"
        Me.SendACommandToGroup0ToolStripMenuItem.Visible = False
        '
        'QueryButton
        '
        Me.QueryButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.QueryButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.QueryButton.FlatAppearance.BorderSize = 3
        Me.QueryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QueryButton.Location = New System.Drawing.Point(393, 486)
        Me.QueryButton.Name = "QueryButton"
        Me.QueryButton.Size = New System.Drawing.Size(185, 27)
        Me.QueryButton.TabIndex = 4
        Me.QueryButton.Text = "Display Current Settings"
        Me.QueryButton.UseVisualStyleBackColor = False
        '
        'CommandBox
        '
        Me.CommandBox.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CommandBox.Location = New System.Drawing.Point(145, 56)
        Me.CommandBox.Name = "CommandBox"
        Me.CommandBox.ReadOnly = True
        Me.CommandBox.Size = New System.Drawing.Size(170, 20)
        Me.CommandBox.TabIndex = 5
        '
        'ResponseBox
        '
        Me.ResponseBox.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ResponseBox.Location = New System.Drawing.Point(475, 56)
        Me.ResponseBox.Multiline = True
        Me.ResponseBox.Name = "ResponseBox"
        Me.ResponseBox.ReadOnly = True
        Me.ResponseBox.Size = New System.Drawing.Size(455, 90)
        Me.ResponseBox.TabIndex = 6
        '
        'CmdLabel
        '
        Me.CmdLabel.AutoSize = True
        Me.CmdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdLabel.Location = New System.Drawing.Point(47, 56)
        Me.CmdLabel.Name = "CmdLabel"
        Me.CmdLabel.Size = New System.Drawing.Size(78, 17)
        Me.CmdLabel.TabIndex = 7
        Me.CmdLabel.Text = "Command"
        '
        'RespLabel
        '
        Me.RespLabel.AutoSize = True
        Me.RespLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RespLabel.Location = New System.Drawing.Point(380, 56)
        Me.RespLabel.Name = "RespLabel"
        Me.RespLabel.Size = New System.Drawing.Size(80, 17)
        Me.RespLabel.TabIndex = 8
        Me.RespLabel.Text = "Response"
        '
        'InstLabel
        '
        Me.InstLabel.AutoSize = True
        Me.InstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstLabel.Location = New System.Drawing.Point(119, 540)
        Me.InstLabel.Name = "InstLabel"
        Me.InstLabel.Size = New System.Drawing.Size(727, 39)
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
        Me.ClockLabel.Location = New System.Drawing.Point(119, 175)
        Me.ClockLabel.Name = "ClockLabel"
        Me.ClockLabel.Size = New System.Drawing.Size(71, 13)
        Me.ClockLabel.TabIndex = 10
        Me.ClockLabel.Text = "Clock Source"
        '
        'Kp
        '
        Me.Kp.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Kp.Location = New System.Drawing.Point(400, 168)
        Me.Kp.Name = "Kp"
        Me.Kp.ReadOnly = True
        Me.Kp.Size = New System.Drawing.Size(29, 20)
        Me.Kp.TabIndex = 11
        '
        'ClockSource
        '
        Me.ClockSource.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClockSource.Location = New System.Drawing.Point(195, 168)
        Me.ClockSource.Name = "ClockSource"
        Me.ClockSource.ReadOnly = True
        Me.ClockSource.Size = New System.Drawing.Size(61, 20)
        Me.ClockSource.TabIndex = 12
        '
        'KpLabel
        '
        Me.KpLabel.AutoSize = True
        Me.KpLabel.Location = New System.Drawing.Point(313, 175)
        Me.KpLabel.Name = "KpLabel"
        Me.KpLabel.Size = New System.Drawing.Size(78, 13)
        Me.KpLabel.TabIndex = 13
        Me.KpLabel.Text = "Clock Multiplier"
        '
        'ExternalClockFrequency
        '
        Me.ExternalClockFrequency.AcceptsReturn = True
        Me.ExternalClockFrequency.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ExternalClockFrequency.Location = New System.Drawing.Point(659, 168)
        Me.ExternalClockFrequency.Name = "ExternalClockFrequency"
        Me.ExternalClockFrequency.ReadOnly = True
        Me.ExternalClockFrequency.Size = New System.Drawing.Size(169, 20)
        Me.ExternalClockFrequency.TabIndex = 14
        '
        'ExternalClockFrequencyLabel
        '
        Me.ExternalClockFrequencyLabel.AutoSize = True
        Me.ExternalClockFrequencyLabel.Location = New System.Drawing.Point(472, 175)
        Me.ExternalClockFrequencyLabel.Name = "ExternalClockFrequencyLabel"
        Me.ExternalClockFrequencyLabel.Size = New System.Drawing.Size(164, 13)
        Me.ExternalClockFrequencyLabel.TabIndex = 15
        Me.ExternalClockFrequencyLabel.Text = "External Clock Frequency in MHz"
        '
        'DisplayCurrentSettingsToolStripMenuItem
        '
        Me.DisplayCurrentSettingsToolStripMenuItem.Name = "DisplayCurrentSettingsToolStripMenuItem"
        Me.DisplayCurrentSettingsToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.DisplayCurrentSettingsToolStripMenuItem.Text = "Display Current Settings"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(969, 616)
        Me.Controls.Add(Me.ExternalClockFrequencyLabel)
        Me.Controls.Add(Me.ExternalClockFrequency)
        Me.Controls.Add(Me.KpLabel)
        Me.Controls.Add(Me.ClockSource)
        Me.Controls.Add(Me.Kp)
        Me.Controls.Add(Me.ClockLabel)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.ComGp0)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComGp1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.InstLabel)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RespLabel)
        Me.Controls.Add(Me.CmdLabel)
        Me.Controls.Add(Me.ResponseBox)
        Me.Controls.Add(Me.CommandBox)
        Me.Controls.Add(Me.QueryButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Form1"
        Me.Text = "SOF8_409A"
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
