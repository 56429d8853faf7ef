/*
 * Reads results from a serial scale. SendDataCommandToScale writes a model-specific request, and
 * the port's DataReceived handler, running on a SerialPort worker thread, reads each 17-byte reply
 * and passes it to SetScaleData. SetScaleData rebuilds three raw values and raises
 * ScaleDataReceived. The ScaleBaros, ScaleTimi and ScaleAksia properties divide those shared raw
 * values by optional divisors when read, and SetDataToControls copies them into WinForms controls,
 * marshalling to the UI thread when needed.
 */
using System;
using System.IO.Ports;
using System.Windows.Forms;


namespace AlnoLin.IO
{

	public class Scale
	{
		public Scale(Scales mScaleModel)
		{
			serialPort = new SerialPort();
            
			ScaleModel = mScaleModel;

            SetScaleComDefaults();
            
            
        }

        /// <summary>
        /// Both known models get the same settings, and any other model leaves the port untouched;
        /// calling this again after changing ScaleModel reapplies the settings for the new model.
        /// </summary>
        public void SetScaleComDefaults()
        {
            if(ScaleModel == Scales.Uwe)
            {
                serialPort.BaudRate = 4800;
                serialPort.Parity = Parity.None;
                serialPort.DataBits = 8;
                serialPort.StopBits = StopBits.One;
            }
            else if(ScaleModel == Scales.Vedia_VDS)
            {
                serialPort.BaudRate = 4800;
                serialPort.Parity = Parity.None;
                serialPort.DataBits = 8;
                serialPort.StopBits = StopBits.One;
            }
        }
		private SerialPort serialPort;

		private Scales mScaleModel;

		public Scales ScaleModel
		{
			get {return mScaleModel;}
			set {mScaleModel = value;}
		}

		public SerialPort SerialPort
		{
			get {return serialPort;}
		}

		public void OpenSerialPort()
		{
			if(!serialPort.IsOpen)
			{
				try
				{
					// The handler is attached before Open, so data arriving as soon as the port
					// opens is already handled; failures go to a message box instead of being
					// thrown, so check SerialPort.IsOpen for the outcome.
					serialPort.DataReceived += new SerialDataReceivedEventHandler(DataReceivedHandler);

					serialPort.Open();
				}
				catch (Exception e)
				{
					MessageBox.Show(e.Message,
						"Error (AlnoLin.IO.Scale Class, OpenSerialPort)",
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
						"Error (AlnoLin.IO.Scale Class, CloseSerialPort)",
						MessageBoxButtons.OK,
						MessageBoxIcon.Error,
						MessageBoxDefaultButton.Button1);
				}
			}
		}


        /// <summary>
        /// Values are cleared before the port is checked, so after a call on a closed port the
        /// properties read zero and ScaleReadedString is empty; any model other than the two known
        /// ones sends nothing.
        /// </summary>
        public void SendDataCommandToScale()
        {
            mScaleBaros = 0;
            mScaleTimi = 0;
            mScaleAksia = 0;
            mScaleReadedString = "";

            if(!serialPort.IsOpen)
            {
                MessageBox.Show(string.Format("Πρέπει να ανοίξετε την σειριακή θύρα {0} πριν την ανάγνωση των δεδομένων από αυτή."
                    , serialPort.PortName)
                    ,"Error (AlnoLin.IO.Scale Class, GetScaleData)"
                    , MessageBoxButtons.OK,MessageBoxIcon.Error,MessageBoxDefaultButton.Button1);
            }
            else
            {
                if(ScaleModel == Scales.Uwe)
                {
                    serialPort.Write(new byte[] { 0x00,0x00,0x03 }, 0,3);
                }
                else if(ScaleModel == Scales.Vedia_VDS)
                {
                    serialPort.Write(new byte[] { 0x03,0x01,0x02,0x04,0x10,0x20,0x80 }, 0,7);
                }
            }
        }

		#region "    serialPort DataReceivedHandler and SetScaleData"
		/// <summary>
		/// Raw characters of every reply since the last SendDataCommandToScale, appended in buffer
		/// order; it is cleared only there, so several replies without a new request accumulate.
		/// </summary>
		string mScaleReadedString = "";

		private void DataReceivedHandler(
			object sender,
			SerialDataReceivedEventArgs e)
		{
			SerialPort sp = (SerialPort)sender;
			int BytesToRead = sp.BytesToRead;

			if(ScaleModel == Scales.Uwe || ScaleModel == Scales.Vedia_VDS)
			{
				// A reply is 17 bytes with no terminator. Pieces stay buffered until a whole reply is
				// waiting; with more waiting, whole replies are read one at a time in the order they
				// came, and the bytes of a reply still arriving stay for the next event.
				while(BytesToRead >= 17)
				{
					char[] indata = new char[17];

					// Example: 40 bytes waiting gives two reads of 17, leaving 6 bytes for the
					// next event; a read returning fewer than 17 characters yields a shorter
					// string that SetScaleData ignores.
					int inRead = sp.Read(indata, 0, 17);
					BytesToRead -= inRead;

					SetScaleData(new string(indata, 0, inRead));
				}
			}
		}

		private void SetScaleData(string mBuffer)
		{
			if(ScaleModel == Scales.Uwe || ScaleModel == Scales.Vedia_VDS)
			{
				// Anything but exactly 17 characters returns before ScaleDataReceived is raised,
				// so a short read produces no event and leaves the previous values in place.
				if(mBuffer.Length != 17)
					return;

				string mScaleBarosBak = "";
				string mScaleTimiBak = "";
				string mScaleAksiaBak = "";

				int k;
				// The Byte that General.Convert.ToByte returns for each character becomes decimal
				// text and is prepended, so a field's digits come out in reverse buffer order:
				// values 5, 2, 1 at positions 0 to 2 build "5", "25", then "125". Positions 0 to 5
				// feed mScaleBaros, 6 to 10 mScaleTimi and 11 to 16 mScaleAksia.
				for(k = 0; k <= 5; k++)
				{
                    Byte mLarge = General.Convert.ToByte(mBuffer[k]);
					mScaleBarosBak = mLarge.ToString() + mScaleBarosBak;
					mScaleReadedString = mScaleReadedString + Convert.ToString(mBuffer[k]);
				}

				int j;
				for(j = 6; j <= 10; j++)
				{
                    Byte mLarge = AlnoLin.General.Convert.ToByte( mBuffer[j]);
					mScaleTimiBak = mLarge.ToString() + mScaleTimiBak;
					mScaleReadedString = mScaleReadedString + Convert.ToString(mBuffer[j]);
				}

				int i;
				for(i = 11; i <= 16; i++)
				{
                    Byte mLarge = General.Convert.ToByte(mBuffer[i]);
					mScaleAksiaBak = mLarge.ToString() + mScaleAksiaBak;
					mScaleReadedString = mScaleReadedString + Convert.ToString(mBuffer[i]);
				}

                // The assembled strings become the raw values that the public properties divide
                // later; the event is raised only after all three are set.
                mScaleBaros = General.Convert.ToDouble(mScaleBarosBak);
                mScaleTimi = General.Convert.ToDecimal(mScaleTimiBak);
                mScaleAksia = General.Convert.ToDecimal(mScaleAksiaBak);
			}

			OnScaleDataReceived();
		}


		#endregion

		#region "    SetDataToControls and SetTextToControl member functions"
		public void SetDataToControls(Control ctrlBaros, Control ctrlTimiKiloy, Control ctrlTelikiAksia)
		{
			SetTextToControl(ScaleBaros.ToString(), ctrlBaros);
			SetTextToControl(ScaleTimi.ToString(), ctrlTimiKiloy);
			SetTextToControl(ScaleAksia.ToString(), ctrlTelikiAksia);
		}

		private delegate void SetTextToControlCallback(string text, Control ctrlToSetText);

		/// <summary>
		/// BeginInvoke queues the update on the control's thread and returns without waiting, so
		/// the text can appear after this method has returned.
		/// </summary>
		public void SetTextToControl(string text, Control ctrlToSetText)
		{
			if(ctrlToSetText.InvokeRequired)
			{
				SetTextToControlCallback d = new SetTextToControlCallback(SetTextToControl);
				ctrlToSetText.BeginInvoke( d,new object[] { text, ctrlToSetText} );
			}
			else
			{
				ctrlToSetText.Text = text;
			}
		}
		#endregion

		#region "    DieresiBaroys, DieresiTimis, DieresiAksias"
		private float mDieresiBaroys;

		public float DieresiBaroys
		{
			get {return mDieresiBaroys;}
			set {mDieresiBaroys = value;}
		}

		private float mDieresiTimis;

		public float DieresiTimis
		{
			get {return mDieresiTimis;}
			set {mDieresiTimis = value;}
		}

		private float mDieresiAksias;

		public float DieresiAksias
		{
			get {return mDieresiAksias;}
			set {mDieresiAksias = value;}
		}

		/// <summary>
		/// Get Scale Baros(without div).
		/// </summary>
		public double ScaleBaros
		{
			// A divisor of zero means no division; otherwise raw 12345 with DieresiBaroys 1000
			// reads as 12.345, the float divisor widening to double.
			get
			{
				if(mDieresiBaroys == 0f)
				{
					return mScaleBaros;
				}
				else
				{
                    return General.Convert.ToDouble(mScaleBaros/mDieresiBaroys);
				}
			}
		}

		/// <summary>
		/// Get Scale Timi Kiloy(without div).
		/// </summary>
		public decimal ScaleTimi
		{
			// Decimal division after converting the float divisor: raw 250 with DieresiTimis 100
			// reads as 2.5; ScaleAksia follows the same rule with DieresiAksias.
			get
			{
				if(mDieresiTimis == 0f)
				{
					return mScaleTimi;
				}
				else
				{
                    return General.Convert.ToDecimal(mScaleTimi/ General.Convert.ToDecimal(mDieresiTimis));
				}
			}
		}

		/// <summary>
		/// Get Scale Telikh Aksia(without div).
		/// </summary>
		public decimal ScaleAksia
		{
			get
			{
				if(mDieresiAksias == 0f)
				{
					return mScaleAksia;
				}
				else
				{
                    return General.Convert.ToDecimal(mScaleAksia / General.Convert.ToDecimal(mDieresiAksias));
				}
			}
		}
		#endregion

		#region "    ScaleData Zone"
		/// <summary>
		/// Raw results written by SetScaleData on the port's thread and reset to zero by
		/// SendDataCommandToScale.
		/// </summary>
		private double mScaleBaros = 0;
		private decimal mScaleTimi = 0;
		private decimal mScaleAksia = 0;

		public string ScaleReadedString
		{
			get {return mScaleReadedString;}
		}
		#endregion

		#region "    ScaleDataReceived event"
		public event EventHandler ScaleDataReceived = null;

		protected virtual void OnScaleDataReceived()
		{
			if(ScaleDataReceived != null)
				ScaleDataReceived(this,EventArgs.Empty); // raise ScaleDataReceived event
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
					// Dispose of the serialPort - Class AlnoLin.IO::Scale
					if(serialPort != null)
					{
						// Afterwards the port field is null, so OpenSerialPort,
						// SendDataCommandToScale and the other port calls throw
						// NullReferenceException; Dispose(false) skips this block.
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
