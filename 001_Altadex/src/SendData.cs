using System.IO.Ports;
using System.Threading;

namespace Altadex
{
	/// <summary>
	/// Sends one command on a serial port and polls for the reply, as 003_Altadex's SendData.vb
	/// does. The caller reads ReturnedData once Done turns true; each command needs a new instance.
	/// </summary>
	public class SerCom
	{
		public string ReturnedData = "";
		public volatile bool Done = false;

		/// <summary>
		/// Takes object so it fits ParameterizedThreadStart; Data is a DataToSend.
		/// </summary>
		public void SendCommandToSerial(object Data)
		{
			var InData = (DataToSend)Data;
			var ComPort = new SerialPort();
			try
			{
				ComPort = My.MyProject.Computer.Ports.OpenSerialPort(InData.ComPort, InData.BaudRate, Parity.None, InData.DataBits, StopBits.One);
				ComPort.Write(InData.CommandToSend);
				Thread.Sleep(10);

				int Count = 0;
				switch (InData.CommandNumber)
				{
					case 1: // any command that returns OK
						while (true)
						{
							ReturnedData = ReturnedData + ComPort.ReadExisting();
							Thread.Sleep(10);
							if (ReturnedData.Contains("OK\r\n"))
							{
								Thread.Sleep(10);
								ReturnedData = ReturnedData + ComPort.ReadExisting();
								break;
							}
							Count = Count + 1;
							if (Count > 100)
							{
								ReturnedData = ReturnedData + "Port timed out, check command validity and COM Port setting and cabling.";
								break;
							}
						}
						break;
					case 2: // a query: waits for more than 35 characters
						while (true)
						{
							ReturnedData = ReturnedData + ComPort.ReadExisting();
							Thread.Sleep(10);
							if (ReturnedData.Length > 35)
							{
								Thread.Sleep(10);
								ReturnedData = ReturnedData + ComPort.ReadExisting();
								break;
							}
							Count = Count + 1;
							if (Count > 100)
							{
								ReturnedData = "Case 2 error in SendCommandtoSerial Sub.  Port timed out.  Check the COM Port setting, verify Power is on and check cabling etc.";
								break;
							}
						}
						break;
					case 99: // any other command
						Thread.Sleep(500);
						while (true)
						{
							ReturnedData = ReturnedData + ComPort.ReadExisting();
							Thread.Sleep(10);
							if (ReturnedData.Contains("OK\r\n") | (ReturnedData.Contains("Fc") & ReturnedData.EndsWith("\r\n")))
							{
								Thread.Sleep(100);
								ReturnedData = ReturnedData + ComPort.ReadExisting();
								break;
							}
							Count = Count + 1;
							if (Count > 100)
							{
								ReturnedData = "Case 99 error. Port timed out. Verify the command is valid, check COM Port settings, verify that the instrument has power and check all cabling.";
								break;
							}
						}
						break;
				}
			}
			catch (System.Exception ex)
			{
				// A failed open, write or read replaces any partial reply, and "Timed" marks it
				// as failed for the callers.
				ReturnedData = "COM Timed Out (port error: " + ex.Message + ")";
			}
			finally
			{
				ComPort.Dispose();
			}
			// Reached on every path, including a failed open, so the caller's wait ends.
			Done = true;
		}
	}

	public class DataToSend
	{
		public string CommandToSend;
		public int BaudRate;
		public string ComPort;
		public short DataBits;
		public int CommandNumber;

		public DataToSend(string Data, string Port, int CmdNum)
		{
			CommandToSend = Data;
			ComPort = Port;
			CommandNumber = CmdNum;
			BaudRate = 19200;
			DataBits = 8;
		}
	}
}
