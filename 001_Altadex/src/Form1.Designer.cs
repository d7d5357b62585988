namespace Altadex
{
  public partial class Form1 : global::System.Windows.Forms.Form
  {
    [global::System.Diagnostics.DebuggerStepThrough()]
    private void InitializeComponent()
    {
      var resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
      this.ComGp1 = new System.Windows.Forms.TextBox();
      this.Label9 = new System.Windows.Forms.Label();
      this.GroupBox4 = new System.Windows.Forms.GroupBox();
      this.CheckBox2 = new System.Windows.Forms.CheckBox();
      this.Freq2Hex = new System.Windows.Forms.TextBox();
      this.Amp2Hex = new System.Windows.Forms.TextBox();
      this.Phase2Hex = new System.Windows.Forms.TextBox();
      this.Amp2 = new System.Windows.Forms.TextBox();
      this.Amplitude2 = new System.Windows.Forms.Label();
      this.Phase2 = new System.Windows.Forms.TextBox();
      this.Freq2 = new System.Windows.Forms.TextBox();
      this.Label3 = new System.Windows.Forms.Label();
      this.Label4 = new System.Windows.Forms.Label();
      this.GroupBox3 = new System.Windows.Forms.GroupBox();
      this.CheckBox3 = new System.Windows.Forms.CheckBox();
      this.Freq3Hex = new System.Windows.Forms.TextBox();
      this.Amp3Hex = new System.Windows.Forms.TextBox();
      this.Phase3Hex = new System.Windows.Forms.TextBox();
      this.Amp3 = new System.Windows.Forms.TextBox();
      this.Amplitude3 = new System.Windows.Forms.Label();
      this.Phase3 = new System.Windows.Forms.TextBox();
      this.Freq3 = new System.Windows.Forms.TextBox();
      this.Label2 = new System.Windows.Forms.Label();
      this.Label1 = new System.Windows.Forms.Label();
      this.ComGp0 = new System.Windows.Forms.TextBox();
      this.Label10 = new System.Windows.Forms.Label();
      this.GroupBox6 = new System.Windows.Forms.GroupBox();
      this.CheckBox0 = new System.Windows.Forms.CheckBox();
      this.Freq0Hex = new System.Windows.Forms.TextBox();
      this.Amp0Hex = new System.Windows.Forms.TextBox();
      this.Phase0Hex = new System.Windows.Forms.TextBox();
      this.Amp0 = new System.Windows.Forms.TextBox();
      this.Amplitude0 = new System.Windows.Forms.Label();
      this.Phase0 = new System.Windows.Forms.TextBox();
      this.Freq0 = new System.Windows.Forms.TextBox();
      this.Label7 = new System.Windows.Forms.Label();
      this.Label8 = new System.Windows.Forms.Label();
      this.GroupBox5 = new System.Windows.Forms.GroupBox();
      this.CheckBox1 = new System.Windows.Forms.CheckBox();
      this.Freq1Hex = new System.Windows.Forms.TextBox();
      this.Amp1Hex = new System.Windows.Forms.TextBox();
      this.Phase1Hex = new System.Windows.Forms.TextBox();
      this.Amp1 = new System.Windows.Forms.TextBox();
      this.Amplitude1 = new System.Windows.Forms.Label();
      this.Phase1 = new System.Windows.Forms.TextBox();
      this.Freq1 = new System.Windows.Forms.TextBox();
      this.Label5 = new System.Windows.Forms.Label();
      this.Label6 = new System.Windows.Forms.Label();
      this.MenuStrip1 = new System.Windows.Forms.MenuStrip();
      this.FileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.LoadFromFileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.LoadFromFileToRAMTableToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SaveToFileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.AppendSettingsToFileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.ExitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.FrequencyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.Set3FrequencyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.Set2FrequencyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetCosineFrequencyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetSineFrequencyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.PhaseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetPhase3ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetPhase2ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetCosinePhaseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetSinePhaseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.AmplitudeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetOutput3AmplitudeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetOutput2AmplitudeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetCosineOutputAmplitudeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetSineOutputAmplitudeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.COMPortToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetGroup1ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetGroup0ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.ViewAvailableCOMPortsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.ClearToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.ClearComputerDisplayToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.ClearSettingsToFactoryDefaultsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.ClearExternalClockFrequencyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SaveToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SaveCurrentSettingsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SaveExternalClockFrequencyToConfigFileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.QueryToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.QueryCurrent1940ASettingsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.QueryBackupSettingsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.CommandToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SendACommandToGroup1ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SendACommandToGroup0ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.DisplayCurrentSettingsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.ClockToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.EnterExternalClockFrequencyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.Set2918ToExternalClockOperationToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.Set2918ToInternalClockOperationToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.SetClockMultiplierForExternalClockToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
      this.QueryButton = new System.Windows.Forms.Button();
      this.CommandBox = new System.Windows.Forms.TextBox();
      this.ResponseBox = new System.Windows.Forms.TextBox();
      this.CmdLabel = new System.Windows.Forms.Label();
      this.RespLabel = new System.Windows.Forms.Label();
      this.InstLabel = new System.Windows.Forms.Label();
      this.LoadSettings = new System.Windows.Forms.OpenFileDialog();
      this.SaveSettings = new System.Windows.Forms.SaveFileDialog();
      this.ClockLabel = new System.Windows.Forms.Label();
      this.Kp = new System.Windows.Forms.TextBox();
      this.ClockSource = new System.Windows.Forms.TextBox();
      this.KpLabel = new System.Windows.Forms.Label();
      this.ExternalClockFrequency = new System.Windows.Forms.TextBox();
      this.ExternalClockFrequencyLabel = new System.Windows.Forms.Label();
      this.GroupBox4.SuspendLayout();
      this.GroupBox3.SuspendLayout();
      this.GroupBox6.SuspendLayout();
      this.GroupBox5.SuspendLayout();
      this.MenuStrip1.SuspendLayout();
      this.SuspendLayout();
      // 
      // ComGp1
      // 
      this.ComGp1.AcceptsReturn = true;
      this.ComGp1.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.ComGp1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ComGp1.Location = new System.Drawing.Point(39, 558);
      this.ComGp1.Name = "ComGp1";
      this.ComGp1.ReadOnly = true;
      this.ComGp1.Size = new System.Drawing.Size(40, 21);
      this.ComGp1.TabIndex = 3;
      this.ComGp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Label9
      // 
      this.Label9.AutoSize = true;
      this.Label9.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label9.Location = new System.Drawing.Point(21, 538);
      this.Label9.Name = "Label9";
      this.Label9.Size = new System.Drawing.Size(77, 17);
      this.Label9.TabIndex = 2;
      this.Label9.Text = "COM Port";
      this.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
      // 
      // GroupBox4
      // 
      this.GroupBox4.Controls.Add(this.CheckBox2);
      this.GroupBox4.Controls.Add(this.Freq2Hex);
      this.GroupBox4.Controls.Add(this.Amp2Hex);
      this.GroupBox4.Controls.Add(this.Phase2Hex);
      this.GroupBox4.Controls.Add(this.Amp2);
      this.GroupBox4.Controls.Add(this.Amplitude2);
      this.GroupBox4.Controls.Add(this.Phase2);
      this.GroupBox4.Controls.Add(this.Freq2);
      this.GroupBox4.Controls.Add(this.Label3);
      this.GroupBox4.Controls.Add(this.Label4);
      this.GroupBox4.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.GroupBox4.Location = new System.Drawing.Point(253, 505);
      this.GroupBox4.Name = "GroupBox4";
      this.GroupBox4.Size = new System.Drawing.Size(225, 255);
      this.GroupBox4.TabIndex = 1;
      this.GroupBox4.TabStop = false;
      this.GroupBox4.Text = "Output 2";
      this.GroupBox4.Visible = false;
      // 
      // CheckBox2
      // 
      this.CheckBox2.AutoSize = true;
      this.CheckBox2.Checked = true;
      this.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked;
      this.CheckBox2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.CheckBox2.Location = new System.Drawing.Point(26, 224);
      this.CheckBox2.Name = "CheckBox2";
      this.CheckBox2.CheckedChanged += new System.EventHandler(this.CheckBox2_CheckedChanged);
      this.CheckBox2.Size = new System.Drawing.Size(170, 19);
      this.CheckBox2.TabIndex = 13;
      this.CheckBox2.Text = "Save Settings Enabled";
      this.CheckBox2.UseVisualStyleBackColor = true;
      // 
      // Freq2Hex
      // 
      this.Freq2Hex.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq2Hex.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq2Hex.Location = new System.Drawing.Point(50, 70);
      this.Freq2Hex.Name = "Freq2Hex";
      this.Freq2Hex.ReadOnly = true;
      this.Freq2Hex.Size = new System.Drawing.Size(126, 23);
      this.Freq2Hex.TabIndex = 12;
      this.Freq2Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      this.Freq2Hex.Visible = false;
      // 
      // Amp2Hex
      // 
      this.Amp2Hex.Location = new System.Drawing.Point(140, 183);
      this.Amp2Hex.Name = "Amp2Hex";
      this.Amp2Hex.Size = new System.Drawing.Size(56, 23);
      this.Amp2Hex.TabIndex = 11;
      this.Amp2Hex.Visible = false;
      // 
      // Phase2Hex
      // 
      this.Phase2Hex.Location = new System.Drawing.Point(78, 139);
      this.Phase2Hex.Name = "Phase2Hex";
      this.Phase2Hex.Size = new System.Drawing.Size(56, 23);
      this.Phase2Hex.TabIndex = 10;
      this.Phase2Hex.Visible = false;
      // 
      // Amp2
      // 
      this.Amp2.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Amp2.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amp2.Location = new System.Drawing.Point(78, 183);
      this.Amp2.Name = "Amp2";
      this.Amp2.ReadOnly = true;
      this.Amp2.Size = new System.Drawing.Size(46, 23);
      this.Amp2.TabIndex = 9;
      this.Amp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Amplitude2
      // 
      this.Amplitude2.AccessibleRole = System.Windows.Forms.AccessibleRole.None;
      this.Amplitude2.AutoSize = true;
      this.Amplitude2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amplitude2.Location = new System.Drawing.Point(56, 165);
      this.Amplitude2.Name = "Amplitude2";
      this.Amplitude2.Size = new System.Drawing.Size(97, 15);
      this.Amplitude2.TabIndex = 8;
      this.Amplitude2.Text = "Amplitude (%)";
      // 
      // Phase2
      // 
      this.Phase2.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Phase2.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Phase2.Location = new System.Drawing.Point(78, 114);
      this.Phase2.Name = "Phase2";
      this.Phase2.ReadOnly = true;
      this.Phase2.Size = new System.Drawing.Size(56, 23);
      this.Phase2.TabIndex = 7;
      this.Phase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Freq2
      // 
      this.Freq2.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq2.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq2.Location = new System.Drawing.Point(50, 50);
      this.Freq2.Name = "Freq2";
      this.Freq2.ReadOnly = true;
      this.Freq2.Size = new System.Drawing.Size(126, 23);
      this.Freq2.TabIndex = 6;
      this.Freq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Label3
      // 
      this.Label3.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label3.AutoSize = true;
      this.Label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label3.Location = new System.Drawing.Point(47, 96);
      this.Label3.Name = "Label3";
      this.Label3.Size = new System.Drawing.Size(115, 15);
      this.Label3.TabIndex = 5;
      this.Label3.Text = "Phase (Degrees)";
      // 
      // Label4
      // 
      this.Label4.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label4.AutoSize = true;
      this.Label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label4.Location = new System.Drawing.Point(47, 28);
      this.Label4.Name = "Label4";
      this.Label4.Size = new System.Drawing.Size(116, 15);
      this.Label4.TabIndex = 4;
      this.Label4.Text = "Frequency (MHz)";
      // 
      // GroupBox3
      // 
      this.GroupBox3.Controls.Add(this.CheckBox3);
      this.GroupBox3.Controls.Add(this.Freq3Hex);
      this.GroupBox3.Controls.Add(this.Amp3Hex);
      this.GroupBox3.Controls.Add(this.Phase3Hex);
      this.GroupBox3.Controls.Add(this.Amp3);
      this.GroupBox3.Controls.Add(this.Amplitude3);
      this.GroupBox3.Controls.Add(this.Phase3);
      this.GroupBox3.Controls.Add(this.Freq3);
      this.GroupBox3.Controls.Add(this.Label2);
      this.GroupBox3.Controls.Add(this.Label1);
      this.GroupBox3.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.GroupBox3.Location = new System.Drawing.Point(22, 497);
      this.GroupBox3.Name = "GroupBox3";
      this.GroupBox3.Size = new System.Drawing.Size(225, 255);
      this.GroupBox3.TabIndex = 0;
      this.GroupBox3.TabStop = false;
      this.GroupBox3.Text = "Output 3";
      this.GroupBox3.Visible = false;
      // 
      // CheckBox3
      // 
      this.CheckBox3.AutoSize = true;
      this.CheckBox3.Checked = true;
      this.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked;
      this.CheckBox3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.CheckBox3.Location = new System.Drawing.Point(28, 224);
      this.CheckBox3.Name = "CheckBox3";
      this.CheckBox3.CheckedChanged += new System.EventHandler(this.CheckBox3_CheckedChanged);
      this.CheckBox3.Size = new System.Drawing.Size(170, 19);
      this.CheckBox3.TabIndex = 11;
      this.CheckBox3.Text = "Save Settings Enabled";
      this.CheckBox3.UseVisualStyleBackColor = true;
      // 
      // Freq3Hex
      // 
      this.Freq3Hex.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq3Hex.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq3Hex.Location = new System.Drawing.Point(42, 70);
      this.Freq3Hex.Name = "Freq3Hex";
      this.Freq3Hex.ReadOnly = true;
      this.Freq3Hex.Size = new System.Drawing.Size(126, 23);
      this.Freq3Hex.TabIndex = 8;
      this.Freq3Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      this.Freq3Hex.Visible = false;
      // 
      // Amp3Hex
      // 
      this.Amp3Hex.BackColor = System.Drawing.SystemColors.ActiveCaptionText;
      this.Amp3Hex.Location = new System.Drawing.Point(130, 183);
      this.Amp3Hex.Name = "Amp3Hex";
      this.Amp3Hex.ReadOnly = true;
      this.Amp3Hex.Size = new System.Drawing.Size(46, 23);
      this.Amp3Hex.TabIndex = 7;
      this.Amp3Hex.Visible = false;
      // 
      // Phase3Hex
      // 
      this.Phase3Hex.Location = new System.Drawing.Point(78, 139);
      this.Phase3Hex.Name = "Phase3Hex";
      this.Phase3Hex.Size = new System.Drawing.Size(56, 23);
      this.Phase3Hex.TabIndex = 6;
      this.Phase3Hex.Visible = false;
      // 
      // Amp3
      // 
      this.Amp3.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Amp3.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amp3.Location = new System.Drawing.Point(78, 183);
      this.Amp3.Name = "Amp3";
      this.Amp3.ReadOnly = true;
      this.Amp3.Size = new System.Drawing.Size(46, 23);
      this.Amp3.TabIndex = 5;
      this.Amp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Amplitude3
      // 
      this.Amplitude3.AutoSize = true;
      this.Amplitude3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amplitude3.Location = new System.Drawing.Point(57, 165);
      this.Amplitude3.Name = "Amplitude3";
      this.Amplitude3.Size = new System.Drawing.Size(97, 15);
      this.Amplitude3.TabIndex = 4;
      this.Amplitude3.Text = "Amplitude (%)";
      // 
      // Phase3
      // 
      this.Phase3.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Phase3.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Phase3.Location = new System.Drawing.Point(78, 114);
      this.Phase3.Name = "Phase3";
      this.Phase3.ReadOnly = true;
      this.Phase3.Size = new System.Drawing.Size(56, 23);
      this.Phase3.TabIndex = 3;
      this.Phase3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Freq3
      // 
      this.Freq3.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq3.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq3.Location = new System.Drawing.Point(42, 50);
      this.Freq3.Name = "Freq3";
      this.Freq3.ReadOnly = true;
      this.Freq3.Size = new System.Drawing.Size(126, 23);
      this.Freq3.TabIndex = 2;
      this.Freq3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Label2
      // 
      this.Label2.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label2.AutoSize = true;
      this.Label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label2.Location = new System.Drawing.Point(48, 96);
      this.Label2.Name = "Label2";
      this.Label2.Size = new System.Drawing.Size(115, 15);
      this.Label2.TabIndex = 1;
      this.Label2.Text = "Phase (Degrees)";
      // 
      // Label1
      // 
      this.Label1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label1.AutoSize = true;
      this.Label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label1.Location = new System.Drawing.Point(48, 28);
      this.Label1.Name = "Label1";
      this.Label1.Size = new System.Drawing.Size(116, 15);
      this.Label1.TabIndex = 0;
      this.Label1.Text = "Frequency (MHz)";
      // 
      // ComGp0
      // 
      this.ComGp0.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.ComGp0.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ComGp0.Location = new System.Drawing.Point(779, 486);
      this.ComGp0.Name = "ComGp0";
      this.ComGp0.ReadOnly = true;
      this.ComGp0.Size = new System.Drawing.Size(67, 26);
      this.ComGp0.TabIndex = 4;
      this.ComGp0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      this.ComGp0.Visible = false;
      // 
      // Label10
      // 
      this.Label10.AutoSize = true;
      this.Label10.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label10.Location = new System.Drawing.Point(829, 559);
      this.Label10.Name = "Label10";
      this.Label10.Size = new System.Drawing.Size(86, 20);
      this.Label10.TabIndex = 3;
      this.Label10.Text = "COM Port";
      this.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
      this.Label10.Visible = false;
      // 
      // GroupBox6
      // 
      this.GroupBox6.Controls.Add(this.CheckBox0);
      this.GroupBox6.Controls.Add(this.Freq0Hex);
      this.GroupBox6.Controls.Add(this.Amp0Hex);
      this.GroupBox6.Controls.Add(this.Phase0Hex);
      this.GroupBox6.Controls.Add(this.Amp0);
      this.GroupBox6.Controls.Add(this.Amplitude0);
      this.GroupBox6.Controls.Add(this.Phase0);
      this.GroupBox6.Controls.Add(this.Freq0);
      this.GroupBox6.Controls.Add(this.Label7);
      this.GroupBox6.Controls.Add(this.Label8);
      this.GroupBox6.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.GroupBox6.Location = new System.Drawing.Point(500, 202);
      this.GroupBox6.Name = "GroupBox6";
      this.GroupBox6.Size = new System.Drawing.Size(225, 255);
      this.GroupBox6.TabIndex = 2;
      this.GroupBox6.TabStop = false;
      this.GroupBox6.Text = "Sine and TTL";
      // 
      // CheckBox0
      // 
      this.CheckBox0.AutoSize = true;
      this.CheckBox0.Checked = true;
      this.CheckBox0.CheckState = System.Windows.Forms.CheckState.Checked;
      this.CheckBox0.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.CheckBox0.Location = new System.Drawing.Point(30, 224);
      this.CheckBox0.Name = "CheckBox0";
      this.CheckBox0.CheckedChanged += new System.EventHandler(this.CheckBox0_CheckedChanged);
      this.CheckBox0.Size = new System.Drawing.Size(170, 19);
      this.CheckBox0.TabIndex = 15;
      this.CheckBox0.Text = "Save Settings Enabled";
      this.CheckBox0.UseVisualStyleBackColor = true;
      this.CheckBox0.Visible = false;
      // 
      // Freq0Hex
      // 
      this.Freq0Hex.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq0Hex.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq0Hex.Location = new System.Drawing.Point(56, 70);
      this.Freq0Hex.Name = "Freq0Hex";
      this.Freq0Hex.ReadOnly = true;
      this.Freq0Hex.Size = new System.Drawing.Size(126, 23);
      this.Freq0Hex.TabIndex = 14;
      this.Freq0Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      this.Freq0Hex.Visible = false;
      // 
      // Amp0Hex
      // 
      this.Amp0Hex.Location = new System.Drawing.Point(144, 183);
      this.Amp0Hex.Name = "Amp0Hex";
      this.Amp0Hex.Size = new System.Drawing.Size(56, 23);
      this.Amp0Hex.TabIndex = 13;
      this.Amp0Hex.Visible = false;
      // 
      // Phase0Hex
      // 
      this.Phase0Hex.Location = new System.Drawing.Point(92, 143);
      this.Phase0Hex.Name = "Phase0Hex";
      this.Phase0Hex.Size = new System.Drawing.Size(56, 23);
      this.Phase0Hex.TabIndex = 12;
      this.Phase0Hex.Visible = false;
      // 
      // Amp0
      // 
      this.Amp0.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Amp0.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amp0.Location = new System.Drawing.Point(92, 183);
      this.Amp0.Name = "Amp0";
      this.Amp0.ReadOnly = true;
      this.Amp0.Size = new System.Drawing.Size(46, 23);
      this.Amp0.TabIndex = 11;
      this.Amp0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Amplitude0
      // 
      this.Amplitude0.AutoSize = true;
      this.Amplitude0.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amplitude0.Location = new System.Drawing.Point(80, 165);
      this.Amplitude0.Name = "Amplitude0";
      this.Amplitude0.Size = new System.Drawing.Size(97, 15);
      this.Amplitude0.TabIndex = 10;
      this.Amplitude0.Text = "Amplitude (%)";
      // 
      // Phase0
      // 
      this.Phase0.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Phase0.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Phase0.Location = new System.Drawing.Point(92, 114);
      this.Phase0.Name = "Phase0";
      this.Phase0.ReadOnly = true;
      this.Phase0.Size = new System.Drawing.Size(56, 23);
      this.Phase0.TabIndex = 9;
      this.Phase0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Freq0
      // 
      this.Freq0.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq0.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq0.Location = new System.Drawing.Point(55, 50);
      this.Freq0.Name = "Freq0";
      this.Freq0.ReadOnly = true;
      this.Freq0.Size = new System.Drawing.Size(126, 23);
      this.Freq0.TabIndex = 2;
      this.Freq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Label7
      // 
      this.Label7.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label7.AutoSize = true;
      this.Label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label7.Location = new System.Drawing.Point(53, 96);
      this.Label7.Name = "Label7";
      this.Label7.Size = new System.Drawing.Size(115, 15);
      this.Label7.TabIndex = 1;
      this.Label7.Text = "Phase (Degrees)";
      // 
      // Label8
      // 
      this.Label8.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label8.AutoSize = true;
      this.Label8.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label8.Location = new System.Drawing.Point(52, 28);
      this.Label8.Name = "Label8";
      this.Label8.Size = new System.Drawing.Size(116, 15);
      this.Label8.TabIndex = 0;
      this.Label8.Text = "Frequency (MHz)";
      // 
      // GroupBox5
      // 
      this.GroupBox5.Controls.Add(this.CheckBox1);
      this.GroupBox5.Controls.Add(this.Freq1Hex);
      this.GroupBox5.Controls.Add(this.Amp1Hex);
      this.GroupBox5.Controls.Add(this.Phase1Hex);
      this.GroupBox5.Controls.Add(this.Amp1);
      this.GroupBox5.Controls.Add(this.Amplitude1);
      this.GroupBox5.Controls.Add(this.Phase1);
      this.GroupBox5.Controls.Add(this.Freq1);
      this.GroupBox5.Controls.Add(this.Label5);
      this.GroupBox5.Controls.Add(this.Label6);
      this.GroupBox5.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.GroupBox5.Location = new System.Drawing.Point(234, 202);
      this.GroupBox5.Name = "GroupBox5";
      this.GroupBox5.Size = new System.Drawing.Size(225, 255);
      this.GroupBox5.TabIndex = 1;
      this.GroupBox5.TabStop = false;
      this.GroupBox5.Text = "Cosine";
      // 
      // CheckBox1
      // 
      this.CheckBox1.AutoSize = true;
      this.CheckBox1.Checked = true;
      this.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked;
      this.CheckBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.CheckBox1.Location = new System.Drawing.Point(28, 224);
      this.CheckBox1.Name = "CheckBox1";
      this.CheckBox1.CheckedChanged += new System.EventHandler(this.CheckBox1_CheckedChanged);
      this.CheckBox1.Size = new System.Drawing.Size(170, 19);
      this.CheckBox1.TabIndex = 14;
      this.CheckBox1.Text = "Save Settings Enabled";
      this.CheckBox1.UseVisualStyleBackColor = true;
      this.CheckBox1.Visible = false;
      // 
      // Freq1Hex
      // 
      this.Freq1Hex.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq1Hex.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq1Hex.Location = new System.Drawing.Point(42, 70);
      this.Freq1Hex.Name = "Freq1Hex";
      this.Freq1Hex.ReadOnly = true;
      this.Freq1Hex.Size = new System.Drawing.Size(126, 23);
      this.Freq1Hex.TabIndex = 13;
      this.Freq1Hex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      this.Freq1Hex.Visible = false;
      // 
      // Amp1Hex
      // 
      this.Amp1Hex.Location = new System.Drawing.Point(128, 183);
      this.Amp1Hex.Name = "Amp1Hex";
      this.Amp1Hex.Size = new System.Drawing.Size(56, 23);
      this.Amp1Hex.TabIndex = 12;
      this.Amp1Hex.Visible = false;
      // 
      // Phase1Hex
      // 
      this.Phase1Hex.Location = new System.Drawing.Point(76, 139);
      this.Phase1Hex.Name = "Phase1Hex";
      this.Phase1Hex.Size = new System.Drawing.Size(56, 23);
      this.Phase1Hex.TabIndex = 11;
      this.Phase1Hex.Visible = false;
      // 
      // Amp1
      // 
      this.Amp1.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Amp1.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amp1.Location = new System.Drawing.Point(76, 183);
      this.Amp1.Name = "Amp1";
      this.Amp1.ReadOnly = true;
      this.Amp1.Size = new System.Drawing.Size(46, 23);
      this.Amp1.TabIndex = 10;
      this.Amp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Amplitude1
      // 
      this.Amplitude1.AutoSize = true;
      this.Amplitude1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Amplitude1.Location = new System.Drawing.Point(57, 165);
      this.Amplitude1.Name = "Amplitude1";
      this.Amplitude1.Size = new System.Drawing.Size(97, 15);
      this.Amplitude1.TabIndex = 9;
      this.Amplitude1.Text = "Amplitude (%)";
      // 
      // Phase1
      // 
      this.Phase1.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Phase1.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Phase1.Location = new System.Drawing.Point(76, 114);
      this.Phase1.Name = "Phase1";
      this.Phase1.ReadOnly = true;
      this.Phase1.Size = new System.Drawing.Size(56, 23);
      this.Phase1.TabIndex = 8;
      this.Phase1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Freq1
      // 
      this.Freq1.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.Freq1.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Freq1.Location = new System.Drawing.Point(42, 50);
      this.Freq1.Name = "Freq1";
      this.Freq1.ReadOnly = true;
      this.Freq1.Size = new System.Drawing.Size(126, 23);
      this.Freq1.TabIndex = 2;
      this.Freq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
      // 
      // Label5
      // 
      this.Label5.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label5.AutoSize = true;
      this.Label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label5.Location = new System.Drawing.Point(39, 96);
      this.Label5.Name = "Label5";
      this.Label5.Size = new System.Drawing.Size(115, 15);
      this.Label5.TabIndex = 1;
      this.Label5.Text = "Phase (Degrees)";
      // 
      // Label6
      // 
      this.Label6.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
      this.Label6.AutoSize = true;
      this.Label6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.Label6.Location = new System.Drawing.Point(39, 28);
      this.Label6.Name = "Label6";
      this.Label6.Size = new System.Drawing.Size(116, 15);
      this.Label6.TabIndex = 0;
      this.Label6.Text = "Frequency (MHz)";
      // 
      // MenuStrip1
      // 
      this.MenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] { this.FileToolStripMenuItem, this.FrequencyToolStripMenuItem, this.PhaseToolStripMenuItem, this.AmplitudeToolStripMenuItem, this.COMPortToolStripMenuItem, this.ClearToolStripMenuItem, this.SaveToolStripMenuItem, this.QueryToolStripMenuItem, this.CommandToolStripMenuItem, this.ClockToolStripMenuItem });
      this.MenuStrip1.Location = new System.Drawing.Point(0, 0);
      this.MenuStrip1.Name = "MenuStrip1";
      this.MenuStrip1.Size = new System.Drawing.Size(952, 24);
      this.MenuStrip1.TabIndex = 3;
      this.MenuStrip1.Text = "MenuStrip1";
      // 
      // FileToolStripMenuItem
      // 
      this.FileToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.LoadFromFileToolStripMenuItem, this.LoadFromFileToRAMTableToolStripMenuItem, this.SaveToFileToolStripMenuItem, this.AppendSettingsToFileToolStripMenuItem, this.ExitToolStripMenuItem });
      this.FileToolStripMenuItem.Name = "FileToolStripMenuItem";
      this.FileToolStripMenuItem.ShortcutKeyDisplayString = "";
      this.FileToolStripMenuItem.Size = new System.Drawing.Size(35, 20);
      this.FileToolStripMenuItem.Text = "File";
      // 
      // LoadFromFileToolStripMenuItem
      // 
      this.LoadFromFileToolStripMenuItem.Name = "LoadFromFileToolStripMenuItem";
      this.LoadFromFileToolStripMenuItem.Click += new System.EventHandler(this.LoadFromFileToolStripMenuItem_Click);
      this.LoadFromFileToolStripMenuItem.Size = new System.Drawing.Size(219, 22);
      this.LoadFromFileToolStripMenuItem.Text = "Run Commands From File";
      this.LoadFromFileToolStripMenuItem.Visible = false;
      // 
      // LoadFromFileToRAMTableToolStripMenuItem
      // 
      this.LoadFromFileToRAMTableToolStripMenuItem.Name = "LoadFromFileToRAMTableToolStripMenuItem";
      this.LoadFromFileToRAMTableToolStripMenuItem.Size = new System.Drawing.Size(219, 22);
      this.LoadFromFileToRAMTableToolStripMenuItem.Text = "Load from File to RAM Table";
      this.LoadFromFileToRAMTableToolStripMenuItem.Visible = false;
      // 
      // SaveToFileToolStripMenuItem
      // 
      this.SaveToFileToolStripMenuItem.Name = "SaveToFileToolStripMenuItem";
      this.SaveToFileToolStripMenuItem.Click += new System.EventHandler(this.SaveToFileToolStripMenuItem_Click);
      this.SaveToFileToolStripMenuItem.Size = new System.Drawing.Size(219, 22);
      this.SaveToFileToolStripMenuItem.Text = "Save Settings to File";
      this.SaveToFileToolStripMenuItem.Visible = false;
      // 
      // AppendSettingsToFileToolStripMenuItem
      // 
      this.AppendSettingsToFileToolStripMenuItem.Name = "AppendSettingsToFileToolStripMenuItem";
      this.AppendSettingsToFileToolStripMenuItem.Click += new System.EventHandler(this.AppendSettingsToFileToolStripMenuItem_Click);
      this.AppendSettingsToFileToolStripMenuItem.Size = new System.Drawing.Size(219, 22);
      this.AppendSettingsToFileToolStripMenuItem.Text = "Append Settings to File";
      this.AppendSettingsToFileToolStripMenuItem.Visible = false;
      // 
      // ExitToolStripMenuItem
      // 
      this.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem";
      this.ExitToolStripMenuItem.Click += new System.EventHandler(this.ExitToolStripMenuItem_Click);
      this.ExitToolStripMenuItem.Size = new System.Drawing.Size(219, 22);
      this.ExitToolStripMenuItem.Text = "Exit";
      // 
      // FrequencyToolStripMenuItem
      // 
      this.FrequencyToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.Set3FrequencyToolStripMenuItem, this.Set2FrequencyToolStripMenuItem, this.SetCosineFrequencyToolStripMenuItem, this.SetSineFrequencyToolStripMenuItem });
      this.FrequencyToolStripMenuItem.Name = "FrequencyToolStripMenuItem";
      this.FrequencyToolStripMenuItem.Size = new System.Drawing.Size(70, 20);
      this.FrequencyToolStripMenuItem.Text = "Frequency";
      // 
      // Set3FrequencyToolStripMenuItem
      // 
      this.Set3FrequencyToolStripMenuItem.Name = "Set3FrequencyToolStripMenuItem";
      this.Set3FrequencyToolStripMenuItem.Click += new System.EventHandler(this.SetFrequency3ToolStripMenuItem_Click);
      this.Set3FrequencyToolStripMenuItem.Size = new System.Drawing.Size(243, 22);
      this.Set3FrequencyToolStripMenuItem.Text = "Set Output 3 Frequency";
      this.Set3FrequencyToolStripMenuItem.Visible = false;
      // 
      // Set2FrequencyToolStripMenuItem
      // 
      this.Set2FrequencyToolStripMenuItem.Name = "Set2FrequencyToolStripMenuItem";
      this.Set2FrequencyToolStripMenuItem.Click += new System.EventHandler(this.SetFrequency2ToolStripMenuItem_Click);
      this.Set2FrequencyToolStripMenuItem.Size = new System.Drawing.Size(243, 22);
      this.Set2FrequencyToolStripMenuItem.Text = "Set Output 2 Frequency";
      this.Set2FrequencyToolStripMenuItem.Visible = false;
      // 
      // SetCosineFrequencyToolStripMenuItem
      // 
      this.SetCosineFrequencyToolStripMenuItem.Name = "SetCosineFrequencyToolStripMenuItem";
      this.SetCosineFrequencyToolStripMenuItem.Click += new System.EventHandler(this.SetFrequency1ToolStripMenuItem_Click);
      this.SetCosineFrequencyToolStripMenuItem.Size = new System.Drawing.Size(243, 22);
      this.SetCosineFrequencyToolStripMenuItem.Text = "Set Frequency of Cosine Output ";
      // 
      // SetSineFrequencyToolStripMenuItem
      // 
      this.SetSineFrequencyToolStripMenuItem.Name = "SetSineFrequencyToolStripMenuItem";
      this.SetSineFrequencyToolStripMenuItem.Click += new System.EventHandler(this.SetFrequency0ToolStripMenuItem_Click);
      this.SetSineFrequencyToolStripMenuItem.Size = new System.Drawing.Size(243, 22);
      this.SetSineFrequencyToolStripMenuItem.Text = "Set Frequency of Sine Output ";
      // 
      // PhaseToolStripMenuItem
      // 
      this.PhaseToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.SetPhase3ToolStripMenuItem, this.SetPhase2ToolStripMenuItem, this.SetCosinePhaseToolStripMenuItem, this.SetSinePhaseToolStripMenuItem });
      this.PhaseToolStripMenuItem.Name = "PhaseToolStripMenuItem";
      this.PhaseToolStripMenuItem.Size = new System.Drawing.Size(48, 20);
      this.PhaseToolStripMenuItem.Text = "Phase";
      // 
      // SetPhase3ToolStripMenuItem
      // 
      this.SetPhase3ToolStripMenuItem.Name = "SetPhase3ToolStripMenuItem";
      this.SetPhase3ToolStripMenuItem.Click += new System.EventHandler(this.SetPhase3ToolStripMenuItem_Click);
      this.SetPhase3ToolStripMenuItem.Size = new System.Drawing.Size(218, 22);
      this.SetPhase3ToolStripMenuItem.Text = "Set Output 3 Phase";
      this.SetPhase3ToolStripMenuItem.Visible = false;
      // 
      // SetPhase2ToolStripMenuItem
      // 
      this.SetPhase2ToolStripMenuItem.Name = "SetPhase2ToolStripMenuItem";
      this.SetPhase2ToolStripMenuItem.Click += new System.EventHandler(this.SetPhase2ToolStripMenuItem_Click);
      this.SetPhase2ToolStripMenuItem.Size = new System.Drawing.Size(218, 22);
      this.SetPhase2ToolStripMenuItem.Text = "Set Output 2 Phase";
      this.SetPhase2ToolStripMenuItem.Visible = false;
      // 
      // SetCosinePhaseToolStripMenuItem
      // 
      this.SetCosinePhaseToolStripMenuItem.Name = "SetCosinePhaseToolStripMenuItem";
      this.SetCosinePhaseToolStripMenuItem.Click += new System.EventHandler(this.SetPhase1ToolStripMenuItem_Click);
      this.SetCosinePhaseToolStripMenuItem.Size = new System.Drawing.Size(218, 22);
      this.SetCosinePhaseToolStripMenuItem.Text = "Set Phase of Cosine Output";
      // 
      // SetSinePhaseToolStripMenuItem
      // 
      this.SetSinePhaseToolStripMenuItem.Name = "SetSinePhaseToolStripMenuItem";
      this.SetSinePhaseToolStripMenuItem.Click += new System.EventHandler(this.SetPhase0ToolStripMenuItem_Click);
      this.SetSinePhaseToolStripMenuItem.Size = new System.Drawing.Size(218, 22);
      this.SetSinePhaseToolStripMenuItem.Text = "Set Phase of Sine Output";
      // 
      // AmplitudeToolStripMenuItem
      // 
      this.AmplitudeToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.SetOutput3AmplitudeToolStripMenuItem, this.SetOutput2AmplitudeToolStripMenuItem, this.SetCosineOutputAmplitudeToolStripMenuItem, this.SetSineOutputAmplitudeToolStripMenuItem });
      this.AmplitudeToolStripMenuItem.Name = "AmplitudeToolStripMenuItem";
      this.AmplitudeToolStripMenuItem.Size = new System.Drawing.Size(66, 20);
      this.AmplitudeToolStripMenuItem.Text = "Amplitude";
      // 
      // SetOutput3AmplitudeToolStripMenuItem
      // 
      this.SetOutput3AmplitudeToolStripMenuItem.Name = "SetOutput3AmplitudeToolStripMenuItem";
      this.SetOutput3AmplitudeToolStripMenuItem.Click += new System.EventHandler(this.SetAmplitude3ToolStripMenuItem_Click);
      this.SetOutput3AmplitudeToolStripMenuItem.Size = new System.Drawing.Size(242, 22);
      this.SetOutput3AmplitudeToolStripMenuItem.Text = "Set Output 3 Amplitude";
      this.SetOutput3AmplitudeToolStripMenuItem.Visible = false;
      // 
      // SetOutput2AmplitudeToolStripMenuItem
      // 
      this.SetOutput2AmplitudeToolStripMenuItem.Name = "SetOutput2AmplitudeToolStripMenuItem";
      this.SetOutput2AmplitudeToolStripMenuItem.Click += new System.EventHandler(this.SetAmplitude2ToolStripMenuItem_Click);
      this.SetOutput2AmplitudeToolStripMenuItem.Size = new System.Drawing.Size(242, 22);
      this.SetOutput2AmplitudeToolStripMenuItem.Text = "Set Output 2 Amplitude";
      this.SetOutput2AmplitudeToolStripMenuItem.Visible = false;
      // 
      // SetCosineOutputAmplitudeToolStripMenuItem
      // 
      this.SetCosineOutputAmplitudeToolStripMenuItem.Name = "SetCosineOutputAmplitudeToolStripMenuItem";
      this.SetCosineOutputAmplitudeToolStripMenuItem.Click += new System.EventHandler(this.SetAmplitude1ToolStripMenuItem_Click);
      this.SetCosineOutputAmplitudeToolStripMenuItem.Size = new System.Drawing.Size(242, 22);
      this.SetCosineOutputAmplitudeToolStripMenuItem.Text = "Set  Amplitude of Cosine Output ";
      // 
      // SetSineOutputAmplitudeToolStripMenuItem
      // 
      this.SetSineOutputAmplitudeToolStripMenuItem.Name = "SetSineOutputAmplitudeToolStripMenuItem";
      this.SetSineOutputAmplitudeToolStripMenuItem.Click += new System.EventHandler(this.SetAmplitude0ToolStripMenuItem_Click);
      this.SetSineOutputAmplitudeToolStripMenuItem.Size = new System.Drawing.Size(242, 22);
      this.SetSineOutputAmplitudeToolStripMenuItem.Text = "Set Amplitude of Sine Output ";
      // 
      // COMPortToolStripMenuItem
      // 
      this.COMPortToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.SetGroup1ToolStripMenuItem, this.SetGroup0ToolStripMenuItem, this.ViewAvailableCOMPortsToolStripMenuItem });
      this.COMPortToolStripMenuItem.Name = "COMPortToolStripMenuItem";
      this.COMPortToolStripMenuItem.Size = new System.Drawing.Size(65, 20);
      this.COMPortToolStripMenuItem.Text = "COM Port";
      // 
      // SetGroup1ToolStripMenuItem
      // 
      this.SetGroup1ToolStripMenuItem.Name = "SetGroup1ToolStripMenuItem";
      this.SetGroup1ToolStripMenuItem.Click += new System.EventHandler(this.SetGroup1ToolStripMenuItem_Click);
      this.SetGroup1ToolStripMenuItem.Size = new System.Drawing.Size(234, 22);
      this.SetGroup1ToolStripMenuItem.Text = "Set COM Port Number";
      // 
      // SetGroup0ToolStripMenuItem
      // 
      this.SetGroup0ToolStripMenuItem.Name = "SetGroup0ToolStripMenuItem";
      this.SetGroup0ToolStripMenuItem.Click += new System.EventHandler(this.SetGroup0ToolStripMenuItem_Click);
      this.SetGroup0ToolStripMenuItem.Size = new System.Drawing.Size(234, 22);
      this.SetGroup0ToolStripMenuItem.Text = " Set Group 0 COM Port Number";
      this.SetGroup0ToolStripMenuItem.Visible = false;
      // 
      // ViewAvailableCOMPortsToolStripMenuItem
      // 
      this.ViewAvailableCOMPortsToolStripMenuItem.Name = "ViewAvailableCOMPortsToolStripMenuItem";
      this.ViewAvailableCOMPortsToolStripMenuItem.Click += new System.EventHandler(this.ViewAvailableCOMPortsToolStripMenuItem_Click);
      this.ViewAvailableCOMPortsToolStripMenuItem.Size = new System.Drawing.Size(234, 22);
      this.ViewAvailableCOMPortsToolStripMenuItem.Text = "View Available COM Ports";
      // 
      // ClearToolStripMenuItem
      // 
      this.ClearToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.ClearComputerDisplayToolStripMenuItem, this.ClearSettingsToFactoryDefaultsToolStripMenuItem, this.ClearExternalClockFrequencyToolStripMenuItem });
      this.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem";
      this.ClearToolStripMenuItem.Size = new System.Drawing.Size(44, 20);
      this.ClearToolStripMenuItem.Text = "Clear";
      // 
      // ClearComputerDisplayToolStripMenuItem
      // 
      this.ClearComputerDisplayToolStripMenuItem.Name = "ClearComputerDisplayToolStripMenuItem";
      this.ClearComputerDisplayToolStripMenuItem.Click += new System.EventHandler(this.ClearComputerDisplayToolStripMenuItem_Click);
      this.ClearComputerDisplayToolStripMenuItem.Size = new System.Drawing.Size(277, 22);
      this.ClearComputerDisplayToolStripMenuItem.Text = "Clear Computer Display";
      // 
      // ClearSettingsToFactoryDefaultsToolStripMenuItem
      // 
      this.ClearSettingsToFactoryDefaultsToolStripMenuItem.Name = "ClearSettingsToFactoryDefaultsToolStripMenuItem";
      this.ClearSettingsToFactoryDefaultsToolStripMenuItem.Click += new System.EventHandler(this.ClearSettingsToFactoryDefaultsToolStripMenuItem_Click);
      this.ClearSettingsToFactoryDefaultsToolStripMenuItem.Size = new System.Drawing.Size(277, 22);
      this.ClearSettingsToFactoryDefaultsToolStripMenuItem.Text = "Clear 2918  (Restores Factory Defaults)";
      // 
      // ClearExternalClockFrequencyToolStripMenuItem
      // 
      this.ClearExternalClockFrequencyToolStripMenuItem.Name = "ClearExternalClockFrequencyToolStripMenuItem";
      this.ClearExternalClockFrequencyToolStripMenuItem.Size = new System.Drawing.Size(277, 22);
      this.ClearExternalClockFrequencyToolStripMenuItem.Text = "Clear External Clock Frequency ";
      this.ClearExternalClockFrequencyToolStripMenuItem.Visible = false;
      // 
      // SaveToolStripMenuItem
      // 
      this.SaveToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.SaveCurrentSettingsToolStripMenuItem, this.SaveExternalClockFrequencyToConfigFileToolStripMenuItem });
      this.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem";
      this.SaveToolStripMenuItem.Size = new System.Drawing.Size(43, 20);
      this.SaveToolStripMenuItem.Text = "Save";
      // 
      // SaveCurrentSettingsToolStripMenuItem
      // 
      this.SaveCurrentSettingsToolStripMenuItem.Name = "SaveCurrentSettingsToolStripMenuItem";
      this.SaveCurrentSettingsToolStripMenuItem.Click += new System.EventHandler(this.SaveCurrentSettingsToolStripMenuItem_Click);
      this.SaveCurrentSettingsToolStripMenuItem.Size = new System.Drawing.Size(300, 22);
      this.SaveCurrentSettingsToolStripMenuItem.Text = "Save 2918 Settings to EEPROM";
      // 
      // SaveExternalClockFrequencyToConfigFileToolStripMenuItem
      // 
      this.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Name = "SaveExternalClockFrequencyToConfigFileToolStripMenuItem";
      this.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Size = new System.Drawing.Size(300, 22);
      this.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Text = "Save External Clock Frequency to Config File";
      this.SaveExternalClockFrequencyToConfigFileToolStripMenuItem.Visible = false;
      // 
      // QueryToolStripMenuItem
      // 
      this.QueryToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.QueryCurrent1940ASettingsToolStripMenuItem, this.QueryBackupSettingsToolStripMenuItem });
      this.QueryToolStripMenuItem.Name = "QueryToolStripMenuItem";
      this.QueryToolStripMenuItem.Size = new System.Drawing.Size(49, 20);
      this.QueryToolStripMenuItem.Text = "Query";
      this.QueryToolStripMenuItem.Visible = false;
      // 
      // QueryCurrent1940ASettingsToolStripMenuItem
      // 
      this.QueryCurrent1940ASettingsToolStripMenuItem.Name = "QueryCurrent1940ASettingsToolStripMenuItem";
      this.QueryCurrent1940ASettingsToolStripMenuItem.Click += new System.EventHandler(this.DisplayCurrentSettingsToolStripMenuItem_Click);
      this.QueryCurrent1940ASettingsToolStripMenuItem.Size = new System.Drawing.Size(316, 22);
      this.QueryCurrent1940ASettingsToolStripMenuItem.Text = "Display Current Settings (Volatile RAM)";
      this.QueryCurrent1940ASettingsToolStripMenuItem.Visible = false;
      // 
      // QueryBackupSettingsToolStripMenuItem
      // 
      this.QueryBackupSettingsToolStripMenuItem.Name = "QueryBackupSettingsToolStripMenuItem";
      this.QueryBackupSettingsToolStripMenuItem.Click += new System.EventHandler(this.DisplayBackupSettingsToolStripMenuItem_Click);
      this.QueryBackupSettingsToolStripMenuItem.Size = new System.Drawing.Size(316, 22);
      this.QueryBackupSettingsToolStripMenuItem.Text = "Display Backup Settings  (Non-Volatile EEPROM) ";
      this.QueryBackupSettingsToolStripMenuItem.Visible = false;
      // 
      // CommandToolStripMenuItem
      // 
      this.CommandToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.SendACommandToGroup1ToolStripMenuItem, this.SendACommandToGroup0ToolStripMenuItem, this.DisplayCurrentSettingsToolStripMenuItem });
      this.CommandToolStripMenuItem.Name = "CommandToolStripMenuItem";
      this.CommandToolStripMenuItem.Size = new System.Drawing.Size(66, 20);
      this.CommandToolStripMenuItem.Text = "Command";
      // 
      // SendACommandToGroup1ToolStripMenuItem
      // 
      this.SendACommandToGroup1ToolStripMenuItem.Name = "SendACommandToGroup1ToolStripMenuItem";
      this.SendACommandToGroup1ToolStripMenuItem.Click += new System.EventHandler(this.SendACommandToGroup1ToolStripMenuItem_Click);
      this.SendACommandToGroup1ToolStripMenuItem.Size = new System.Drawing.Size(222, 22);
      this.SendACommandToGroup1ToolStripMenuItem.Text = "Send a Command to 2918";
      // 
      // SendACommandToGroup0ToolStripMenuItem
      // 
      this.SendACommandToGroup0ToolStripMenuItem.Name = "SendACommandToGroup0ToolStripMenuItem";
      this.SendACommandToGroup0ToolStripMenuItem.Click += new System.EventHandler(this.SendACommandToGroup0ToolStripMenuItem_Click);
      this.SendACommandToGroup0ToolStripMenuItem.Size = new System.Drawing.Size(222, 22);
      this.SendACommandToGroup0ToolStripMenuItem.Text = "Send a Command to Group 0";
      this.SendACommandToGroup0ToolStripMenuItem.Visible = false;
      // 
      // DisplayCurrentSettingsToolStripMenuItem
      // 
      this.DisplayCurrentSettingsToolStripMenuItem.Click += new System.EventHandler(this.DisplayCurrentSettingsButton_Click);
      this.DisplayCurrentSettingsToolStripMenuItem.Name = "DisplayCurrentSettingsToolStripMenuItem";
      this.DisplayCurrentSettingsToolStripMenuItem.Size = new System.Drawing.Size(222, 22);
      this.DisplayCurrentSettingsToolStripMenuItem.Text = "Display Current Settings";
      // 
      // ClockToolStripMenuItem
      // 
      this.ClockToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.EnterExternalClockFrequencyToolStripMenuItem, this.Set2918ToExternalClockOperationToolStripMenuItem, this.Set2918ToInternalClockOperationToolStripMenuItem, this.SetClockMultiplierForExternalClockToolStripMenuItem });
      this.ClockToolStripMenuItem.Name = "ClockToolStripMenuItem";
      this.ClockToolStripMenuItem.Size = new System.Drawing.Size(44, 20);
      this.ClockToolStripMenuItem.Text = "Clock";
      this.ClockToolStripMenuItem.Visible = false;
      // 
      // EnterExternalClockFrequencyToolStripMenuItem
      // 
      this.EnterExternalClockFrequencyToolStripMenuItem.Name = "EnterExternalClockFrequencyToolStripMenuItem";
      this.EnterExternalClockFrequencyToolStripMenuItem.Size = new System.Drawing.Size(263, 22);
      this.EnterExternalClockFrequencyToolStripMenuItem.Text = "Enter External Clock Frequency";
      // 
      // Set2918ToExternalClockOperationToolStripMenuItem
      // 
      this.Set2918ToExternalClockOperationToolStripMenuItem.Name = "Set2918ToExternalClockOperationToolStripMenuItem";
      this.Set2918ToExternalClockOperationToolStripMenuItem.Size = new System.Drawing.Size(263, 22);
      this.Set2918ToExternalClockOperationToolStripMenuItem.Text = "Set 2918 to External Clock Operation";
      // 
      // Set2918ToInternalClockOperationToolStripMenuItem
      // 
      this.Set2918ToInternalClockOperationToolStripMenuItem.Name = "Set2918ToInternalClockOperationToolStripMenuItem";
      this.Set2918ToInternalClockOperationToolStripMenuItem.Size = new System.Drawing.Size(263, 22);
      this.Set2918ToInternalClockOperationToolStripMenuItem.Text = "Set 2918 to Internal Clock Operation";
      // 
      // SetClockMultiplierForExternalClockToolStripMenuItem
      // 
      this.SetClockMultiplierForExternalClockToolStripMenuItem.Name = "SetClockMultiplierForExternalClockToolStripMenuItem";
      this.SetClockMultiplierForExternalClockToolStripMenuItem.Size = new System.Drawing.Size(263, 22);
      this.SetClockMultiplierForExternalClockToolStripMenuItem.Text = "Set Clock Multiplier ";
      // 
      // QueryButton
      // 
      this.QueryButton.BackColor = System.Drawing.SystemColors.ButtonFace;
      this.QueryButton.FlatAppearance.BorderColor = System.Drawing.Color.Black;
      this.QueryButton.FlatAppearance.BorderSize = 3;
      this.QueryButton.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.QueryButton.Location = new System.Drawing.Point(393, 486);
      this.QueryButton.Name = "QueryButton";
      this.QueryButton.Click += new System.EventHandler(this.DisplayCurrentSettingsButton_Click);
      this.QueryButton.Size = new System.Drawing.Size(185, 27);
      this.QueryButton.TabIndex = 4;
      this.QueryButton.Text = "Display Current Settings";
      this.QueryButton.UseVisualStyleBackColor = false;
      // 
      // CommandBox
      // 
      this.CommandBox.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.CommandBox.Location = new System.Drawing.Point(145, 56);
      this.CommandBox.Name = "CommandBox";
      this.CommandBox.ReadOnly = true;
      this.CommandBox.Size = new System.Drawing.Size(170, 20);
      this.CommandBox.TabIndex = 5;
      // 
      // ResponseBox
      // 
      this.ResponseBox.BackColor = System.Drawing.SystemColors.ControlLightLight;
      this.ResponseBox.Location = new System.Drawing.Point(475, 56);
      this.ResponseBox.Multiline = true;
      this.ResponseBox.Name = "ResponseBox";
      this.ResponseBox.ReadOnly = true;
      this.ResponseBox.Size = new System.Drawing.Size(455, 90);
      this.ResponseBox.TabIndex = 6;
      // 
      // CmdLabel
      // 
      this.CmdLabel.AutoSize = true;
      this.CmdLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.CmdLabel.Location = new System.Drawing.Point(47, 56);
      this.CmdLabel.Name = "CmdLabel";
      this.CmdLabel.Size = new System.Drawing.Size(78, 17);
      this.CmdLabel.TabIndex = 7;
      this.CmdLabel.Text = "Command";
      // 
      // RespLabel
      // 
      this.RespLabel.AutoSize = true;
      this.RespLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.RespLabel.Location = new System.Drawing.Point(380, 56);
      this.RespLabel.Name = "RespLabel";
      this.RespLabel.Size = new System.Drawing.Size(80, 17);
      this.RespLabel.TabIndex = 8;
      this.RespLabel.Text = "Response";
      // 
      // InstLabel
      // 
      this.InstLabel.AutoSize = true;
      this.InstLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.InstLabel.Location = new System.Drawing.Point(119, 540);
      this.InstLabel.Name = "InstLabel";
      this.InstLabel.Size = new System.Drawing.Size(739, 39);
      this.InstLabel.TabIndex = 9;
      this.InstLabel.Text = resources.GetString("InstLabel.Text");
      // 
      // LoadSettings
      // 
      this.LoadSettings.Filter = "txt files (*.txt)|*.txt";
      this.LoadSettings.InitialDirectory = "c:\\";
      this.LoadSettings.Title = "Load Settings from File";
      // 
      // SaveSettings
      // 
      this.SaveSettings.Filter = "Text Files|*.txt";
      // 
      // ClockLabel
      // 
      this.ClockLabel.AutoSize = true;
      this.ClockLabel.Location = new System.Drawing.Point(119, 175);
      this.ClockLabel.Name = "ClockLabel";
      this.ClockLabel.Size = new System.Drawing.Size(71, 13);
      this.ClockLabel.TabIndex = 10;
      this.ClockLabel.Text = "Clock Source";
      this.ClockLabel.Visible = false;
      // 
      // Kp
      // 
      this.Kp.BackColor = System.Drawing.SystemColors.ActiveCaptionText;
      this.Kp.Location = new System.Drawing.Point(400, 168);
      this.Kp.Name = "Kp";
      this.Kp.ReadOnly = true;
      this.Kp.Size = new System.Drawing.Size(29, 20);
      this.Kp.TabIndex = 11;
      this.Kp.Visible = false;
      // 
      // ClockSource
      // 
      this.ClockSource.BackColor = System.Drawing.SystemColors.ActiveCaptionText;
      this.ClockSource.Location = new System.Drawing.Point(195, 168);
      this.ClockSource.Name = "ClockSource";
      this.ClockSource.ReadOnly = true;
      this.ClockSource.Size = new System.Drawing.Size(61, 20);
      this.ClockSource.TabIndex = 12;
      this.ClockSource.Visible = false;
      // 
      // KpLabel
      // 
      this.KpLabel.AutoSize = true;
      this.KpLabel.Location = new System.Drawing.Point(313, 175);
      this.KpLabel.Name = "KpLabel";
      this.KpLabel.Size = new System.Drawing.Size(78, 13);
      this.KpLabel.TabIndex = 13;
      this.KpLabel.Text = "Clock Multiplier";
      this.KpLabel.Visible = false;
      // 
      // ExternalClockFrequency
      // 
      this.ExternalClockFrequency.AcceptsReturn = true;
      this.ExternalClockFrequency.BackColor = System.Drawing.SystemColors.ActiveCaptionText;
      this.ExternalClockFrequency.Location = new System.Drawing.Point(659, 168);
      this.ExternalClockFrequency.Name = "ExternalClockFrequency";
      this.ExternalClockFrequency.ReadOnly = true;
      this.ExternalClockFrequency.Size = new System.Drawing.Size(169, 20);
      this.ExternalClockFrequency.TabIndex = 14;
      this.ExternalClockFrequency.Visible = false;
      // 
      // ExternalClockFrequencyLabel
      // 
      this.ExternalClockFrequencyLabel.AutoSize = true;
      this.ExternalClockFrequencyLabel.Location = new System.Drawing.Point(472, 175);
      this.ExternalClockFrequencyLabel.Name = "ExternalClockFrequencyLabel";
      this.ExternalClockFrequencyLabel.Size = new System.Drawing.Size(164, 13);
      this.ExternalClockFrequencyLabel.TabIndex = 15;
      this.ExternalClockFrequencyLabel.Text = "External Clock Frequency in MHz";
      this.ExternalClockFrequencyLabel.Visible = false;
      // 
      // Form1
      // 
      this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
      this.AutoScroll = true;
      this.BackColor = System.Drawing.SystemColors.Control;
      this.ClientSize = new System.Drawing.Size(969, 616);
      this.Controls.Add(this.ExternalClockFrequencyLabel);
      this.Controls.Add(this.ExternalClockFrequency);
      this.Controls.Add(this.KpLabel);
      this.Controls.Add(this.ClockSource);
      this.Controls.Add(this.Kp);
      this.Controls.Add(this.ClockLabel);
      this.Controls.Add(this.GroupBox6);
      this.Controls.Add(this.ComGp0);
      this.Controls.Add(this.GroupBox5);
      this.Controls.Add(this.GroupBox4);
      this.Controls.Add(this.Label10);
      this.Controls.Add(this.ComGp1);
      this.Controls.Add(this.GroupBox3);
      this.Controls.Add(this.InstLabel);
      this.Controls.Add(this.Label9);
      this.Controls.Add(this.RespLabel);
      this.Controls.Add(this.CmdLabel);
      this.Controls.Add(this.ResponseBox);
      this.Controls.Add(this.CommandBox);
      this.Controls.Add(this.QueryButton);
      this.Controls.Add(this.MenuStrip1);
      this.Name = "Form1";
      this.Load += new System.EventHandler(this.Form1_Load);
      this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
      this.Text = "SOF8_2918";
      this.GroupBox4.ResumeLayout(false);
      this.GroupBox4.PerformLayout();
      this.GroupBox3.ResumeLayout(false);
      this.GroupBox3.PerformLayout();
      this.GroupBox6.ResumeLayout(false);
      this.GroupBox6.PerformLayout();
      this.GroupBox5.ResumeLayout(false);
      this.GroupBox5.PerformLayout();
      this.MenuStrip1.ResumeLayout(false);
      this.MenuStrip1.PerformLayout();
      this.ResumeLayout(false);
      this.PerformLayout();
    }

    /// <summary>
    /// Required designer variable.
    /// </summary>
    private System.ComponentModel.IContainer components = null;

    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    protected override void Dispose(bool disposing)
    {
      if (disposing && (components != null))
      {
        components.Dispose();
      }
      base.Dispose(disposing);
    }

    internal System.Windows.Forms.TextBox ComGp1;
    internal System.Windows.Forms.Label Label9;
    internal System.Windows.Forms.GroupBox GroupBox4;
    internal System.Windows.Forms.CheckBox CheckBox2;
    internal System.Windows.Forms.TextBox Freq2Hex;
    internal System.Windows.Forms.TextBox Amp2Hex;
    internal System.Windows.Forms.TextBox Phase2Hex;
    internal System.Windows.Forms.TextBox Amp2;
    internal System.Windows.Forms.Label Amplitude2;
    internal System.Windows.Forms.TextBox Phase2;
    internal System.Windows.Forms.TextBox Freq2;
    internal System.Windows.Forms.Label Label3;
    internal System.Windows.Forms.Label Label4;
    internal System.Windows.Forms.GroupBox GroupBox3;
    internal System.Windows.Forms.CheckBox CheckBox3;
    internal System.Windows.Forms.TextBox Freq3Hex;
    internal System.Windows.Forms.TextBox Amp3Hex;
    internal System.Windows.Forms.TextBox Phase3Hex;
    internal System.Windows.Forms.TextBox Amp3;
    internal System.Windows.Forms.Label Amplitude3;
    internal System.Windows.Forms.TextBox Phase3;
    internal System.Windows.Forms.TextBox Freq3;
    internal System.Windows.Forms.Label Label2;
    internal System.Windows.Forms.Label Label1;
    internal System.Windows.Forms.TextBox ComGp0;
    internal System.Windows.Forms.Label Label10;
    internal System.Windows.Forms.GroupBox GroupBox6;
    internal System.Windows.Forms.CheckBox CheckBox0;
    internal System.Windows.Forms.TextBox Freq0Hex;
    internal System.Windows.Forms.TextBox Amp0Hex;
    internal System.Windows.Forms.TextBox Phase0Hex;
    internal System.Windows.Forms.TextBox Amp0;
    internal System.Windows.Forms.Label Amplitude0;
    internal System.Windows.Forms.TextBox Phase0;
    internal System.Windows.Forms.TextBox Freq0;
    internal System.Windows.Forms.Label Label7;
    internal System.Windows.Forms.Label Label8;
    internal System.Windows.Forms.GroupBox GroupBox5;
    internal System.Windows.Forms.CheckBox CheckBox1;
    internal System.Windows.Forms.TextBox Freq1Hex;
    internal System.Windows.Forms.TextBox Amp1Hex;
    internal System.Windows.Forms.TextBox Phase1Hex;
    internal System.Windows.Forms.TextBox Amp1;
    internal System.Windows.Forms.Label Amplitude1;
    internal System.Windows.Forms.TextBox Phase1;
    internal System.Windows.Forms.TextBox Freq1;
    internal System.Windows.Forms.Label Label5;
    internal System.Windows.Forms.Label Label6;
    internal System.Windows.Forms.MenuStrip MenuStrip1;
    internal System.Windows.Forms.ToolStripMenuItem FileToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem LoadFromFileToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem LoadFromFileToRAMTableToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SaveToFileToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem AppendSettingsToFileToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem ExitToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem FrequencyToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem Set3FrequencyToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem Set2FrequencyToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetCosineFrequencyToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetSineFrequencyToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem PhaseToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetPhase3ToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetPhase2ToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetCosinePhaseToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetSinePhaseToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem AmplitudeToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetOutput3AmplitudeToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetOutput2AmplitudeToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetCosineOutputAmplitudeToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetSineOutputAmplitudeToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem COMPortToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetGroup1ToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetGroup0ToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem ViewAvailableCOMPortsToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem ClearToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem ClearComputerDisplayToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem ClearSettingsToFactoryDefaultsToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem ClearExternalClockFrequencyToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SaveToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SaveCurrentSettingsToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SaveExternalClockFrequencyToConfigFileToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem QueryToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem QueryCurrent1940ASettingsToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem QueryBackupSettingsToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem CommandToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SendACommandToGroup1ToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SendACommandToGroup0ToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem DisplayCurrentSettingsToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem ClockToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem EnterExternalClockFrequencyToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem Set2918ToExternalClockOperationToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem Set2918ToInternalClockOperationToolStripMenuItem;
    internal System.Windows.Forms.ToolStripMenuItem SetClockMultiplierForExternalClockToolStripMenuItem;
    internal System.Windows.Forms.Button QueryButton;
    internal System.Windows.Forms.TextBox CommandBox;
    internal System.Windows.Forms.TextBox ResponseBox;
    internal System.Windows.Forms.Label CmdLabel;
    internal System.Windows.Forms.Label RespLabel;
    internal System.Windows.Forms.Label InstLabel;
    internal System.Windows.Forms.OpenFileDialog LoadSettings;
    internal System.Windows.Forms.SaveFileDialog SaveSettings;
    internal System.Windows.Forms.Label ClockLabel;
    internal System.Windows.Forms.TextBox Kp;
    internal System.Windows.Forms.TextBox ClockSource;
    internal System.Windows.Forms.Label KpLabel;
    internal System.Windows.Forms.TextBox ExternalClockFrequency;
    internal System.Windows.Forms.Label ExternalClockFrequencyLabel;
  }
}
