/*
 * Drives a customer pole display over a serial port by writing raw control byte sequences followed
 * by encoded text. The model given to the constructor picks the port settings and gates every
 * display method, so only VscomVp600 produces output, and other models make the display calls do
 * nothing. Callers open the port with OpenSerialPort before using Reset, Blink, ClearLine or
 * Write, and release it through Dispose, which closes the port first.
 */
using System;
using System.IO.Ports;
using System.Text;
using System.Windows.Forms;

namespace AlnoLin.IO
{
    public class PoleDisplay
    {
        private SerialPort serialPort;

        /// <summary>
        /// Read by every display method on each call, so changing it later changes which commands
        /// are sent but does not reapply the port settings made in the constructor.
        /// </summary>
        private PoleDisplays mPDModel;

        public PoleDisplay(PoleDisplays mPDModel)
        {
            serialPort = new SerialPort();
            
            PoleDisplayModel = mPDModel;

            // Only this model gets explicit line settings; any other model keeps the SerialPort
            // defaults, which the caller can still change through the SerialPort property before
            // opening.
            if(PoleDisplayModel == PoleDisplays.VscomVp600)
            {
                serialPort.BaudRate = 9600;
                serialPort.Parity = Parity.None;
                serialPort.DataBits = 8;
                serialPort.StopBits = StopBits.One;
            }
        }

        public PoleDisplays PoleDisplayModel
        {
            get {return mPDModel;}
            set {mPDModel = value;}
        }

        public SerialPort SerialPort
        {
            get {return serialPort;}
        }

        
        /// <summary>
        /// Opening failures are shown in a message box and not rethrown, so a caller learns of them
        /// only by checking SerialPort.IsOpen afterwards.
        /// </summary>
        public void OpenSerialPort()
        {
            if(!serialPort.IsOpen)
            {
                try
                {
                    serialPort.Open();
                }
                catch (Exception e)
                {
                    MessageBox.Show(e.Message,
                        "Error (AlnoLin.IO.PoleDisplay Class, OpenSerialPort)",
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
                    serialPort.Close();
                }
                catch(Exception e)
                {
                    MessageBox.Show(e.Message,
                        "Error (AlnoLin.IO.PoleDisplay Class, CloseSerialPort)",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error,
                        MessageBoxDefaultButton.Button1);
                }
            }
        }

        #region "    Display member functions"
        /// <summary>
        /// None of the display methods check IsOpen, and SerialPort.Write throws
        /// InvalidOperationException on a closed port, so OpenSerialPort must have succeeded first.
        /// </summary>
        public void Reset()
        {
            if(PoleDisplayModel == PoleDisplays.VscomVp600)
            {
                Byte[] mData = new Byte[2];
                mData[0] = 0x1B;
                mData[1] = 0x40;
                serialPort.Write(mData, 0, 2);
            }
        }

        /// <summary>
        /// Both branches send the same three-byte command and differ only in its last byte.
        /// </summary>
        public void Blink(bool bBlink)
        {
            if(PoleDisplayModel == PoleDisplays.VscomVp600)
            {
                if(bBlink)
                {
                    Byte[] mData = new Byte[3];
                    mData[0] = 0x1F;
                    mData[1] = 0x45;
                    mData[2] = 0x14;
                    serialPort.Write(mData, 0, 3);
                }
                else
                {
                    Byte[] mData = new Byte[3];
                    mData[0] = 0x1F;
                    mData[1] = 0x45;
                    mData[2] = 0x00;
                    serialPort.Write(mData, 0, 3);
                }
            }
        }

        /// <summary>
        /// vLine is sent as a single byte, so Convert.ToByte throws OverflowException for values
        /// outside 0 to 255 before anything is written.
        /// </summary>
        public void ClearLine(int vLine)
        {
            if(PoleDisplayModel == PoleDisplays.VscomVp600)
            {
                Byte[] mData = new Byte[5];
                mData[0] = 0x1F;
                mData[1] = 0x24;
                mData[2] = 0x01;
                mData[3] = Convert.ToByte(vLine);
                mData[4] = 0x18;
                serialPort.Write(mData, 0, 5);
            }
        }

        /// <summary>
        /// The cursor is placed before the text is written, so the text starts at that position; in
        /// the positioning command the column byte comes before the line byte.
        /// </summary>
        public void Write(int vLine, int vColumn, string vTextToDisplay)
        {
            if(PoleDisplayModel == PoleDisplays.VscomVp600)
            {
                byte[] mySetPoint = new byte[4];
                mySetPoint[0] = 0x1F;
                mySetPoint[1] = 0x24;
                mySetPoint[2] = Convert.ToByte(vColumn);
                mySetPoint[3] = Convert.ToByte(vLine);
                serialPort.Write(mySetPoint, 0, 4);

                // The text is converted with the code page given to GetEncoding, not with
                // SerialPort.Encoding, so what reaches the display depends on that code page.
                Encoding iso = Encoding.GetEncoding(737);
                byte[] mData = iso.GetBytes(vTextToDisplay);
                serialPort.Write(mData, 0, mData.Length);
            }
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
                    // Dispose of the serialPort - Class AlnoLin.IO::PoleDisplay
                    if(serialPort != null)
                    {
                        // Once the port is closed here and the field nulled, any later call to
                        // OpenSerialPort or a display method throws NullReferenceException;
                        // Dispose(false) skips all of this.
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
