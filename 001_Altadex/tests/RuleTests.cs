/*
 * Checks the entry rules at their limits, and how the query handles a reply, with part 002's
 * instrument behind COM4. Check returns the rule's bool followed by the text of any message box
 * the rule showed.
 */
using System;
using Xunit;

namespace Altadex.Tests
{
	/// <summary>The entry checks and the reply parser that 001_Altadex's jobs rest on.</summary>
	public class RuleTests : PartTests
	{
		public RuleTests() : base("002")
		{
		}

		[Fact]
		public void EntriesAreCheckedAtTheirBounds()
		{
			Assert.StartsWith("True", Check(Form.VerifyFreq, "0"));
			Assert.StartsWith("True", Check(Form.VerifyFreq, "171"));
			Assert.Contains("Frequency too Large", Check(Form.VerifyFreq, "171.01"));
			Assert.Contains("Frequency too Small", Check(Form.VerifyFreq, "-1"));
			Assert.StartsWith("True", Check(Form.VerifyPhase, "16383"));
			Assert.Contains("Phase too Large", Check(Form.VerifyPhase, "16384"));
			Assert.Contains("Phase too Small", Check(Form.VerifyPhase, "-1"));
			Assert.Contains("Bad Phase Entry", Check(Form.VerifyPhase, "90deg"));
			Assert.StartsWith("True", Check(Form.VerifyAmplitude, "1023"));
			Assert.Contains("Amplitude is too Large", Check(Form.VerifyAmplitude, "1024"));
			Assert.Contains("Amplitude is too Small", Check(Form.VerifyAmplitude, "-1"));
			// An empty amplitude fails without a message box, so only "False " remains.
			Assert.Equal("False ", Check(Form.VerifyAmplitude, ""));
		}

		[Fact]
		public void AReplyWithoutFcOrTooShortLeavesTheBoxes()
		{
			Form.Freq0.Text = "5";
			Form.QueryButton.PerformClick();
			Assert.Equal("Qr\r\n", Form.CommandBox.Text);
			Assert.Equal("5", Form.Freq0.Text);
			// COM9 has no instrument joined, so the second query fails and the box keeps the
			// hand-typed value.
			Form.ComGp1.Text = "9";
			Form.QueryButton.PerformClick();
			Assert.Equal("5", Form.Freq0.Text);
		}
	}
}
