using System;
using System.IO.Ports;
using System.Windows.Forms;

namespace AlnoLin.IO
{
	#region "    public struct CallerIDData"
	public struct CallerIDData
	{
		public string CallDate;
		public string CallTime;
		public string CallFrom;
		public string CallTo;

		public void ClearData()
		{
			CallDate = "";
			CallTime = "";
			CallFrom = "";
			CallTo = "";
		}

		public bool IsOkCallData
		{
			get
			{
				// The first test uses the non-short-circuit &, so all three fields must be
				// non-null or Trim throws; ClearData keeps them as empty strings. CallTo is not
				// required.
				if(CallDate.Trim().Length > 0 & CallTime.Trim().Length > 0 && CallFrom.Trim().Length > 0)
					return true;
				else
					return false;
			}
		}
	}
	#endregion

	public class CallerID
	{
		public CallerID()
		{
			serialPort = new SerialPort();

			// The fields of a new struct start null; clearing them to empty strings lets
			// IsOkCallData call Trim safely before any data arrives.
			callerData.ClearData();
			// By default the first entry, "at+vcid=1", is sent when the port opens; set
			// ModemPrepareCommand to an empty string to send nothing.
			ModemPrepareCommand = CommonModemPrepareCommands[0];
		}

		private SerialPort serialPort;

		public SerialPort SerialPort
		{
			get {return serialPort;}
		}

		private bool raiseEventOnlyIsOkCallData = true;

		/// <summary>
		/// Default Value = true - If true,CallerDataReceived Event will be raise event
		/// only if IsOkCallData is true.Otherwise CallerDataReceived Event will be raise
		/// every time that serialPort receive data!
		/// </summary>
		public bool RaiseEventOnlyIsOkCallData
		{
			get {return raiseEventOnlyIsOkCallData;}
			set {raiseEventOnlyIsOkCallData = value;}
		}

		public void OpenSerialPort()
		{
			if(!serialPort.IsOpen)
			{
				// Nothing kept from an earlier opening is joined to what this one receives.
				pendingData = "";
				callerData.ClearData();

				try
				{
					// The handler is attached before Open so that no reply to the prepare command
					// is missed. If Open fails, the handler stays attached, and a later call
					// attaches it a second time.
					serialPort.DataReceived += new SerialDataReceivedEventHandler(DataReceivedHandler);

					serialPort.Open();

					// WriteLine already appends the port's NewLine, so the command goes out with
					// "\r\n" plus that terminator.
					if(modemPrepareCommand.Trim().Length > 0)
						serialPort.WriteLine(modemPrepareCommand + "\r\n");
				}
				catch (Exception e)
				{
					MessageBox.Show(e.Message,
						"Error (AlnoLin.IO.CallerID Class, OpenSerialPort)",
						MessageBoxButtons.OK,
						MessageBoxIcon.Error,
						MessageBoxDefaultButton.Button1);
				}
			}
		}

		public void CloseSerialPort()
		{
			if(serialPort.IsOpen)
			{
				try
				{
					serialPort.DataReceived -= new SerialDataReceivedEventHandler(DataReceivedHandler);
					serialPort.Close();
				}
				catch(Exception e)
				{
					MessageBox.Show(e.Message,
						"Error (AlnoLin.IO.CallerID Class, CloseSerialPort)",
						MessageBoxButtons.OK,
						MessageBoxIcon.Error,
						MessageBoxDefaultButton.Button1);
				}
			}
		}

		CallerIDData callerData = new CallerIDData();

		public CallerIDData CallerData
		{
			get {return callerData;}
		}

		string serialPortData = "";

		private string pendingData = "";

		public string SerialPortData
		{
			get {return serialPortData;}
		}

		/// <summary>
		/// The last raw data is cleared before each command, so SerialPortData only holds what
		/// arrives after this write.
		/// </summary>
		public void WriteToPort(string text, bool withCRLF)
		{
			serialPortData = "";

			if(serialPort.IsOpen)
			{
				if(withCRLF)
					text = text + "\r\n";

				// WriteLine adds NewLine after the optional "\r\n", so the modem receives two line
				// endings when withCRLF is true.
				serialPort.WriteLine(text);
			}
		}

		/// <summary>
		/// Called from the serial port's background thread with whatever ReadExisting returned.
		/// Fields and unfinished lines are kept across reads until a complete record is found.
		/// </summary>
		private void SetCallerData(string pData)
		{
			string[] s  = {"\r", "\n"};
			pData = pendingData + pData;
			int lastBreak = pData.LastIndexOfAny(new char[] {'\r', '\n'});
			pendingData = pData.Substring(lastBreak + 1);
			pData = pData.Substring(0, lastBreak + 1);
			string[] receivedLine = pData.Split(s, StringSplitOptions.RemoveEmptyEntries);
			
			if(callerData.IsOkCallData)
				callerData.ClearData();

			string line;

			foreach(String str in receivedLine)
			{
				// Matching is done on the upper-cased line, so the identifiers must be set in
				// upper case or they will never match.
				line = str.ToUpper();

				if(line.StartsWith(dateIdentifier))
				{
					// Replace removes every occurrence of the identifier, not just the leading
					// one, e.g. "NMBR=NMBR=5" becomes "5".
					line = line.Replace(dateIdentifier,"");
					line = line.Trim();
					callerData.CallDate = line;
				}
				else if(line.StartsWith(timeIdentifier))
				{
					line = line.Replace(timeIdentifier,"");
					line = line.Trim();
					callerData.CallTime = line;
				}
				else if(line.StartsWith(fromIdentifier))
				{
					line = line.Replace(fromIdentifier,"");
					line = line.Trim();
					callerData.CallFrom = line;
				}
				else if(line.StartsWith(toIdentifier))
				{
					line = line.Replace(toIdentifier,"");
					line = line.Trim();
					callerData.CallTo = line;
				}
			}

			// With the default setting, the event fires only when date, time and number have all
			// been found for the current record.
			if(RaiseEventOnlyIsOkCallData)
			{
				if(callerData.IsOkCallData)
					 OnCallerDataReceived();
			}
			else
			{
				OnCallerDataReceived();
			}
		}

		#region "    ModemPrepareCommand"
		public string[] CommonModemPrepareCommands
		{
			get
			{
				string[] preCom = {
									  "at+vcid=1",
									  "at#cid=1",
									  "at#cid=2",
									  "at%ccid=1",
									  "at%ccid=2",
									  "at#cc1",
									  "at*id1"
								  };

				return preCom;
			}
		}

		private string modemPrepareCommand = "";

		/// <summary>
		/// Send this command to port before starting receive CallerID data.
		/// <para></para>
		/// <para>Common commands-Modems brands:</para>
		/// <para>MultiTech ("cid" command deprecated): "at+vcid=1"</para>
		/// <para>USRobotics: "at#cid=1"</para>
		/// <para>Conexant ("cid" command deprecated): "at%ccid=1"</para>
		/// <para></para>
		/// <para> -- CommonModemPrepareCommands,us "String[] sa = callerID.CommonModemPrepareCommands;"</para>
		/// <para></para>
		/// </summary>
		public string ModemPrepareCommand
		{
			get {return modemPrepareCommand;}
			set {modemPrepareCommand = value;}
		}
		#endregion

		private string dateIdentifier = "DATE=";

		/// <summary>
		/// Default value = "DATE="
		/// </summary>
		public string DateIdentifier
		{
			get {return dateIdentifier;}
			set {dateIdentifier = value;}
		}


		private string timeIdentifier = "TIME=";

		/// <summary>
		/// Default value = "TIME="
		/// </summary>
		public string TimeIdentifier
		{
			get {return timeIdentifier;}
			set {timeIdentifier = value;}
		}


		private string fromIdentifier = "NMBR=";

		/// <summary>
		/// Default value = "NMBR="
		/// </summary>
		public string FromIdentifier
		{
			get {return fromIdentifier;}
			set {fromIdentifier = value;}
		}


		private string toIdentifier = "CALL=";

		/// <summary>
		/// Default value = "CALL="		
		/// </summary>
		public string ToIdentifier
		{
			get {return toIdentifier;}
			set {toIdentifier = value;}
		}

		public void SetCallerDataToControls(Control ctrlDate, Control ctrlTime, Control ctrlFrom, Control ctrlTo, bool addDataToControls)
		{
			SetTextToControl(callerData.CallDate, ctrlDate, addDataToControls);
			SetTextToControl(callerData.CallTime, ctrlTime, addDataToControls);
			SetTextToControl(callerData.CallFrom, ctrlFrom, addDataToControls);
			SetTextToControl(callerData.CallTo, ctrlTo, addDataToControls);
		}

		private delegate void SetTextToControlCallback(string text, Control ctrlToSetText, bool addDataToControl);

		public void SetTextToControl(string text, Control ctrlToSetText, bool addDataToControl)
		{
			// DataReceived runs off the UI thread, so writes to a control are marshalled onto its
			// thread with a blocking Invoke.
			if(ctrlToSetText.InvokeRequired)
			{
				SetTextToControlCallback d = new SetTextToControlCallback(SetTextToControl);
				ctrlToSetText.Invoke( d,new object[] { text, ctrlToSetText, addDataToControl} );
			}
			else
			{
				if(addDataToControl)
					ctrlToSetText.Text = text + ctrlToSetText.Text;
				else
					ctrlToSetText.Text = text;
			}
		}

		public void SetSerialPortDataToControl(Control ctrlToSetData, bool addDataToControl)
		{
			SetTextToControl(serialPortData, ctrlToSetData, addDataToControl);
		}

		/// <summary>
		/// CallerDataReceived is raised before PortDataReceived, and both run on the serial port's
		/// thread.
		/// </summary>
		private void DataReceivedHandler(object sender, SerialDataReceivedEventArgs e)
		{
			SerialPort sp = (SerialPort)sender;
			serialPortData = sp.ReadExisting();
			SetCallerData(serialPortData);

			OnPortDataReceived();
		}

		

		#region "    Answer and Close incoming call member functions"
		public void AnswerIncomingCall()
		{
			this.WriteToPort("ATA", true);
		}

		public void CloseTelephoneLine()
		{
			this.WriteToPort("ATH0", true);
		}
		#endregion

		#region "    Dial and SetSpeakerVolume member functions"
		public void CallTelephone(string telephoneNumber, string toneOrPulseTP = "")
		{
			// toneOrPulseTP goes straight after "ATD", e.g. "T" and "5551234" give "ATDT 5551234".
			string dialCommand = "ATD" + toneOrPulseTP + " " + telephoneNumber;

			WriteToPort(dialCommand, true);
		}

		public void SetSpeakerVolume(string lowestToHighest_0_3 = "3")
		{
			this.WriteToPort("ATL" + lowestToHighest_0_3, true);
		}
		#endregion

		#region "    CallerDataReceived event"
		public event EventHandler CallerDataReceived = null;

		protected virtual void OnCallerDataReceived()
		{
			if(CallerDataReceived != null)
				CallerDataReceived(this,EventArgs.Empty); // raise CallerDataReceived event
		}
		#endregion

		#region "    PortDataReceived event"
		public event EventHandler PortDataReceived = null;

		/// <summary>
		/// Raise PortDataReceived event.Use this if you want to
		/// get raw data by serialPort.
		/// </summary>
		protected virtual void OnPortDataReceived()
		{
			if(PortDataReceived != null)
				PortDataReceived(this,EventArgs.Empty); // raise PortDataReceived event
		}
		#endregion 

		#region "    Dispose the object memory"
		public void Dispose()
		{ 
			Dispose(true); 
			GC.SuppressFinalize(this); 
		}

		private bool rbDisposed = false; // Check to see if Dispose has already been called.

		/// <summary>
		/// Code to dispose the managed and unmanaged resources for the object.
		/// </summary>
		protected virtual void Dispose(bool bDisposAll)
		{
			// Check to see if Dispose has already been called.
			if(!rbDisposed)
			{   
				// If disposing equals true, dispose all managed 
				// and unmanaged resources.
				if(bDisposAll)
				{
					// Dispose of the serialPort - Class AlnoLin.IO::CallerID
					if(serialPort != null)
					{
						this.CloseSerialPort();
						serialPort.Dispose();
						serialPort = null;
					}

					// Note disposing has been done
					rbDisposed = true;
				}
			}
		}
		#endregion
	}
}
