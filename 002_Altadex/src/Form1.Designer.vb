<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComGp1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Atten1B = New System.Windows.Forms.TextBox
        Me.Freq1B = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Atten1A = New System.Windows.Forms.TextBox
        Me.Freq1A = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComGp0 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Atten0B = New System.Windows.Forms.TextBox
        Me.Freq0B = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Atten0A = New System.Windows.Forms.TextBox
        Me.Freq0A = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set1AFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set1BFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set0AFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set0BFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AttenuationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set1AAttenuationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set1BAttenuationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set0AAttenuationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Set0BAttenuationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COMPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetGroup1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetGroup0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearComputerDisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveCurrentSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryCurrent1940ASettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryBackupSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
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
        Me.AppendSettingsToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.ComGp1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 380)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Group 1"
        '
        'ComGp1
        '
        Me.ComGp1.AcceptsReturn = True
        Me.ComGp1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComGp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComGp1.Location = New System.Drawing.Point(192, 330)
        Me.ComGp1.Name = "ComGp1"
        Me.ComGp1.ReadOnly = True
        Me.ComGp1.Size = New System.Drawing.Size(67, 26)
        Me.ComGp1.TabIndex = 3
        Me.ComGp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(182, 301)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 20)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "COM Port"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Atten1B)
        Me.GroupBox4.Controls.Add(Me.Freq1B)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(225, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(225, 282)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Group 1B"
        '
        'Atten1B
        '
        Me.Atten1B.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Atten1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atten1B.Location = New System.Drawing.Point(86, 212)
        Me.Atten1B.Name = "Atten1B"
        Me.Atten1B.ReadOnly = True
        Me.Atten1B.Size = New System.Drawing.Size(46, 26)
        Me.Atten1B.TabIndex = 7
        Me.Atten1B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq1B
        '
        Me.Freq1B.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq1B.Location = New System.Drawing.Point(25, 90)
        Me.Freq1B.Name = "Freq1B"
        Me.Freq1B.ReadOnly = True
        Me.Freq1B.Size = New System.Drawing.Size(169, 26)
        Me.Freq1B.TabIndex = 6
        Me.Freq1B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(35, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Attenuation (dB)"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(35, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Frequency (MHz)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Atten1A)
        Me.GroupBox3.Controls.Add(Me.Freq1A)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(225, 282)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Group 1A"
        '
        'Atten1A
        '
        Me.Atten1A.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Atten1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atten1A.Location = New System.Drawing.Point(88, 212)
        Me.Atten1A.Name = "Atten1A"
        Me.Atten1A.ReadOnly = True
        Me.Atten1A.Size = New System.Drawing.Size(46, 26)
        Me.Atten1A.TabIndex = 3
        Me.Atten1A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq1A
        '
        Me.Freq1A.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq1A.Location = New System.Drawing.Point(28, 90)
        Me.Freq1A.Name = "Freq1A"
        Me.Freq1A.ReadOnly = True
        Me.Freq1A.Size = New System.Drawing.Size(169, 26)
        Me.Freq1A.TabIndex = 2
        Me.Freq1A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 171)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Attenuation (dB)"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Frequency (MHz)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComGp0)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Location = New System.Drawing.Point(481, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 380)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Group 0"
        '
        'ComGp0
        '
        Me.ComGp0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComGp0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComGp0.Location = New System.Drawing.Point(192, 330)
        Me.ComGp0.Name = "ComGp0"
        Me.ComGp0.ReadOnly = True
        Me.ComGp0.Size = New System.Drawing.Size(67, 26)
        Me.ComGp0.TabIndex = 4
        Me.ComGp0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(182, 301)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "COM Port"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Atten0B)
        Me.GroupBox6.Controls.Add(Me.Freq0B)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(224, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(225, 282)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Group 0B"
        '
        'Atten0B
        '
        Me.Atten0B.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Atten0B.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atten0B.Location = New System.Drawing.Point(91, 212)
        Me.Atten0B.Name = "Atten0B"
        Me.Atten0B.ReadOnly = True
        Me.Atten0B.Size = New System.Drawing.Size(46, 26)
        Me.Atten0B.TabIndex = 9
        Me.Atten0B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq0B
        '
        Me.Freq0B.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq0B.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq0B.Location = New System.Drawing.Point(28, 90)
        Me.Freq0B.Name = "Freq0B"
        Me.Freq0B.ReadOnly = True
        Me.Freq0B.Size = New System.Drawing.Size(169, 26)
        Me.Freq0B.TabIndex = 2
        Me.Freq0B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 171)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(142, 20)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Attenuation (dB)"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(38, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Frequency (MHz)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Atten0A)
        Me.GroupBox5.Controls.Add(Me.Freq0A)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(225, 282)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Group 0A"
        '
        'Atten0A
        '
        Me.Atten0A.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Atten0A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atten0A.Location = New System.Drawing.Point(92, 212)
        Me.Atten0A.Name = "Atten0A"
        Me.Atten0A.ReadOnly = True
        Me.Atten0A.Size = New System.Drawing.Size(46, 26)
        Me.Atten0A.TabIndex = 8
        Me.Atten0A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Freq0A
        '
        Me.Freq0A.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Freq0A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freq0A.Location = New System.Drawing.Point(28, 90)
        Me.Freq0A.Name = "Freq0A"
        Me.Freq0A.ReadOnly = True
        Me.Freq0A.Size = New System.Drawing.Size(169, 26)
        Me.Freq0A.TabIndex = 2
        Me.Freq0A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Attenuation (dB)"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(146, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Frequency (MHz)"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FrequencyToolStripMenuItem, Me.AttenuationToolStripMenuItem, Me.COMPortToolStripMenuItem, Me.ClearToolStripMenuItem, Me.SaveToolStripMenuItem, Me.QueryToolStripMenuItem, Me.CommandToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(958, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadFromFileToolStripMenuItem, Me.SaveToFileToolStripMenuItem, Me.AppendSettingsToFileToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveToFileToolStripMenuItem
        '
        Me.SaveToFileToolStripMenuItem.Name = "SaveToFileToolStripMenuItem"
        Me.SaveToFileToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SaveToFileToolStripMenuItem.Text = "Save Settings to File"
        '
        'LoadFromFileToolStripMenuItem
        '
        Me.LoadFromFileToolStripMenuItem.Name = "LoadFromFileToolStripMenuItem"
        Me.LoadFromFileToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LoadFromFileToolStripMenuItem.Text = "Load Settings From File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FrequencyToolStripMenuItem
        '
        Me.FrequencyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Set1AFrequencyToolStripMenuItem, Me.Set1BFrequencyToolStripMenuItem, Me.Set0AFrequencyToolStripMenuItem, Me.Set0BFrequencyToolStripMenuItem})
        Me.FrequencyToolStripMenuItem.Name = "FrequencyToolStripMenuItem"
        Me.FrequencyToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.FrequencyToolStripMenuItem.Text = "Frequency"
        '
        'Set1AFrequencyToolStripMenuItem
        '
        Me.Set1AFrequencyToolStripMenuItem.Name = "Set1AFrequencyToolStripMenuItem"
        Me.Set1AFrequencyToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.Set1AFrequencyToolStripMenuItem.Text = "Set 1A Frequency"
        '
        'Set1BFrequencyToolStripMenuItem
        '
        Me.Set1BFrequencyToolStripMenuItem.Name = "Set1BFrequencyToolStripMenuItem"
        Me.Set1BFrequencyToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.Set1BFrequencyToolStripMenuItem.Text = "Set 1B Frequency"
        '
        'Set0AFrequencyToolStripMenuItem
        '
        Me.Set0AFrequencyToolStripMenuItem.Name = "Set0AFrequencyToolStripMenuItem"
        Me.Set0AFrequencyToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.Set0AFrequencyToolStripMenuItem.Text = "Set 0A Frequency"
        '
        'Set0BFrequencyToolStripMenuItem
        '
        Me.Set0BFrequencyToolStripMenuItem.Name = "Set0BFrequencyToolStripMenuItem"
        Me.Set0BFrequencyToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.Set0BFrequencyToolStripMenuItem.Text = "Set 0B Frequency"
        '
        'AttenuationToolStripMenuItem
        '
        Me.AttenuationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Set1AAttenuationToolStripMenuItem, Me.Set1BAttenuationToolStripMenuItem, Me.Set0AAttenuationToolStripMenuItem, Me.Set0BAttenuationToolStripMenuItem})
        Me.AttenuationToolStripMenuItem.Name = "AttenuationToolStripMenuItem"
        Me.AttenuationToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.AttenuationToolStripMenuItem.Text = "Attenuation"
        '
        'Set1AAttenuationToolStripMenuItem
        '
        Me.Set1AAttenuationToolStripMenuItem.Name = "Set1AAttenuationToolStripMenuItem"
        Me.Set1AAttenuationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.Set1AAttenuationToolStripMenuItem.Text = "Set 1A Attenuation"
        '
        'Set1BAttenuationToolStripMenuItem
        '
        Me.Set1BAttenuationToolStripMenuItem.Name = "Set1BAttenuationToolStripMenuItem"
        Me.Set1BAttenuationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.Set1BAttenuationToolStripMenuItem.Text = "Set 1B Attenuation"
        '
        'Set0AAttenuationToolStripMenuItem
        '
        Me.Set0AAttenuationToolStripMenuItem.Name = "Set0AAttenuationToolStripMenuItem"
        Me.Set0AAttenuationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.Set0AAttenuationToolStripMenuItem.Text = "Set 0A Attenuation"
        '
        'Set0BAttenuationToolStripMenuItem
        '
        Me.Set0BAttenuationToolStripMenuItem.Name = "Set0BAttenuationToolStripMenuItem"
        Me.Set0BAttenuationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.Set0BAttenuationToolStripMenuItem.Text = "Set 0B Attenuation"
        '
        'COMPortToolStripMenuItem
        '
        Me.COMPortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetGroup1ToolStripMenuItem, Me.SetGroup0ToolStripMenuItem})
        Me.COMPortToolStripMenuItem.Name = "COMPortToolStripMenuItem"
        Me.COMPortToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.COMPortToolStripMenuItem.Text = "COM Port"
        '
        'SetGroup1ToolStripMenuItem
        '
        Me.SetGroup1ToolStripMenuItem.Name = "SetGroup1ToolStripMenuItem"
        Me.SetGroup1ToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.SetGroup1ToolStripMenuItem.Text = "Set Group 1 COM Port Number"
        '
        'SetGroup0ToolStripMenuItem
        '
        Me.SetGroup0ToolStripMenuItem.Name = "SetGroup0ToolStripMenuItem"
        Me.SetGroup0ToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.SetGroup0ToolStripMenuItem.Text = " Set Group 0 COM Port Number"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearComputerDisplayToolStripMenuItem, Me.ClearSettingsToFactoryDefaultsToolStripMenuItem})
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ClearComputerDisplayToolStripMenuItem
        '
        Me.ClearComputerDisplayToolStripMenuItem.Name = "ClearComputerDisplayToolStripMenuItem"
        Me.ClearComputerDisplayToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ClearComputerDisplayToolStripMenuItem.Text = "Clear Computer Display"
        '
        'ClearSettingsToFactoryDefaultsToolStripMenuItem
        '
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Name = "ClearSettingsToFactoryDefaultsToolStripMenuItem"
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ClearSettingsToFactoryDefaultsToolStripMenuItem.Text = "Clear 1940A  (Restores Factory Defaults)"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveCurrentSettingsToolStripMenuItem})
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveCurrentSettingsToolStripMenuItem
        '
        Me.SaveCurrentSettingsToolStripMenuItem.Name = "SaveCurrentSettingsToolStripMenuItem"
        Me.SaveCurrentSettingsToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.SaveCurrentSettingsToolStripMenuItem.Text = "Save Current Settings to EEPROM"
        '
        'QueryToolStripMenuItem
        '
        Me.QueryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QueryCurrent1940ASettingsToolStripMenuItem, Me.QueryBackupSettingsToolStripMenuItem})
        Me.QueryToolStripMenuItem.Name = "QueryToolStripMenuItem"
        Me.QueryToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.QueryToolStripMenuItem.Text = "Query"
        '
        'QueryCurrent1940ASettingsToolStripMenuItem
        '
        Me.QueryCurrent1940ASettingsToolStripMenuItem.Name = "QueryCurrent1940ASettingsToolStripMenuItem"
        Me.QueryCurrent1940ASettingsToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.QueryCurrent1940ASettingsToolStripMenuItem.Text = "Display Current Settings (Volatile RAM)"
        '
        'QueryBackupSettingsToolStripMenuItem
        '
        Me.QueryBackupSettingsToolStripMenuItem.Name = "QueryBackupSettingsToolStripMenuItem"
        Me.QueryBackupSettingsToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.QueryBackupSettingsToolStripMenuItem.Text = "Display Backup Settings  (Non-Volatile EEPROM) "
        '
        'CommandToolStripMenuItem
        '
        Me.CommandToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendACommandToGroup1ToolStripMenuItem, Me.SendACommandToGroup0ToolStripMenuItem})
        Me.CommandToolStripMenuItem.Name = "CommandToolStripMenuItem"
        Me.CommandToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.CommandToolStripMenuItem.Text = "Command"
        '
        'SendACommandToGroup1ToolStripMenuItem
        '
        Me.SendACommandToGroup1ToolStripMenuItem.Name = "SendACommandToGroup1ToolStripMenuItem"
        Me.SendACommandToGroup1ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.SendACommandToGroup1ToolStripMenuItem.Text = "Send a Command to Group 1"
        '
        'SendACommandToGroup0ToolStripMenuItem
        '
        Me.SendACommandToGroup0ToolStripMenuItem.Name = "SendACommandToGroup0ToolStripMenuItem"
        Me.SendACommandToGroup0ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.SendACommandToGroup0ToolStripMenuItem.Text = "Send a Command to Group 0"
        '
        'QueryButton
        '
        Me.QueryButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.QueryButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.QueryButton.FlatAppearance.BorderSize = 3
        Me.QueryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QueryButton.Location = New System.Drawing.Point(384, 506)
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
        Me.ResponseBox.Name = "ResponseBox"
        Me.ResponseBox.ReadOnly = True
        Me.ResponseBox.Size = New System.Drawing.Size(455, 20)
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
        Me.InstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstLabel.Location = New System.Drawing.Point(631, 506)
        Me.InstLabel.Name = "InstLabel"
        Me.InstLabel.Size = New System.Drawing.Size(304, 39)
        Me.InstLabel.TabIndex = 9
        Me.InstLabel.Text = "NOTE: This program automatically sets and uses the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1940A Factory Default COM settings of 9600 baud" & Global.Microsoft.VisualBasic.ChrW(44) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "no pari" & _
            "ty" & Global.Microsoft.VisualBasic.ChrW(44) & " 8 data bits and 1 stop bit."
        '
        'LoadSettings
        '
        Me.LoadSettings.Filter = "txt files (*.txt)|*.txt"
        Me.LoadSettings.InitialDirectory = "c:\"
        Me.LoadSettings.Title = "Load 1940A Settings from File"
        '
        'SaveSettings
        '
        Me.SaveSettings.Filter = "Text Files|*.txt"
        '
        'AppendSettingsToFileToolStripMenuItem
        '
        Me.AppendSettingsToFileToolStripMenuItem.Name = "AppendSettingsToFileToolStripMenuItem"
        Me.AppendSettingsToFileToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.AppendSettingsToFileToolStripMenuItem.Text = "Append Settings to File"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(958, 557)
        Me.Controls.Add(Me.InstLabel)
        Me.Controls.Add(Me.RespLabel)
        Me.Controls.Add(Me.CmdLabel)
        Me.Controls.Add(Me.ResponseBox)
        Me.Controls.Add(Me.CommandBox)
        Me.Controls.Add(Me.QueryButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Freq1A As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Freq1B As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Atten1A As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Freq0B As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Freq0A As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Atten1B As System.Windows.Forms.TextBox
    Friend WithEvents Atten0A As System.Windows.Forms.TextBox
    Friend WithEvents Atten0B As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComGp1 As System.Windows.Forms.TextBox
    Friend WithEvents ComGp0 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttenuationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetGroup1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetGroup0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueryButton As System.Windows.Forms.Button
    Friend WithEvents Set1AFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandBox As System.Windows.Forms.TextBox
    Friend WithEvents ResponseBox As System.Windows.Forms.TextBox
    Friend WithEvents CmdLabel As System.Windows.Forms.Label
    Friend WithEvents RespLabel As System.Windows.Forms.Label
    Friend WithEvents InstLabel As System.Windows.Forms.Label
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Set1BFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Set0AFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Set0BFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Set1AAttenuationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Set1BAttenuationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Set0AAttenuationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Set0BAttenuationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSettingsToFactoryDefaultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadSettings As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveSettings As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ClearComputerDisplayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveCurrentSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueryCurrent1940ASettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueryBackupSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendACommandToGroup1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendACommandToGroup0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppendSettingsToFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
