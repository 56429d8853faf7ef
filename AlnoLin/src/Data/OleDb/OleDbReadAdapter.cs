using System;
using System.Windows.Forms;
using System.Data;
using System.Data.OleDb;

using AlnoLin.General;
using AlnoLin.General.Format;
using AlnoLin.Program;

namespace AlnoLin.Data.OleDb
{
	/// <summary>
	/// Διαβάζει μέσω του OleDbDataAdapter και φορτώνει τις εγγραφές σε σελίδες στον DataTable.
	/// </summary>
	public class OleDbReadAdapter : IReadAdapter
	{
		#region Declarations

		private OleDbDataAdapter		roOleDbDataAdapt;
		private OleDbTransaction		robTransaction;
		private DataSet					roDataSet;
		private BindTable				roBindTable;
		private int						riRecordsBuffer;
		private int						riRereadRecords;
		private int						riStartRecord;
		private int						riLastRecordsLoaded;
		private string					rcSelectText;
		private string					rcDBDataTableName;
		private bool					rbIsFillSchema;
		private bool					rbIsQueryChanged;
		private bool					rbIsExecQueryChanged;
		private bool					rbBof;
		private bool					rbEof;
		private bool					rbAddRecords;
		private bool					rbInReadAdapterChangeTable;
		private bool					rbDisposed;

		#endregion Declarations

		#region Constructors

		/// <summary>
		/// Δημιουργεί μία νέα κλάση <see cref="OleDbReadAdapter"/> με εισαγόμενο σύνταξη sql.
		/// </summary>
		public OleDbReadAdapter(string cSelectText, OleDbConnection oOleDbCnn) : this()
		{
			this.SelectText = cSelectText;
			this.Connection = oOleDbCnn;
		}
		/// <summary>
		/// Δημιουργεί μία νέα κλάση <see cref="OleDbReadAdapter"/> με εισαγόμενο σύνταξη sql.
		/// </summary>
		public OleDbReadAdapter(string cSelectText) : this() { this.SelectText = cSelectText; }
		/// <summary>
		/// Δημιουργεί μία νέα κλάση <see cref="OleDbReadAdapter"/> με εισαγόμενο κλάση <see cref="OleDbConnection"/>.
		/// </summary>
		public OleDbReadAdapter(OleDbConnection oOleDbCnn) : this() { this.Connection = oOleDbCnn; }
		/// <summary>
		/// Δημιουργεί μία νέα κλάση <see cref="OleDbReadAdapter"/>.
		/// </summary>
		public OleDbReadAdapter()
		{
			rbDisposed				= false;
			riRecordsBuffer			= 300;
			riRereadRecords			= 100;
			riStartRecord			= 0;
			rbIsFillSchema			= false;
			rbBof					= true;
			rbEof					= true;
			rbAddRecords			= false;
			rbIsQueryChanged		= false;
			rbIsExecQueryChanged	= false;
			rbInReadAdapterChangeTable = false;
			rcSelectText			= "";
			rcDBDataTableName		= "";
			roBindTable				= null;
			robTransaction			= null;

			roOleDbDataAdapt	= new OleDbDataAdapter();
			
			roOleDbDataAdapt.SelectCommand = new OleDbCommand();

			roDataSet			= new DataSet();
			roDataSet.Tables.Add(new DataTable("Table"));
			
		}

		#endregion Constructors

		#region Methods

		/// <summary>
		/// Δημιουργεί ένα νέο <see cref="OleDbReadAdapter"/>.
		/// </summary>
		/// <returns><see cref="OleDbReadAdapter"/></returns>
		public IReadAdapter NewReadAdapter()
		{
			OleDbReadAdapter oOleDbReadAdapt;

			// The new adapter shares the connection and any live transaction, but starts with no
			// query, no BindTable and its own empty table.
			oOleDbReadAdapt = new OleDbReadAdapter(this.Connection);
			if (this.IsTransactionActive) 
				oOleDbReadAdapt.Transaction = this.Transaction;
			return oOleDbReadAdapt;
		}

		#endregion Methods

		#region Properties

		/// <summary>
		/// Επιστρέφει το <see cref="ProviderType"/>.
		/// </summary>
		public ProviderType ProviderType {
			get {
				ProviderType Provider;

				Provider = ProviderType.MsSqlOleDb;
				// The match does not depend on case and looks for the Jet provider anywhere in the
				// provider string. Every other provider counts as MsSqlOleDb. A null Connection
				// throws here.
				if (this.Connection.Provider.ToUpper().IndexOf("Microsoft.Jet.OLEDB".ToUpper()) > -1)
					Provider = ProviderType.MsJetOleDb;
				return Provider;
			}
		}

		/// <summary>
		/// Ορίζει την <see cref="OleDbTransaction"/>. 
		/// </summary>
		public object SetTransaction { set { this.Transaction = (global::OleDbTransaction) value; } }

		/// <summary>
		/// Επιστρέφει την <see cref="OleDbTransaction"/>. 
		/// </summary>
		public object GetTransaction { get { return this.Transaction; } }

		/// <summary>
		/// Επιστρέφει ή ορίζει την <see cref="OleDbTransaction"/>. 
		/// </summary>
		public OleDbTransaction Transaction
		{
			get { return robTransaction;}
			set { robTransaction = value;}
		}
		/// <summary>
		/// Ελέγχει αν υπάρχει <see cref="OleDbTransaction"/>.
		/// </summary>
		public bool IsTransactionActive 
		{
			get { 
				bool lIsTransactionActive = false;

				// A transaction whose Connection is null has already been committed or rolled
				// back, so it is not attached to the select command.
				if (robTransaction != null && robTransaction.Connection != null)	
					lIsTransactionActive = true;

				return lIsTransactionActive;
			}

		}
		/// <summary>
		/// Επιστρέφει ή ορίζει την <see cref="BindTable"/>.
		/// </summary>
		/// <exception cref="ArgumentException">
		/// Όταν η κλάση ανήκει ήδη σε μία άλλη κλάση της <see cref="BindTable"/>. 
		/// </exception>
		/// <exception cref="NullReferenceException">
		/// Όταν η τιμή είναι null. 
		/// </exception>
		public BindTable BindTable
		{
			get { return roBindTable;}
			set { 
				if (value == null)
					throw new NullReferenceException("Έγινε προσπάθεια να εκχωρηθεί μια Null αναφορά στην κλάση OleDbReadAdapter.");

				// The adapter can belong to only one BindTable. A second assignment, even of the
				// same instance, throws.
				if (roBindTable != null) 
					throw new ArgumentException("Η κλάση OleDbDataReader ανήκει ήδη σε μία άλλη κλάση BindTable.");

				roBindTable = value;
			}
		}
		/// <summary>
		///Επιστρέφει ή ορίζει την <see cref="OleDbConnection"/>.
		/// </summary>
		public global::OleDbConnection Connection
		{
			get { return roOleDbDataAdapt.SelectCommand.Connection; }
			set { roOleDbDataAdapt.SelectCommand.Connection = value; }
		}

		/// <summary>
		/// Επιστρέφει ή ορίζει την δήλωση sql.
		/// </summary>
		public string SelectText
		{
			get { return this.rcSelectText; }
			set {
				 // Setting SelectText also replaces the executed command text, so both change
				 // flags are set. ExecSelectText, by contrast, changes only the executed text.
				 this.rcSelectText					= value;
				 roOleDbDataAdapt.SelectCommand.CommandText	= value;
				 this.rbIsQueryChanged				= true;
				 this.rbIsExecQueryChanged			= true;
				 // The table name is taken from the first bracketed or keyword-split part of the
				 // SELECT text. It is set here, before QueryChanged is raised, so handlers see the
				 // new name.
				 this.rcDBDataTableName				= FString.SplitFromTo(rcSelectText, true, true, "", "", new char[] {'[', ']' }, new string[] {"SELECT ", " FROM ", " INNER JOIN ", " WHERE ", "ORDER BY "})[0][1];
				 this.OnQueryChanged();
			}
		}

		/// <summary>
		/// Επιστρέφει ή ορίζει την εκτελούμενη <see cref="OleDbCommand"/>.CommandText
		/// </summary>
		public string ExecSelectText
		{
			get { return roOleDbDataAdapt.SelectCommand.CommandText; }
			set {
				 this.roOleDbDataAdapt.SelectCommand.CommandText = value;
				 this.rbIsExecQueryChanged						 = true;
				 this.OnQueryChanged();
			}
		}

		/// <summary>
		/// Επιστρέφει ή ορίζει το όνομα του Πίνακα που αντιστοιχεί στο <see cref="DataTable"/> για την αποφυγή λάθος συντάξεις -ο πίνακας μπορεί να αποτελείται και από περισσότερους του ενός πίνακες.<see cref="BindTable"/>.SelectText.
		/// </summary>
		public string DBDataTableName
		{
			get { return this.rcDBDataTableName; }
			set { this.rcDBDataTableName = value; }
		}

		/// <summary>
		/// Θέτει τον εγγεγραμμένο προς ανάγνωση αριθμό εγγραφών που θα φορτωθεί ο <see cref="DataTable"/>.
		/// </summary>
		public int RecordsBuffer
		{
			get { return riRecordsBuffer; }
			set 
			{
				riRecordsBuffer = value;
				// Shrinking the buffer to or below the current overlap drops the overlap to 0.
				// This keeps the rule that the overlap is always smaller than the buffer.
				if (riRereadRecords >= value)
					riRereadRecords = 0;
			}
		}

		/// <summary>
		/// Θέτει τον εγγεγραμμένο προς ανάγνωση αριθμό προαναγνωσμένων εγγραφών.
		/// </summary>
		public int RereadRecords
		{
			get { return riRereadRecords; }
			set { 
				// The overlap must stay below the buffer. If it did not, a forward step would
				// never move past the rows already read, so any value equal to or above the buffer
				// is turned into 0.
				if (riRecordsBuffer > value)
					riRereadRecords = value; 
				else 
					riRereadRecords = 0; 
			}
		}

		/// <summary>
		/// Ελέγχει αν έχει δομή ο <see cref="DataTable"/>.
		/// </summary>
		public bool IsFillSchema
		{
			get { return rbIsFillSchema; }
		}
		/// <summary>
		/// Ελέγχει αν είναι έτοιμοι να μεταφορτώσουν το αντικείμενο <see cref="OleDbReadAdapter"/> από την <see cref="OleDbReadAdapter"/> ο <see cref="DataTable"/>.
		/// </summary>
		public bool IsReadAdapterReady
		{
			get
			{
				// Ready needs both a connection and command text that is not blank. FillSchema
				// does nothing until both are present.
				return (roOleDbDataAdapt.SelectCommand.Connection != null && roOleDbDataAdapt.SelectCommand.CommandText.Trim().Length > 0);
			}
		}


		/// <summary>
		/// Ελέγχει αν έχει αλλάξει η εντολή Select.
		/// </summary>
		public bool IsQueryChanged
		{
			get { return this.rbIsQueryChanged; }
		}

		/// <summary>
		/// Ελέγχει αν έχει αλλάξει η εντολή Select.
		/// </summary>
		public bool IsExecQueryChanged
		{
			get { return this.rbIsExecQueryChanged; }
		}

		/// <summary>
		/// Ελέγχει αν έχει αλλάξει η εντολή Select.
		/// </summary>
		public bool IsAnyQueryChanged
		{
			get { return (this.rbIsQueryChanged || this.rbIsExecQueryChanged); }
		}

		public bool Bof
		{
			get { return rbBof; }
		}

		public bool Eof
		{
			get { return rbEof; }
		}

		/// <summary>
		/// Αν είναι TRUE τότε οι εγγραφές που φορτώνονται προστίθενται στο <see cref="DataTable"/>, αλλιώς ο πίνακας βάζει στην αρχή τις νέες εγγραφές. Το default είναι FALSE.
		/// </summary>
		public bool AddRecords
		{
			get { return rbAddRecords; }
			set { rbAddRecords = value; }
		}

		/// <summary>
		/// Επιστρέφει TRUE μόνο όταν ο <see cref="DataTable"/> αλλάζει τους δεδομένους που περιέχει. Αυτό πρακτικά εξυπηρετεί να αποτρέψει την εφαρμογή να κάνει οποιαδήποτε ενέργεια κατά την περίοδο όπως αλλαγής του πορίνακα, προσθαφαίρεσης στήλης(καθώς είναι ο πίνακας δε περιέχει τους σωστούς δεδομένους) - στα γεγονότα αυτά είναι όλα ενεργοποιημένα.
		/// </summary>
		public bool InReadAdapterChangeTable
		{
			get { return rbInReadAdapterChangeTable; }
		}

		/// <summary>
		/// Επιστρέφει τον <see cref="DataTable"/> που περιέχεται στο <seealso cref="OleDbReadAdapter"/> [0].
		/// </summary>
		public DataTable DataTable { get { return roDataSet.Tables[0]; } }

		/// <summary>
		/// Επιστρέφει τον <see cref="DataSet"/> που περιέχεται στο <seealso cref="IReadAdapter"/>.<see cref="DataSet"/>.
		/// </summary>
		public DataSet DataSet { get { return roDataSet;} }
		#endregion Properties

		#region Ευθύνη Read

		/// <summary>
		/// Επερώτηση DataReader για ενός σύνολο αποτελεσμάτων καθορισμένων σύμφωνα με το BindTable.<see cref="AlnoLin.Data.BindTable.SelectText">DataBindTable.SelectText.</see> Φορτώνει υπο μορφή πίνακα στο <see cref="AlnoLin.Data.BindTable.DBDataTable"/>.
		/// </summary>
		public void FillSchema()
		{		
			
			if (this.IsReadAdapterReady) {
				Cursor oPreviousCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);

				// The flag stays true while the table structure is rebuilt, so handlers of table
				// events can ignore this interim state.
				rbInReadAdapterChangeTable = true;
				if (this.IsTransactionActive)
					roOleDbDataAdapt.SelectCommand.Transaction = Transaction;
				try {
					// The schema goes into the table that already exists, matched by its name, so
					// Fill later adds rows to that same table.
					roOleDbDataAdapt.FillSchema(roDataSet, SchemaType.Source, roDataSet.Tables[0].TableName);				
					rbIsFillSchema = true;
				} catch (Exception oError) {
					// The cursor is put back before the message box, so the error is not shown
					// under a wait cursor.
					ProgramUtils.SetFormCursor(oPreviousCursor);
					string cCaption = string.Format("Δεν μπορεί να διαβαστεί η δομή του πίνακα '{0}'", this.DataTable.TableName);
					rbIsFillSchema = false;
					ProgramUtils.SetFormCursor(oPreviousCursor);
					MessageBox.Show(oError.Message, cCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1);
				}

				rbInReadAdapterChangeTable = false;
				ProgramUtils.SetFormCursor(oPreviousCursor);
			}

		}
		/// <summary>
		/// Αρχικοποιισεί την ανάγνωση του <see cref="OleDbReadAdapter"/> και φορτώνει τον <see cref="DataTable"/> με τις πρώτες <see cref="RecordsBuffer"/> εγγραφές. <see cref="InReadAdapterChangeTable"/>.
		/// </summary>
		/// <returns>Ο αριθμός των εγγραφών που φορτώθηκαν στο <see cref="DataTable"/>.
		/// </returns>
		public int StartRead()
		{
			// Clearing and accepting changes empties the table without leaving deleted rows
			// pending. The start is set to 0 so the first page begins at row 0.
			rbInReadAdapterChangeTable = true;
			roDataSet.Tables[0].Clear();
			roDataSet.Tables[0].AcceptChanges();
			riStartRecord			= 0;
			rbInReadAdapterChangeTable = false;

			return this.FillNextRecords();
		}

		#endregion Ευθύνη Read

		#region Ευθύνη ReadAdapter

		/// <summary>
		/// Φορτώνει τον <see cref="DataTable"/> με τις επόμενες <see cref="RecordsBuffer"/> εγγραφές. <see cref="InReadAdapterChangeTable"/>.
		/// </summary>
		/// <returns>Ο αριθμός των εγγραφών που φορτώθηκαν στο <see cref="DataTable"/>.
		/// </returns>
		public int FillNextRecords()
		{
			int     liRecordsLoaded;
			bool	llContinueAfterNTries;

			// The table structure is loaded once, before the first page is read, and again after
			// Reset has dropped it.
			if (!this.rbIsFillSchema) this.FillSchema();			

			CancelEventArgs oCancelEventArgs = new CancelEventArgs();
			this.OnBeforeFillNextRecords(oCancelEventArgs);
			// A cancelled load returns 0 before any state is changed, and the After event is not
			// raised.
			if (oCancelEventArgs.Cancel) 
			{
				return 0;
			}

			Cursor oPreviousCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);

			rbInReadAdapterChangeTable = true;
			rbBof						= false;
			rbEof						= false;

			// The start moves back by the overlap, so each forward page repeats the last
			// RereadRecords rows of the page before. With buffer 300 and overlap 100, a start of
			// 300 becomes 200, and rows 200 to 499 are loaded.
			riStartRecord -= riRereadRecords;
			// A value of 0 also counts as the first row, so Bof is set whenever the page begins at
			// row 0, as well as when the step went negative.
			if (riStartRecord < 1)
			{
				riStartRecord		= 0;
				rbBof				= true;
			}

			// When AddRecords is false, each page replaces the table contents. When it is true,
			// pages pile up, and rows from overlapping pages appear more than once unless the
			// schema key merges them.
			if (rbAddRecords == false) {
				roDataSet.Tables[0].Clear();
				roDataSet.Tables[0].AcceptChanges();
			}

			// The transaction is attached before every fill, so reads made inside an open
			// transaction see its uncommitted changes.
			if (this.IsTransactionActive)
				roOleDbDataAdapt.SelectCommand.Transaction = Transaction;
			
			liRecordsLoaded			= 0;
			llContinueAfterNTries	= false;
			try {
				liRecordsLoaded			= roOleDbDataAdapt.Fill(roDataSet, riStartRecord, riRecordsBuffer, roDataSet.Tables[0].TableName);
			} catch (Exception oError) {
				llContinueAfterNTries	= true;
				string cCaption = string.Format("Δεν μπορούν να διαβαστούν οι εγγραφές του πίνακα '{0}'", this.DataTable.TableName);

				ProgramUtils.SetFormCursor(oPreviousCursor);
				MessageBox.Show(oError.Message, cCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1);
			}

			// A short page, including one cut short by a read error that leaves zero rows, marks
			// the end. A table whose row count is an exact multiple of the buffer only reaches Eof
			// on the next read, when that read returns fewer rows.
			if (liRecordsLoaded < riRecordsBuffer)
				rbEof = true;
			
			// The start must move past the rows actually loaded, so the next forward step counts
			// from the end of this page. The position is not advanced when the load returns 0.
			riStartRecord += liRecordsLoaded;
			riLastRecordsLoaded = liRecordsLoaded;
			// A read error is reported to the caller as -1, not as 0. The cursor position has
			// already been moved by then.
			if (llContinueAfterNTries)
				liRecordsLoaded = -1;

			// After any attempted read, even one that failed, the query counts as applied.
			this.rbIsQueryChanged		= false; 
			this.rbIsExecQueryChanged	= false; 

			rbInReadAdapterChangeTable = false;
			ProgramUtils.SetFormCursor(oPreviousCursor);
			this.OnAfterFillNextRecords();

			return liRecordsLoaded;
		}

		/// <summary>
		/// Φορτώνει τον <see cref="DataTable"/> με τις προηγούμενες <see cref="RecordsBuffer"/> εγγραφές. <see cref="InReadAdapterChangeTable"/>.
		/// </summary>
		/// <returns>Ο αριθμός των εγγραφών που φορτώθηκαν στο <see cref="DataTable"/>.
		/// </returns>
		public int FillPreviousRecords()
		{
			int	liRecordsLoaded;
			bool llContinueAfterNTries;

			if (!this.rbIsFillSchema) this.FillSchema();

			CancelEventArgs oCancelEventArgs = new CancelEventArgs();
			// The previous-page load raises the previous-page Before event, and later the
			// previous-page After event.
			this.OnBeforeFillPreviousRecords(oCancelEventArgs);
			if (oCancelEventArgs.Cancel)
			{
				return 0;
			}

			Cursor oPreviousCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);

			rbInReadAdapterChangeTable = true;
			rbBof						= false;
			rbEof						= false;

			// Stepping back by the rows last loaded plus one buffer less the overlap makes the
			// new page end where the current page began, plus the overlap. With buffer 300,
			// overlap 100 and start 600 after a forward read of 300 rows, the start becomes
			// 600 - 500 = 100 and rows 100 to 399 are loaded.
			riStartRecord -= riLastRecordsLoaded + riRecordsBuffer - riRereadRecords ;
			if (riStartRecord < 1) 
			{
				riStartRecord		= 0;
				rbBof				= true;
			}
			
			if (rbAddRecords == false) 
			{
				roDataSet.Tables[0].Clear();
				roDataSet.Tables[0].AcceptChanges();
			}
			
			if (this.IsTransactionActive)
				roOleDbDataAdapt.SelectCommand.Transaction = Transaction;
			
			liRecordsLoaded			= 0;
			llContinueAfterNTries	= false;
			try {
				liRecordsLoaded			= roOleDbDataAdapt.Fill(roDataSet, riStartRecord, riRecordsBuffer, roDataSet.Tables[0].TableName);
			} catch (Exception oError) {
				llContinueAfterNTries	= true;
				string cCaption = string.Format("Δεν μπορούν να διαβαστούν οι εγγραφές του πίνακα '{0}'", this.DataTable.TableName);

				ProgramUtils.SetFormCursor(oPreviousCursor);
				MessageBox.Show(oError.Message, cCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1);
			}

			if (liRecordsLoaded < riRecordsBuffer)
				rbEof = true;
			
			riStartRecord += liRecordsLoaded;
			riLastRecordsLoaded = liRecordsLoaded;
			if (llContinueAfterNTries)
				liRecordsLoaded = -1;

			this.rbIsQueryChanged		= false; 
			this.rbIsExecQueryChanged	= false; 

			rbInReadAdapterChangeTable = false;
			ProgramUtils.SetFormCursor(oPreviousCursor);
			this.OnAfterFillPreviousRecords();
			
			return liRecordsLoaded;
		}

		/// <summary>
		/// Επαναφορτώνει τις γραμμές.
		/// </summary>
		public void Refresh()
		{
			this.OnBeforeReadAdapterRefresh();

			// Moving back by the rows last loaded minus overlap and then letting FillNextRecords
			// subtract the overlap lands on the start of the page already loaded. With 300 rows
			// loaded, overlap 100 and start 300 after the first page, 300 - 200 - 100 = 0, so rows
			// 0 to 299 are read again.
			riStartRecord -= (riLastRecordsLoaded - riRereadRecords);

			this.FillNextRecords();

			this.OnAfterReadAdapterRefresh();
		}

		/// <summary>
		/// Αρχικοποιεί τον <see cref="DataTable"/>. Αδειάζει το από τα δεδομένα που περιέχει. <see cref="InReadAdapterChangeTable"/>.
		/// </summary>
		public void Reset()
		{
			this.OnBeforeReadAdapterReset();
			rbInReadAdapterChangeTable = true;
			
			// Buffer
			roDataSet.Tables[0].Clear();
			roDataSet.Tables[0].AcceptChanges();
			// The old table is replaced by a new unnamed table. Later fills use the name of the
			// new table, and the structure must be loaded again.
			roDataSet.Tables[0].Dispose();
			roDataSet.Tables.Clear();
			roDataSet.Tables.Add(new DataTable());

			rbIsFillSchema	   = false;
			riStartRecord      = 0;
			
			rbInReadAdapterChangeTable = false;
			this.OnAfterReadAdapterReset();
		}

		#endregion Ευθύνη ReadAdapter

		#region Events

		public event EventHandler QueryChanged;
		protected virtual void OnQueryChanged()
		{
			if (QueryChanged != null)
				QueryChanged(this, EventArgs.Empty);
		}
		public event EventHandler BeforeReadAdapterRefresh;
		protected virtual void OnBeforeReadAdapterRefresh()
		{
			if (BeforeReadAdapterRefresh != null)
				BeforeReadAdapterRefresh(this, EventArgs.Empty);
		}
		public event EventHandler AfterReadAdapterRefresh;
		protected virtual void OnAfterReadAdapterRefresh()
		{
			if (AfterReadAdapterRefresh != null)
				AfterReadAdapterRefresh(this, EventArgs.Empty);
		}
		public event EventHandler BeforeReadAdapterReset;
		protected virtual void OnBeforeReadAdapterReset()
		{
			if (BeforeReadAdapterReset != null)
				BeforeReadAdapterReset(this, EventArgs.Empty);
		}
		public event EventHandler AfterReadAdapterReset;
		protected virtual void OnAfterReadAdapterReset()
		{
			if (AfterReadAdapterReset != null)
				AfterReadAdapterReset(this, EventArgs.Empty);
		}

		public event CancelEventHandler BeforeFillNextRecords;
		protected virtual void OnBeforeFillNextRecords(CancelEventArgs pm_CancelArgs)
		{
			if (BeforeFillNextRecords != null)
				BeforeFillNextRecords(this, pm_CancelArgs);
		}
		public event EventHandler AfterFillNextRecords;
		protected virtual void OnAfterFillNextRecords()
		{
			if (AfterFillNextRecords != null)
				AfterFillNextRecords(this, EventArgs.Empty);
		}
		public event CancelEventHandler BeforeFillPreviousRecords;
		protected virtual void OnBeforeFillPreviousRecords(CancelEventArgs pm_CancelArgs)
		{
			if (BeforeFillPreviousRecords != null)
				BeforeFillPreviousRecords(this, pm_CancelArgs);
		}
		public event EventHandler AfterFillPreviousRecords;
		protected virtual void OnAfterFillPreviousRecords()
		{
			if (AfterFillPreviousRecords != null)
				AfterFillPreviousRecords(this, EventArgs.Empty);
		}

		#endregion Events

		#region IDisposable Members

		/// <summary>
		/// Αποδεσμεύει όλους του πόρους που καταλαμβάνονται.
		/// </summary>
		public void Dispose() {
			this.Dispose(true);			
			System.GC.SuppressFinalize(this);
		}
		
		protected virtual void Dispose(bool bDisposAll)
		{
			// Only a disposal with bDisposAll true marks the object as disposed. A call with false
			// does nothing, so a later full Dispose still releases everything.
			if (!this.rbDisposed) {
				if(bDisposAll) {
					for(int liTableIndex = 0;  liTableIndex < roDataSet.Tables.Count;  liTableIndex++)
						roDataSet.Tables[liTableIndex].Dispose();

					roDataSet.Tables.Clear();
					roDataSet.Dispose();
					roDataSet				= null;


					roOleDbDataAdapt.Dispose();
					roOleDbDataAdapt		= null;
					roBindTable				= null;
				
					rbDisposed				= true;
				}
			}
		}

		#endregion IDisposable Members
	}
}
