/*
 * Builds an ADO.NET SQL Server connection string from stored server, database, authentication and
 * size settings, and opens connections and lists databases with it. GetConnectionString checks the
 * settings with IsOkParams and keeps showing the login dialog until they pass or the user cancels.
 * Each *CnnStr method then adds one "key=value;" fragment. GetSqlConnection and GetDataBases build
 * on that string, so any of them can show the dialog. The owned login form holds the dialog
 * options (CanSelectDBase, DataBaseFilter and the rest), and the DataBaseChanged event reports
 * database changes made through the property.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;

namespace AlnoLin.Data.SqlClient
{
	public class SqlConnectionString
	{
		#region Protected Methodus
		/// <summary>
		/// Zero, the default, leaves Connect Timeout out of the string.
		/// </summary>
		private int	riConnectTimeout;
		/// <summary>
		/// The form is created in the constructor and set to null by Dispose. Every Can*,
		/// GetUserDBasesOnly and DataBaseFilter property reads or writes it, so those properties
		/// need an undisposed instance.
		/// </summary>
		private Frm_SqlLogin	roFrmLogin;
		private bool	rbDisposed;

		private string	rcPersistSecurityInfo		= "FALSE";
		/// <summary>
		/// Any value other than "FALSE" or "NO" (in any case) is treated as integrated
		/// authentication by IsOkParams and ShowLoginForm.
		/// </summary>
		private string	rcIntegratedSecurity		= "SSPI";
		private string	rcServer					= "";
		private string	rcDataBase					= "";
		private string	rcUserName					= "";
		private string	rcPassword					= "";
		private long	rlPacketSize				= 4096;
		 
		public SqlConnectionString()
		{
			roFrmLogin = new Frm_SqlLogin(this);
		}
		public SqlConnectionString(string cServerName,string cDataBaseName) : this()
		{
			rcServer		= cServerName;
			// The database goes through the property, so the change check and event run. The
			// server field is written directly.
			DataBase		= cDataBaseName;
		}
		public string PersistSecurityInfo
		{
			get{ return rcPersistSecurityInfo;}
			set{ rcPersistSecurityInfo = value;}
		}
		public string IntegratedSecurity
		{
			get{ return rcIntegratedSecurity;}
			set{ rcIntegratedSecurity = value;}
		}
		public string DataBase
		{
			get{ return rcDataBase;}
			// The event is raised only after the new value is stored, and only when it differs, so
			// a handler reads the new name and setting the same name twice raises it once.
			set{ 
					bool bDataBaseIsChanged = false;
					if(rcDataBase != value)
					{
						bDataBaseIsChanged = true;
					}
					rcDataBase		= value;
					if(bDataBaseIsChanged)
					{
						OnDataBaseChanged();
					}
				}
		}
		public string Server
		{
			get{ return rcServer;}
			set{ rcServer=value;}
		}
		public int ConnectTimeout
		{
			get{ return riConnectTimeout;}
			set{ riConnectTimeout = value;}
		}
		public long PacketSize
		{
			get{ return rlPacketSize;}
			set{ rlPacketSize = value;}
		}
		public string UserName
		{
			get{ return rcUserName;}
			set{ rcUserName = value;}
		}
		public string Password
		{
			get{ return rcPassword;}
			set{ rcPassword = value;}
		}
		#endregion Protected Methodus

		#region Public Methodus

		public string PersistSecurityInfoCnnStr()
		{
			string cReturn = "";
			// These fragment methods return an empty string for an empty or non-positive value, so
			// the key is left out and the driver's default applies.
			if(rcPersistSecurityInfo.Length>0)
			{
				cReturn = "Persist Security Info=" + rcPersistSecurityInfo + ";";
			}
			return cReturn;
		}
		public string IntegratedSecurityCnnStr()
		{
			string cReturn = "";
			if(rcIntegratedSecurity.Length>0)
			{
				cReturn = "Integrated Security=" + rcIntegratedSecurity + ";";
			}
			return cReturn;
		}
		public string DataBaseCnnStr()
		{
			string cReturn = "";
			if(rcDataBase.Length>0)
			{
				cReturn = "Database=" + rcDataBase + ";";
			}
			return cReturn;
		}
		public string ServerCnnStr()
		{
			string cReturn = "";
			if(rcServer.Length>0)
			{
				cReturn = "Server=" + rcServer + ";";
			}
			return cReturn;
		}
		public string ConnectTimeoutCnnStr()
		{
			string cReturn = "";
			if(riConnectTimeout>0)
			{
				cReturn = "Connect Timeout=" + riConnectTimeout + ";";
			}
			return cReturn;
		}
		public string PacketSizeCnnStr()
		{
			string cReturn = "";
			if(rlPacketSize>0)
			{
				cReturn = "Packet Size=" + rlPacketSize + ";";
			}
			return cReturn;
		}
		public string UserNameCnnStr()
		{
			string cReturn = "";
			if(rcUserName.Length > 0)
			{
				cReturn = "User ID=" + rcUserName + ";";
			}
			return cReturn;
		}
		public string PasswordCnnStr()
		{
			string cReturn = "";
			if(rcPassword.Length > 0)
			{
				cReturn = "Password=" + rcPassword + ";";
			}
			return cReturn;
		}
		public string GetConnectionString()
		{
			bool bFirstTime = true;

			// Each pass shows the modal dialog. A false result means the user cancelled, and that
			// ends the loop with the settings still not valid.
			while(!IsOkParams())  // if is OK go out from loop
			{   
				bFirstTime = ShowLoginForm();
				if(!bFirstTime)   // comes back press the escape
				{
					break;
				}
			}
			string cCnnStr = "";
			// Fragments are joined in a fixed order. With the defaults, Server "srv" and Database
			// "db", the result is "Persist Security Info=FALSE;Integrated
			// Security=SSPI;Database=db;Server=srv;Packet Size=4096;". Connect Timeout is left out
			// because it is 0. On cancel the method returns "".
			if(bFirstTime)
			{
				cCnnStr		+= PersistSecurityInfoCnnStr();
				cCnnStr		+= IntegratedSecurityCnnStr();
				cCnnStr		+= DataBaseCnnStr();
				cCnnStr		+= ServerCnnStr();
				cCnnStr		+= ConnectTimeoutCnnStr();
				cCnnStr		+= PacketSizeCnnStr();
				cCnnStr		+= UserNameCnnStr();
				cCnnStr		+= PasswordCnnStr();
			}
   			return cCnnStr;
		}
		public string[] GetDataBases()
		{
			string cDataBase   = DataBase;  // keep. Below will connected for master
			// The field is set directly, so DataBaseChanged does not fire for this switch to
			// master or for the restore at the end. Any database chosen in a dialog shown during
			// the connect is overwritten by that restore.
			rcDataBase		   = "master";

			// The result stays {""} when the settings are invalid, the connection fails or no name
			// passes the filter.
			string[] aDataBases = {""};
			if(IsOkParams()) 
			{
				SqlConnection oSqlConnection = GetSqlConnection(true);
				if(oSqlConnection != null && oSqlConnection.State == ConnectionState.Open) 
				{
					DataTable oDataTable = SqlDBUtils.DataBases(oSqlConnection,GetUserDBasesOnly);
					oSqlConnection.Close();
					oSqlConnection.Dispose();
					oSqlConnection=null;

  					int nCountItems		= oDataTable.Rows.Count;
  					// The filter and the names are both lowercased, so the prefix match ignores
  					// case.
  					string cFilter			= DataBaseFilter.ToLower().Trim(); // ex. cFilter = "INS"
  					if(cFilter.Length==0)
  					{
  						aDataBases	= new string[nCountItems];
						for (int i=0;i<nCountItems;i++)
						{
							aDataBases[i] = oDataTable.Rows[i]["DATABASE_NAME"].ToString();
						}
  					}
  					else
  					{
						// Count the cells that have the filter
						int nCountAfterFilter = 0;
						// The first pass only counts the matches so the array can be sized
						// exactly. The second pass repeats the same tests to fill it. The system
						// databases master, model, msdb and tempdb pass whatever the filter is.
						// Example: filter "ins" over master, ins_a and sales gives 2, then
						// {"master","ins_a"}.
						for (int i=0;i<nCountItems;i++)
						{
							string cDataBaseName = oDataTable.Rows[i]["DATABASE_NAME"].ToString();
							if(cDataBaseName.ToLower()=="master") 
							{
								nCountAfterFilter++;
							}
							else if(cDataBaseName.ToLower()=="model") 
							{
								nCountAfterFilter++;
							}
							else if(cDataBaseName.ToLower()=="msdb") 
							{
								nCountAfterFilter++;
							}
							else if(cDataBaseName.ToLower()=="tempdb") 
							{
								nCountAfterFilter++;
							}
							else if(cDataBaseName.ToLower().StartsWith(cFilter))
							{
   								nCountAfterFilter++;
							}
   						}
						if(nCountAfterFilter>0)
  						{
  							aDataBases	= new string[nCountAfterFilter];
  							// Starting at -1 lets the pre-increment below write the first match at
  							// index 0.
  							nCountAfterFilter = -1;
							for (int i=0;i<nCountItems;i++)
							{
   								string cDataBaseName = oDataTable.Rows[i]["DATABASE_NAME"].ToString();
   								bool bInsert = false;
   								if(cDataBaseName.ToLower()=="master") 
								{
									bInsert = true;
								}
								else if(cDataBaseName.ToLower()=="model") 
								{
									bInsert = true;
								}
								else if(cDataBaseName.ToLower()=="msdb") 
								{
									bInsert = true;
								}
								else if(cDataBaseName.ToLower()=="tempdb") 
								{
									bInsert = true;
								}
								else if(cDataBaseName.ToLower().StartsWith(cFilter))
								{
   									bInsert = true;
								}
								if(bInsert) 
								{
  									nCountAfterFilter++;
  									aDataBases[nCountAfterFilter] = cDataBaseName;
								}
   							}
  						}
  					}
					oDataTable.Dispose();
					oDataTable=null;
				}
			}
			rcDataBase = cDataBase; // return original
    		return aDataBases;
		}
		public SqlConnection GetSqlConnection(bool bOpenCnn)
		{
			SqlConnection oConnection = null;
			// This call can show the login dialog. An empty string means the user cancelled, and
			// null is returned with no connection.
			string cCnnStr = GetConnectionString();
			if(cCnnStr.Length>0)
			{
   				oConnection = new SqlConnection(cCnnStr);
   				if(bOpenCnn)
   				{
	   				if(!OpenConnection(oConnection))
	   				{
						// Clearing the server makes IsOkParams fail on the next call, so the
						// dialog reappears for a new server instead of retrying the failed one.
						Server			= "";
	   					oConnection.Dispose();
	   					oConnection = null;
	   				}
	   			}
	  		}
     		return oConnection;
		}
		public bool OpenConnection(SqlConnection oConnection) 
		{
			bool bOpen = true;
			// An already open connection counts as success. On failure the error is shown in a
			// message box and false is returned instead of throwing.
			if(oConnection.State != ConnectionState.Open) 
			{   
  				try
  				{
					oConnection.Open();
  				}
  				catch(Exception oE)
  				{
  					MessageBox.Show(oE.Message,"Απέτυχε το Άνοιγμα της Σύνδεσης");
  					bOpen = false;
  				}
   			}
   			return bOpen;
		}
		public bool CloseConnection(SqlConnection oConnection)
		{
			bool bClose = true;
   			try  
   			{
				if(oConnection.State == ConnectionState.Open)
				{
					oConnection.Close();
				}
   			}
   			catch(Exception oE) 
   			{
  				MessageBox.Show(oE.Message,"Απέτυχε το Κλείσιμο της Σύνδεσης");
  				bClose = false;
  			}
   			return bClose;
		}
		#endregion Public Methodus

		#region Login Methodus
		public  bool CanSelectDBase
		{
			set   {roFrmLogin.CanSelectDBase		= value;}
			get{ return roFrmLogin.CanSelectDBase;}
		}	
		public  bool CanChangeAuthentication
		{
			set   {roFrmLogin.CanChangeAuthentication = value;}
			get{ return roFrmLogin.CanChangeAuthentication;}
		}
		public  bool CanChangeUserName
		{
			set   {roFrmLogin.CanChangeUserName		= value;}
			get{ return roFrmLogin.CanChangeUserName;}
		}
		public  bool CanChangePassword
		{
			set   {roFrmLogin.CanChangePassword		= value;}
			get{ return roFrmLogin.CanChangePassword;}
		}
		public  bool GetUserDBasesOnly
		{
			set   {roFrmLogin.GetUserDBasesOnly = value;}
			get{ return roFrmLogin.GetUserDBasesOnly;}
		}
		public  string DataBaseFilter
		{
			set   {roFrmLogin.DataBaseFilter	= value;}
			get{ return roFrmLogin.DataBaseFilter;}
		}

		/// <summary>
		/// Copies the current settings into the form, shows it modally and copies the results back
		/// only if Connect was pressed.
		/// </summary>
		public bool ShowLoginForm()
		{
			roFrmLogin.DataBase = rcDataBase;
			// With no database set, the user is allowed to pick one. The flag stays true on the
			// form afterwards.
			if(rcDataBase.Length==0)
			{
				CanSelectDBase=true;
			}
			roFrmLogin.Server 										= rcServer;
			if(rcIntegratedSecurity.ToUpper() == "FALSE" || rcIntegratedSecurity.ToUpper()=="NO")
			{
				roFrmLogin.UserName = rcUserName;
				roFrmLogin.Password = rcPassword;
				roFrmLogin.NTAuthentication = false;
			}
			else
			{
				roFrmLogin.UserName = "";
				roFrmLogin.Password = "";
				roFrmLogin.NTAuthentication = true;
			}
			roFrmLogin.ShowDialog();
			if(roFrmLogin.ConnectPress)
			{
				rcServer			= roFrmLogin.Server;
				if(roFrmLogin.NTAuthentication)
				{
					rcIntegratedSecurity= "SSPI";
					rcUserName			= "";
					rcPassword			= "";
				}
				else
				{
					rcIntegratedSecurity= "FALSE";
					rcUserName			= roFrmLogin.UserName;
					rcPassword			= roFrmLogin.Password;
				}
				// The database is taken from the form only when selection is allowed, and it goes
				// through the property so DataBaseChanged can fire.
				if(CanSelectDBase)
				{
					DataBase			= roFrmLogin.DataBase;
				}
			}
			else
			{
				// On cancel the server, credentials and database are cleared and the form's lists
				// are emptied. Clearing the database raises DataBaseChanged if it was not already
				// empty. The integrated-security setting is kept.
				rcServer			= "" ;
				rcUserName			= "";
				rcPassword		 	= "";
				DataBase			= "" ;
				roFrmLogin.ServerItems = new String[0];
				roFrmLogin.DataBaseItems = new String[0];
			}
			return roFrmLogin.ConnectPress;
		}
		public Frm_SqlLogin LoginForm
		{
			get{ return roFrmLogin;}
		}
		#endregion Login Methodus

		#region Clone
		public SqlConnectionString Clone()
		{
			// The copy gets its own new login form. Only the options listed here are carried over.
			return(new SqlConnectionString()
			{
				CanChangeAuthentication = this.CanChangeAuthentication,
				CanChangeUserName = this.CanChangeUserName,
				CanChangePassword = this.CanChangePassword,
				CanSelectDBase = this.CanSelectDBase,
				ConnectTimeout = this.ConnectTimeout,
				DataBase = this.DataBase,
				DataBaseFilter = this.DataBaseFilter,
				GetUserDBasesOnly = this.GetUserDBasesOnly,
				IntegratedSecurity = this.IntegratedSecurity,
				PacketSize = this.PacketSize,
				Password = this.Password,
				PersistSecurityInfo = this.PersistSecurityInfo,
				Server = this.Server,
				UserName = this.UserName
			});
		}

		#endregion Clone

		#region Private

		/// <summary>
		/// Returns true only with a server and a database, plus a user name and password when
		/// integrated security is "FALSE"/"NO". In integrated mode it also clears any stored user
		/// name and password as a side effect.
		/// </summary>
		private bool IsOkParams()
		{
			bool bIsOkParams = false;
			if(Server.Length>0)
			{
				if(IntegratedSecurity.ToUpper()=="FALSE" || IntegratedSecurity.ToUpper()=="NO")
				{
					if(UserName.Length>0 && Password.Length>0 && DataBase.Length>0)
					{
						bIsOkParams = true;
					}
				}
				else
				{
					UserName = "";
					Password = "";
					if(DataBase.Length>0)
					{
						bIsOkParams = true;
					}
				}
			}
			return bIsOkParams;
		}

		#endregion Private

		#region SqlConnectionString Event DataBaseChanged
		public event System.EventHandler DataBaseChanged;
		protected virtual void OnDataBaseChanged()
		{
			// The handler is read twice, so a subscriber removed between the check and the call
			// would leave a null delegate.
			if(DataBaseChanged != null)
			{
				DataBaseChanged(this, System.EventArgs.Empty);
			}
		}
		#endregion SqlConnectionString Event DataBaseChanged

		#region Dispose

		public void Dispose()
		{
			Dispose(true);
			GC.SuppressFinalize(this); // Remove to Finalize Queue
		}
		/// <summary>
		/// Work is done only when called with true. The disposed flag is set only on that path, so
		/// a call with false does nothing and leaves a later call with true free to close the form.
		/// </summary>
		protected virtual void Dispose(bool bDisposAll) {
				if (!rbDisposed){
					if(bDisposAll){
						roFrmLogin.Close();
						roFrmLogin.Dispose();
						roFrmLogin = null;
						rbDisposed = true;
					}
				}
			}
		#endregion Dispose
	}
}
