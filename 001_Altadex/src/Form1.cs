/*
 * Drives a signal generator over serial ports from a Windows form. The user sets frequency, phase
 * and amplitude per output, queries the device's settings into display fields, and saves or
 * replays script files of fixed-width lines. The menu handlers check the input with VerifyFreq,
 * VerifyPhase or VerifyAmplitude and build a command ending in CR LF. They pass it to SendToPort,
 * which runs SerCom on a worker thread and pumps window events until it is done or five seconds
 * pass. Script loading feeds each line to ScriptLineProcessor. The two COM port numbers live in
 * the ComGp1 and ComGp0 labels and in the application settings.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.IO.Ports;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Altadex.My;

namespace Altadex
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Holds the last number parsed from the Group 1 prompt. It is assigned before the range
		/// checks, so it can hold a rejected value, but only checked values reach the settings and
		/// the label.
		/// </summary>
		int ComGp1Variable;
		int ComGp0Variable;
		string ExternalClockFrequencyVariable;
		int StopRamLoad;

		public Form1()
		{
			InitializeComponent();
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			// Restores the saved port numbers into the labels. Nearly every send builds its port
			// name as "COM" plus ComGp1.Text, so this decides the target port before any menu is
			// used.
			ComGp1.Text = Conversions.ToString(Altadex.My.MySettings.Default.ComGp1Config);
			ComGp0.Text = Conversions.ToString(Altadex.My.MySettings.Default.ComGp0Config);
			ExternalClockFrequencyVariable = Conversions.ToString(Altadex.My.MySettings.Default.ExternalClockFreqConfig);
			StopRamLoad = 0;

		}


		/// <summary>
		/// Asks for the COM port number that most commands use. It accepts only integers from 1 to
		/// 999 and then stores the number in the settings and in the ComGp1 label.
		/// </summary>
		private void SetGroup1ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string NewValueStr;

			NewValueStr = Interaction.InputBox("Enter an Integer Number between 1 and 999", "COM Port Number");
			try
            {
				// An empty or non-numeric entry throws InvalidCastException here, and a number too
				// large for an int OverflowException. The settings and
				// the label are only updated after the range checks pass.
				ComGp1Variable = Conversions.ToInteger(NewValueStr);

				switch (ComGp1Variable)
				{
					case var Port when Port > 999:
					{
						Interaction.MsgBox("Port Number too Large", MsgBoxStyle.OkOnly);
						return;
						}
					case var Port when Port < 1:
					{
						Interaction.MsgBox("Port Number too Small", MsgBoxStyle.OkOnly);
						return;
						}
				}

			}
			catch (Exception)
            {
				// InputBox returns an empty string on Cancel or on an empty entry. The error
				// message is skipped in that case, so cancelling just leaves the old port in
				// place.
				if (NewValueStr != "")
                {
					Interaction.MsgBox("Bad Entry. Only Integers can be entered. ", MsgBoxStyle.OkOnly);
				}
				return;
			}

			// Only a value that passed both checks gets here. For example, entering 12 stores 12
			// and shows "12", and the next command goes to "COM12".
			Altadex.My.MySettings.Default.ComGp1Config = ComGp1Variable;
			ComGp1.Text = Conversions.ToString(ComGp1Variable);

		}



		/// <summary>
		/// Does the same for the port in the ComGp0 label. Only the free-form Group 0 command uses
		/// that port.
		/// </summary>
		private void SetGroup0ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string NewValueStr;

			NewValueStr = Interaction.InputBox("Enter an Integer Number between 1 and 999", "COM Port Number for Group 1");
			try
			{
				ComGp0Variable = Conversions.ToInteger(NewValueStr);

				switch (ComGp0Variable)
				{
					case var Port when Port > 999:
						{
							Interaction.MsgBox("Port Number too Large", MsgBoxStyle.OkOnly);
							return;
						}
					case var Port when Port < 1:
						{
							Interaction.MsgBox("Port Number too Small", MsgBoxStyle.OkOnly);
							return;
						}
				}

			}
			catch (Exception)
			{
				if (NewValueStr != "")
				{
					Interaction.MsgBox("Bad Entry. Only Integers can be entered. ", MsgBoxStyle.OkOnly);
				}
				return;
			}

			Altadex.My.MySettings.Default.ComGp0Config = ComGp0Variable;
			ComGp0.Text = Conversions.ToString(ComGp0Variable);

		}



		/// <summary>
		/// Replays a script file one line at a time. A line must be exactly 29 characters long, is
		/// echoed to ResponseBox and is then sent by ScriptLineProcessor, which also waits that
		/// line's dwell time before the next line is read.
		/// </summary>
		private void LoadFromFileToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputLine;
			var LineSucceeded = false;

			var ret = LoadSettings.ShowDialog();

			if (ret == DialogResult.OK)
			{
				try
				{
					using (var sr = new StreamReader(LoadSettings.FileName))
					{
						while (true)
						{
							InputLine = sr.ReadLine();
							// ReadLine returns null only at end of stream, so this is the loop's
							// normal exit. A blank line has the wrong length below.
							if (InputLine == null)
								break;

							if (InputLine.Length != 29)
							{
								// A wrong-length line stops the load with return, so the
								// completion message is not shown. Lines already processed have
								// been sent by then.
								Interaction.MsgBox("Error, A line in the file had the wrong number of characters.", MsgBoxStyle.OkOnly, "Load Settings From File");
								return;
							}
							ResponseBox.Text = ResponseBox.Text + InputLine;
							ResponseBox.Text = ResponseBox.Text + Constants.vbCrLf;
							// Add CR
							LineSucceeded = ScriptLineProcessor(InputLine);
							if (LineSucceeded == false)
							{
								Interaction.MsgBox("Bad Command or Communication Error, Exiting Script File", MsgBoxStyle.OkOnly, "409 Script File");
								// The break leaves the loop normally, unlike the return above, so
								// the file is closed and the completion message still follows this
								// error message.
								break;
							}

						}

						sr.Close();
					}

				}
				catch (Exception ex)
				{
					// Errors opening or reading the file end up here, and so do conversion errors
					// thrown while a line is processed. The completion message is skipped.
					Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Load Settings From File");
					return;
				}

				Interaction.MsgBox("Completed Loading Settings from File", MsgBoxStyle.OkOnly, "Load Settings From File");
			}

		}


		/// <summary>
		/// Writes one script line for each output whose checkbox is checked, replacing the file.
		/// Any checked output with an empty field stops the whole file from being written.
		/// </summary>
		private void SaveToFileToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			DialogResult ret;
			string InputString;
			var Status = true;

			try
			{

				ret = SaveSettings.ShowDialog();

				if (ret == DialogResult.Cancel)
				{
					return;
				}

				InputString = "";

				// Cancel has already returned, so ret is OK here. The non-short-circuit &
				// evaluates both sides, which has no side effect in this case.
				if (ret == DialogResult.OK & CheckBox0.Checked == true)
				{
					if (VerifyScriptLine(Freq0.Text, Phase0Hex.Text, Amp0Hex.Text, 0) == true)
					{
						// Builds a line in the layout the loader reads. With Freq0 "10", Phase0Hex
						// "4096" and Amp0Hex "512" it gives "0 010.0000000 04096 0512 0001", which
						// is 1+1+11+1+5+1+4+5 = 29 characters with a fixed dwell of one second. A
						// frequency of 1000 or more widens the field past 29 characters.
						InputString = "0 " + Conversions.ToDouble(Freq0.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase0Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp0Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
					}
					else
					{
						// The line for this output is dropped, and the false status stops the
						// write further down. VerifyScriptLine has already named the channel in
						// its message.
						Status = false;
					}
				}

				if (ret == DialogResult.OK & CheckBox1.Checked == true)
				{
					if (VerifyScriptLine(Freq1.Text, Phase1Hex.Text, Amp1Hex.Text, 1) == true)
					{
						InputString = InputString + "1 " + Conversions.ToDouble(Freq1.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase1Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp1Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
					}
					else
					{
						Status = false;
					}
				}

				if (ret == DialogResult.OK & CheckBox2.Checked == true)
				{
					if (VerifyScriptLine(Freq2.Text, Phase2Hex.Text, Amp2Hex.Text, 2) == true)
					{
						InputString = InputString + "2 " + Conversions.ToDouble(Freq2.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase2Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp2Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
					}
					else
					{
						Status = false;
					}
				}

				if (ret == DialogResult.OK & CheckBox3.Checked == true)
				{
					if (VerifyScriptLine(Freq3.Text, Phase3Hex.Text, Amp3Hex.Text, 3) == true)
					{
						InputString = InputString + "3 " + Conversions.ToDouble(Freq3.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase3Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp3Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
					}
					else
					{
						Status = false;
					}
				}

				if (Status == true)
				{
					// The false argument overwrites the file. If no checkbox is checked, an empty
					// file is written.
					My.MyProject.Computer.FileSystem.WriteAllText(SaveSettings.FileName, InputString, false);
				}
			}
			catch (Exception)
			{
				// Non-numeric text in a checked output's fields makes the Conversions calls throw,
				// and so does a failed write. Both land on this generic message.
				Interaction.MsgBox("Save to File Error");
			}

		}


		/// <summary>
		/// Builds the same lines as Save but appends them, and here an output with an empty field
		/// is only skipped while the others are still written.
		/// </summary>
		private void AppendSettingsToFileToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			DialogResult ret;
			string InputString;

			// An append does not replace the chosen file, so the overwrite warning is turned off
			// for this dialog. It is turned back on at the end because Save uses the same dialog.
			SaveSettings.OverwritePrompt = false;
			ret = SaveSettings.ShowDialog();

			InputString = "";

			if (ret == DialogResult.OK & CheckBox0.Checked == true)
			{
				if (VerifyScriptLine(Freq0.Text, Phase0Hex.Text, Amp0Hex.Text, 0) == true)
				{
					InputString = "0 " + Conversions.ToDouble(Freq0.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase0Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp0Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
				}
			}

			if (ret == DialogResult.OK & CheckBox1.Checked == true)
			{
				if (VerifyScriptLine(Freq1.Text, Phase1Hex.Text, Amp1Hex.Text, 1) == true)
				{
					InputString = InputString + "1 " + Conversions.ToDouble(Freq1.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase1Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp1Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
				}
			}

			if (ret == DialogResult.OK & CheckBox2.Checked == true)
			{
				if (VerifyScriptLine(Freq2.Text, Phase2Hex.Text, Amp2Hex.Text, 2) == true)
				{
					InputString = InputString + "2 " + Conversions.ToDouble(Freq2.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase2Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp2Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
				}
			}

			if (ret == DialogResult.OK & CheckBox3.Checked == true)
			{
				if (VerifyScriptLine(Freq3.Text, Phase3Hex.Text, Amp3Hex.Text, 3) == true)
				{
					InputString = InputString + "3 " + Conversions.ToDouble(Freq3.Text).ToString("000.0000000") + " " + Conversions.ToInteger(Phase3Hex.Text).ToString("00000") + " " + Conversions.ToInteger(Amp3Hex.Text).ToString("0000") + " 0001" + Constants.vbCrLf;
				}
			}

			try
			{
				// The true argument appends to the file. Only errors from this write are caught
				// here; conversion errors above are not inside the try.
				My.MyProject.Computer.FileSystem.WriteAllText(SaveSettings.FileName, InputString, true);
			}
			catch (Exception ex)
			{
				Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Append Settings To File");
			}

			SaveSettings.OverwritePrompt = true;
		}


		private void ExitToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			Close();
		}


		/// <summary>
		/// Sets output 3's frequency with the "f3" command. VerifyFreq allows 0 to 171, and the
		/// text is sent exactly as typed.
		/// </summary>
		private void SetFrequency3ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{

			string InputStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter Frequency in MHz. This menu selection assumes your are using the internal clock", "Frequency for Output 3");
			Ret = VerifyFreq(InputStr);

			if (Ret == false) return;

			// For example, "10.5" becomes "f3 10.5" followed by CR LF. Set commands pass 1 as
			// SendToPort's third argument, queries pass 2, and CLR and free-form commands pass 99.
			InputStr = "f3 " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = InputStr;
			ResponseBox.Text = SendToPort(InputStr, PortName, 1);

		}


		private void SetFrequency2ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter Frequency in MHz. This menu selection assumes your are using the internal clock", "Frequency for Ouput 2");
			Ret = VerifyFreq(InputStr);
			if (Ret == false) return;

			InputStr = "f2 " + InputStr + Constants.vbCrLf;

			CommandBox.Text = InputStr;
			PortName = "COM" + ComGp1.Text;
			ResponseBox.Text = SendToPort(InputStr, PortName, 1);


		}

		/// <summary>
		/// The cosine output uses the letter C in its command. ScriptLineProcessor maps script
		/// output 1 to the same letter.
		/// </summary>
		private void SetFrequency1ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter Frequency in MHz.", "Frequency for Cosine Output");
			Ret = VerifyFreq(InputStr);
			if (Ret == false) return;

			InputStr = "fC " + InputStr + Constants.vbCrLf;
			CommandBox.Text = InputStr;
			PortName = "COM" + ComGp1.Text;
			ResponseBox.Text = SendToPort(InputStr, PortName, 1);

		}

		/// <summary>
		/// The sine output uses the letter S. Script output 0 maps to it.
		/// </summary>
		private void SetFrequency0ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter Frequency in MHz.", "Frequency for Sine Output");
			Ret = VerifyFreq(InputStr);
			if (Ret == false) return;

			InputStr = "fS " + InputStr + Constants.vbCrLf;
			CommandBox.Text = InputStr;
			PortName = "COM" + ComGp1.Text;
			ResponseBox.Text = SendToPort(InputStr, PortName, 1);

		}


		/// <summary>
		/// Sets output 3's phase word with "P3". A value of 4096 is a quarter of 16384, giving 90
		/// degrees. VerifyPhase parses the text as a double, so a fractional entry also passes and
		/// is sent as typed.
		/// </summary>
		private void SetPhase3ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{

			string InputStr;
			string CommandStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", "Phase for Output 3");
			Ret = VerifyPhase(InputStr);
			if (Ret == false) return;
			CommandStr = "P3 " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			// For outputs 2 and 3, CommandBox shows only the entered number, while the sine and
			// cosine handlers show the full command.
			CommandBox.Text = InputStr + Constants.vbCrLf;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);

		}


		private void SetPhase2ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string CommandStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", "Phase for Output 2");
			Ret = VerifyPhase(InputStr);
			if (Ret == false) return;

			CommandStr = "P2 " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = InputStr + Constants.vbCrLf;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);

		}

		/// <summary>
		/// Sends "PC" to the cosine output.
		/// </summary>
		private void SetPhase1ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string CommandStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", "Phase for Cosine Output");
			Ret = VerifyPhase(InputStr);
			if (Ret == false) return;

			CommandStr = "PC " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = CommandStr;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);

		}

		/// <summary>
		/// Sends "PS" to the sine output.
		/// </summary>
		private void SetPhase0ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string CommandStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter an Integer number between 0 to 16383. Phase is N*360/16384 where N is the value you entered", "Phase for Sine Output");
			Ret = VerifyPhase(InputStr);
			if (Ret == false) return;

			CommandStr = "PS " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = CommandStr;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);

		}



		#region "AMPLITUDE SET MENU ITEMS"

		/// <summary>
		/// Sets output 3's amplitude word with "V3". For example, 512 of 1023 is about 50 percent
		/// of full scale.
		/// </summary>
		private void SetAmplitude3ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string CommandStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", "Amplitude in Percent of Full Scale for Output 3");
			Ret = VerifyAmplitude(InputStr);
			if (Ret == false) return;

			CommandStr = "V3 " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = InputStr + Constants.vbCrLf;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);

		}


		private void SetAmplitude2ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string CommandStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", "Amplitude in Percent of Full Scale for Output 2");
			Ret = VerifyAmplitude(InputStr);
			if (Ret == false) return;

			CommandStr = "V2 " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = InputStr + Constants.vbCrLf;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);

		}

		/// <summary>
		/// Sends "VC" to the cosine output.
		/// </summary>
		private void SetAmplitude1ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;
			string CommandStr;
			string PortName;
			var Ret = false;

			InputStr = Interaction.InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", "Amplitude for Cosine Output");
			Ret = VerifyAmplitude(InputStr);
			if (Ret == false) return;

			CommandStr = "VC " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = InputStr + Constants.vbCrLf;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);


		}

		/// <summary>
		/// Sends "VS" to the sine output.
		/// </summary>
		private void SetAmplitude0ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string InputStr;         //Contains user input
			string CommandStr;       //The command string that is sent to the output
			string PortName;
			var Ret = false;         // Gets return valud from subroutine

			InputStr = Interaction.InputBox("Enter an Integer number between 0 and 1023. Amplitude is N/1023 where N is the value you entered", "Amplitude for Sine Output");
			Ret = VerifyAmplitude(InputStr);
			if (Ret == false) return;

			CommandStr = "VS " + InputStr + Constants.vbCrLf;
			PortName = "COM" + ComGp1.Text;

			CommandBox.Text = InputStr + Constants.vbCrLf;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 1);

		}
		#endregion


		/// <summary>
		/// Clears only the window; nothing is sent to the device. The Phase and Amp Hex boxes that
		/// Save reads are not cleared here.
		/// </summary>
		private void ClearComputerDisplayToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			Freq3.Text = "";   //Frequency in MHz
			Phase3.Text = "";
			Freq2.Text = "";    // Frequency in MHz
			Phase2.Text = "";
			Freq1.Text = "";   // Frequency in MHz
			Phase1.Text = "";
			Freq0.Text = "";   // Frequency in MHz
			Phase0.Text = "";

			CommandBox.Text = "";
			ResponseBox.Text = "";

			Amp0.Text = "";    // Amplitude 0 .. 1023
			Amp1.Text = "";    // Amplitude 0 .. 1023
			Amp2.Text = "";    // Amplitude 0 .. 1023
			Amp3.Text = "";    // Amplitude 0 .. 1023

			ClockSource.Text = "";

			Kp.Text = "";
			ExternalClockFrequency.Text = "";
		}

		private void ClearSettingsToFactoryDefaultsToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string CommandStr;
			string PortName;

			CommandStr = "CLR" + Constants.vbCrLf;
			CommandBox.Text = CommandStr;

			PortName = "COM" + ComGp1.Text;

			// Sends "CLR" to the Group 1 port.
			ResponseBox.Text = SendToPort(CommandStr, PortName, 99);

		}


		private void DisplayCurrentSettingsToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			// Sends lowercase "qr", while the button sends "Qr". QueryProcessor chooses its field
			// offsets by whether the reply contains "Q", not by which command was sent.
			QueryProcessor("qr");
		}

		private void DisplayBackupSettingsToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			Interaction.MsgBox("This will Display the 1940A settings stored in EEPROM.  The EEPROM settings are retained after the power is turned off.  When power is restored the EEPROM settings are loaded into RAM and become the current settings.", MsgBoxStyle.OkOnly, "Display Backup Settings");
			QueryProcessor("qe");
		}

		/// <summary>
		/// Sends any typed command to the Group 1 port after upper-casing it. The Group 0 variant
		/// below sends the text unchanged.
		/// </summary>
		private void SendACommandToGroup1ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{

			string CommandStr;
			string PortName;
			CommandStr = Interaction.InputBox("Enter Command", "Command Entry");
			CommandStr = Strings.UCase(CommandStr);

			CommandStr = CommandStr + Constants.vbCrLf;

			PortName = "COM" + ComGp1.Text;


			CommandBox.Text = CommandStr;
			ResponseBox.Text = SendToPort(CommandStr, PortName, 99);

		}


		/// <summary>
		/// Sends a typed command to the Group 0 port.
		/// </summary>
		private void SendACommandToGroup0ToolStripMenuItem_Click(object sender, System.EventArgs e)
		{

			string CommandStr;
			string PortName;
			CommandStr = Interaction.InputBox("Enter Command", "Command Entry for Group 0");

			CommandStr = CommandStr + Constants.vbCrLf;

			CommandBox.Text = CommandStr;

			PortName = "COM" + ComGp0.Text;

			ResponseBox.Text = SendToPort(CommandStr, PortName, 99);


		}

		private void SaveCurrentSettingsToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string CommandString, PortName, RetString;

			// Sends "s" to the Group 1 port.
			CommandString = "s" + Constants.vbCrLf;

			PortName = "COM" + ComGp1.Text;
			CommandBox.Text = CommandString;
			RetString = SendToPort(CommandString, PortName, 1);

			// A reply containing "OK" followed by CR LF counts as success. Any other reply is
			// reduced to its first 14 characters at most and shown after "Serial Port".
			if (RetString.Contains("OK\r\n"))
			{
				ResponseBox.Text = RetString + "   ";
			}
			else
			{
				ResponseBox.Text = "Serial Port " + Strings.Left(RetString, 14) + "   ";
			}

		}

		private void DisplayCurrentSettingsButton_Click(object sender, System.EventArgs e)
		{
			QueryProcessor("Qr");
		}

		/// <summary>
		/// The CheckBox0 to CheckBox3 labels show whether Save and Append write a line for that
		/// output.
		/// </summary>
		private void CheckBox3_CheckedChanged(object sender, EventArgs e)
		{
			switch (CheckBox3.Checked)
            {
				case false:
                    {
						CheckBox3.Text = "Save Settings Disabled";
						break;
                    }
				case true:
                    {
						CheckBox3.Text = "Save Settings Enabled";
						break;
                    }
            }
		}

		private void CheckBox2_CheckedChanged(object sender, EventArgs e)
		{
			switch (CheckBox2.Checked)
			{
				case false:
					{
						CheckBox2.Text = "Save Settings Disabled";
						break;
					}
				case true:
					{
						CheckBox2.Text = "Save Settings Enabled";
						break;
					}
			}
		}

		private void CheckBox1_CheckedChanged(object sender, EventArgs e)
		{
			switch (CheckBox1.Checked)
			{
				case false:
					{
						CheckBox1.Text = "Save Settings Disabled";
						break;
					}
				case true:
					{
						CheckBox1.Text = "Save Settings Enabled";
						break;
					}
			}
		}

		private void CheckBox0_CheckedChanged(object sender, EventArgs e)
		{
			switch (CheckBox0.Checked)
			{
				case false:
					{
						CheckBox0.Text = "Save Settings Disabled";
						break;
					}
				case true:
					{
						CheckBox0.Text = "Save Settings Enabled";
						break;
					}
			}
		}

		/// <summary>
		/// Sends a query, shows the raw reply, and fills the frequency, phase and amplitude fields
		/// of outputs 0 and 1 from fixed positions. The fields of outputs 2 and 3 are not filled.
		/// </summary>
		public void QueryProcessor(string Cmd)
        {

			string CommandString, PortName, RetString;

			CommandString = Cmd + Constants.vbCrLf;

			PortName = "COM" + ComGp1.Text;
			CommandBox.Text = CommandString;
			RetString = SendToPort(CommandString, PortName, 2);

			// Fields are read at fixed positions, so the reply has to keep the device's exact
			// column layout. The length test keeps replies too short for that layout, and the
			// "Fc" test unrelated ones, from being parsed.
			if (RetString.Length > (RetString.Contains("Q") ? 57 : 53) & RetString.Contains("Fc"))
			{
				ResponseBox.Text = RetString + "   ";                 // Response with calculated output fields

				// Replies containing "Q" have every field 4 characters later than the other
				// layout. For example, output 1's frequency starts at 7 instead of 3. The last
				// field read, output 0's phase, ends at 53+5 = 58 or 49+5 = 54, which is where the
				// length test above comes from.
				if (RetString.Contains("Q"))
				{
					Phase1.Text = ComputePhase(RetString.Substring(24, 5));
					Phase0.Text = ComputePhase(RetString.Substring(53, 5));
					Amp1.Text = ComputeAmplitude(RetString.Substring(19, 4));
					Amp0.Text = ComputeAmplitude(RetString.Substring(48, 4));
					Freq1.Text = ComputeFrequency(RetString.Substring(7, 11));
					Freq0.Text = ComputeFrequency(RetString.Substring(36, 11));
				}
				else
				{
					Phase1.Text = ComputePhase(RetString.Substring(20, 5));
					Phase0.Text = ComputePhase(RetString.Substring(49, 5));
					Amp1.Text = ComputeAmplitude(RetString.Substring(15, 4));
					Amp0.Text = ComputeAmplitude(RetString.Substring(44, 4));
					Freq1.Text = ComputeFrequency(RetString.Substring(3, 11));
					Freq0.Text = ComputeFrequency(RetString.Substring(32, 11));
				}
			}

		}

		public void ReadClockSource()
        {

		}

		/// <summary>
		/// Accepts any number from 0 to 171 inclusive and shows a message for each kind of
		/// rejection. Fractions such as "10.5" pass.
		/// </summary>
		public bool VerifyFreq(string Freq)
        {
			try
            {
				var NumericValue = Conversions.ToDouble(Freq);
				switch (NumericValue)
                {
					case var Value when Value > 171:
						{
							Interaction.MsgBox("Frequency too Large", MsgBoxStyle.OkOnly);
							return false;
						}
					case var Value when Value < 0:
						{
							Interaction.MsgBox("Frequency too Small", MsgBoxStyle.OkOnly);
							return false;
						}
				}

			}
			catch (Exception)
            {
				// An empty string means Cancel or a blank entry, which is rejected without a
				// message.
				if (Freq != "")
                {
					Interaction.MsgBox("Bad Frequency Entry. Do not enter measurement units like MHz. Only numbers can be entered. ", MsgBoxStyle.OkOnly);
					return false;
				}
				return false;
            }

			return true;

		}

		/// <summary>
		/// Lists the serial port names separated by two spaces. With no ports, the message box is
		/// blank.
		/// </summary>
		private void ViewAvailableCOMPortsToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			string s = "";
			foreach (string PortName in My.MyProject.Computer.Ports.SerialPortNames)
			{
				s = s + "  " + PortName;
			}
			Interaction.MsgBox(s, MsgBoxStyle.OkOnly, "COM Ports on This Computer");
		}

		public bool VerifyPhase(string Phase)
		{
			try
			{
				// Valid phase words run from 0 to 16383, the 14-bit range.
				var NumericValue = Conversions.ToDouble(Phase);
				if (NumericValue > 16383)
				{
					Interaction.MsgBox("Phase too Large", MsgBoxStyle.OkOnly);
					return false;
				}
				if (NumericValue < 0)
				{
					Interaction.MsgBox("Phase too Small", MsgBoxStyle.OkOnly);
					return false;
				}
			}
			catch (Exception)
			{
				// A cancelled or empty prompt returns false without a message, the same as in
				// VerifyFreq.
				if (Phase != "")
				{
					Interaction.MsgBox("Bad Phase Entry. Do not enter measurement units like Degrees. Only integer numbers can be entered. ", MsgBoxStyle.OkOnly);
				}
				return false;
			}
			return true;
		}

		public bool VerifyAmplitude(string Amplitude)
		{
			try
			{
				// Valid amplitude words run from 0 to 1023, the 10-bit range.
				var NumericValue = Conversions.ToDouble(Amplitude);
				if (NumericValue > 1023)
				{
					Interaction.MsgBox("Amplitude is too Large", MsgBoxStyle.OkOnly);
					return false;
				}
				if (NumericValue < 0)
				{
					Interaction.MsgBox("Amplitude is too Small", MsgBoxStyle.OkOnly);
					return false;
				}
			}
			catch (Exception)
			{
				// A cancelled or empty prompt returns false without a message.
				if (Amplitude != "")
				{
					Interaction.MsgBox("Bad Amplitude Entry. Do not enter measurement unit characters like %. Only integer numbers can be entered. ", MsgBoxStyle.OkOnly);
				}
				return false;
			}
			return true;
		}

		/// <summary>
		/// Checks only that the three display fields are non-empty. Chan is used only in the
		/// message. Numeric content is checked later, when Conversions throws in the caller.
		/// </summary>
		public bool VerifyScriptLine(string Freq, string PhaseHex, string AmpHex, int Chan)
		{
			if (Freq == "" | PhaseHex == "" | AmpHex == "")
			{
				Interaction.MsgBox(" Frequency, Phase or Amplitude display field is empty so Channel " + Conversions.ToString(Chan) + " settings were not saved to a Script File.", MsgBoxStyle.OkOnly, "Script File Processing");
				return false;
			}
			return true;
		}

		/// <summary>
		/// Sends one 29-character line: output digit at 0, frequency at 2-12, phase at 14-18,
		/// amplitude at 20-23 and dwell seconds at 25-28. Output 0 is the sine output (S) and 1 the
		/// cosine output (C), as their menus send them. Nothing is sent unless every field passes.
		/// </summary>
		public bool ScriptLineProcessor(string line)
		{
			string Chan;
			int Dwell;

			// Maps the output digit to the command letter. Digits 2 and 3 are used as they are,
			// and any other first character ends the line with an error.
			switch (line.Substring(0, 1))
			{
				case "0":
					Chan = "S";
					break;
				case "1":
					Chan = "C";
					break;
				case "2":
				case "3":
					Chan = line.Substring(0, 1);
					break;
				default:
					Interaction.MsgBox("Error in Script File", MsgBoxStyle.OkOnly, "Script File Processor");
					return false;
			}

			// These offsets fit the 29-character layout. The caller's length check keeps Substring
			// from running past the end of the line.
			string Freq = line.Substring(2, 11);
			string Phase = line.Substring(14, 5);
			string Amp = line.Substring(20, 4);
			// The || stops at the first failing check, so at most one validation message appears.
			if (!VerifyFreq(Freq) || !VerifyPhase(Phase) || !VerifyAmplitude(Amp)) return false;

			// For example, "0001" gives a one-second dwell. At most 9999 seconds, Dwell * 1000 is
			// 9,999,000 milliseconds, which fits in an int.
			if (!int.TryParse(line.Substring(25, 4), out Dwell) || Dwell < 0 || Dwell > 9999)
			{
				Interaction.MsgBox("Bad Dwell Number, must be between 0000 and 9999 seconds", MsgBoxStyle.OkOnly, "Script File Error");
				return false;
			}

			string PortName = "COM" + ComGp1.Text;
			// Sends frequency, then phase, then amplitude, each with the field text as it appears
			// in the file, for example "fS 010.0000000".
			foreach (string CommandStr in new[] { "f" + Chan + " " + Freq, "P" + Chan + " " + Phase, "V" + Chan + " " + Amp })
			{
				CommandBox.Text = CommandStr + Constants.vbCrLf;
				ResponseBox.Text = SendToPort(CommandStr + Constants.vbCrLf, PortName, 1);
				// Both of SendToPort's timeout texts contain "Timed", and the comparison ignores
				// case. A timeout therefore stops this line before the remaining commands are
				// sent.
				if (ResponseBox.Text.IndexOf("timed", StringComparison.OrdinalIgnoreCase) >= 0) return false;
			}

			// The dwell keeps the window responding while it waits.
			var DwellWatch = Stopwatch.StartNew();
			do
			{
				// With a dwell of 0, the loop body runs once and the method returns at once.
				Application.DoEvents();
			}
			while (DwellWatch.ElapsedMilliseconds < Dwell * 1000);
			return true;
		}

		/// <summary>
		/// Takes the reply's frequency field, MHz as "000.0000000".
		/// </summary>
		public string ComputeFrequency(string Frequency)
		{
			// The "n7" format drops the leading zeros and keeps seven decimals, so "010.0000000"
			// becomes "10.0000000". Parsing and output follow the current culture.
			return Conversions.ToDouble(Frequency).ToString("n7");
		}

		/// <summary>
		/// Takes the reply's phase word, "00000", and gives degrees: N*360/16384, e.g. 4096 gives "90.00".
		/// </summary>
		public string ComputePhase(string Phase)
		{
			// The 360.0 literal makes the division floating-point. Integer arithmetic would turn
			// 1*360/16384 into 0.
			return (Conversions.ToInteger(Phase) * 360.0 / 16384).ToString("n2");
		}

		/// <summary>
		/// Takes the reply's amplitude word, "0000", and gives percent of full scale: N*100/1023, e.g. 512 gives "50.0".
		/// </summary>
		public string ComputeAmplitude(string Amplitude)
		{
			// The 100.0 literal keeps the division floating-point, so small words such as 5 give
			// 0.5 rather than 0.
			return (Conversions.ToInteger(Amplitude) * 100.0 / 1023).ToString("n1");
		}

		/// <summary>
		/// Runs SerCom.SendCommandToSerial on a new thread and polls Done for at most 5 seconds,
		/// letting the window handle its events meanwhile. Callers get the reply or a "COM Timed
		/// Out" text, never an empty string.
		/// </summary>
		public string SendToPort(string Cmd, string Port, int Type)
		{
			// Each call creates its own SerCom, so Done and ReturnedData start fresh for every
			// command.
			var Data = new DataToSend(Cmd, Port, Type);
			var SerialComDevice = new SerCom();
			// The thread's start method receives Data as its single object argument.
			var SerialCommThreaded = new System.Threading.Thread(SerialComDevice.SendCommandToSerial);
			SerialCommThreaded.Start(Data);

			var WatchDog = Stopwatch.StartNew();
			do
			{
				// Pumping events keeps the window repainting and responding while the worker
				// thread talks to the port.
				Application.DoEvents();
				if (WatchDog.ElapsedMilliseconds > 5000)
				{
					// Returns after five seconds without waiting for the worker thread or stopping
					// it.
					return "COM Timed Out in SerialToPort Function";
				}
			}
			while (!SerialComDevice.Done);

			// A finished call with an empty reply gets the second timeout text. Its different
			// function name shows which case occurred.
			if (SerialComDevice.ReturnedData != "")
			{
				return SerialComDevice.ReturnedData;
			}
			return "COM Timed Out in SendToPort Function";
		}
	}
}
