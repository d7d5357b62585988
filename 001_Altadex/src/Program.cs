using System;
using System.Windows.Forms;

namespace Altadex
{
	static class Program
	{
		[STAThread]
		static void Main()
		{
			Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new Form1());
			// The COM port chosen in the COM Port menu is back after a restart.
			My.MySettings.Default.Save();
		}
	}
}
