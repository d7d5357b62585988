namespace Altadex.My
{
	/// <summary>
	/// The user settings that the COM Port menu keeps, as 003_Altadex's My/Settings.Designer.vb
	/// declares them. Program saves them when the window closes.
	/// </summary>
	internal sealed class MySettings : System.Configuration.ApplicationSettingsBase
	{
		private static readonly MySettings defaultInstance = (MySettings)Synchronized(new MySettings());

		public static MySettings Default
		{
			get { return defaultInstance; }
		}

		[System.Configuration.UserScopedSetting()]
		[System.Configuration.DefaultSettingValue("4")]
		public int ComGp1Config
		{
			get { return (int)this["ComGp1Config"]; }
			set { this["ComGp1Config"] = value; }
		}

		[System.Configuration.UserScopedSetting()]
		[System.Configuration.DefaultSettingValue("4")]
		public int ComGp0Config
		{
			get { return (int)this["ComGp0Config"]; }
			set { this["ComGp0Config"] = value; }
		}

		[System.Configuration.UserScopedSetting()]
		[System.Configuration.DefaultSettingValue("0")]
		public double ExternalClockFreqConfig
		{
			get { return (double)this["ExternalClockFreqConfig"]; }
			set { this["ExternalClockFreqConfig"] = value; }
		}
	}

	/// <summary>
	/// The computer's file system and serial ports, through Visual Basic's Computer class.
	/// </summary>
	internal static class MyProject
	{
		private static readonly Microsoft.VisualBasic.Devices.Computer computer = new Microsoft.VisualBasic.Devices.Computer();

		internal static Microsoft.VisualBasic.Devices.Computer Computer
		{
			get { return computer; }
		}
	}
}
