/*
 * Holds one named entry for printing: a name fixed at construction, a raw value, a separately
 * stored formatted text, an associated Field and a public RectangleF. Value and FormatedValue are
 * independent, and nothing here derives one from the other, so callers set both. Dispose only
 * releases the Field reference.
 */
using System;
using System.Drawing;
using AlnoLin.General;
using AlnoLin.General.Format;


namespace AlnoLin.Printing
{
    public class PrintItem
    {
        private bool m_Disposed = false;


        private string    m_Name           = "";
        private object    m_Value          = "";
        private string    m_FormatedValue  = "";
        private Field     m_Field          = null;
        public  RectangleF RectangleF = new RectangleF();
 
        /// <summary>
        /// The name can only be set here, and PrintItemCollection's name lookups compare against it
        /// with exact, case-sensitive equality.
        /// </summary>
        public PrintItem(string pm_Name)
		{
            this.m_Name = pm_Name;
		}


        public string Name
        {
            get
            {
                return this.m_Name;
            }
        }

        public object Value
        {
            get
            {
                return this.m_Value;
            }
            set
            {
                this.m_Value = value;
            }
        }


        public string FormatedValue
        {
            get
            {
                return this.m_FormatedValue;
            }
            set
            {
                this.m_FormatedValue = value;
            }
        }

        public Field Field
        {
            get
            {
                return m_Field;
            }
            set
            {
                m_Field = value;
            }
        }

        public void Dispose()
        {
            this.Dispose(true);
            System.GC.SuppressFinalize(this);
        }
        /// <summary>
        /// Dispose
        /// </summary>
        /// <param name="bDisposAll">Van true tote einai Managed object k diagrafete.</param>
        protected virtual void Dispose(bool bDisposAll)
        {
            // Only a true argument does anything: it drops the Field reference and sets the flag,
            // so later calls do nothing. A false argument leaves the flag unset.
            if( this.m_Disposed != true )
            {
                if( bDisposAll == true )
                {
                    m_Field = null;
                    this.m_Disposed = true;
                }
            }
        }
    }
}
