/*
 * Reads the result of a SQL Server select query page by page into a single-table DataSet, which a
 * BindTable can be attached to once. The select text and connection live on one SqlDataAdapter
 * command. FillSchema loads the table structure. StartRead, FillNextRecords, FillPreviousRecords
 * and Refresh each load one page of RecordsBuffer rows from a start offset kept between calls,
 * overlapping the neighbouring page by RereadRecords rows. Each page read sets Bof and Eof and is
 * wrapped by a cancellable Before event and an After event. Database errors during schema or row
 * reads are shown in a message box instead of being thrown, and a failed fill returns -1.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using AlnoLin.General;
using AlnoLin.General.Format;
using AlnoLin.Program;

namespace AlnoLin.Data.SqlClient
{
	public class SqlReadAdapter : IReadAdapter
	{
		#region Private Variables
		private SqlDataAdapter  roSqlDataAdapt = null; // το adapter του αρχείου που διαβάζω
		private SqlTransaction   robTransaction = null;       // το τρέχον transaction
		private DataSet         roDataSet = null;      // που διαβάζω τα δεδομένα από το αρχείο

		private BindTable roBindTable = null;          // η BindTable στην οποία είναι συνδεδεμένη

		private int   riRecordsBuffer = 0;     // εγγραφές ανα ανάγνωση
		private int   riRereadRecords = 0;     // εγγραφές ανανέωσης αρχείου
		/// <summary>
		/// Zero-based row offset passed to SqlDataAdapter.Fill; after each fill it points just past
		/// the last row read.
		/// </summary>
		private int   riStartRecord = 0;       // η θέση από την οποία θα διαβαστεί
		/// <summary>
		/// Rows returned by the latest fill, used by FillPreviousRecords and Refresh to find the
		/// start of the page now shown.
		/// </summary>
		private int   riLastRecordsRead = 0;   // εγγραφές της τελευταίας ανάγνωσης

		private string rcSelectText = null;       // η παράμετρος Select
		private string rcDBDataTableName = null;  // το όνομα πίνακα που διαβάζει

		private bool rbIsFillSchema = false;      // true αν χορηγήθηκε το schema
		private bool rbIsQueryChanged = false;    // true αν άλλαξε το Query
		private bool rbIsExecQueryChanged = false;// true αν άλλαξε το ExecSelectText
		private bool rbBof = false;               // true αν διαβαστεί πρώτη
		private bool rbEof = false;               // true αν διαβαστεί τελευταία
		private bool rbAddRecords = false;        // true αν οι νέες εγγραφές προστίθενται στις υπάρχουσες
		private bool rbInReadAdapterChangeTable = false; // true την ώρα που διαβάζει
		private bool rbDisposed = false;                 // true αν Dispose
		#endregion

		#region Constructors
		public SqlReadAdapter(string cSelectText, SqlConnection oSqlCnn) : this()
		{
			this.SelectText = cSelectText;
			this.Connection = oSqlCnn;
		}

		public SqlReadAdapter(string cSelectText) : this()
		{
			this.SelectText = cSelectText;
		}

		public SqlReadAdapter(SqlConnection oSqlCnn) : this()
		{
			this.Connection = oSqlCnn;
		}

		/// <summary>
		/// The defaults are pages of 300 rows with 100 rows of overlap. Bof and Eof are both true
		/// before any read. The DataSet starts with one table named "Table", and FillSchema and the
		/// fills target it by that name.
		/// </summary>
		public SqlReadAdapter()
		{
			rbDisposed = false;
			riRecordsBuffer = 300;
			riRereadRecords = 100;
			riStartRecord = 0;

			rbIsFillSchema = false;
			rbBof = true;
			rbEof = true;
			rbAddRecords = false;
			rbIsQueryChanged = false;
			rbIsExecQueryChanged = false;
			rbInReadAdapterChangeTable = false;
			rcSelectText = "";
			rcDBDataTableName = "";
			roBindTable = null;      
			robTransaction = null;

			roSqlDataAdapt = new SqlDataAdapter();
			roSqlDataAdapt.SelectCommand = new SqlCommand();
			roDataSet = new DataSet();
			roDataSet.Tables.Add(new DataTable("Table"));
		}
		#endregion

		#region Public Methods
		/// <summary>
		/// The new adapter shares this one's connection and, if one is active, its transaction;
		/// select text, page sizes and flags start from the defaults.
		/// </summary>
		public IReadAdapter NewReadAdapter()
		{
			SqlReadAdapter oReadAdapter = new SqlReadAdapter(Connection);
			if (IsTransactionActive)
			{
				oReadAdapter.Transaction = Transaction;
			}
			return oReadAdapter;
		}
		#endregion

		#region Public Properties
		public ProviderType ProviderType
		{
			get { return ProviderType.MsSqlOleDb; }
		}

		/// <summary>
		/// The value is cast to SqlTransaction, so any other type throws InvalidCastException,
		/// while null clears the transaction.
		/// </summary>
		public object SetTransaction
		{
			set	{ Transaction = (SqlTransaction)value; }
		}

		public object GetTransaction
		{
			get	{ return Transaction; }
		}

		public SqlTransaction Transaction
		{
			get { return robTransaction; }
			set { robTransaction = value; }
		}

		/// <summary>
		/// A SqlTransaction reports a null Connection once it has been committed or rolled back, so
		/// only a live transaction counts as active.
		/// </summary>
		public bool IsTransactionActive
		{
			get
			{
				bool blIsTransactionActive = false;
				if (robTransaction != null)
				{
					if (robTransaction.Connection != null)
					{
						blIsTransactionActive = true;
					}
				}
				return blIsTransactionActive;
			}
		}

		/// <summary>
		/// The adapter can be attached only once: assigning null throws NullReferenceException, and
		/// assigning while a BindTable is already set throws ArgumentException.
		/// </summary>
		public BindTable BindTable
		{
			get { return roBindTable; }
			set	
			{ 
				if (value == null)
				{
					throw new System.NullReferenceException("Έγινε προσπάθεια να εκχωρηθεί μια Null αναφορά στην κλάση SqlReadAdapter.");
				}

				if (roBindTable != null)
				{
					throw new System.ArgumentException("Η κλάση SqlDataReader ανήκει ήδη σε μία άλλη κλάση BindTable.");
				}

				roBindTable = value;
			}
		}

		public SqlConnection Connection
		{
			get
			{
				return roSqlDataAdapt.SelectCommand.Connection;
			}
			set
			{
				roSqlDataAdapt.SelectCommand.Connection = value;
			}
		}

		public string SelectText
		{
			get
			{
				return rcSelectText;
			}
			// Setting the select text also replaces the executed command text and marks both
			// queries as changed, so any earlier ExecSelectText is lost.
			set
			{
				rcSelectText = value;
				roSqlDataAdapt.SelectCommand.CommandText = value;
				rbIsQueryChanged = true;
				rbIsExecQueryChanged = true;
				// The table name is taken from FString.SplitFromTo, called with the listed SQL
				// keywords and square brackets; the entry at [0][1] of its result is kept.
				rcDBDataTableName = FString.SplitFromTo(rcSelectText, true, true, "", "", new char[]{'[', ']'}, new string[] {"SELECT ", " FROM ", " INNER JOIN ", " WHERE ", "ORDER BY "})[0][1];
				OnQueryChanged();
			}
		}

		public string ExecSelectText
		{
			get
			{
				return roSqlDataAdapt.SelectCommand.CommandText;
			}
			// Only the executed command text changes here; SelectText and DBDataTableName keep
			// their values and IsQueryChanged is not set.
			set
			{
				roSqlDataAdapt.SelectCommand.CommandText = value;
				rbIsExecQueryChanged = true;
				OnQueryChanged();
			}
		}

		public string DBDataTableName
		{
			get
			{
				return rcDBDataTableName;
			}
			set
			{
				rcDBDataTableName = value;
			}
		}

		public int RecordsBuffer
		{
			get
			{
				return riRecordsBuffer;
			}
			// RereadRecords is kept below RecordsBuffer; for example, setting a buffer of 50 while
			// the overlap is 100 drops the overlap to 0.
			set
			{
				riRecordsBuffer = value;
				if (riRereadRecords >= value)
				{
					riRereadRecords = 0;
				}
			}
		}

		public int RereadRecords
		{
			get
			{
				return riRereadRecords;
			}
			// An overlap equal to or larger than the buffer is stored as 0; with a buffer of 300,
			// a value of 300 gives 0 and 299 is kept.
			set
			{
				if (riRecordsBuffer > value)
				{
					riRereadRecords = value;
				}
				else
				{
					riRereadRecords = 0;
				}
			}
		}

		public bool IsFillSchema
		{
			get
			{
				return rbIsFillSchema;
			}
		}

		/// <summary>
		/// A read needs a connection and a command text that is not blank; FillSchema does nothing
		/// otherwise.
		/// </summary>
		public bool IsReadAdapterReady
		{
			get
			{
				return (roSqlDataAdapt.SelectCommand.Connection != null)
					&& (roSqlDataAdapt.SelectCommand.CommandText.Trim().Length > 0);
			}
		}

		public bool IsQueryChanged
		{
			get
			{
				return rbIsQueryChanged;
			}
		}

		public bool IsExecQueryChanged
		{
			get
			{
				return rbIsExecQueryChanged;
			}
		}

		public bool IsAnyQueryChanged
		{
			get
			{
				return (rbIsQueryChanged || rbIsExecQueryChanged);
			}
		}

		public bool Bof
		{
			get
			{
				return rbBof;
			}
		}

		public bool Eof
		{
			get
			{
				return rbEof;
			}
		}

		public bool AddRecords
		{
			get
			{
				return rbAddRecords;
			}
			set
			{
				rbAddRecords = value;
			}
		}

		/// <summary>
		/// True while this adapter is clearing or loading its table, so code reacting to table
		/// changes can tell these from other edits.
		/// </summary>
		public bool InReadAdapterChangeTable
		{
			get
			{
				return rbInReadAdapterChangeTable;
			}
		}

		public DataTable DataTable
		{
			get
			{
				return roDataSet.Tables[0];
			}
		}

		public DataSet DataSet
		{
			get
			{
				return roDataSet;
			}
		}
		#endregion

		#region Public Events
		#region QueryChanged
		public event EventHandler QueryChanged;
		protected virtual void OnQueryChanged()
		{
			if (QueryChanged != null)
			{
				QueryChanged(this, System.EventArgs.Empty);
			}
		}
		#endregion

		#region BeforeReadAdapterRefresh
		public event EventHandler BeforeReadAdapterRefresh;
		protected virtual void OnBeforeReadAdapterRefresh()
		{
			if (BeforeReadAdapterRefresh != null)
			{
				BeforeReadAdapterRefresh(this, System.EventArgs.Empty);
			}
		}
		#endregion

		#region AfterReadAdapterRefresh
		public event EventHandler AfterReadAdapterRefresh;
		protected virtual void OnAfterReadAdapterRefresh()
		{
			if (AfterReadAdapterRefresh != null)
			{
				AfterReadAdapterRefresh(this, System.EventArgs.Empty);
			}
		}
		#endregion

		#region BeforeReadAdapterReset
		public event EventHandler BeforeReadAdapterReset;
		protected virtual void OnBeforeReadAdapterReset()
		{
			if (BeforeReadAdapterReset != null)
			{
				BeforeReadAdapterReset(this, System.EventArgs.Empty);
			}
		}
		#endregion

		#region AfterReadAdapterReset
		public event EventHandler AfterReadAdapterReset;
		protected virtual void OnAfterReadAdapterReset()
		{
			if (AfterReadAdapterReset != null)
			{
				AfterReadAdapterReset(this, System.EventArgs.Empty);
			}
		}
		#endregion

		#region BeforeFillNextRecords
		/// <summary>
		/// A handler that sets Cancel makes FillNextRecords return 0 before any state, offset or
		/// table is touched.
		/// </summary>
		public event CancelEventHandler BeforeFillNextRecords;
		protected virtual void OnBeforeFillNextRecords(CancelEventArgs pm_CancelArgs)
		{
			if (BeforeFillNextRecords != null)
			{
				BeforeFillNextRecords(this, pm_CancelArgs);
			}
		}
		#endregion

		#region AfterFillNextRecords
		public event EventHandler AfterFillNextRecords;
		protected virtual void OnAfterFillNextRecords()
		{
			if (AfterFillNextRecords != null)
			{
				AfterFillNextRecords(this, System.EventArgs.Empty);
			}
		}
		#endregion

		#region BeforeFillPreviousRecords
		public event CancelEventHandler BeforeFillPreviousRecords;
		protected virtual void OnBeforeFillPreviousRecords(CancelEventArgs pm_CancelArgs)
		{
			if (BeforeFillPreviousRecords != null)
			{
				BeforeFillPreviousRecords(this, pm_CancelArgs);
			}
		}
		#endregion

		#region AfterFillPreviousRecords
		public event EventHandler AfterFillPreviousRecords;
		protected virtual void OnAfterFillPreviousRecords()
		{
			if (AfterFillPreviousRecords != null)
			{
				AfterFillPreviousRecords(this, System.EventArgs.Empty);
			}
		}
		#endregion

		#endregion
		
		#region Public Methods
		/// <summary>
		/// On failure IsFillSchema stays false, so the next fill calls FillSchema again before
		/// reading rows.
		/// </summary>
		public void FillSchema()
		{
			if (IsReadAdapterReady)
			{
				Cursor oBackCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);
				rbInReadAdapterChangeTable = true;

				// An active transaction is put on the command before each read; without it a
				// command on a connection with a pending transaction would not run.
				if (IsTransactionActive)
				{
					roSqlDataAdapt.SelectCommand.Transaction = Transaction;
				}

				try
				{
					roSqlDataAdapt.FillSchema(roDataSet, System.Data.SchemaType.Source, roDataSet.Tables[0].TableName);
					rbIsFillSchema = true;
				}
				catch (System.Exception oException)
				{
					string cMessageText = String.Format("Δεν μπορεί να διαβαστεί η δομή του πίνακα '{0}'", DataTable.TableName);
					rbIsFillSchema = false;
					ProgramUtils.SetFormCursor(oBackCursor);
					MessageBox.Show(oException.Message, cMessageText, MessageBoxButtons.OK,
						MessageBoxIcon.Error, MessageBoxDefaultButton.Button1);
				}

				rbInReadAdapterChangeTable = false;
				ProgramUtils.SetFormCursor(oBackCursor);
			}
		}

		/// <summary>
		/// Clears the table and the offset, then reads the first page; FillNextRecords clamps the
		/// negative start to 0, so reading begins at the first row with Bof set.
		/// </summary>
		public int StartRead()
		{
			rbInReadAdapterChangeTable = true;

			roDataSet.Tables[0].Clear();
			roDataSet.Tables[0].AcceptChanges();
			riStartRecord = 0;

			rbInReadAdapterChangeTable = false;

			return FillNextRecords();
		}

		/// <summary>
		/// Each call steps back by RereadRecords from the current offset and reads one page. With
		/// 300 and 100, the first call reads rows 0 to 299 and leaves the offset at 300, and the
		/// next call starts at 200 and reads rows 200 to 499.
		/// </summary>
		public int FillNextRecords()
		{
			if (!rbIsFillSchema)
			{
				FillSchema();
			}

			CancelEventArgs oCancelArgs = new CancelEventArgs();
			OnBeforeFillNextRecords(oCancelArgs);
			if (oCancelArgs.Cancel)
			{
				return 0;
			}

			Cursor oBackCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);
			rbInReadAdapterChangeTable = true;
			rbBof = false;
			rbEof = false;

			riStartRecord -= riRereadRecords;
			// Any start below 1 is clamped to 0 and treated as the beginning of the data.
			if (riStartRecord < 1)
			{
				riStartRecord = 0;
				rbBof = true;
			}

			// When AddRecords is true the new page is appended to the rows already held instead of
			// replacing them.
			if (!rbAddRecords)
			{
				roDataSet.Tables[0].Clear();
				roDataSet.Tables[0].AcceptChanges();
			}

			if (IsTransactionActive)
			{
				roSqlDataAdapt.SelectCommand.Transaction = Transaction;
			}

			int riRecordsRead = 0;
			bool blIsError = false;
			try
			{
				// Fill skips riStartRecord rows of the result and adds up to riRecordsBuffer rows,
				// returning how many it added.
				riRecordsRead = roSqlDataAdapt.Fill(roDataSet, riStartRecord, 
					riRecordsBuffer, roDataSet.Tables[0].TableName);
			}
			catch (System.Exception oException)
			{
				blIsError = true;
				string cMessageText = String.Format("Δεν μπορούν να διαβαστούν οι εγγραφές του πίνακα '{0}'", DataTable.TableName);
				ProgramUtils.SetFormCursor(oBackCursor);
				MessageBox.Show(oException.Message, cMessageText, MessageBoxButtons.OK,
					MessageBoxIcon.Error, MessageBoxDefaultButton.Button1);
			}

			// A short page means the end was reached. On an error the count stays 0, so Eof is set
			// and the offset does not move.
			if (riRecordsRead < riRecordsBuffer)
			{
				rbEof = true;
			}
			riStartRecord += riRecordsRead;
			riLastRecordsRead = riRecordsRead;

			if (blIsError)
			{
				riRecordsRead = -1;
			}

			// The change flags are cleared after every fill, failed or not, and the wait cursor is
			// restored before the After event runs.
			rbIsQueryChanged = false;
			rbIsExecQueryChanged = false;
			rbInReadAdapterChangeTable = false;
			ProgramUtils.SetFormCursor(oBackCursor);

			OnAfterFillNextRecords();

			return riRecordsRead;
		}

		/// <summary>
		/// Works like FillNextRecords except for the start offset. After it, the offset again
		/// points past the rows read, so from 900 a full page covers rows 400 to 699, and a
		/// following FillNextRecords starts at 600.
		/// </summary>
		public int FillPreviousRecords()
		{
			if (!rbIsFillSchema)
			{
				FillSchema();
			}

			CancelEventArgs oCancelArgs = new CancelEventArgs();
			OnBeforeFillPreviousRecords(oCancelArgs);
			if (oCancelArgs.Cancel)
			{
				return 0;
			}

			Cursor oBackCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);
			rbInReadAdapterChangeTable = true;
			rbBof = false;
			rbEof = false;

			// Stepping back: the start is moved back past the rows last read and the page before
			// them, then forward by RereadRecords so that the rows overlapping the current page are
			// read again. With the defaults of 300 and 100 and a full page last read the start goes
			// back by 500; for example, from 900 it goes to 400.
			riStartRecord -= riLastRecordsRead + riRecordsBuffer - riRereadRecords;
			if (riStartRecord < 1)
			{
				riStartRecord = 0;
				// Bof is set whenever the step back reaches the first row, even if fewer rows than
				// a full page were skipped.
				rbBof = true;
			}

			if (!rbAddRecords)
			{
				roDataSet.Tables[0].Clear();
				roDataSet.Tables[0].AcceptChanges();
			}

			if (IsTransactionActive)
			{
				roSqlDataAdapt.SelectCommand.Transaction = Transaction;
			}

			int riRecordsRead = 0;
			bool blIsError = false;
			try
			{
				riRecordsRead = roSqlDataAdapt.Fill(roDataSet, riStartRecord, 
					riRecordsBuffer, roDataSet.Tables[0].TableName);
			}
			catch (System.Exception oException)
			{
				blIsError = true;
				string cMessageText = String.Format("Δεν μπορούν να διαβαστούν οι εγγραφές του πίνακα '{0}'", DataTable.TableName);
				ProgramUtils.SetFormCursor(oBackCursor);
				MessageBox.Show(oException.Message, cMessageText, MessageBoxButtons.OK,
					MessageBoxIcon.Error, MessageBoxDefaultButton.Button1);
			}

			// Eof here only reflects a short page, which after stepping back happens only near the
			// end of the data or on an error.
			if (riRecordsRead < riRecordsBuffer)
			{
				rbEof = true;
			}
			riStartRecord += riRecordsRead;
			riLastRecordsRead = riRecordsRead;

			if (blIsError)
			{
				riRecordsRead = -1;
			}

			rbIsQueryChanged = false;
			rbIsExecQueryChanged = false;
			rbInReadAdapterChangeTable = false;
			ProgramUtils.SetFormCursor(oBackCursor);

			OnAfterFillPreviousRecords();

			return riRecordsRead;
		}

		/// <summary>
		/// The refresh events wrap the whole refresh, so handlers also see the
		/// BeforeFillNextRecords and AfterFillNextRecords events raised inside it.
		/// </summary>
		public void Refresh()
		{
			OnBeforeReadAdapterRefresh();

			// Refresh moves the start back to the beginning of the current page, less the reread
			// amount. FillNextRecords then subtracts RereadRecords again, so the same page is read
			// once more from its original start. For example, a start of 600 after 300 rows read
			// with an overlap of 100 goes to 400 here and to 300 in FillNextRecords.
			riStartRecord -= riLastRecordsRead - riRereadRecords;
			FillNextRecords();

			OnAfterReadAdapterRefresh();
		}

		/// <summary>
		/// The table is disposed and replaced with a new empty one, so the next fill reads the
		/// schema again from offset 0. Bof, Eof and the change flags keep their values.
		/// </summary>
		public void Reset()
		{
			OnBeforeReadAdapterReset();

			rbInReadAdapterChangeTable = true;
			roDataSet.Tables[0].Clear();
			roDataSet.Tables[0].AcceptChanges();
			roDataSet.Tables[0].Dispose();
			roDataSet.Tables.Clear();
			roDataSet.Tables.Add(new DataTable());
			rbIsFillSchema = false;
			riStartRecord = 0;
			rbInReadAdapterChangeTable = false;

			OnAfterReadAdapterReset();
		}
		#endregion

		#region IDisposable Members
		public void Dispose()
		{
			Dispose(true);
			// This object will be cleaned up by the Dispose method.
			// Therefore, you should call GC.SupressFinalize to
			// take this object off the finalization queue
			// and prevent finalization code for this object
			// from executing a second time.
			GC.SuppressFinalize(this);
		}

		/// <summary>
		/// The flag makes a repeated Dispose call do nothing; only the bDisposAll path releases the
		/// tables, the DataSet and the adapter and detaches the BindTable.
		/// </summary>
		protected virtual void Dispose(bool bDisposAll)
		{
			// Check to see if Dispose has already been called.
			if(!this.rbDisposed)
			{
				if (bDisposAll)
				{
					// Each table is disposed before the collection is cleared, since clearing
					// alone would not release them.
					for (int riCounter = 0; riCounter < roDataSet.Tables.Count; riCounter++)
					{
						roDataSet.Tables[riCounter].Dispose();
					}

					roDataSet.Tables.Clear();
					roDataSet.Dispose();
					roDataSet = null;

					roSqlDataAdapt.Dispose();
					roSqlDataAdapt = null;

					roBindTable = null;

					rbDisposed = true;
				}
			}

		}
		#endregion
	}
}
