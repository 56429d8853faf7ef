/*
 * Maps the SQL Server table [Προγράμματος Χρήσεις] onto an object that holds a current copy and an
 * original snapshot of each column. It builds literal SQL text from those values and runs select,
 * insert, update, delete, count, paging and copy commands through one shared SqlCommand and
 * SqlDataAdapter. Each database method opens the connection only when it finds it closed, attaches
 * the caller's transaction while it is still live, and reports errors in message boxes, returning
 * -1 or false instead of throwing. Update and Delete match rows on the original snapshot when
 * change checking is on, so the snapshot must be refreshed after each load or save. On top of
 * this, IsApplicationLock keeps usage counters in the row with code 1, guards them with a checksum
 * column, and asks for an unlock code through a dialog when the count runs out or the checksum
 * fails, before saving the row in a serializable transaction.
 */
namespace AlnoLin.Program
{
    using System;
    using System.Data;
    using System.Data.SqlClient;
    using System.Windows.Forms;
    using AlnoLin.General;
    using AlnoLin.General.Format;
    using AlnoLin.Data;
    using AlnoLin.Data.SqlClient;
    using Format = AlnoLin.General.Format;
    using Convert = System.Convert;

    /// <summary>
    /// The DbTable Προγράμματος_Χρήσεις
    /// </summary>
    public class Προγράμματος_Χρήσεις
    {
		//********************************************************************************************************************
		//********** start of static region
		//********* start of static functions

		internal static string DBTableName
		{
			// Bracketed because the table name contains a space; the same literal is repeated in
			// every SQL string below, so a rename must touch all of them.
			get
			{
				return "[Προγράμματος Χρήσεις]" ;
			}
		}

		/// <summary>
		/// Column list without a WHERE clause; GetSelectText appends the key filter, while Fill and
		/// RecordsReader use it as it stands to read every row.
		/// </summary>
		internal static string GetSelectTextBase()
		{
			string stRet = 
				@"SELECT 
                       Κωδικός_Προγ_Χρήσης, 
                       Ημερομηνία_Τελ_Ελέγχου, 
                       Ημερομηνία_Τελ_Χρήσης, 
                       Χρήσεις_Ημέρας, 
                       Σύνολο_Χρήσεων, 
                       Ακεραιότητα_Πεδίων 
                  FROM [Προγράμματος Χρήσεις]" ;

			return stRet ;
		}

		//********* end of static functions
		//**********   end of static region
		//********************************************************************************************************************

		//********************************************************************************************************************
		//********** start of private region
		//********* start of private variable definitions

		private System.Data.SqlClient.SqlConnection	robConnection ;
		/// <summary>
		/// Connection and transaction come from the caller and Dispose releases neither. The
		/// adapter, command and table below are created once in InitVars and shared by every
		/// database method, each of which sets the command text before running it.
		/// </summary>
		private System.Data.SqlClient.SqlTransaction	robTransaction ;
		private System.Data.SqlClient.SqlDataAdapter	robExecAdapter ;
		private System.Data.SqlClient.SqlCommand		robExecCommand ;
		private System.Data.DataTable					robExecTable ;
		/// <summary>
		/// Starts true in InitVars; while true, Update and Delete match on all original column
		/// values and a zero row count is reported as a change by another user.
		/// </summary>
		private bool									rboDBCheckForChanges ;
		private bool									rboDisposed ;

		/// <summary>
		/// Key used in key-only WHERE clauses; the Κωδικός_Προγ_Χρήσης setter copies each new value
		/// here, but it can also be set on its own, as IsApplicationLock does before calling
		/// FindByKeyValue.
		/// </summary>
		private int			rinKey_Κωδικός_Προγ_Χρήσης ;
		private int			rinΚωδικός_Προγ_Χρήσης ;
		private System.DateTime	rDaΗμερομηνία_Τελ_Ελέγχου ;
		private System.DateTime	rDaΗμερομηνία_Τελ_Χρήσης ;
		private int			rinΧρήσεις_Ημέρας ;
		private int			rinΣύνολο_Χρήσεων ;
		private long			rloΑκεραιότητα_Πεδίων ;

		/// <summary>
		/// Snapshot of the last loaded or saved values: CreateWhereValues compares against it,
		/// CancelChanges restores from it, and the Original* properties expose it read-only.
		/// </summary>
		private int			rinOrgnlΚωδικός_Προγ_Χρήσης ;
		private System.DateTime	rDaOrgnlΗμερομηνία_Τελ_Ελέγχου ;
		private System.DateTime	rDaOrgnlΗμερομηνία_Τελ_Χρήσης ;
		private int			rinOrgnlΧρήσεις_Ημέρας ;
		private int			rinOrgnlΣύνολο_Χρήσεων ;
		private long			rloOrgnlΑκεραιότητα_Πεδίων ;

		//********* end of private variable definitions

		//********* start of private constructors and destructors

		public Προγράμματος_Χρήσεις()
		{
			// InitVars must run before the connection setter in the other constructors, because
			// that setter uses the command, adapter and table it creates.
			InitVars();
		}

		public Προγράμματος_Χρήσεις( SqlConnection oSqlCnn ) : this()
		{
			Connection = oSqlCnn ;
		}

		/// <summary>
		/// The transaction is stored before the connection so that the connection setter already
		/// finds it and attaches it to the schema query.
		/// </summary>
		public Προγράμματος_Χρήσεις( SqlConnection oSqlCnn, SqlTransaction oSqlTrans ) : this()
		{
			Transaction = oSqlTrans ;
			Connection = oSqlCnn ;
		}

		//********* end of private constructors and destructors

		//********* start of private procedures and functions

		private void InitVars()
		{
			robExecAdapter = new SqlDataAdapter() ;
			robExecCommand = new SqlCommand() ;
			robExecTable = new DataTable("Προγράμματος_Χρήσεις") ;
			// Change checking is on by default, so updates and deletes match on every column
			// unless a caller turns it off.
			rboDBCheckForChanges = true ;
			rboDisposed = false ;

			SetPropertyValuesToDefault() ;
			// After the defaults the snapshot holds the same zeros and DateTime.MinValue values,
			// so CancelChanges on a fresh object returns to them.
			SetOriginalValuesToCurrentValues() ;
		}

		private void SetPropertyValuesToDefault()
		{
			rinKey_Κωδικός_Προγ_Χρήσης = 0 ;
			rinΚωδικός_Προγ_Χρήσης = 0 ;
			rDaΗμερομηνία_Τελ_Ελέγχου = DateTime.MinValue ;
			rDaΗμερομηνία_Τελ_Χρήσης = DateTime.MinValue ;
			rinΧρήσεις_Ημέρας = 0 ;
			rinΣύνολο_Χρήσεων = 0 ;
			rloΑκεραιότητα_Πεδίων = 0 ;
		}

		/// <summary>
		/// Builds the VALUES list in the same column order as the column list in GetInsertText,
		/// formatting each value with Format.Field.ToSqlString for the MsSqlOleDb provider; adding
		/// a column means editing both places in step.
		/// </summary>
		private string CreateInsertValues()
		{
			string stRet = "" ;
            
			stRet = stRet + Format.Field.ToSqlString( Κωδικός_Προγ_Χρήσης, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", " + Format.Field.ToSqlString( Ημερομηνία_Τελ_Ελέγχου, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", " + Format.Field.ToSqlString( Ημερομηνία_Τελ_Χρήσης, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", " + Format.Field.ToSqlString( Χρήσεις_Ημέρας, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", " + Format.Field.ToSqlString( Σύνολο_Χρήσεων, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", " + Format.Field.ToSqlString( Ακεραιότητα_Πεδίων, ProviderType.MsSqlOleDb, false ) ;

			return stRet ;
		}

		/// <summary>
		/// Builds the SET list for GetUpdateText and writes every column, including the key, so
		/// changing Κωδικός_Προγ_Χρήσης before Update moves the matched row to the new code.
		/// </summary>
		private string CreateUpdateValues()
		{
			string stRet = "" ;

			stRet = stRet + "Κωδικός_Προγ_Χρήσης = " + Format.Field.ToSqlString( Κωδικός_Προγ_Χρήσης, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", Ημερομηνία_Τελ_Ελέγχου = " + Format.Field.ToSqlString( Ημερομηνία_Τελ_Ελέγχου, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", Ημερομηνία_Τελ_Χρήσης = " + Format.Field.ToSqlString( Ημερομηνία_Τελ_Χρήσης, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", Χρήσεις_Ημέρας = " + Format.Field.ToSqlString( Χρήσεις_Ημέρας, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", Σύνολο_Χρήσεων = " + Format.Field.ToSqlString( Σύνολο_Χρήσεων, ProviderType.MsSqlOleDb, false ) ;
			stRet = stRet + ", Ακεραιότητα_Πεδίων = " + Format.Field.ToSqlString( Ακεραιότητα_Πεδίων, ProviderType.MsSqlOleDb, false ) ;

			return stRet ;
		}

		/// <summary>
		/// With change checking on and bForOriginalValues true, the condition requires each column
		/// to equal its snapshot value; in every other case it matches only
		/// Key_Κωδικός_Προγ_Χρήσης. GetSelectText passes false and so always searches by key, while
		/// GetUpdateText and GetDeleteText pass true.
		/// </summary>
		private string CreateWhereValues( bool bForOriginalValues )
		{
			string stRet = "" ;

			// create where condition
			if ( DBCheckForChanges && bForOriginalValues != false )
			{
				// all fields will be checked
				stRet = stRet + "( Κωδικός_Προγ_Χρήσης = " + Format.Field.ToSqlString( rinOrgnlΚωδικός_Προγ_Χρήσης, ProviderType.MsSqlOleDb, false ) + " ) AND " ;
				stRet = stRet + "( Ημερομηνία_Τελ_Ελέγχου = " + Format.Field.ToSqlString( rDaOrgnlΗμερομηνία_Τελ_Ελέγχου, ProviderType.MsSqlOleDb, false ) + " ) AND " ;
				stRet = stRet + "( Ημερομηνία_Τελ_Χρήσης = " + Format.Field.ToSqlString( rDaOrgnlΗμερομηνία_Τελ_Χρήσης, ProviderType.MsSqlOleDb, false ) + " ) AND " ;
				stRet = stRet + "( Χρήσεις_Ημέρας = " + Format.Field.ToSqlString( rinOrgnlΧρήσεις_Ημέρας, ProviderType.MsSqlOleDb, false ) + " ) AND " ;
				stRet = stRet + "( Σύνολο_Χρήσεων = " + Format.Field.ToSqlString( rinOrgnlΣύνολο_Χρήσεων, ProviderType.MsSqlOleDb, false ) + " ) AND " ;
				stRet = stRet + "( Ακεραιότητα_Πεδίων = " + Format.Field.ToSqlString( rloOrgnlΑκεραιότητα_Πεδίων, ProviderType.MsSqlOleDb, false ) + " )" ;

				return stRet ;
			}

			// only key fields will be checked
			stRet = stRet + "( Κωδικός_Προγ_Χρήσης = " + Format.Field.ToSqlString( Key_Κωδικός_Προγ_Χρήσης, ProviderType.MsSqlOleDb, false ) + " )" ;

			// The key-only branch reads the key property rather than the snapshot, so it follows
			// whatever key is current at the time of the call.
			return stRet ;
		}

		/// <summary>
		/// Returns false without touching any value when a BeforeSetValues handler sets Cancel;
		/// otherwise copies the row and raises AfterSetValues.
		/// </summary>
		private bool SetPropertiesFromRow( DataRow oRow )
		{
			// raise BeforeSetValues event
			CancelEventArgs oRetCancel = new CancelEventArgs( false ) ;
			OnBeforeSetValues( oRetCancel ) ;

			bool boRet = ! oRetCancel.Cancel ;
			if ( boRet )
			{
				// A deleted row's current values can't be read, so the properties fall back to
				// defaults; ReadOriginalValuesFromRow then takes the row's original version for
				// the snapshot.
				if ( oRow.RowState == DataRowState.Deleted )
				{
					SetPropertyValuesToDefault() ;
				}
				else
				{
					// The direct casts expect int, datetime and bigint columns holding non-null
					// values; a DBNull in any of them throws InvalidCastException here.
					Κωδικός_Προγ_Χρήσης = (Int32)(oRow["Κωδικός_Προγ_Χρήσης"]) ;
					Ημερομηνία_Τελ_Ελέγχου = (DateTime)oRow["Ημερομηνία_Τελ_Ελέγχου"] ;
					Ημερομηνία_Τελ_Χρήσης = (DateTime)oRow["Ημερομηνία_Τελ_Χρήσης"] ;
					Χρήσεις_Ημέρας = (Int32)(oRow["Χρήσεις_Ημέρας"]) ;
					Σύνολο_Χρήσεων = (Int32)(oRow["Σύνολο_Χρήσεων"]) ;
					Ακεραιότητα_Πεδίων = (Int64)(oRow["Ακεραιότητα_Πεδίων"]) ;
				}

				// raise AfterSetValues event
				OnAfterSetValues() ;
			}

			return boRet ;
		}

		/// <summary>
		/// Called after a successful load or save, so the next Update or Delete compares against
		/// the values the database now holds.
		/// </summary>
		private void SetOriginalValuesToCurrentValues()
		{
			rinOrgnlΚωδικός_Προγ_Χρήσης = Κωδικός_Προγ_Χρήσης ;
			rDaOrgnlΗμερομηνία_Τελ_Ελέγχου = Ημερομηνία_Τελ_Ελέγχου ;
			rDaOrgnlΗμερομηνία_Τελ_Χρήσης = Ημερομηνία_Τελ_Χρήσης ;
			rinOrgnlΧρήσεις_Ημέρας = Χρήσεις_Ημέρας ;
			rinOrgnlΣύνολο_Χρήσεων = Σύνολο_Χρήσεων ;
			rloOrgnlΑκεραιότητα_Πεδίων = Ακεραιότητα_Πεδίων ;
		}

		/// <summary>
		/// Uses the row's Original version when it has one, which for a loaded row that was then
		/// edited or deleted holds the last accepted values. A newly added row has no original
		/// version, so its current values become the snapshot.
		/// </summary>
		private void ReadOriginalValuesFromRow( DataRow oRow )
		{
			DataRowVersion oDataRowVersion = DataRowVersion.Current ;
			if ( oRow.HasVersion( DataRowVersion.Original ) )
			{
				oDataRowVersion = DataRowVersion.Original ;
			}

			rinOrgnlΚωδικός_Προγ_Χρήσης = (Int32)(oRow["Κωδικός_Προγ_Χρήσης", oDataRowVersion]) ;
			rDaOrgnlΗμερομηνία_Τελ_Ελέγχου = (DateTime)oRow["Ημερομηνία_Τελ_Ελέγχου", oDataRowVersion] ;
			rDaOrgnlΗμερομηνία_Τελ_Χρήσης = (DateTime)oRow["Ημερομηνία_Τελ_Χρήσης", oDataRowVersion] ;
			rinOrgnlΧρήσεις_Ημέρας = (Int32)(oRow["Χρήσεις_Ημέρας", oDataRowVersion]) ;
			rinOrgnlΣύνολο_Χρήσεων = (Int32)(oRow["Σύνολο_Χρήσεων", oDataRowVersion]) ;
			rloOrgnlΑκεραιότητα_Πεδίων = (Int64)(oRow["Ακεραιότητα_Πεδίων", oDataRowVersion]) ;
		}

		//********* end of private procedures and functions

		
		//********* end of private region
		//**********   end of private region
		//********************************************************************************************************************

		//********************************************************************************************************************
		//********** start of internal region
		//********* start of properties and procedures/functions

		internal System.Data.SqlClient.SqlConnection Connection
		{
			get
			{
				return robConnection ;
			}
			// Assigning a connection repoints the shared command, attaches a live transaction and
			// reloads the column schema into robExecTable. A failure is shown in a message box,
			// and the new connection stays assigned.
			set
			{
				Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;
				try
				{
					robConnection = value ;

					// set command
					robExecCommand.Connection = robConnection ;
					// At this point GetSelectText filters on Key_Κωδικός_Προγ_Χρήσης, which is 0
					// right after construction.
					robExecCommand.CommandText = GetSelectText() ;
					if ( IsTransactionActive() )
					{
						robExecCommand.Transaction = Transaction ;
					}

					// set adapter
					robExecAdapter.SelectCommand = robExecCommand ;

					// fill schema table information
					robExecTable.Clear() ;
					// SchemaType.Source takes the column definitions from the database, so
					// GetSchemaTable can later return an empty table of the right shape.
					robExecAdapter.FillSchema( robExecTable, SchemaType.Source ) ;
				}
				catch ( Exception oExc )
				{
					// Switches back to the default cursor so the error box isn't shown under the
					// wait cursor.
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Δεν μπορεί να διαβαστεί η δομή του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}
				// Restores the cursor that SetFormCursor returned before the work began, on both
				// the success path and the error path.
				ProgramUtils.SetFormCursor( oMessCur ) ;
			}
		}

		internal System.Data.SqlClient.SqlTransaction Transaction
		{
			get
			{
				return robTransaction ;
			}
			set
			{
				robTransaction = value ;
			}
		}

		/// <summary>
		/// A transaction counts as active only while its Connection is set; SqlTransaction clears
		/// it after Commit or Rollback, so a finished transaction stops being attached to commands.
		/// </summary>
		internal bool IsTransactionActive()
		{
			bool boRet = false ;

			if ( robTransaction != null && robTransaction.Connection != null )
			{
				boRet = true ;
			}

			return boRet ;
		}

		internal bool DBCheckForChanges
		{
			get
			{
				return rboDBCheckForChanges ;
			}
			set
			{
				rboDBCheckForChanges = value ;
			}
		}

		/// <summary>
		/// Clone copies the structure loaded by the connection setter but none of the rows.
		/// </summary>
		internal System.Data.DataTable GetSchemaTable()
		{
			return robExecTable.Clone() ;
		}

		internal string SelectText
		{
			get
			{
				return GetSelectTextBase() ;
			}
		}

		/// <summary>
		/// The WHERE clause holds only the key comparison, whatever the setting of
		/// DBCheckForChanges.
		/// </summary>
		internal string GetSelectText()
		{
			string stRet = SelectText + " WHERE ( " + CreateWhereValues( false ) + " )" ;
			return stRet ;
		}

		/// <summary>
		/// Values are embedded as literal text produced by Format.Field.ToSqlString rather than as
		/// command parameters.
		/// </summary>
		internal string GetInsertText()
		{
			string stRet = 
				@"INSERT INTO [Προγράμματος Χρήσεις] 
                            ( 
                              Κωδικός_Προγ_Χρήσης, 
                              Ημερομηνία_Τελ_Ελέγχου, 
                              Ημερομηνία_Τελ_Χρήσης, 
                              Χρήσεις_Ημέρας, 
                              Σύνολο_Χρήσεων, 
                              Ακεραιότητα_Πεδίων 
                            ) 
                            VALUES ( " + CreateInsertValues() + " )" ;

			return stRet ;
		}

		internal string GetUpdateText()
		{
			// With change checking on, the WHERE clause compares all original values, so a row
			// changed since it was loaded matches nothing and ExecuteNonQuery returns 0.
			string stRet = "UPDATE [Προγράμματος Χρήσεις] SET " + CreateUpdateValues() + "  WHERE ( " + CreateWhereValues( true ) + " )" ;
			return stRet ;
		}

		internal string GetDeleteText()
		{
			string stRet = "DELETE FROM [Προγράμματος Χρήσεις] WHERE ( " + CreateWhereValues( true ) + " )" ;
			return stRet ;
		}

		/// <summary>
		/// Runs the key select into robExecTable only to see whether a row comes back; unlike
		/// FindByKeyValue, it leaves the properties and the snapshot unchanged.
		/// </summary>
		internal bool ExistKeyValue()
		{
			// set command
			robExecCommand.CommandText = GetSelectText() ;

			// set adapter
			robExecAdapter.SelectCommand = robExecCommand ;

			bool boRet = false ;

			Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;
			try
			{
				//Does Connection closed ?
				bool boNeedClose = false ;
				// Opens the connection only if it was closed and remembers doing so, so a
				// connection the caller left open is still open afterwards.
				if ( robConnection.State == ConnectionState.Closed )
				{
					// no, open it
					robConnection.Open() ;
					boNeedClose = true ;
				}
			
				// clear table
				robExecTable.Rows.Clear() ;
				// Rows.Clear followed by AcceptChanges empties the shared table, so the row count
				// below reflects only this query.
				robExecTable.AcceptChanges() ;

				if ( IsTransactionActive() )
				{
					robExecCommand.Transaction = Transaction ;
				}

				// exec command
				try
				{
					// fill table
					robExecAdapter.Fill( robExecTable ) ;

					// values exist for this record key
					if ( robExecTable.Rows.Count > 0 )
					{
						boRet = true ;
					}
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Δεν μπορεί να διαβαστεί η εγγραφή του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}

				// The inner catch keeps command errors from skipping this close step; errors from
				// Open itself land in the outer catch.
				if ( boNeedClose )
				{
					// close it
					robConnection.Close() ;
				}
			}
			catch ( Exception oExc )
			{
				ProgramUtils.SetFormCursor( Cursors.Default ) ;
				MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την ανάγνωση εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
			}
			ProgramUtils.SetFormCursor( oMessCur ) ;

			return boRet ;
		}

		/// <summary>
		/// Each message is shown only when it is non-empty; passing null throws on the Length
		/// check.
		/// </summary>
		internal bool ExistKeyValue( string stMessIfExist, string stMessIfNotExist )
		{
			// find record
			bool boRet = ExistKeyValue() ;

			// exist
			if ( boRet )
			{
				if ( stMessIfExist.Length > 0 )
				{
					MessageBox.Show( stMessIfExist, "Αναζήτηση εγγραφής", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
				}
			}
			// not exist
			else
			{
				if ( stMessIfNotExist.Length > 0 )
				{
					MessageBox.Show( stMessIfNotExist, "Αναζήτηση εγγραφής", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
				}
			}

			return boRet ;
		}

		/// <summary>
		/// Loads the row whose code equals Key_Κωδικός_Προγ_Χρήσης into the properties and resets
		/// the snapshot to it. Returns false when no row comes back, when BeforeSetValues cancels,
		/// or when the query fails; in each of those cases the properties keep their previous
		/// values.
		/// </summary>
		internal bool FindByKeyValue()
		{
			// set command
			robExecCommand.CommandText = GetSelectText() ;

			// set adapter
			robExecAdapter.SelectCommand = robExecCommand ;

			bool boRet = false ;

			Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;
			try
			{
				//Does Connection closed ?
				bool boNeedClose = false ;
				if ( robConnection.State == ConnectionState.Closed )
				{
					// no, open it
					robConnection.Open() ;
					boNeedClose = true ;
				}
			
				// clear table
				robExecTable.Rows.Clear() ;
				robExecTable.AcceptChanges() ;

				if ( IsTransactionActive() )
				{
					robExecCommand.Transaction = Transaction ;
				}

				// exec command
				try
				{
					// fill table
					robExecAdapter.Fill( robExecTable ) ;

					// values exist for this record key
					if ( robExecTable.Rows.Count > 0 )
					{
						// Only the first returned row is used.
						boRet = SetPropertiesFromRow( robExecTable.Rows[0] ) ;
						if ( boRet )
						{
							// Syncing the snapshot here is what lets a following Update or Delete
							// match this row under change checking.
							SetOriginalValuesToCurrentValues() ;
						}
					}
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Δεν μπορεί να διαβαστεί η εγγραφή του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}

				if ( boNeedClose )
				{
					// close it
					robConnection.Close() ;
				}
			}
			catch ( Exception oExc )
			{
				ProgramUtils.SetFormCursor( Cursors.Default ) ;
				MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την ανάγνωση εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
			}
			ProgramUtils.SetFormCursor( oMessCur ) ;

			return boRet ;
		}

		internal bool FindByKeyValue( string stMessIfFound, string stMessIfNotFound )
		{
			// find record
			bool boRet = FindByKeyValue() ;

			// found
			if ( boRet )
			{
				if ( stMessIfFound.Length > 0 )
				{
					MessageBox.Show( stMessIfFound, "Αναζήτηση εγγραφής", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
				}
			}
			// not found
			else
			{
				if ( stMessIfNotFound.Length > 0 )
				{
					MessageBox.Show( stMessIfNotFound, "Αναζήτηση εγγραφής", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
				}
			}

			return boRet ;
		}

		/// <summary>
		/// Reads every row of the table, with no key filter, into the caller's table and returns
		/// the count reported by the adapter, or -1 when opening or reading fails.
		/// </summary>
		internal int Fill( System.Data.DataTable oDataTableToFill )
		{
			Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;
			int inRet = -1 ;

			// try to fill
			try
			{
				// set command
				robExecCommand.CommandText = SelectText ;

				// set adapter
				robExecAdapter.SelectCommand = robExecCommand ;

				//Does Connection closed ?
				bool boNeedClose = false ;
				if ( robConnection.State == ConnectionState.Closed )
				{
					// no, open it
					robConnection.Open() ;
					boNeedClose = true ;
				}
			
				if ( IsTransactionActive() )
				{
					robExecCommand.Transaction = Transaction ;
				}

				// exec command
				try
				{
					// The caller's table isn't cleared first, so the fetched rows are added to any
					// rows it already holds.
					inRet = robExecAdapter.Fill( oDataTableToFill ) ;
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Δεν μπορούν να διαβαστούν οι εγγραφές του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}

				if ( boNeedClose )
				{
					// close it
					robConnection.Close() ;
				}
			}
			catch ( Exception oExc )
			{
				ProgramUtils.SetFormCursor( Cursors.Default ) ;
				MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την ανάγνωση εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
			}
			ProgramUtils.SetFormCursor( oMessCur ) ;

			return inRet ;
		}

		/// <summary>
		/// Sets the current values and then the snapshot from the same row, so an edited DataRow
		/// yields new values in SET and old values in WHERE; this is how BatchUpdate turns row
		/// versions into UPDATE and DELETE statements.
		/// </summary>
		internal bool ReadValuesFrom( System.Data.DataRow oRow )
		{
			bool boRet = SetPropertiesFromRow( oRow ) ;
			if ( boRet )
			{
				ReadOriginalValuesFromRow( oRow ) ;
			}

			return boRet ;
		}

		/// <summary>
		/// Copies values from edit fields matched by DBFieldName, ignoring names that match no
		/// column and leaving the snapshot as it was. Each GetValue result is unboxed directly, so
		/// it must already be exactly an int, a DateTime or a long.
		/// </summary>
		internal bool ReadValuesFrom( FieldEditCollection oFieldEditColl )
		{
			// raise BeforeSetValues event
			CancelEventArgs oRetCancel = new CancelEventArgs( false ) ;
			OnBeforeSetValues( oRetCancel ) ;

			bool boRet = ! oRetCancel.Cancel ;
			if ( boRet )
			{
				for ( int inC = 0 ; inC < oFieldEditColl.Count ; inC++ )
				{
					switch ( oFieldEditColl[inC].DBFieldName )
					{
						case "Κωδικός_Προγ_Χρήσης" :
							Κωδικός_Προγ_Χρήσης = (int)oFieldEditColl[inC].GetValue() ;
							break ;
						case "Ημερομηνία_Τελ_Ελέγχου" :
							Ημερομηνία_Τελ_Ελέγχου = (DateTime)oFieldEditColl[inC].GetValue() ;
							break ;
						case "Ημερομηνία_Τελ_Χρήσης" :
							Ημερομηνία_Τελ_Χρήσης = (DateTime)oFieldEditColl[inC].GetValue() ;
							break ;
						case "Χρήσεις_Ημέρας" :
							Χρήσεις_Ημέρας = (int)oFieldEditColl[inC].GetValue() ;
							break ;
						case "Σύνολο_Χρήσεων" :
							Σύνολο_Χρήσεων = (int)oFieldEditColl[inC].GetValue() ;
							break ;
						case "Ακεραιότητα_Πεδίων" :
							Ακεραιότητα_Πεδίων = (long)oFieldEditColl[inC].GetValue() ;
							break ;
					}
				}

				// raise AfterSetValues event
				OnAfterSetValues() ;
			}

			return boRet ;
		}

		/// <summary>
		/// Writes only the columns present in the row's table, so a row from a narrower table
		/// receives just its own columns.
		/// </summary>
		internal void WriteValuesTo( System.Data.DataRow oRow )
		{
			for ( int inC = 0 ; inC < oRow.Table.Columns.Count ; inC++ )
			{
				switch ( oRow.Table.Columns[inC].ColumnName )
				{
					case "Κωδικός_Προγ_Χρήσης" :
						oRow["Κωδικός_Προγ_Χρήσης"] = Κωδικός_Προγ_Χρήσης ;
						break ;
					case "Ημερομηνία_Τελ_Ελέγχου" :
						oRow["Ημερομηνία_Τελ_Ελέγχου"] = Ημερομηνία_Τελ_Ελέγχου ;
						break ;
					case "Ημερομηνία_Τελ_Χρήσης" :
						oRow["Ημερομηνία_Τελ_Χρήσης"] = Ημερομηνία_Τελ_Χρήσης ;
						break ;
					case "Χρήσεις_Ημέρας" :
						oRow["Χρήσεις_Ημέρας"] = Χρήσεις_Ημέρας ;
						break ;
					case "Σύνολο_Χρήσεων" :
						oRow["Σύνολο_Χρήσεων"] = Σύνολο_Χρήσεων ;
						break ;
					case "Ακεραιότητα_Πεδίων" :
						oRow["Ακεραιότητα_Πεδίων"] = Ακεραιότητα_Πεδίων ;
						break ;
				}
			}
		}   

		/// <summary>
		/// Mirror of ReadValuesFrom for edit fields: each current property value is pushed into the
		/// field with the same DBFieldName.
		/// </summary>
		internal void WriteValuesTo( FieldEditCollection oFieldEditColl )
		{
			for ( int inC = 0 ; inC < oFieldEditColl.Count ; inC++ )
			{
				switch ( oFieldEditColl[inC].DBFieldName )
				{
					case "Κωδικός_Προγ_Χρήσης" :
						oFieldEditColl[inC].SetValue( Κωδικός_Προγ_Χρήσης ) ;
						break ;
					case "Ημερομηνία_Τελ_Ελέγχου" :
						oFieldEditColl[inC].SetValue( Ημερομηνία_Τελ_Ελέγχου ) ;
						break ;
					case "Ημερομηνία_Τελ_Χρήσης" :
						oFieldEditColl[inC].SetValue( Ημερομηνία_Τελ_Χρήσης ) ;
						break ;
					case "Χρήσεις_Ημέρας" :
						oFieldEditColl[inC].SetValue( Χρήσεις_Ημέρας ) ;
						break ;
					case "Σύνολο_Χρήσεων" :
						oFieldEditColl[inC].SetValue( Σύνολο_Χρήσεων ) ;
						break ;
					case "Ακεραιότητα_Πεδίων" :
						oFieldEditColl[inC].SetValue( Ακεραιότητα_Πεδίων ) ;
						break ;
				}
			}
		}


		/// <summary>
		/// Copies rows from another adapter into this table page by page. Each page is loaded into
		/// a temporary DataSet, and every row is read into the properties and written with Insert.
		/// Returns the number of rows read so far, or -1 after the first failed insert or read;
		/// rows inserted before a failure are not undone here.
		/// </summary>
		internal int CopyRecordsFrom( System.Data.SqlClient.SqlDataAdapter oReadRecAdapt, int inReadRecGroup )
		{
			Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;
			int inRet = -1 ;

			try
			{
				//Does Connection closed ?
				bool boNeedClose = false ;
				if ( robConnection.State == ConnectionState.Closed )
				{
					// no, open it
					robConnection.Open() ;
					boNeedClose = true ;
				}
			
				if ( IsTransactionActive() )
				{
					robExecCommand.Transaction = Transaction ;
				}

				// create table to save records
				DataSet oTableDestin = new DataSet() ;
				oTableDestin.Tables.Add( new DataTable( "[Προγράμματος Χρήσεις]" ) ) ;

				// try to fill
				bool boErrYes = false ;
				int inLastRec = 0 ;
				if ( inReadRecGroup < 1 )
				{
					// A group size below 1 falls back to 100 rows per page.
					inReadRecGroup = 100 ;
				}
				// ReadRec holds the size of the current page; each Fill call with a start index
				// runs the source query again, skips inLastRec rows and keeps up to inReadRecGroup
				// of the rest.
				int ReadRec = 0 ;

				// Example with 250 source rows and a group of 100: the passes read 100, 100, 50
				// and 0 rows, CopiedRecords fires with totals 100, 200, 250 and 250, and the
				// method returns 250; the empty pass ends the loop.
				do
				{
					// clear table
					oTableDestin.Tables[0].Clear() ;

					// exec command
					try
					{
						// read records
						ReadRec = oReadRecAdapt.Fill( oTableDestin, inLastRec, inReadRecGroup, oTableDestin.Tables[0].TableName ) ;

						// insert all readed records to database
						for ( int inC = 0 ; inC < ReadRec ; inC++ )
						{
							// A row whose BeforeSetValues is cancelled is skipped without a
							// message but still counted in the returned total.
							bool boRet = ReadValuesFrom( oTableDestin.Tables[0].Rows[inC] ) ;
							if ( boRet )
							{
								boRet = Insert() ;
								if ( ! boRet )
								{
									ProgramUtils.SetFormCursor( Cursors.Default ) ;
									MessageBox.Show( "Η αποθήκευση των νέων εγγραφών για την αντιγραφή του πίνακα δεν ήταν δυνατή.", "Αντιγραφή εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
									boErrYes = true ;
									break ;
								}
							}
						}
						// The inner break only leaves the row loop; this check carries the failure
						// out of the page loop with -1.
						if ( boErrYes )
						{
							inRet = -1 ;
							break ;
						}

						// we just readed a number of records
						inLastRec = inLastRec + ReadRec ;

						// return the last readed record number
						inRet = inLastRec ;

						// raise CopiedRecords event
						ValuesStoreEventArgs oValuesToStore = new ValuesStoreEventArgs( inRet, ReadRec ) ;
						OnCopiedRecords( oValuesToStore ) ;
					}
					catch ( Exception oExc )
					{
						ProgramUtils.SetFormCursor( Cursors.Default ) ;
						MessageBox.Show( oExc.Message, "Δεν μπορούν να διαβαστούν οι εγγραφές για την αντιγραφή εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
						inRet = -1 ;
						break ;
					}
				} while ( ReadRec > 0 ) ;

				oTableDestin.Dispose() ;

				if ( boNeedClose )
				{
					// close it
					robConnection.Close() ;
				}
			}
			catch ( Exception oExc )
			{
				ProgramUtils.SetFormCursor( Cursors.Default ) ;
				MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την αντιγραφή εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				inRet = -1 ;
			}
			ProgramUtils.SetFormCursor( oMessCur ) ;

			return inRet ;
		}


		internal int RecordsReader( int inReadRecGroup )
		{
			// Reads all rows of this table through RecordsReader, using the unfiltered select
			// text.
			return RecordsReader( SelectText, inReadRecGroup ) ;
		}

		/// <summary>
		/// Runs stQueryToRead page by page and loads each row into the properties in turn, so any
		/// per-row work has to happen in an AfterSetValues handler. PassedRecords fires once per
		/// page, after that page's last row. The query must return at least this table's six
		/// columns by name, or ReadValuesFrom fails and the method returns -1.
		/// </summary>
		internal int RecordsReader( string stQueryToRead, int inReadRecGroup )
		{
			Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;
			int inRet = -1 ;

			// try to fill
			try
			{
				// set command
				robExecCommand.CommandText = stQueryToRead ;

				// set adapter
				robExecAdapter.SelectCommand = robExecCommand ;

				//Does Connection closed ?
				bool boNeedClose = false ;
				if ( robConnection.State == ConnectionState.Closed )
				{
					// no, open it
					robConnection.Open() ;
					boNeedClose = true ;
				}
			
				if ( IsTransactionActive() )
				{
					robExecCommand.Transaction = Transaction ;
				}

				// exec command
				try
				{
					// create a table
					DataSet oTableHelp = new DataSet() ;
					// The page loop below follows the same start-index paging and group-size
					// fallback as CopyRecordsFrom.
					oTableHelp.Tables.Add( new DataTable( "[Προγράμματος Χρήσεις]" ) ) ;

					// read records, group by group
					int inLastRec = 0 ;
					if ( inReadRecGroup < 1 )
					{
						inReadRecGroup = 100 ;
					}

					int ReadRec = 0 ;
					do
					{
						// clear table
						oTableHelp.Tables[0].Clear() ;

						// read records
						ReadRec = robExecAdapter.Fill( oTableHelp, inLastRec, inReadRecGroup, oTableHelp.Tables[0].TableName ) ;

						// read readed records
						for ( int inC = 0 ; inC < ReadRec ; inC++ )
						{
							// The result of ReadValuesFrom is ignored, so a cancelled row is still
							// counted.
							ReadValuesFrom( oTableHelp.Tables[0].Rows[inC] ) ;
						}

						// we just readed a number of records
						inLastRec = inLastRec + ReadRec ;

						// return the last readed record number
						inRet = inLastRec ;

						// raise PassedRecords event
						ValuesStoreEventArgs oValuesToStore = new ValuesStoreEventArgs( inRet, ReadRec ) ;
						// The last pass reads 0 rows and still raises PassedRecords with that 0.
						OnPassedRecords( oValuesToStore ) ;
					} while ( ReadRec > 0 ) ;
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Δεν μπορούν να διαβαστούν οι εγγραφές του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
					inRet = -1 ;
				}

				if ( boNeedClose )
				{
					// close it
					robConnection.Close() ;
				}
			}
			catch ( Exception oExc )
			{
				ProgramUtils.SetFormCursor( Cursors.Default ) ;
				MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την ανάγνωση εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				inRet = -1 ;
			}
			ProgramUtils.SetFormCursor( oMessCur ) ;

			return inRet ;
		}


		/// <summary>
		/// Deletes every row of the table and returns the count from ExecuteNonQuery. With
		/// boResetIdentityField it then asks SqlDBUtils.TableIdentityColumnCheck to reseed the
		/// identity to 1, and it returns -1 if that step fails, even though the rows are already
		/// deleted.
		/// </summary>
		internal int RecordsDelete( bool boResetIdentityField )
		{
			Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;

			int inRet = -1 ;
			robExecCommand.CommandText = "DELETE [Προγράμματος Χρήσεις]" ;

			// try to
			try
			{
				//Does Connection closed ?
				bool boNeedClose = false ;
				if ( robConnection.State == ConnectionState.Closed )
				{
					// no, open it
					robConnection.Open() ;
					boNeedClose = true ;
				}
           	
				if ( IsTransactionActive() )
				{
					robExecCommand.Transaction = Transaction ;
				}

				// exec command
				try
				{
					// exec delete command
					inRet = robExecCommand.ExecuteNonQuery() ;

					// do we want to reset identity field ?
					if ( boResetIdentityField )
					{
						// reseed data to 1
						bool boIdentOk = SqlDBUtils.TableIdentityColumnCheck( robConnection, IsTransactionActive() ? Transaction : null, "[Προγράμματος Χρήσεις]", TableIdentityColumnCheckOption.ReseedToValue, 1 ) ;
						if ( ! boIdentOk )
						{
							// failed to reseed
							inRet = -1 ;
						}
					}
				}
				catch ( Exception oExc )
				{
					inRet = -1 ;
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Αποτυχία διαγραφής των εγγραφών του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}

				if ( boNeedClose )
				{
					// close it
					robConnection.Close() ;
				}
			}
			catch ( Exception oExc )
			{
				inRet = -1 ;
				ProgramUtils.SetFormCursor( Cursors.Default ) ;
				MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την διαγραφή των εγγραφών του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
			}
			ProgramUtils.SetFormCursor( oMessCur ) ;

			return inRet ;
		}


		/// <summary>
		/// Inserts the current property values as a new row and returns true when at least one row
		/// was affected. A cancelled BeforeInsert skips the statement and returns false; the
		/// snapshot is not refreshed here.
		/// </summary>
		internal bool Insert()
		{	
			int inRet = 0 ;

			// raise BeforeInsert event
			CancelEventArgs oRetCancel = new CancelEventArgs( false ) ;
			OnBeforeInsert( oRetCancel ) ;

			if ( ! oRetCancel.Cancel )
			{
				Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;

				// set command
				robExecCommand.CommandText = GetInsertText() ;

				// try to insert
				try
				{
					//Does Connection closed ?
					bool boNeedClose = false ;
					if ( robConnection.State == ConnectionState.Closed )
					{
						// no, open it
						robConnection.Open() ;
						boNeedClose = true ;
					}
           	
					if ( IsTransactionActive() )
					{
						robExecCommand.Transaction = Transaction ;
					}

					// exec command
					try
					{
						// AfterInsert fires only when ExecuteNonQuery did not throw.
						inRet = robExecCommand.ExecuteNonQuery() ;

						// raise AfterInsert event
						OnAfterInsert() ;
					}
					catch ( Exception oExc )
					{
						ProgramUtils.SetFormCursor( Cursors.Default ) ;
						MessageBox.Show( oExc.Message, "Αποτυχία εισαγωγής της εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
					}

					if ( boNeedClose )
					{
						// close it
						robConnection.Close() ;
					}
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την εισαγωγή εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}
				ProgramUtils.SetFormCursor( oMessCur ) ;
			}

			return inRet > 0 ;
		}
	
	
		/// <summary>
		/// Returns true only when at least one row matched. With change checking on, 0 rows means
		/// the row changed or vanished since it was read; this is reported as a change by another
		/// user and leaves the snapshot as it was, so a retry fails again until the row is
		/// reloaded.
		/// </summary>
		internal bool Update()
		{
			int inRet = 0 ;

			// raise BeforeUpdate event
			CancelEventArgs oRetCancel = new CancelEventArgs( false ) ;
			OnBeforeUpdate( oRetCancel ) ;

			if ( ! oRetCancel.Cancel )
			{
				Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;

				// set command
				robExecCommand.CommandText = GetUpdateText() ;

				// try to update
				try
				{
					//Does Connection closed ?
					bool boNeedClose = false ;
					if ( robConnection.State == ConnectionState.Closed )
					{
						// no, open it
						robConnection.Open() ;
						boNeedClose = true ;
					}
           	
					if ( IsTransactionActive() )
					{
						robExecCommand.Transaction = Transaction ;
					}

					// exec command
					try
					{
						inRet = robExecCommand.ExecuteNonQuery() ;

						if ( inRet == 0 && DBCheckForChanges )
						{
							ProgramUtils.SetFormCursor( Cursors.Default ) ;
							MessageBox.Show( "Η μεταβολή της εγγραφής δεν πραγματοποιήθηκε γιατί η εγγραφή έχει μεταβληθεί από άλλο χρήστη.", "Αποτυχία μεταβολής της εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
						}
						else
						{
							// After a successful write the snapshot equals the saved values, so
							// the next Update matches the row as it now stands.
							SetOriginalValuesToCurrentValues() ;

							// raise AfterUpdate event
							OnAfterUpdate() ;
						}
					}
					catch ( Exception oExc )
					{
						ProgramUtils.SetFormCursor( Cursors.Default ) ;
						MessageBox.Show( oExc.Message, "Αποτυχία μεταβολής της εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
					}

					if ( boNeedClose )
					{
						// close it
						robConnection.Close() ;
					}
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την αποθήκευση των αλλαγών του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}
				ProgramUtils.SetFormCursor( oMessCur ) ;
			}

			return inRet > 0 ;
		}


		/// <summary>
		/// true asks for confirmation with a fixed text before updating; false updates at once.
		/// </summary>
		internal bool Update( bool boDisplayMessage )
		{
			bool boRet = false ;

			if ( boDisplayMessage )
			{
				boRet = Update( "Θέλετε να καταχωρηθούν οι μεταβολές ;" ) ;
			}
			else
			{
				boRet = Update() ;
			}

			return boRet ;
		}


		internal bool Update( string stMessageToDisplay )
		{
			bool boRet = false ;

			// The update runs only when the user answers Yes; No returns false, the same result as
			// a failed update.
			DialogResult oDialog = MessageBox.Show( stMessageToDisplay, "Μεταβολή εγγραφής", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
			if ( oDialog == DialogResult.Yes )
			{
				boRet = Update() ;
			}

			return boRet ;
		}


		/// <summary>
		/// Same flow as Update, using GetDeleteText. With change checking on, the WHERE clause uses
		/// the snapshot, so the row is removed only if no column has changed since it was read.
		/// </summary>
		internal bool Delete()
		{	
			int inRet = 0 ;

			// raise BeforeDelete event
			CancelEventArgs oRetCancel = new CancelEventArgs( false ) ;
			OnBeforeDelete( oRetCancel ) ;

			if ( ! oRetCancel.Cancel )
			{
				Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;

				// set command
				robExecCommand.CommandText = GetDeleteText() ;

				// try to delete
				try
				{
					//Does Connection closed ?
					bool boNeedClose = false ;
					if ( robConnection.State == ConnectionState.Closed )
					{
						// no, open it
						robConnection.Open() ;
						boNeedClose = true ;
					}
           
					if ( IsTransactionActive() )
					{
						robExecCommand.Transaction = Transaction ;
					}

					// exec command
					try
					{
						inRet = robExecCommand.ExecuteNonQuery() ;
					
						if ( inRet == 0 && DBCheckForChanges )
						{
							ProgramUtils.SetFormCursor( Cursors.Default ) ;
							MessageBox.Show( "Η διαγραφή της εγγραφής δεν πραγματοποιήθηκε γιατί η εγγραφή έχει μεταβληθεί από άλλο χρήστη.", "Αποτυχία διαγραφής της εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
						}
						else
						{
							SetOriginalValuesToCurrentValues() ;

							// raise AfterDelete event
							OnAfterDelete() ;
						}
					}
					catch ( Exception oExc )
					{
						ProgramUtils.SetFormCursor( Cursors.Default ) ;
						MessageBox.Show( oExc.Message, "Αποτυχία διαγραφής της εγγραφής στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
					}

					if ( boNeedClose )
					{
						// close it
						robConnection.Close() ;
					}
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την διαγραφή εγγραφής του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}
				ProgramUtils.SetFormCursor( oMessCur ) ;
			}

			return inRet > 0 ;
		}
	
	
		internal bool Delete( bool boDisplayMessage )
		{
			bool boRet = false ;

			if ( boDisplayMessage )
			{
				boRet = Delete( "Θέλετε σίγουρα να διαγράψετε την εγγραφή ;" ) ;
			}
			else
			{
				boRet = Delete() ;
			}

			return boRet ;
		}


		internal bool Delete( string stMessageToDisplay )
		{
			bool boRet = false ;

			// Button2 makes No the default answer, unlike the update prompt, whose default is Yes.
			DialogResult oDialog = MessageBox.Show( stMessageToDisplay, "Διαγραφή εγγραφής", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2 ) ;
			if ( oDialog == DialogResult.Yes )
			{
				boRet = Delete() ;
			}

			return boRet ;
		}
		
		
		/// <summary>
		/// Writes a DataTable's pending changes through this object one row at a time: modified
		/// rows first, then deleted rows, then added rows, each by ReadValuesFrom followed by
		/// Update, Delete or Insert. The first failure or cancelled BeforeSetValues stops that
		/// stage and skips the later ones. Earlier statements are not undone here, and this method
		/// does not accept the row states of the source table.
		/// </summary>
		internal bool BatchUpdate( System.Data.DataTable oDataTable )
		{
			// Process added records
			DataTable oDataTableAdd = oDataTable.GetChanges( DataRowState.Added ) ;

			// Process modified records
			DataTable oDataTableMod = oDataTable.GetChanges( DataRowState.Modified ) ;

			// Process deleted records
			DataTable oDataTableDel = oDataTable.GetChanges( DataRowState.Deleted ) ;

			// initialize
			bool boRet = true ;

			// Process modified records
			if ( oDataTableMod != null )
			{
				// GetChanges returned a copy holding only modified rows, each with an Original
				// version, so ReadValuesFrom can take SET values from the current version and
				// WHERE values from the original one.
				for ( int inC = 0 ; inC < oDataTableMod.Rows.Count ; inC++ )
				{
					// read record to memory object
					bool boRet2 = ReadValuesFrom( oDataTableMod.Rows[inC] ) ;
					if ( boRet2 )
					{
						// update record
						boRet = Update() ;
						if ( ! boRet ) break ;
					}
					else
					{
						MessageBox.Show( "Η ενημέρωση των πεδίων της κλάσης ακυρώθηκε από το συμβάν BeforeSetValues.", "Ομαδική μεταβολή εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
						boRet = false ;
						break ;
					}
				}
				oDataTableMod.Dispose() ;
			}

			// Process deleted records
			if ( boRet && oDataTableDel != null )
			{
				// For deleted rows only the Original version is readable, so SetPropertiesFromRow
				// resets the current values to defaults, and the snapshot read from the original
				// values drives the DELETE condition when change checking is on.
				for ( int inC = 0 ; inC < oDataTableDel.Rows.Count ; inC++ )
				{
					// read record to memory object
					bool boRet2 = ReadValuesFrom( oDataTableDel.Rows[inC] ) ;
					if ( boRet2 )
					{
						// delete record
						boRet = Delete() ;
						if ( ! boRet ) break ;
					}
					else
					{
						MessageBox.Show( "Η ενημέρωση των πεδίων της κλάσης ακυρώθηκε από το συμβάν BeforeSetValues.", "Ομαδική διαγραφή εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
						boRet = false ;
						break ;
					}
				}
				oDataTableDel.Dispose() ;
			}

			// Process added records
			if ( boRet && oDataTableAdd != null )
			{
				for ( int inC = 0 ; inC < oDataTableAdd.Rows.Count ; inC++ )
				{
					// read record to memory object
					bool boRet2 = ReadValuesFrom( oDataTableAdd.Rows[inC] ) ;
					if ( boRet2 )
					{
						// insert record
						boRet = Insert() ;
						if ( ! boRet ) break ;
					}
					else
					{
						MessageBox.Show( "Η ενημέρωση των πεδίων της κλάσης ακυρώθηκε από το συμβάν BeforeSetValues.", "Ομαδική εισαγωγή εγγραφών στον πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
						boRet = false ;
						break ;
					}
				}
				oDataTableAdd.Dispose() ;
			}

			return boRet ; 
		}


		/// <summary>
		/// Restores every property from the snapshot, which also resets Key_Κωδικός_Προγ_Χρήσης
		/// through the code setter; returns false when BeforeSetValues cancels.
		/// </summary>
		internal bool CancelChanges()
		{
			// raise BeforeSetValues event
			CancelEventArgs oRetCancel = new CancelEventArgs( false ) ;
			OnBeforeSetValues( oRetCancel ) ;

			bool boRet = ! oRetCancel.Cancel ;
			if ( boRet )
			{
				Κωδικός_Προγ_Χρήσης = rinOrgnlΚωδικός_Προγ_Χρήσης ;
				Ημερομηνία_Τελ_Ελέγχου = rDaOrgnlΗμερομηνία_Τελ_Ελέγχου ;
				Ημερομηνία_Τελ_Χρήσης = rDaOrgnlΗμερομηνία_Τελ_Χρήσης ;
				Χρήσεις_Ημέρας = rinOrgnlΧρήσεις_Ημέρας ;
				Σύνολο_Χρήσεων = rinOrgnlΣύνολο_Χρήσεων ;
				Ακεραιότητα_Πεδίων = rloOrgnlΑκεραιότητα_Πεδίων ;

				// raise AfterSetValues event
				OnAfterSetValues() ;
			}

			return boRet ;
		}


		/// <summary>
		/// COUNT(*) comes back as a boxed int, so the direct cast holds; -1 signals a failure.
		/// </summary>
		internal int RecordCount()
		{
			Cursor oMessCur = ProgramUtils.SetFormCursor( Cursors.WaitCursor ) ;

			int inRet = -1 ;
			robExecCommand.CommandText = "SELECT COUNT(*) FROM [Προγράμματος Χρήσεις]" ;

			// try to
			try
			{
				//Does Connection closed ?
				bool boNeedClose = false ;
				if ( robConnection.State == ConnectionState.Closed )
				{
					// no, open it
					robConnection.Open() ;
					boNeedClose = true ;
				}
           	
				if ( IsTransactionActive() )
				{
					robExecCommand.Transaction = Transaction ;
				}

				// exec command
				try
				{
					inRet = (int)robExecCommand.ExecuteScalar() ;
				}
				catch ( Exception oExc )
				{
					ProgramUtils.SetFormCursor( Cursors.Default ) ;
					MessageBox.Show( oExc.Message, "Δεν μπορούν να καταμετρηθούν οι εγγραφές του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
				}

				if ( boNeedClose )
				{
					// close it
					robConnection.Close() ;
				}
			}
			catch ( Exception oExc )
			{
				ProgramUtils.SetFormCursor( Cursors.Default ) ;
				MessageBox.Show( oExc.Message, "Απέτυχε το άνοιγμα της σύνδεσης για την καταμέτρηση των εγγραφών του πίνακα '[Προγράμματος Χρήσεις]'", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1 ) ;
			}
			ProgramUtils.SetFormCursor( oMessCur ) ;

			return inRet ;
		}


		internal int Key_Κωδικός_Προγ_Χρήσης
		{
			get
			{
				return rinKey_Κωδικός_Προγ_Χρήσης ;
			}
			set
			{
				rinKey_Κωδικός_Προγ_Χρήσης = value ;
			}
		}

		/// <summary>
		/// The setter also moves the key, so every assignment, including the ones made when loading
		/// rows, changes which row the next select targets.
		/// </summary>
		internal int Κωδικός_Προγ_Χρήσης
		{
			get
			{
				return rinΚωδικός_Προγ_Χρήσης ;
			}
			set
			{
				rinΚωδικός_Προγ_Χρήσης = value ;
				Key_Κωδικός_Προγ_Χρήσης = value ;
			}
		}

		internal System.DateTime Ημερομηνία_Τελ_Ελέγχου
		{
			get
			{
				return rDaΗμερομηνία_Τελ_Ελέγχου ;
			}
			set
			{
				rDaΗμερομηνία_Τελ_Ελέγχου = value ;
			}
		}

		internal System.DateTime Ημερομηνία_Τελ_Χρήσης
		{
			get
			{
				return rDaΗμερομηνία_Τελ_Χρήσης ;
			}
			set
			{
				rDaΗμερομηνία_Τελ_Χρήσης = value ;
			}
		}

		internal int Χρήσεις_Ημέρας
		{
			get
			{
				return rinΧρήσεις_Ημέρας ;
			}
			set
			{
				rinΧρήσεις_Ημέρας = value ;
			}
		}

		internal int Σύνολο_Χρήσεων
		{
			get
			{
				return rinΣύνολο_Χρήσεων ;
			}
			set
			{
				rinΣύνολο_Χρήσεων = value ;
			}
		}

		internal long Ακεραιότητα_Πεδίων
		{
			get
			{
				return rloΑκεραιότητα_Πεδίων ;
			}
			set
			{
				rloΑκεραιότητα_Πεδίων = value ;
			}
		}

		/// <summary>
		/// The Original* properties are read-only views of the snapshot.
		/// </summary>
		internal int OriginalΚωδικός_Προγ_Χρήσης
		{
			get
			{
				return rinOrgnlΚωδικός_Προγ_Χρήσης ;
			}
		}

		internal System.DateTime OriginalΗμερομηνία_Τελ_Ελέγχου
		{
			get
			{
				return rDaOrgnlΗμερομηνία_Τελ_Ελέγχου ;
			}
		}

		internal System.DateTime OriginalΗμερομηνία_Τελ_Χρήσης
		{
			get
			{
				return rDaOrgnlΗμερομηνία_Τελ_Χρήσης ;
			}
		}

		internal int OriginalΧρήσεις_Ημέρας
		{
			get
			{
				return rinOrgnlΧρήσεις_Ημέρας ;
			}
		}

		internal int OriginalΣύνολο_Χρήσεων
		{
			get
			{
				return rinOrgnlΣύνολο_Χρήσεων ;
			}
		}

		internal long OriginalΑκεραιότητα_Πεδίων
		{
			get
			{
				return rloOrgnlΑκεραιότητα_Πεδίων ;
			}
		}


		//********* end of properties and procedures/functions

		//********* start of events

		internal event CancelEventHandler BeforeSetValues;

		/// <summary>
		/// Handlers can set Cancel on the shared CancelEventArgs, and each caller checks it after
		/// this returns, before changing any values.
		/// </summary>
		protected virtual void OnBeforeSetValues( CancelEventArgs oCancelEventArgs )
		{
			if ( BeforeSetValues != null )
			{
				BeforeSetValues( this, oCancelEventArgs ) ;
			}
		}


		internal event EventHandler AfterSetValues;

		protected virtual void OnAfterSetValues()
		{
			if ( AfterSetValues != null )
			{
				AfterSetValues( this, EventArgs.Empty ) ;
			}
		}


		internal event CancelEventHandler BeforeInsert;

		protected virtual void OnBeforeInsert( CancelEventArgs oCancelEventArgs )
		{
			if ( BeforeInsert != null )
			{
				BeforeInsert( this, oCancelEventArgs ) ;
			}
		}


		internal event EventHandler AfterInsert;

		protected virtual void OnAfterInsert()
		{
			if ( AfterInsert != null )
			{
				AfterInsert( this, EventArgs.Empty ) ;
			}
		}


		internal event CancelEventHandler BeforeUpdate;

		protected virtual void OnBeforeUpdate( CancelEventArgs oCancelEventArgs )
		{
			if ( BeforeUpdate != null )
			{
				BeforeUpdate( this, oCancelEventArgs ) ;
			}
		}


		internal event EventHandler AfterUpdate;

		protected virtual void OnAfterUpdate()
		{
			if ( AfterUpdate != null )
			{
				AfterUpdate( this, EventArgs.Empty ) ;
			}
		}


		internal event CancelEventHandler BeforeDelete;

		protected virtual void OnBeforeDelete( CancelEventArgs oCancelEventArgs )
		{
			if ( BeforeDelete != null )
			{
				BeforeDelete( this, oCancelEventArgs ) ;
			}
		}


		internal event EventHandler AfterDelete;

		protected virtual void OnAfterDelete()
		{
			if ( AfterDelete != null )
			{
				AfterDelete( this, EventArgs.Empty ) ;
			}
		}


		/// <summary>
		/// Raised once per page by CopyRecordsFrom, carrying the running total and the page size.
		/// </summary>
		internal event ValuesStoreEventHandler CopiedRecords;

		protected virtual void OnCopiedRecords( ValuesStoreEventArgs oValuesToStore )
		{
			if ( CopiedRecords != null )
			{
				CopiedRecords( this, oValuesToStore ) ;
			}
		}


		/// <summary>
		/// Raised once per page by RecordsReader, carrying the running total and the page size.
		/// </summary>
		internal event ValuesStoreEventHandler PassedRecords;

		protected virtual void OnPassedRecords( ValuesStoreEventArgs oValuesToStore )
		{
			if ( PassedRecords != null )
			{
				PassedRecords( this, oValuesToStore ) ;
			}
		}


		//********* end of events

		//********* start of main functions


		public void Dispose()
		{
			// Release unmanaged resources.
			Dispose( true ) ;

			// Unregister this object from the Finalization queue.
			GC.SuppressFinalize( this ) ;
		}

		/// <summary>
		/// Only the true path disposes anything and sets the flag, so a call with false leaves
		/// everything untouched and a later Dispose() still works. After disposal the command,
		/// adapter and table fields are null.
		/// </summary>
		protected virtual void Dispose( bool bDisposAll )
		{
			// Check to see if Dispose has already been called.
			if ( ! rboDisposed )
			{
				// If disposing equals true, dispose all managed and unmanaged resources.
				// Protected to all inherited classes
				if ( bDisposAll )
				{
					// Dispose all managed objects.
					robExecTable.Dispose() ;
					robExecCommand.Dispose() ;
					robExecAdapter.Dispose() ;
					robExecTable = null ;
					robExecCommand = null ;
					robExecAdapter = null ;

					rboDisposed = true ;
				}
			}
		}
		
		//********* end of main functions
		//**********   end of internal region
		//********************************************************************************************************************

		//********************************************************************************************************************
		//********** start of public region
		//********* start of public functions

		public int CountAllRecords()
		{
			// Public wrapper for RecordCount.
			return RecordCount() ;
		}

		/// <summary>
		/// Runs CopyRecordsFrom with a page size of 0, which CopyRecordsFrom turns into 100, only
		/// when stCallerID equals a fixed string; any other caller gets -1. For the duration of the
		/// copy it swaps the source adapter's select text for this table's column list, then puts
		/// the caller's text back.
		/// </summary>
		public int CopyRecordsFromDB( string stCallerID, System.Data.SqlClient.SqlDataAdapter oReadRecAdapt )
		{
			int inRet = -1 ;

			if ( stCallerID == "sadesgia434343" )
			{
				// save to read command
				string stReadCommand = oReadRecAdapt.SelectCommand.CommandText ;

				// prepare to read command 
				oReadRecAdapt.SelectCommand.CommandText = SelectText ;

				// exec
				inRet = CopyRecordsFrom( oReadRecAdapt, 0 ) ;

				// restore to read command
				oReadRecAdapt.SelectCommand.CommandText = stReadCommand ;
			}

			return inRet ;
		}

		public int DeleteAllRecords()
		{
			// Deletes every row without reseeding the identity.
			return RecordsDelete( false ) ;
		}

		/// <summary>
		/// Returns true when the program is to be treated as locked, and false once the usage row
		/// has been saved. A connection must be assigned, and when no transaction is active it must
		/// already be open, because BeginTransaction is called on it directly.
		/// </summary>
		public bool IsApplicationLock()
		{
			bool bRet = true ;

			// The usage data lives in the row with code 1; the key is set before the search so
			// that FindByKeyValue selects that row.
			Key_Κωδικός_Προγ_Χρήσης = 1 ;
			// Today's date stands in for the last check date when no row exists, and it is passed
			// to the unlock dialog and to its code check.
			DateTime daLastUsageCheck = System.DateTime.Today ;
			bool daFoundRecord = FindByKeyValue() ;

			// check record
			bool bIsOk = ! daFoundRecord ;
			// A missing row leads straight to the unlock prompt.
			if ( ! bIsOk )
			{
				// The stored last check date replaces today's date for the unlock code check.
				daLastUsageCheck = Ημερομηνία_Τελ_Ελέγχου ;

				// check the field integrity
				bIsOk = ! IsFieldsIntegrityOk() ;
				// A stored checksum that doesn't match the recomputed one also leads to the unlock
				// prompt.
				if ( ! bIsOk )
				{
					// last usage check
					if ( Ημερομηνία_Τελ_Χρήσης == System.DateTime.Today )
					{
						// Example: a row last used yesterday with a total of 100 becomes a daily
						// count of 1, today's date and a total of 101; a second start today only
						// raises the daily count to 2.
						Χρήσεις_Ημέρας = Χρήσεις_Ημέρας + 1 ;
					}
					else
					{
						Χρήσεις_Ημέρας = 1 ;
						Ημερομηνία_Τελ_Χρήσης = System.DateTime.Today ;
						Σύνολο_Χρήσεων = Σύνολο_Χρήσεων + 1 ;
					}

					// x times per day
					if ( Χρήσεις_Ημέρας > 7 )
					{
						// Each eighth start on the same day rolls the daily count back to 1 and
						// adds one to the total, so starts one to seven of a day cost one unit and
						// the eighth begins the next unit.
						Χρήσεις_Ημέρας = 1 ;
						Σύνολο_Χρήσεων = Σύνολο_Χρήσεων + 1 ;
					}

					// check for usages and ask user
					bIsOk = CheckForLowUsages() ;
					if ( ! bIsOk )
					{
						// When no prompt was requested, the row goes to the unlock prompt only
						// once the total passes 400; for example, a total of 401 leads to the
						// prompt.
						bIsOk = Σύνολο_Χρήσεων > 400 ;
					}
				}
			}

			if ( bIsOk )
			{
				// ask the user for the unlock code
				int inLockDays = CheckInsertCodeAndGetLockAfterDays( daLastUsageCheck ) ;
				// A cancelled dialog or a rejected code returns true without saving anything.
				if ( inLockDays == -1 ) return bRet ;

				// set new default values for new user
				Κωδικός_Προγ_Χρήσης = 1 ;
				Ημερομηνία_Τελ_Ελέγχου =  System.DateTime.Today ;
				Ημερομηνία_Τελ_Χρήσης =  System.DateTime.Today ;
				Χρήσεις_Ημέρας = 1 ;
				// The total is set so that 400 minus it equals the accepted lock days: 250 days
				// gives a total of 150, and 45 gives 355. CheckForLowUsages starts warning once
				// the total reaches 376.
				Σύνολο_Χρήσεων = 400 - inLockDays ;
			}

			// is datetime of system out of range ?
			if ( ! Format.FDateTime.IsDateOnRange( Ημερομηνία_Τελ_Ελέγχου, ProviderType.MsSqlOleDb ) || ! Format.FDateTime.IsDateOnRange( Ημερομηνία_Τελ_Χρήσης, ProviderType.MsSqlOleDb ) )
			{
				// An out-of-range date skips saving, so this call returns true.
				string stMessage = "Η ημερομηνία του συστήματος είναι εκτός των αποδεκτών ορίων.\r\n" +
					                "Παρακαλώ διορθώστε την ημερομηνία του συστήματος και ξεκινήστε ξανά\r\n" +
					                "την εφαρμογή." ;
				MessageBox.Show( stMessage, "Έλεγχος ημερομηνίας συστήματος", MessageBoxButtons.OK, MessageBoxIcon.Error ) ;
			}
			else
			{
				// set new field integrity code
				Ακεραιότητα_Πεδίων = GetFieldsIntegrity() ;

				// save changes
				bool boTransActi = IsTransactionActive() ;
				// The checksum assigned just above is computed from the values about to be saved,
				// so IsFieldsIntegrityOk accepts them on the next start.
				if ( ! boTransActi )
				{
					// A transaction is started only when the caller has none, and only then does
					// this method commit or roll back; a caller's own transaction is left for the
					// caller to finish.
					Transaction = robConnection.BeginTransaction( IsolationLevel.Serializable ) ;
				}

				bool boCommitOk = false ;
				// Update when the row was loaded, Insert when it didn't exist; Update matches on
				// the snapshot that FindByKeyValue stored.
				if ( daFoundRecord )
				{
					boCommitOk = Update() ;
				}
				else
				{
					boCommitOk = Insert() ;
				}

				if ( ! boTransActi )
				{
					if ( boCommitOk )
					{
						Transaction.Commit() ;
					}
					else
					{
						Transaction.Rollback() ;
					}
				}

				// check commit ok
				bRet = ! boCommitOk ;
			}

			// true means locked, the result of a cancelled or rejected unlock, an out-of-range
			// date or a failed save.
			return bRet ;
		}

		/// <summary>
		/// Recomputes the checksum from both dates and both counters and compares it with the
		/// stored Ακεραιότητα_Πεδίων; GetFieldsIntegrity must use exactly the same formula, or
		/// every start fails this check.
		/// </summary>
		private bool IsFieldsIntegrityOk()
		{
			bool bRet = false ;

			int inHelper = (int)( Ημερομηνία_Τελ_Ελέγχου.Day + Ημερομηνία_Τελ_Ελέγχου.Month + Ημερομηνία_Τελ_Ελέγχου.Year ) ;
			inHelper +=     (int)( Ημερομηνία_Τελ_Χρήσης.Day + Ημερομηνία_Τελ_Χρήσης.Month + Ημερομηνία_Τελ_Χρήσης.Year ) ;
			inHelper +=     (int)( Χρήσεις_Ημέρας ) ;
			inHelper +=     (int)( Σύνολο_Χρήσεων ) ;

			// x + x * 4343 equals x multiplied by 4344.
			inHelper = inHelper + ( inHelper * 4343 ) ;
			if ( Ακεραιότητα_Πεδίων == inHelper )
			{
				bRet = true ;
			}

			return bRet ;
		}

		/// <summary>
		/// Same sum and multiplication as IsFieldsIntegrityOk, returned so it can be stored in
		/// Ακεραιότητα_Πεδίων before the row is saved.
		/// </summary>
		private int GetFieldsIntegrity()
		{
			int inHelper = (int)( Ημερομηνία_Τελ_Ελέγχου.Day + Ημερομηνία_Τελ_Ελέγχου.Month + Ημερομηνία_Τελ_Ελέγχου.Year ) ;
			inHelper +=     (int)( Ημερομηνία_Τελ_Χρήσης.Day + Ημερομηνία_Τελ_Χρήσης.Month + Ημερομηνία_Τελ_Χρήσης.Year ) ;
			inHelper +=     (int)( Χρήσεις_Ημέρας ) ;
			inHelper +=     (int)( Σύνολο_Χρήσεων ) ;

			inHelper = inHelper + ( inHelper * 4343 ) ;

			return inHelper ;
		}

		/// <summary>
		/// Builds a 16-digit string from eight results of Random.Next(1, 99), each between 1 and 98
		/// and padded to two digits, with the generator seeded from the current tick count cast to
		/// int.
		/// </summary>
		private string GetRandomGeneratedCode()
		{
			// generate random code
			System.Random oRandom = new Random( (int)System.DateTime.Now.Ticks ) ;
			string sCode = "" ;
			for ( int inC = 0 ; inC < 8 ; inC++ )
			{
				sCode = sCode + oRandom.Next( 1, 99 ).ToString( "00" ) ;
			}
			oRandom = null ;

			return sCode ;
		}

		/// <summary>
		/// Warns when the total is between 376 and 400 and asks whether to go to the unlock check
		/// now; Yes returns true. Example: a total of 390 gives temp 240, and the message shows 11
		/// remaining uses.
		/// </summary>
		private bool CheckForLowUsages()
		{
			bool ret = false ;

			int temp = this.Σύνολο_Χρήσεων - 150 ;
			if ( temp > 225 && temp < 251 )
			{
				// Adding 35 pushes the daily count past 7 on the next start on the same day, so
				// that start rolls the count over and costs one more unit of the total.
				this.Χρήσεις_Ημέρας = this.Χρήσεις_Ημέρας + 35 ;

				temp = 251 - temp ;
				string stMessage = string.Format( "ΠΡΟΣΟΧΗ\r\nέχετε ακόμη '{0}' χρήσεις του προγράμματος.\r\nΘέλετε να προχωρήσετε στον έλεγχο χρήσης τώρα;", temp ) ;
				DialogResult oDialog = MessageBox.Show( stMessage, "Μειωμένες χρήσεις προγράμματος", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1 ) ;
				if ( oDialog == DialogResult.Yes )
				{
					ret = true ;
				}
			}

			return ret ;
		}

		/// <summary>
		/// Shows Frm_PrgLock with the program version, the last check date and a fresh random code,
		/// then returns the accepted lock days, 250 for a code without a suffix, or -1 for a
		/// cancelled dialog, an empty entry or a code that doesn't check out.
		/// </summary>
		private int CheckInsertCodeAndGetLockAfterDays( DateTime daLastUsageCheck )
		{
			string sCode = GetRandomGeneratedCode() ;

			// ask the user to enter unlock code
			Frm_PrgLock oFrm = new Frm_PrgLock();
			oFrm.Solbetor_AppProductVersion = Application.ProductVersion ;
			oFrm.Solbetor_LastUsageCheck = daLastUsageCheck ;
			oFrm.Solbetor_RandomGeneratedCode = sCode ;
			if ( oFrm.ShowDialog() != DialogResult.OK )
			{
				oFrm.Dispose() ;
				return -1 ;
			}
			string sInsCode = oFrm.Solbetor_InsertCode.Trim() ;
			if ( sInsCode.Length == 0 )
			{
				oFrm.Dispose() ;
				return -1 ;
			}
			oFrm.Dispose() ;

			// is user insert code ok ?
			string sTemp01 = daLastUsageCheck.Year.ToString("00") + daLastUsageCheck.Month.ToString("00") + daLastUsageCheck.Day.ToString("00") ;
			string sTemp02 = "" ;
			// For each of the eight positions, the digit counted from the front of the random
			// code, the digit at the mirrored position from its end and the date digit at that
			// position are added, and the decimal sum is appended; sums can have one or two
			// digits, so the length of the expected prefix varies.
			for ( int inC = 0 ; inC < 8 ; inC++ )
			{
				int inR = 0 ;
				try
				{
					inR = Convert.ToInt32( sCode.Substring( inC, 1 ) ) ;
				}
				catch
				{
					inR = 0 ;
				}

				try
				{
					inR = inR + Convert.ToInt32( sCode.Substring( sCode.Length - 1 - inC, 1 ) ) ;
				}
				catch
				{
					inR = inR ;
				}

				try
				{
					inR = inR + Convert.ToInt32( sTemp01.Substring( inC, 1 ) ) ;
				}
				catch
				{
					inR = inR ;
				}
				sTemp02 = sTemp02 + inR.ToString() ;
			}
			// The entry must begin with the expected prefix; an entry that is shorter or that
			// differs is rejected.
			if ( sInsCode.Length < sTemp02.Length )
			{
				return -1 ;
			}
			string sTemp03 = sInsCode.Substring( 0, sTemp02.Length ) ;
			if ( sTemp03 != sTemp02 )
			{
				return -1 ;
			}
			// get additional insert code
			sTemp03 = sInsCode.Replace( sTemp02, "" ) ;
			// Replace removed every occurrence of the prefix from the entry, and what remains is
			// read as the lock days suffix; nothing left means the default of 250.
			if ( sTemp03.Length == 0 )
			{
				// reset lock database
				return 250 ;
			}
			// A remainder of more than three characters is rejected.
			if ( sTemp03.Length > 3 )
			{
				return -1 ;
			}

			// checksum must be ok before checking lock days
			int inLockDays = -1 ;
			try
			{
				inLockDays = Convert.ToInt32( sTemp03 ) ;
			}
			catch
			{
				inLockDays = -1 ;
			}
			// A parsed suffix is accepted only from 45 to 250 days; an unparsable suffix stays -1
			// and is returned as a rejection.
			if ( inLockDays > -1 )
			{
				if ( inLockDays < 45 )
				{
					return -1 ;
				}
				if ( inLockDays > 250 )
				{
					return -1 ;
				}
			}

			return inLockDays ;
		}
		//********* end of public functions
		//********** end of public region
		//********************************************************************************************************************
    }
}
