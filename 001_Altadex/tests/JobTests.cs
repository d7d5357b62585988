/*
 * Drives each job of Form1 the way a user would. It clicks a menu item or button while Dialogs
 * types the listed answers into any modal prompt, then checks the command box, the reply box or
 * the value boxes. The base class starts part 001's instrument process behind COM4 before each
 * test and disposes it after, so every test begins from that instrument's defaults.
 */
using System;
using System.Windows.Forms;
using Xunit;

namespace Altadex.Tests
{
	/// <summary>Each job of 001_Altadex through its own menu item or button, with the stand-in on COM4.</summary>
	public class JobTests : PartTests
	{
		public JobTests() : base("001")
		{
		}

		private void Query()
		{
			Form.QueryButton.PerformClick();
		}

		/// <summary>
		/// Joins the six value boxes with single spaces, so six empty boxes give five spaces.
		/// </summary>
		private string Shown()
		{
			return string.Join(" ", Form.Freq0.Text, Form.Phase0.Text, Form.Amp0.Text, Form.Freq1.Text, Form.Phase1.Text, Form.Amp1.Text);
		}

		[Fact]
		public void StartShowsTheSavedPort()
		{
			Assert.Equal(My.MySettings.Default.ComGp1Config.ToString(), Form.ComGp1.Text);
		}

		[Fact]
		public void SetFrequencyOfSineAndCosine()
		{
			Click(Form.SetSineFrequencyToolStripMenuItem, "12.5");
			Assert.Equal("fS 12.5\r\n", Form.CommandBox.Text);
			Assert.Contains("OK", Form.ResponseBox.Text);
			Click(Form.SetCosineFrequencyToolStripMenuItem, "171");
			// The query reads both channels back, so values set through two different menus are
			// checked together.
			Query();
			Assert.Equal("12.5000000 0.00 100.0 171.0000000 0.00 100.0", Shown());
		}

		[Fact]
		public void ABadFrequencyGetsAMessageAndSendsNothing()
		{
			// The second answer closes the message box for the rejected entry; nothing is sent, so
			// the command box stays empty.
			var Seen = Click(Form.SetSineFrequencyToolStripMenuItem, "12 MHz", "OK");
			Assert.Contains("Bad Frequency Entry", Seen.AllSeen());
			Assert.Equal("", Form.CommandBox.Text);
		}

		[Fact]
		public void SetPhaseOfSineAndCosine()
		{
			Click(Form.SetSinePhaseToolStripMenuItem, "4096");
			Click(Form.SetCosinePhaseToolStripMenuItem, "16383");
			Assert.Equal("PC 16383\r\n", Form.CommandBox.Text);
			Query();
			// 4096 of 16384 phase steps reads back as 90.00 degrees, and 16383 as 359.98.
			Assert.Equal("10.0000000 90.00 100.0 10.0000000 359.98 100.0", Shown());
		}

		[Fact]
		public void SetAmplitudeOfSineAndCosine()
		{
			Click(Form.SetSineOutputAmplitudeToolStripMenuItem, "512");
			Click(Form.SetCosineOutputAmplitudeToolStripMenuItem, "256");
			// 512 and 256 of 1024 amplitude steps read back as 50.0 and 25.0.
			Query();
			Assert.Equal("10.0000000 0.00 50.0 10.0000000 0.00 25.0", Shown());
		}

		[Fact]
		public void SetComPortNumberIsStoredAndShown()
		{
			// Every test in the process shares the settings object, so the old port is put back
			// even when an assert fails.
			var Before = My.MySettings.Default.ComGp1Config;
			try
			{
				Click(Form.SetGroup1ToolStripMenuItem, "999");
				Assert.Equal("999", Form.ComGp1.Text);
				Assert.Equal(999, My.MySettings.Default.ComGp1Config);
			}
			finally
			{
				My.MySettings.Default.ComGp1Config = Before;
			}
		}

		[Fact]
		public void ViewAvailableComPorts()
		{
			Assert.Contains("COM Ports on This Computer", Click(Form.ViewAvailableCOMPortsToolStripMenuItem, "OK").AllSeen());
		}

		[Fact]
		public void ClearComputerDisplaySendsNothing()
		{
			Query();
			// Clearing touches only the display: the command and reply boxes stay empty.
			Click(Form.ClearComputerDisplayToolStripMenuItem);
			Assert.Equal("     ", Shown());
			Assert.Equal("", Form.CommandBox.Text + Form.ResponseBox.Text);
		}

		[Fact]
		public void ClearRestoresFactoryDefaults()
		{
			Click(Form.SetSineFrequencyToolStripMenuItem, "50");
			Click(Form.ClearSettingsToFactoryDefaultsToolStripMenuItem);
			Assert.Equal("CLR\r\n", Form.CommandBox.Text);
			Assert.Contains("OK", Form.ResponseBox.Text);
			Query();
			Assert.Equal("10.0000000 0.00 100.0 10.0000000 0.00 100.0", Shown());
		}

		[Fact]
		public void SaveSettingsToEeprom()
		{
			Click(Form.SaveCurrentSettingsToolStripMenuItem);
			Assert.Equal("s\r\n", Form.CommandBox.Text);
			Assert.StartsWith("OK", Form.ResponseBox.Text);
			// Instrument joins only COM4, so COM9 cannot open and the save reports a timeout
			// instead.
			Form.ComGp1.Text = "9";
			Click(Form.SaveCurrentSettingsToolStripMenuItem);
			Assert.Equal("Serial Port COM Timed Out    ", Form.ResponseBox.Text);
		}

		[Fact]
		public void SendACommandIsUpperCased()
		{
			// The command is typed in lower case; the form upper-cases it before sending.
			Click(Form.SendACommandToGroup1ToolStripMenuItem, "fc 33");
			Assert.Equal("FC 33\r\n", Form.CommandBox.Text);
			Assert.Contains("OK", Form.ResponseBox.Text);
			Click(Form.DisplayCurrentSettingsToolStripMenuItem);
			Assert.Equal("33.0000000", Form.Freq1.Text);
			Click(Form.SendACommandToGroup1ToolStripMenuItem, "qr");
			Assert.StartsWith("Fc 033.0000000", Form.ResponseBox.Text);
		}

		[Fact]
		public void ExitClosesTheWindow()
		{
			Click(Form.ExitToolStripMenuItem);
			Assert.True(Form.IsDisposed || !Form.Visible);
		}
	}
}
