/*
 * Wraps one ADODB connection: CreateDataBase builds a new database through an ADOX catalog,
 * OpenDataBase opens mConnection, Execute runs commands on it, and CloseDataBase or Dispose
 * release it. All of them read the same ConnectionString, which is either the string set directly
 * or Provider and DataSource joined by a semicolon. OpenDataBase has to be called before Execute
 * can do any work. Errors are never rethrown. Each method shows the message in a message box and
 * reports failure through its return value.
 */
using System;
using System.Windows.Forms;
using ADODB;
using ADOX;

namespace AlnoLin.Data
{
    public class AdoDB
    {
        #region Local variables

        /// <summary>
        /// Assigned a fresh object on every OpenDataBase call, even one whose Open then fails, and
        /// set back to null only by CloseDataBase.
        /// </summary>
        private ADODB.Connection mConnection;
        private bool rbDisposed;
        private string mProvider = "";
        private string mDataSource = "";
        private string mConectioonString = "";

        #endregion

        #region Constructors
        public AdoDB()
        {
        }

        public AdoDB(string pProvider, string pDataSource)
        {
            mProvider = pProvider;
            mDataSource = pDataSource;
        }

        public AdoDB(string pConnectionString)
        {
            mConectioonString = pConnectionString;
        }
        #endregion

        #region Properties
        public string Provider { get => mProvider; set => mProvider = value; }
        public string DataSource { get => mDataSource; set => mDataSource = value; }
        public string ConnectionString
        {
            // An explicit string is used unless it is empty or only spaces. Otherwise Provider and
            // DataSource are joined, so Provider "P" and DataSource "D" give "P;D".
            get { return (mConectioonString.Trim().Length > 0) ? mConectioonString : string.Format("{0};{1}", mProvider, mDataSource); }
            set => mConectioonString = value;
        }
        #endregion

        #region Methods
        public bool CreateDataBase()
        {
            // returns an ADO Catalog object that represents a physical data source. 
            // It can be used to access and modify the schema of the data source. 
            bool CreateDataBase = true;
            ADOX.Catalog cat = null;
            try
            {
                cat = new ADOX.Catalog();
                // The Create method appends a new database to a Microsoft Jet database file (.mdb)
                // or a new table definition to an ADO Table object based on the contents of a Command object.
                cat.Create(ConnectionString);
            }
            catch (Exception expAdox)
            {
                // Failure is shown to the user and returned as false, and the exception goes no
                // further.
                CreateDataBase = false;
                MessageBox.Show(expAdox.Message,
                                "Error (AlnoLin.Data.AdoDB Class)",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error,
                                MessageBoxDefaultButton.Button1);
            }
            finally
            {
                if (cat != null)
                {
                    // Create can leave the catalog with an active connection. It is closed here,
                    // whether or not Create succeeded, so the catalog does not keep it open after
                    // the method returns.
                    if (cat.ActiveConnection != null)
                    {
                        cat.ActiveConnection.Close();
                    }
                }
                cat = null;
            }
            return CreateDataBase;
        }

        public ADODB.Connection Connection { get => mConnection; }

        public bool OpenDataBase(string pUserID = "", string pPassword = "", int pOptions = (int)ADODB.ConnectOptionEnum.adConnectUnspecified)
        {
            bool OpenDataBase = true;
            try
            {
                // A new Connection object replaces any earlier one held in mConnection instead of
                // reusing it.
                mConnection = new ADODB.Connection();
                // Opens database connection 
                mConnection.Open(ConnectionString, pUserID, pPassword, pOptions);
            }
            catch (Exception expConCla)
            {
                OpenDataBase = false;
                MessageBox.Show(expConCla.Message,
                                "Error (AlnoLin.Data.AdoDB Class)",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error,
                                MessageBoxDefaultButton.Button1);
            }
            return OpenDataBase;
        }

        public void CloseDataBase()
        {
            try
            {
                // With no connection this does nothing. After a successful Close the field is
                // nulled, so a second call is also a no-op. If Close throws, the message is shown
                // and mConnection keeps its value.
                if (mConnection != null)
                {
                    mConnection.Close();
                    mConnection = null;
                }
            }
            catch (Exception expConCla)
            {
                MessageBox.Show(expConCla.Message,
                                "Error (AlnoLin.Data.AdoDB Class)",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error,
                                MessageBoxDefaultButton.Button1);
            }
        }

        /// <summary>
        /// Returns the records-affected value written by ADO, or null when the call fails. This
        /// includes the case where no connection was ever opened, since every exception lands in
        /// the catch.
        /// </summary>
        public object Execute(string pSqlOrDDlCmd, int pOptions = (int)ADODB.CommandTypeEnum.adCmdUnspecified)
        {
            object objRecordsAffected;
            try
            {

                mConnection.Execute(pSqlOrDDlCmd, out objRecordsAffected, pOptions);
            }
            catch (Exception expConCla)
            {
                objRecordsAffected = null;
                MessageBox.Show(expConCla.Message,
                                "Error (AlnoLin.Data.AdoDB Class)",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error,
                                MessageBoxDefaultButton.Button1);
            }
            return objRecordsAffected;
        }

        #region Dispose Methods

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        protected virtual void Dispose(bool bDisposAll)
        {
            // Only the disposing path does work and marks the object disposed, so later calls to
            // Dispose() do nothing more.
            if (!(this.rbDisposed))
            {
                if (bDisposAll)
                {
                    if (mConnection != null)
                    {
                        this.CloseDataBase();
                    }
                    this.rbDisposed = true;
                }
            }
        }
        #endregion

        #endregion
    }
}
