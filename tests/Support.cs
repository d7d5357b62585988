using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace Altadex.Tests
{
	/// <summary>
	/// 001_Altadex's counterpart of tests/Support.vb: starts, in a fresh folder made the working
	/// directory, socat pseudo-terminals joined to the instrument stand-in for a part.
	/// </summary>
	public sealed class Instrument : IDisposable
	{
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "altadex-" + Guid.NewGuid().ToString("N"));
		private readonly List<Process> Joins = new List<Process>();

		public Instrument(string Part, params string[] Ports)
		{
			Directory.CreateDirectory(Folder);
			Environment.CurrentDirectory = Folder;
			var Root = AppDomain.CurrentDomain.BaseDirectory;
			while (!Directory.Exists(Path.Combine(Root, "stubs"))) Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar));
			var StandIn = Path.Combine(Root, "stubs", "Instrument", "bin", "Release", "net48", "Instrument.exe");
			foreach (var Port in Ports.Length == 0 ? new[] { "COM4" } : Ports)
			{
				var Info = new ProcessStartInfo("socat", "PTY,link=" + Port + ",raw,echo=0 \"EXEC:mono " + StandIn + " " + Part + "\"")
				{ UseShellExecute = false, WorkingDirectory = Folder, RedirectStandardOutput = true, RedirectStandardError = true };
				Joins.Add(Process.Start(Info));
				var Watch = Stopwatch.StartNew();
				while (!File.Exists(Path.Combine(Folder, Port)) && Watch.ElapsedMilliseconds < 5000) System.Threading.Thread.Sleep(50);
			}
		}

		public void Dispose()
		{
			foreach (var Join in Joins)
			{
				if (!Join.HasExited) Join.Kill();
				Join.WaitForExit();
			}
			Environment.CurrentDirectory = Path.GetTempPath();
		}
	}

	/// <summary>
	/// Answers the modal dialogs a job opens, in turn, as tests/Support.vb's Dialogs does: an
	/// answer is typed into the dialog's text box and OK pressed; "Cancel", "Yes" and "No" press
	/// that button; a message box gets OK. Seen keeps the text of every dialog answered.
	/// </summary>
	public sealed class Dialogs : IDisposable
	{
		public readonly List<string> Seen = new List<string>();
		private readonly Queue<string> Answers;
		private readonly Form Owner;
		private readonly Timer Ticker = new Timer { Interval = 100 };

		public Dialogs(Form Owner, params string[] Answers)
		{
			this.Owner = Owner;
			this.Answers = new Queue<string>(Answers);
			Ticker.Tick += Answer;
			Ticker.Start();
		}

		private void Answer(object sender, EventArgs e)
		{
			var Dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(Open => Open != Owner && Open.Visible && Open.Modal);
			if (Dialog == null) return;
			Ticker.Stop();
			var Answer = Answers.Count > 0 ? Answers.Dequeue() : "Cancel";
			var Message = Dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
			Seen.Add(Dialog.Text + ": " + string.Join(" ", All(Dialog).OfType<Label>().Select(Label => Label.Text)) + (Message == null ? "" : (string)Message.GetValue(Dialog)));
			var Entry = All(Dialog).OfType<TextBox>().FirstOrDefault(Box => Box.Visible && Box.Enabled);
			var Wanted = Answer;
			if (Entry != null && Answer != "Cancel")
			{
				Entry.Text = Answer;
				Wanted = "OK";
			}
			else if (Answer != "Cancel" && Answer != "Yes" && Answer != "No")
			{
				Wanted = "OK";
			}
			var Press = All(Dialog).OfType<Button>().FirstOrDefault(Button => Button.Text.Replace("&", "") == Wanted);
			if (Press != null) Press.PerformClick(); else Dialog.Close();
			Ticker.Start();
		}

		private static IEnumerable<Control> All(Control Parent)
		{
			foreach (Control Child in Parent.Controls)
			{
				yield return Child;
				foreach (var Grandchild in All(Child)) yield return Grandchild;
			}
		}

		public string AllSeen()
		{
			return string.Join(" | ", Seen);
		}

		public void Dispose()
		{
			Ticker.Stop();
			Ticker.Dispose();
		}
	}

	/// <summary>
	/// 001_Altadex's counterpart of tests/Support.vb's PartTests: Form1 shown, with the stand-in
	/// for the part behind COM4. Click runs a menu item with its dialogs answered; Check gives an
	/// entry rule's answer and the messages it showed.
	/// </summary>
	public abstract class PartTests : IDisposable
	{
		protected readonly Form1 Form = new Form1();
		protected readonly Instrument Stand;

		protected PartTests(string Part)
		{
			Stand = new Instrument(Part);
			Form.Show();
		}

		protected Dialogs Click(ToolStripItem Item, params string[] Answers)
		{
			var Seen = new Dialogs(Form, Answers);
			Item.PerformClick();
			Seen.Dispose();
			return Seen;
		}

		protected string Check(Func<string, bool> Rule, string Entry)
		{
			using (var Seen = new Dialogs(Form, "OK"))
			{
				return Rule(Entry) + " " + Seen.AllSeen();
			}
		}

		public void Dispose()
		{
			Form.Dispose();
			Stand.Dispose();
		}
	}
}
