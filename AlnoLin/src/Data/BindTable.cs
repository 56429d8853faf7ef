/*
 * Loads rows from a database into a DataTable through an IReadAdapter and follows the current row
 * through a WinForms CurrencyManager. StartRead turns the adapter's base SelectText into
 * ExecSelectText by adding a WHERE clause chosen by ActiveQuery and an ORDER BY from the sort
 * collection, then reads and moves to the first row. Relations registered in a shared BindDataSet
 * let a table derive a related table from its current row's key values, or nest IN subqueries
 * through chains of parents or children. Reads, Refresh and the position handler share the
 * rbInPosChanged flag, so position changes the class makes itself do not trigger buffer paging.
 */
using System;
using System.Data;
using System.Windows.Forms;

using AlnoLin.Collections;
using AlnoLin.Data.SqlClient;
using AlnoLin.Data.OleDb;
using AlnoLin.General.Format;



namespace AlnoLin.Data
{
	/// <summary>
	/// Θα χρησιμεύσει για το "γέμισμα" των Control σε μια φόρμα με
	/// τα στοιχεία που θα λάβει από τον πίνακα stBindTableName δηλ.
	/// το σύνολο των πεδίων της εντολής stSelectText.
	/// </summary>
	public class BindTable
	{

		/// <summary>
		/// The adapter owns the DataTable, the base SelectText and the ExecSelectText that is
		/// actually run. The constructors give it a back-reference to this table.
		/// </summary>
		IReadAdapter roIReadAdapter;
		/// <summary>
		/// Null until BindToForm or the CurrencyManager setter runs. While it is null, Position
		/// reports -1 and reads skip all position handling.
		/// </summary>
		CurrencyManager roCurrencyManager;
		/// <summary>
		/// Set only through SetBindDataSet. The relation lookups in
		/// GetSqlFiltersCurrentAndParentRelations and GetSqlFiltersCurrentAndChildRelations need
		/// it.
		/// </summary>
		BindDataSet roBindDataSet;
		BindFilterCollection roBindFilters;
		BindSortCollection roBindSorts;
		ParentBindRelationCollection roParentBindRelations;
		ChildBindRelationCollection roChildBindRelations;
		/// <summary>
		/// Chooses in StartRead which WHERE clause is built; it starts as ActiveQuery.Original.
		/// </summary>
		ActiveQuery renuActiveQuery;
		string rcBindTableName;
		/// <summary>
		/// When false, a DBNull key value in the current row makes the relation string builders
		/// show an error message and return an empty string.
		/// </summary>
		bool m_AllowNullInRelationSqlString;
		/// <summary>
		/// Holds the WHERE condition on related key values. It is assigned only in the constructor
		/// (empty) and on tables produced by GetParentBindTable or GetChildBindTable.
		/// </summary>
		string rcRelationSqlString;
		/// <summary>
		/// When false, neither StartRead nor FindRecordsExact adds an ORDER BY.
		/// </summary>
		bool rbBindSortsEnabled;
		/// <summary>
		/// True while this class moves the CurrencyManager itself, so OnBindPosChanged ignores
		/// those moves instead of paging.
		/// </summary>
		bool rbInPosChanged;
		/// <summary>
		/// Set by Dispose(true); any later Dispose call then does nothing.
		/// </summary>
		bool rbDisposed;

		#region Κατασκευαστές Κλάσης

		/// <summary>
		/// Gives the same result as the CreateBindTable overload that takes a SqlConnection.
		/// </summary>
		[Obsolete("Η μέθοδο 'CreateSqlBindTable' υπάρχει για λόγους συμβατότητας.\r\nΠαρακαλώ χρησιμοποιήστε στην θέση της μια υπερφορτωμένη έκδοση της 'CreateBindTable'.")]
		public static BindTable CreateSqlBindTable(string stBindTableName, string stSelectText, System.Data.SqlClient.SqlConnection ocnnSqlSvr)
		{
			return new BindTable(stBindTableName, new SqlReadAdapter(stSelectText, ocnnSqlSvr));
		}

		/// <summary>
		/// Pairs the table name with a new SqlReadAdapter over the select text and connection. The
		/// constructor also gives the adapter's DataTable this name.
		/// </summary>
		public static BindTable CreateBindTable(string stBindTableName, string stSelectText, System.Data.SqlClient.SqlConnection pm_SqlSrvCnn)
		{
			return new BindTable(stBindTableName, new SqlReadAdapter(stSelectText, pm_SqlSrvCnn));
		}

		/// <summary>
		/// Works like the overload above but uses an OleDbReadAdapter, so the same query building
		/// runs against an OLE DB connection.
		/// </summary>
		public static BindTable CreateBindTable(string stBindTableName, string stSelectText, global::OleDbConnection pm_OleDbCnn)
		{
			return new BindTable(stBindTableName, new OleDbReadAdapter(stSelectText, pm_OleDbCnn));
		}

		/// <summary>
		/// Every other constructor ends here. The adapter gets its back-reference to this table
		/// before the collections are created. Each collection receives this table, and the
		/// relation collections use it to check that added relations involve it. The BindDataSet
		/// stays null until SetBindDataSet.
		/// </summary>
		public BindTable(IReadAdapter oIReadAdapter)
		{
			rbDisposed = false;
			rcBindTableName = "";
			m_AllowNullInRelationSqlString = false;
			rcRelationSqlString = "";
			rbBindSortsEnabled = true;
			rbInPosChanged = false;
			renuActiveQuery = AlnoLin.Data.ActiveQuery.Original;

			roBindDataSet = null;
			roIReadAdapter = oIReadAdapter;
			roIReadAdapter.BindTable = this;
			roBindFilters = new BindFilterCollection(this);
			roBindSorts = new BindSortCollection(this);
			roParentBindRelations = new ParentBindRelationCollection(this);
			roChildBindRelations = new ChildBindRelationCollection(this);
		}

		/// <summary>
		/// Defaults to a new SqlReadAdapter built with no arguments.
		/// </summary>
		public BindTable()
			: this(new SqlReadAdapter())
		{ }

		public BindTable(string cBindTableName)
			: this()
		{
			BindTableName = cBindTableName;
		}

		public BindTable(string cBindTableName, string cSelectText)
			: this()
		{
			BindTableName = cBindTableName;
			// Sets only the base text; each StartRead rebuilds ExecSelectText from it.
			roIReadAdapter.SelectText = cSelectText;
		}

		public BindTable(string cBindTableName, IReadAdapter oIReadAdapter)
			: this(oIReadAdapter)
		{
			BindTableName = cBindTableName;
		}
	
		#endregion
	
		#region Ιδιότητες Κλάσης

		public BindDataSet BindDataSet
		{
			get
			{
				return roBindDataSet;
			}
		}

		/// <summary>
		/// Returns the adapter's DataTable, the same object whose CurrencyManager BindToForm
		/// fetches.
		/// </summary>
		public System.Data.DataTable DataTable
		{
			get
			{
				return roIReadAdapter.DataTable;
			}
		}

		public string BindTableName
		{
			get
			{
				return rcBindTableName;
			}
			set
			{
				rcBindTableName = value;
				// Keeps the adapter's DataTable named the same as this BindTable.
				roIReadAdapter.DataTable.TableName = value;
			}
		}

		/// <summary>
		/// Read by GetParentSqlString and GetChildSqlString on this table. Tables built by
		/// GetParentBindTable and GetChildBindTable copy the value of the related table, not this
		/// one.
		/// </summary>
		public bool AllowNullInRelationSqlString
		{
			get
			{
				return m_AllowNullInRelationSqlString;
			}
			set
			{
				m_AllowNullInRelationSqlString = value;
			}
		}
	
		#endregion

		#region Σύζευξη με φόρμα και CurrencyManager

		/// <summary>
		/// A form's BindingContext returns one manager per data source. This table therefore shares
		/// the CurrencyManager of any control on the form bound to the same DataTable, and
		/// navigating here moves those controls too. The cast holds because a DataTable, being a
		/// list source, gets a CurrencyManager.
		/// </summary>
		public void BindToForm(System.Windows.Forms.Form oBindToForm)
		{
			CurrencyManager = (System.Windows.Forms.CurrencyManager) oBindToForm.BindingContext[roIReadAdapter.DataTable];
		}

		public System.Windows.Forms.CurrencyManager CurrencyManager
		{
			get
			{
				return roCurrencyManager;
			}
			// Unhooks the handler from any previous manager before hooking the new one, so
			// repeated assignments leave only one handler attached. The value must not be null,
			// because the handler is attached to it unconditionally.
			set
			{
				if (roCurrencyManager != null)
				{
					roCurrencyManager.PositionChanged -= new System.EventHandler(OnBindPosChanged);
				}
				roCurrencyManager = value;
				roCurrencyManager.PositionChanged += new System.EventHandler(OnBindPosChanged);
			}
		}
	
		#endregion

		#region Συμπεριφερόμενος ως σύνολο εγγραφών

		/// <summary>
		/// Only StartRead reads this value. GetParentBindTable and GetChildBindTable set it to
		/// Relation on the tables they build.
		/// </summary>
		public ActiveQuery ActiveQuery
		{
			get
			{
				return renuActiveQuery;
			}
			set
			{
				renuActiveQuery = value;
			}
		}

		/// <summary>
		/// Builds ExecSelectText from SelectText and reads it, doing nothing unless the adapter
		/// reports itself ready. For example, SelectText 'SELECT * FROM T' with
		/// ActiveQuery.FiltersCurrentTable, filters returning 'x' and sorts returning 'y' gives
		/// 'SELECT * FROM T WHERE x ORDER BY y'. Because both clauses are appended, SelectText
		/// itself should end before any WHERE or ORDER BY.
		/// </summary>
		public void StartRead()
		{
			string cSqlFilters, cSelOrderByText;

			if (roIReadAdapter.IsReadAdapterReady)
			{
				switch (renuActiveQuery)
				{
					#region ActiveQuery.Original

					case ActiveQuery.Original:
						// Χρήση του IReadAdapter.SelectText.
						roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText;
						break;
					#endregion

					#region ActiveQuery.Relation

					// Uses the key condition stored by GetParentBindTable or GetChildBindTable. An
					// empty string, as after a rejected DBNull key, reads the plain SelectText
					// unfiltered.
					case ActiveQuery.Relation:
						// Προσθήκη WHERE σε IReadAdapter.SelectText με δυνατότητα
						// χρήσης IN σε περίπτωση DBNull.Value.
						if (rcRelationSqlString.Trim().Length > 0)
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText + " WHERE " + rcRelationSqlString;
						}
						else
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText;
						}
						break;
					#endregion

					#region ActiveQuery.FiltersCurrentTable

					case ActiveQuery.FiltersCurrentTable:
						// Χρήση του IReadAdapter.SelectText με προσθήκη WHERE με τα
						// φίλτρα του BindTable.
						cSqlFilters = GetSqlFilters(false);
						if (cSqlFilters.Trim().Length > 0)
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText + " WHERE " + cSqlFilters;
						}
						else
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText;
						}
						break;
					#endregion

					#region ActiveQuery.FiltersCurrentAndParent
					case ActiveQuery.FiltersCurrentAndParent:
						// Combines IN subqueries along the chain of parent tables with this
						// table's filters.
						cSqlFilters = GetSqlFiltersCurrentAndParentRelations();
						if (cSqlFilters.Trim().Length > 0)
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText + " WHERE " + cSqlFilters;
						}
						else
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText;
						}
						break;
					#endregion

					#region ActiveQuery.FiltersCurrentAndChild

					case ActiveQuery.FiltersCurrentAndChild:
						// Same as the parent case, but follows child relations.
						cSqlFilters = GetSqlFiltersCurrentAndChildRelations();
						if (cSqlFilters.Trim().Length > 0)
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText + " WHERE " + cSqlFilters;
						}
						else
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText;
						}
						break;
					#endregion

					#region ActiveQuery.RelationAndFiltersCurTable

					case ActiveQuery.RelationAndFiltersCurTable:
						// The flag passed to GetSqlFilters is true exactly when a relation
						// condition precedes the filters in the same WHERE. The leading space
						// separates the two parts.
						string cWhereClause = " " + GetSqlFilters(rcRelationSqlString.Trim().Length > 0);
						// Trim makes the lone leading space count as empty, so with neither part
						// present the plain SelectText is used.
						if (rcRelationSqlString.Trim().Length > 0 || cWhereClause.Trim().Length > 0)
						{
							// Χρήση του IReadAdapter.SelectText με προσθήκη WHERE με
							// τις σχέσεις του BindTable και τα φίλτρα.
							string cSqlRelAndFilters = rcRelationSqlString + cWhereClause;
							cSqlRelAndFilters = cSqlRelAndFilters.Trim();
							string cFinalSqlSelectText = roIReadAdapter.SelectText + " WHERE " + cSqlRelAndFilters;
							cFinalSqlSelectText = cFinalSqlSelectText.Trim();
							roIReadAdapter.ExecSelectText = cFinalSqlSelectText;
						}
						else
						{
							roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText;
						}
						break;
					#endregion

					#region ActiveQuery.RelAndFiltersCurrentAndParent
					case ActiveQuery.RelAndFiltersCurrentAndParent:
						// Filters come first and the relation second, joined by AND. For example,
						// filters 'F' and relation 'R' give ' WHERE F AND R'; when only one is
						// present, it stands alone.
						string cFiltersCurTablePar = GetSqlFiltersCurrentAndParentRelations().Trim();
						string cRelationsCurTablePar = rcRelationSqlString.Trim();
						string cWhereClauseCurTablePar = "";
						if (cRelationsCurTablePar.Length > 0 && cFiltersCurTablePar.Length > 0)
						{
							cWhereClauseCurTablePar = " WHERE " + cFiltersCurTablePar + " AND " + cRelationsCurTablePar;
						}
						else if (cRelationsCurTablePar.Length > 0)
						{
							cWhereClauseCurTablePar = " WHERE " + cRelationsCurTablePar;
						}
						else if (cFiltersCurTablePar.Length > 0)
						{
							cWhereClauseCurTablePar = " WHERE " + cFiltersCurTablePar;
						}
						else
						{
							cWhereClauseCurTablePar = "";
						}
						roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText + cWhereClauseCurTablePar;
						break;
					#endregion

					#region ActiveQuery.RelAndFiltersCurrentAndChild
					case ActiveQuery.RelAndFiltersCurrentAndChild:
						// Builds the same composition through child relations: ' WHERE F AND R',
						// or whichever part is present.
						string cFiltersCurTableChild = GetSqlFiltersCurrentAndChildRelations().Trim();
						string cRelationsCurTableChild = rcRelationSqlString.Trim();
						string cWhereClauseCurTableChild = "";
						if (cRelationsCurTableChild.Length > 0 && cFiltersCurTableChild.Length > 0)
						{
							cWhereClauseCurTableChild = " WHERE " + cFiltersCurTableChild + " AND " + cRelationsCurTableChild;
						}
						else if (cRelationsCurTableChild.Length > 0)
						{
							cWhereClauseCurTableChild = " WHERE " + cRelationsCurTableChild;
						}
						else if (cFiltersCurTableChild.Length > 0)
						{
							cWhereClauseCurTableChild = " WHERE " + cFiltersCurTableChild;
						}
						else
						{
							cWhereClauseCurTableChild = "";
						}
						roIReadAdapter.ExecSelectText = roIReadAdapter.SelectText + cWhereClauseCurTableChild;
						break;
					#endregion

					default:
						break;
				}

				// Χρήση του ORDER BY.
				string cOrderByClause = "";
				// ORDER BY is appended after whichever WHERE was built. With sorting disabled or
				// no sorts defined, the clause stays empty.
				if (rbBindSortsEnabled)
				{
					cSelOrderByText = GetSqlSorts().Trim();
					if (cSelOrderByText.Length > 0)
					{
						cOrderByClause = " ORDER BY " + cSelOrderByText;
					}
				}
				roIReadAdapter.ExecSelectText = roIReadAdapter.ExecSelectText + cOrderByClause;
				roIReadAdapter.StartRead();
				if (roCurrencyManager != null)
				{
					// Position is set to 0 under rbInPosChanged because OnBindPosChanged would
					// otherwise see row 0 while the adapter is not at Bof and load previous
					// records right after a fresh read.
					if (roIReadAdapter.DataTable.Rows.Count > 0)
					{
						rbInPosChanged = true;
						roCurrencyManager.Position = 0;
						rbInPosChanged = false;
					}
					// Listeners are told once, even when no rows were read.
					OnPositionChanged();
				}
			}
		}

		public IReadAdapter IReadAdapter
		{
			get
			{
				return roIReadAdapter;
			}
		}

		/// <summary>
		/// Rereads through the adapter and tries to restore the previous row index; without a
		/// CurrencyManager it does nothing. It first moves to another row so the last assignment is
		/// a real change for the CurrencyManager, while rbInPosChanged blocks paging. With 10 rows
		/// and old position 3, it goes to 9 then 3. If the table shrank to 5 rows and the old
		/// position was 7, it goes to 0 then 4. One row gives position 0; no rows leave the
		/// position alone.
		/// </summary>
		public void Refresh()
		{
		   if (roCurrencyManager != null)
		   {
			   int     irCurrentPosition = roCurrencyManager.Position;
			   rbInPosChanged = true;
			   roIReadAdapter.Refresh();
			   int     irActualMaxPos = roIReadAdapter.DataTable.Rows.Count - 1;
			   if (irActualMaxPos == 0) roCurrencyManager.Position = 0;
			   else
				   if (irActualMaxPos > 0)
			   {
				   // A position of -1, from a table that was empty before the refresh, is treated
				   // as row 0.
				   if (irCurrentPosition < 0) irCurrentPosition = 0;
				   if (irCurrentPosition < irActualMaxPos)
				   {
					   roCurrencyManager.Position = irActualMaxPos;
					   roCurrencyManager.Position = irCurrentPosition;
				   }
				   else
				   {
					   roCurrencyManager.Position = 0;
					   roCurrencyManager.Position = irActualMaxPos;
				   }
			   }
			   rbInPosChanged = false;
			   OnPositionChanged();
		   }
		}

		/// <summary>
		/// Detaches from the form and empties the filters, the sorts and both relation collections.
		/// Clearing a relation collection also removes its relations from the BindDataSet, so a
		/// BindDataSet must be set if any relations exist.
		/// </summary>
		public void Reset()
		{
		   if (roCurrencyManager != null)
		   {
			   roCurrencyManager.PositionChanged -= new EventHandler(OnBindPosChanged);
		   }
		   roCurrencyManager = null;

		   BindFilters.Clear();
		   BindSorts.Clear();
		   ParentBindRelations.Clear();
		   ChildBindRelations.Clear();
		   roIReadAdapter.Reset();
		}

		/// <summary>
		/// Position above -1 guarantees a CurrencyManager and at least one row, which the direct
		/// manager access relies on. Moves go through the CurrencyManager, so OnBindPosChanged
		/// still runs and may page at the edge rows.
		/// </summary>
		public void MoveFirst()
		{
			if (Position > -1)
			{
				roCurrencyManager.Position = 0;
			}
		}

		public void MovePrevious()
		{
			// Stops at row 0; at row 0 nothing happens.
			if (Position > 0)
			{
				roCurrencyManager.Position --;
			}
		}

		/// <summary>
		/// Reads Position once and stops at the last row of the loaded DataTable. Stepping onto the
		/// last buffered row can make OnBindPosChanged load the next records.
		/// </summary>
		public void MoveNext()
		{
			int iCurrentPosition = Position;
			if (iCurrentPosition > -1)
			{
				if (iCurrentPosition < roIReadAdapter.DataTable.Rows.Count - 1)
				{
					roCurrencyManager.Position ++;
				}
			}
		}

		/// <summary>
		/// Goes to the last row currently in the DataTable.
		/// </summary>
		public void MoveLast()
		{
			if (Position > -1)
			{
				int iRowCount = roIReadAdapter.DataTable.Rows.Count;
				roCurrencyManager.Position = iRowCount - 1;
			}
		}

		/// <summary>
		/// Returns -1 when there is no CurrencyManager or no rows, so callers can use one check for
		/// both. The setter needs a CurrencyManager.
		/// </summary>
		public int Position
		{
			get
			{
				int iReturn = -1;
				if (roCurrencyManager != null && roIReadAdapter.DataTable.Rows.Count > 0)
				{
					iReturn = roCurrencyManager.Position;
				}
				return iReturn;
			}
			set
			{
				roCurrencyManager.Position = value;
			}
		}

		/// <summary>
		/// Returns the DataTable row at Position, or null when Position is -1.
		/// </summary>
		public System.Data.DataRow Current
		{
			get
			{
				DataRow     orDataRow = null;
				int         iCurPos = Position;
				
				if (iCurPos > -1)
				{
					orDataRow = roIReadAdapter.DataTable.Rows[iCurPos];
				}
				return orDataRow;
			}
		}
		
		/// <summary>
		/// Single-field form of the array overload.
		/// </summary>
		public bool FindRecords(string stFieldName, Object objFieldValue)
		{
			string[] cStrFldNms = new string[] { stFieldName };
			return FindRecords(cStrFldNms, new Object[] { objFieldValue });
		}

		/// <summary>
		/// True when the read returned at least one record.
		/// </summary>
		public bool FindRecords(string[] stFieldNames, Object[] objFieldValues)
		{
			return (FindRecordsExact(stFieldNames, objFieldValues) > 0);
		}

		public int FindRecordsExact(string stFieldName, Object objFieldValue)
		{
			string[] cStrFldNms = new string[] { stFieldName };
			return FindRecordsExact(cStrFldNms, new Object[] { objFieldValue });
		}

		/// <summary>
		/// Reads with only the given field equalities and still applies this table's sorts. It
		/// ignores this table's own filters, relation and ActiveQuery. Each name pairs with the
		/// value at the same index, so the values array needs at least as many entries as the names
		/// array. When the built filter string is empty, nothing is read and 0 is returned.
		/// </summary>
		public int FindRecordsExact(string[] stFieldNames, Object[] objFieldValues)
		{
			BindFilterCollection rlBindFilters;
			int ilRecordCount = 0;
			string lstSqlFilters, lstFinalSelText, lstSelOrderByText;

			// A separate collection keeps the search conditions out of BindFilters; it is cleared
			// before returning.
			rlBindFilters = new BindFilterCollection(this);
			for (int i = 0; i < stFieldNames.Length; i++)
			{
				rlBindFilters.Add(stFieldNames[i]);
				rlBindFilters[stFieldNames[i]].Add("AND", "=", objFieldValues[i]);
			}

			lstSqlFilters = rlBindFilters.GetSqlFilters(false);
			if (lstSqlFilters.Trim().Length > 0)
			{
				lstFinalSelText = roIReadAdapter.SelectText + " WHERE " + lstSqlFilters;
				lstSelOrderByText = "";
				if (rbBindSortsEnabled)
				{
					lstSelOrderByText = GetSqlSorts().Trim();
					if (lstSelOrderByText.Length > 0)
					{
						lstSelOrderByText = " ORDER BY " + lstSelOrderByText;
					}
				}
				roIReadAdapter.ExecSelectText = lstFinalSelText + lstSelOrderByText;
				ilRecordCount = roIReadAdapter.StartRead();
				if (roCurrencyManager != null)
				{
					// Makes the same first-row move as StartRead, shielded from paging by
					// rbInPosChanged.
					if (ilRecordCount > 0)
					{
						rbInPosChanged = true;
						roCurrencyManager.Position = 0;
						rbInPosChanged = false;
					}
					OnPositionChanged();
				}
			}
			rlBindFilters.Clear();

			return ilRecordCount;
		}



	
		#endregion

		#region Συμπεριφερόμενος ως parent :

		/// <summary>
		/// Holds the relations in which this table is the child; additions with a different child
		/// are rejected.
		/// </summary>
		public BindRelationCollection ParentBindRelations
		{
			get
			{
				return roParentBindRelations;
			}
		}

		/// <summary>
		/// Builds a table for reading the parent rows of this table's current row, or returns null
		/// when there is no CurrencyManager or no current row. The new table is named after the
		/// relation and gets its own adapter from the parent's NewReadAdapter. It shares the
		/// parent's relation collections, filters and sorts as the same instances, so changing them
		/// through it changes the parent. Its relation string comes from this row's key values and
		/// its ActiveQuery is Relation.
		/// </summary>
		public BindTable GetParentBindTable(BindRelation oParentBindRelation)
		{
			BindTable   oBindTable = null;
			int         iCurManPos;

			if (CurrencyManager != null)
			{
				iCurManPos = CurrencyManager.Position;
				if (iCurManPos > -1)
				{
					oBindTable = new BindTable(oParentBindRelation.BindRelationName, oParentBindRelation.ParentBindTable.IReadAdapter.NewReadAdapter());
					// SetBindDataSet runs before the shared collections are swapped in, so it
					// updates only the new table's own relation collections, which are then
					// replaced.
					oBindTable.SetBindDataSet(oParentBindRelation.ParentBindTable.BindDataSet);
					oBindTable.roParentBindRelations = (ParentBindRelationCollection) oParentBindRelation.ParentBindTable.ParentBindRelations;
					oBindTable.roChildBindRelations = (ChildBindRelationCollection) oParentBindRelation.ParentBindTable.ChildBindRelations;
					oBindTable.roBindFilters = oParentBindRelation.ParentBindTable.BindFilters;
					oBindTable.roBindSorts = oParentBindRelation.ParentBindTable.BindSorts;
					oBindTable.rbBindSortsEnabled = oParentBindRelation.ParentBindTable.BindSortsEnabled;

					oBindTable.IReadAdapter.SelectText = oParentBindRelation.ParentBindTable.IReadAdapter.SelectText;
					oBindTable.rcRelationSqlString = GetParentSqlString(oParentBindRelation, iCurManPos);
					oBindTable.AllowNullInRelationSqlString = oParentBindRelation.ParentBindTable.AllowNullInRelationSqlString;
					oBindTable.ActiveQuery = ActiveQuery.Relation;
					if (oBindTable.rcRelationSqlString.Trim().Length > 0)
					{
						// Also fills ExecSelectText here, so the adapter has the filtered text
						// before any StartRead.
						oBindTable.IReadAdapter.ExecSelectText = oBindTable.IReadAdapter.SelectText + " WHERE " + oBindTable.rcRelationSqlString;
					}

				}
			}

			return oBindTable;
		}

		/// <summary>
		/// The collection's string indexer returns null for an unknown relation name.
		/// </summary>
		public BindTable GetParentBindTable(string cParentRalationName)
		{
			return GetParentBindTable(roParentBindRelations[cParentRalationName]);
		}

		/// <summary>
		/// Returns the parent's SelectText with the key condition from this table's current row. It
		/// returns an empty string when there is no current row or the condition is empty. For
		/// example, key column P with value text v gives 'SelectText WHERE ((P = v))'.
		/// </summary>
		public string GetSqlForParentRelation(BindRelation oParentBindRelation)
		{
			string cSqlString = "";
			int iCurManPos;

			if (CurrencyManager != null)
			{
				iCurManPos = CurrencyManager.Position;
				if (iCurManPos > -1)
				{
					cSqlString = GetParentSqlString(oParentBindRelation, iCurManPos);
					if (cSqlString.Trim().Length > 0)
					{
						cSqlString = oParentBindRelation.ParentBindTable.IReadAdapter.SelectText + " WHERE " + cSqlString;
					}
				}
			}

			return cSqlString;
		}

		public string GetSqlForParentRelation(string cParentRalationName)
		{
			return GetSqlForParentRelation(roParentBindRelations[cParentRalationName]);
		}

		#endregion

		#region Συμπεριφερόμενος ως child :

		/// <summary>
		/// Holds the relations in which this table is the parent.
		/// </summary>
		public BindRelationCollection ChildBindRelations
		{
			get
			{
				return roChildBindRelations;
			}
		}

		/// <summary>
		/// Mirrors GetParentBindTable for a child relation. The new table takes the child's adapter
		/// copy, collections, filters and sorts. Its relation string requires the child columns to
		/// equal this row's parent key values.
		/// </summary>
		public BindTable GetChildBindTable(BindRelation oChildBindRelation)
		{
			BindTable oBindTable = null;
			int iCurManPos;

			if (CurrencyManager != null)
			{
				iCurManPos = CurrencyManager.Position;
				if (iCurManPos > -1)
				{
					oBindTable = new BindTable(oChildBindRelation.BindRelationName, oChildBindRelation.ChildBindTable.IReadAdapter.NewReadAdapter());
					oBindTable.SetBindDataSet(oChildBindRelation.ChildBindTable.BindDataSet);
					oBindTable.roParentBindRelations = (ParentBindRelationCollection) oChildBindRelation.ChildBindTable.ParentBindRelations;
					oBindTable.roChildBindRelations = (ChildBindRelationCollection) oChildBindRelation.ChildBindTable.ChildBindRelations;
					oBindTable.roBindFilters = oChildBindRelation.ChildBindTable.BindFilters;
					oBindTable.roBindSorts = oChildBindRelation.ChildBindTable.BindSorts;
					oBindTable.rbBindSortsEnabled = oChildBindRelation.ChildBindTable.BindSortsEnabled;

					oBindTable.IReadAdapter.SelectText = oChildBindRelation.ChildBindTable.IReadAdapter.SelectText;
					oBindTable.rcRelationSqlString = GetChildSqlString(oChildBindRelation, iCurManPos);
					oBindTable.AllowNullInRelationSqlString = oChildBindRelation.ChildBindTable.AllowNullInRelationSqlString;
					oBindTable.ActiveQuery = ActiveQuery.Relation;
					if (oBindTable.rcRelationSqlString.Trim().Length > 0)
					{
						oBindTable.IReadAdapter.ExecSelectText = oBindTable.IReadAdapter.SelectText + " WHERE " + oBindTable.rcRelationSqlString;
					}
				}
			}
			return oBindTable;
		}
		
		public BindTable GetChildBindTable(string cChildRelationName)
		{
			return GetChildBindTable(roChildBindRelations[cChildRelationName]);
		}

		/// <summary>
		/// Works like GetSqlForParentRelation but starts from the child's SelectText.
		/// </summary>
		public string GetSqlForChildRelation(BindRelation oChildBindRelation)
		{
			string cSqlString = "";
			int iCurManPos;

			if (CurrencyManager != null)
			{
				iCurManPos = CurrencyManager.Position;
				if (iCurManPos > -1)
				{
					cSqlString = GetChildSqlString(oChildBindRelation, iCurManPos);
					if (cSqlString.Trim().Length > 0)
					{
						cSqlString = oChildBindRelation.ChildBindTable.IReadAdapter.SelectText + " WHERE " + cSqlString;
					}
				}
			}

			return cSqlString;
		}

		public string GetSqlForChildRelation(string cChildRelationName)
		{
			return GetSqlForChildRelation(roChildBindRelations[cChildRelationName]);
		}

		#endregion
	
		#region Συμπεριφερόμενος ως σύνολο δεικτών :

		public BindFilterCollection BindFilters
		{
			get
			{
				return roBindFilters;
			}
		}

		public BindSortCollection BindSorts
		{
			get
			{
				return roBindSorts;
			}
		}

		/// <summary>
		/// Called with true when another condition precedes the filters in the same WHERE.
		/// </summary>
		public string GetSqlFilters(bool bWithFirstJoin)
		{
			return roBindFilters.GetSqlFilters(bWithFirstJoin);
		}
		
		public string GetSqlSorts()
		{
			return roBindSorts.GetSqlSorts();
		}

		public bool BindSortsEnabled
		{
			get
			{
				return rbBindSortsEnabled;
			}
			set
			{
				rbBindSortsEnabled = value;
			}
		}

		#endregion

		/// <summary>
		/// Επιστρέφει το sql string των σχέσεων του BindTable
		/// χωρίς να προστεθεί κάποιο WHERE
		/// </summary>
		/// <returns>string</returns>
		public string GetRelationSqlString()
		{
			return rcRelationSqlString;
		}

		/// <summary>
		/// Returns this table's filters joined with IN subqueries that follow its parent chain, and
		/// requires a BindDataSet. A table registered under its name in BindTables builds the
		/// string itself. A table named after a relation, as GetParentBindTable and
		/// GetChildBindTable produce, delegates to that relation's ChildBindTable. With neither,
		/// the result is empty.
		/// </summary>
		public string GetSqlFiltersCurrentAndParentRelations()
		{
			string lcFinalSqlStringToReturn, lcWhereClause;
			string lcParentRelationsSqlString;

			lcFinalSqlStringToReturn = "";

			if (BindDataSet.BindTables.Contains(BindTableName))
			{
				lcParentRelationsSqlString = GetParentRelationsSqlFilters(BindTableName);

				// Parent subqueries come first; the flag tells GetSqlFilters whether they precede
				// its output.
				lcWhereClause = " " + GetSqlFilters(lcParentRelationsSqlString.Trim().Length > 0);
				if (lcWhereClause.Trim().Length > 0 || lcParentRelationsSqlString.Trim().Length > 0)
				{
					lcFinalSqlStringToReturn = lcParentRelationsSqlString + lcWhereClause;
				}
			}
			else if (BindDataSet.BindRelations.Contains(BindTableName))
			{
				lcFinalSqlStringToReturn = BindDataSet.BindRelations[BindTableName].ChildBindTable.GetSqlFiltersCurrentAndParentRelations();
			}

			return lcFinalSqlStringToReturn.Trim();
		}

		/// <summary>
		/// Same as the parent version but follows child relations; the relation-named case also
		/// delegates to the relation's ChildBindTable.
		/// </summary>
		public string GetSqlFiltersCurrentAndChildRelations()
		{
			string lcFinalSqlStringToReturn, lcWhereClause;
			string lcChildRelationsSqlString;

			lcFinalSqlStringToReturn = "";

			if (BindDataSet.BindTables.Contains(BindTableName))
			{
				lcChildRelationsSqlString = GetChildRelationsSqlFilters(BindTableName);

				lcWhereClause = " " + GetSqlFilters(lcChildRelationsSqlString.Trim().Length > 0);
				if (lcWhereClause.Trim().Length > 0 || lcChildRelationsSqlString.Trim().Length > 0)
				{
					lcFinalSqlStringToReturn = lcChildRelationsSqlString + lcWhereClause;
				}
			}
			else if (BindDataSet.BindRelations.Contains(BindTableName))
			{
				lcFinalSqlStringToReturn = BindDataSet.BindRelations[BindTableName].ChildBindTable.GetSqlFiltersCurrentAndChildRelations();
			}

			return lcFinalSqlStringToReturn.Trim();
		}

		public override string ToString()
		{
			return rcBindTableName;
		}

		#region Methods and functions used internaly from BindTable

		/// <summary>
		/// Attaches the owning BindDataSet, or detaches it when given null, and passes it to both
		/// relation collections, which use it to register relations. Attaching to a second
		/// BindDataSet throws, so the table must be detached first.
		/// </summary>
		internal void SetBindDataSet(BindDataSet oBindDataSet)
		{
			if (roBindDataSet != null && oBindDataSet != null)
			{
				throw new System.ArgumentException("Η κλάση BindTable ανήκει ήδη σε μία άλλη κλάση BindDataSet.");
			}
			roBindDataSet = oBindDataSet;
			roParentBindRelations.BindDataSet = oBindDataSet;
			roChildBindRelations.BindDataSet = oBindDataSet;
		}

		#endregion

		#region Functions used internaly from BindTable

		/// <summary>
		/// Builds the key condition for reading the parent rows of the current row. Values come
		/// from this table's row at the relation's ChildColumns, and names are the parent's
		/// ParentColumns in the parent provider's syntax. Two key columns therefore give '((P1 =
		/// v1) AND (P2 = v2))'. A DBNull value becomes null when allowed; otherwise a message box
		/// is shown and an empty string is returned.
		/// </summary>
		string GetParentSqlString(BindRelation oParentBindRelation, int iCurManPos)
		{
			string      cSqlString;
			Object      oFldVal;
			Field       oFld;
			
			cSqlString = "";
			for (int i = 0; i < oParentBindRelation.ParentColumns.Length; i++)
			{
				oFldVal = DataTable.Rows[iCurManPos][oParentBindRelation.ChildColumns[i].Ordinal];
				if (oFldVal == System.DBNull.Value)
				{
					if (AllowNullInRelationSqlString)
					{
						oFldVal = null;
					}
					else
					{
						string cFldNam = oParentBindRelation.ParentColumns[i].ColumnName;
						string cErrMsg = "Parent :" + oParentBindRelation.BindRelationName;
						System.Windows.Forms.MessageBox.Show(string.Format("Η καταχωρημένη τιμή στο πεδίο '{0}'\n" +
							"της σχέσης '{1}'\nβρέθηκε να είναι DBNull.\n" +
							"Οι εγγραφές που θα παρουσιαστούν δεν θα είναι οι σωστές.\n" +
							"Παρακαλώ καλέστε τεχνική υποστήριξη για τον έλεγχο των αρχείων σας.",
							cFldNam, cErrMsg), "Ακατάλληλη Τιμή Πεδίου.",
							System.Windows.Forms.MessageBoxButtons.OK,
							System.Windows.Forms.MessageBoxIcon.Error);
						cSqlString = "";
						break;
					}
				}
				// Writes AND only between conditions, never before the first one.
				if (cSqlString.Length > 0)
				{
					cSqlString = cSqlString + " AND ";
				}
				oFld = new Field(oParentBindRelation.ParentColumns[i]);
				oFld.AllowNull = true;
				oFld.SetValue(oFldVal);

				string cColFldNam = Field.ToSqlName(oParentBindRelation.ParentColumns[i].ColumnName, oParentBindRelation.ParentBindTable.IReadAdapter.ProviderType);
				string ostrFldValue = oFld.ToSqlString(oParentBindRelation.ParentBindTable.IReadAdapter.ProviderType, false);
				// For a null value no '=' is written; the text from ToSqlString follows the column
				// name directly.
				if (oFldVal == null)
				{
					cSqlString = cSqlString + string.Format("({0} {1})",
						cColFldNam, ostrFldValue);
				}
				else
				{
					cSqlString = cSqlString + string.Format("({0} = {1})",
						cColFldNam, ostrFldValue);
				}
			}
			// Parenthesises the whole conjunction so it stays one unit when other WHERE parts are
			// appended.
			if (cSqlString.Trim().Length > 0)
			{
				cSqlString = "(" + cSqlString + ")";
			}

			return cSqlString;
		}
		
		/// <summary>
		/// Mirrors GetParentSqlString for child rows. Values come from this row's ParentColumns,
		/// and names come from the child's ChildColumns in the child provider's syntax, for example
		/// '((C1 = v1))'. The error message names the child column and the relation.
		/// </summary>
		string GetChildSqlString(BindRelation oChildBindRelation, int iCurManPos)
		{
			string      cSqlString;
			Object      oFldVal;
			Field       oFld;
			
			cSqlString = "";
			for (int i = 0; i < oChildBindRelation.ParentColumns.Length; i++)
			{
				oFldVal = DataTable.Rows[iCurManPos][oChildBindRelation.ParentColumns[i].Ordinal];
				if (oFldVal == System.DBNull.Value)
				{
					if (AllowNullInRelationSqlString)
					{
						oFldVal = null;
					}
					else
					{
						string cFldNam = oChildBindRelation.ChildColumns[i].ColumnName;
						string cErrMsg = "Child :" + oChildBindRelation.BindRelationName;
						System.Windows.Forms.MessageBox.Show(string.Format("Η καταχωρημένη τιμή στο πεδίο '{0}'\n" +
											"της σχέσης '{1}'\nβρέθηκε να είναι DBNull.\n" +
											"Οι εγγραφές που θα παρουσιαστούν δεν θα είναι οι σωστές.\n" +
											"Παρακαλώ καλέστε τεχνική υποστήριξη για τον έλεγχο των αρχείων σας.",
											cFldNam, cErrMsg), "Ακατάλληλη Τιμή Πεδίου.",
											System.Windows.Forms.MessageBoxButtons.OK,
											System.Windows.Forms.MessageBoxIcon.Error);
						cSqlString = "";
						break;
					}
				}
				if (cSqlString.Length > 0)
				{
					cSqlString = cSqlString + " AND ";
				}
				oFld = new Field(oChildBindRelation.ChildColumns[i]);
				oFld.AllowNull = true;
				oFld.SetValue(oFldVal);

				string cColFldNam = Field.ToSqlName(oChildBindRelation.ChildColumns[i].ColumnName, oChildBindRelation.ChildBindTable.IReadAdapter.ProviderType);
				string ostrFldValue = oFld.ToSqlString(oChildBindRelation.ChildBindTable.IReadAdapter.ProviderType, false);
				if (oFldVal == null)
				{
					cSqlString = cSqlString + string.Format("({0} {1})",
						cColFldNam, ostrFldValue);
				}
				else
				{
					cSqlString = cSqlString + string.Format("({0} = {1})",
						cColFldNam, ostrFldValue);
				}
			}
			if (cSqlString.Trim().Length > 0)
			{
				cSqlString = "(" + cSqlString + ")";
			}

			return cSqlString;
		}

		/// <summary>
		/// Builds a subquery chain over the parent relations. It skips any relation whose parent
		/// table is named cBindTableName, so the caller is not visited again. For each parent, the
		/// parent's own chain (called with this table's name) and its filters form an inner WHERE;
		/// a parent with neither adds nothing. Each key column then gives '(C IN (SELECT P FROM
		/// ParentDbTable WHERE inner))', with columns and relations joined by AND.
		/// </summary>
		string GetParentRelationsSqlFilters(string cBindTableName)
		{
			string						lcSqlStringToReturn, lcSqlFiltersParent;
			string						lcSqlStringParentTable, lcWhereClause, lcFinalSqlStringParentTable;
			string						lcSqlStringParentColumn;

			lcSqlStringToReturn = "";
			for (int i = 0; i < roParentBindRelations.Count; i++)
			{
				if (roParentBindRelations[i].ParentBindTable.BindTableName != cBindTableName)
				{
					lcSqlStringParentTable = "";
					lcSqlFiltersParent = roParentBindRelations[i].ParentBindTable.GetParentRelationsSqlFilters(BindTableName);
					// The flag is true when the parent's own chain precedes its filters in the
					// inner WHERE.
					lcWhereClause = " " + roParentBindRelations[i].ParentBindTable.GetSqlFilters(lcSqlFiltersParent.Trim().Length > 0);
					if (lcWhereClause.Trim().Length > 0 || lcSqlFiltersParent.Trim().Length > 0)
					{
						for (int j = 0; j < roParentBindRelations[i].ParentColumns.Length; j++)
						{
							// Every column of a multi-column key uses the same inner WHERE.
							lcFinalSqlStringParentTable = lcSqlFiltersParent + lcWhereClause;
							lcFinalSqlStringParentTable = lcFinalSqlStringParentTable.Trim();
							
							lcSqlStringParentColumn = "(" + Field.ToSqlName(roParentBindRelations[i].ChildColumns[j].ColumnName, roParentBindRelations[i].ChildBindTable.IReadAdapter.ProviderType);
							lcSqlStringParentColumn = lcSqlStringParentColumn + " IN (SELECT " + Field.ToSqlName(roParentBindRelations[i].ParentColumns[j].ColumnName, roParentBindRelations[i].ParentBindTable.IReadAdapter.ProviderType)
								+ " FROM " + roParentBindRelations[i].ParentBindTable.IReadAdapter.DBDataTableName;
							lcSqlStringParentColumn = lcSqlStringParentColumn + " WHERE " + lcFinalSqlStringParentTable + "))";

							if (j > 0)
							{
								lcSqlStringParentTable = lcSqlStringParentTable + " AND " + lcSqlStringParentColumn;
							}
							else
							{
								lcSqlStringParentTable = lcSqlStringParentTable + lcSqlStringParentColumn;
							}
						}
						if (lcSqlStringParentTable.Length > 0 && lcSqlStringToReturn.Length > 0)
						{
							lcSqlStringToReturn = lcSqlStringToReturn + " AND " + lcSqlStringParentTable;
						}
						else
						{
							lcSqlStringToReturn = lcSqlStringToReturn + lcSqlStringParentTable;
						}
					}
				}
			}

			return lcSqlStringToReturn;
		}

		/// <summary>
		/// Uses the same construction across child relations: '(P IN (SELECT C FROM ChildDbTable
		/// WHERE inner))'. It skips children named cBindTableName and children with no chain and no
		/// filters.
		/// </summary>
		string GetChildRelationsSqlFilters(string cBindTableName)
		{
			string								lcSqlStringToReturn, lcSqlFiltersChild;
			string								lcSqlStringChildTable, lcWhereClause, lcFinalSqlStringChildTable;
			string								lcSqlStringChildColumn;

			lcSqlStringToReturn = "";

			for (int i = 0; i < roChildBindRelations.Count; i++)
			{
				if (roChildBindRelations[i].ChildBindTable.BindTableName != cBindTableName)
				{
					lcSqlStringChildTable = "";
					lcSqlFiltersChild = roChildBindRelations[i].ChildBindTable.GetChildRelationsSqlFilters(BindTableName);
					lcWhereClause = " " + roChildBindRelations[i].ChildBindTable.GetSqlFilters(lcSqlFiltersChild.Trim().Length > 0);
					if (lcWhereClause.Trim().Length > 0 || lcSqlFiltersChild.Trim().Length > 0)
					{
						for (int j = 0; j < roChildBindRelations[i].ParentColumns.Length; j++)
						{
							lcFinalSqlStringChildTable = lcSqlFiltersChild + lcWhereClause;
							lcFinalSqlStringChildTable = lcFinalSqlStringChildTable.Trim();
							
							lcSqlStringChildColumn = "(" + Field.ToSqlName(roChildBindRelations[i].ParentColumns[j].ColumnName, roChildBindRelations[i].ParentBindTable.IReadAdapter.ProviderType);
							lcSqlStringChildColumn = lcSqlStringChildColumn + " IN (SELECT " + Field.ToSqlName(roChildBindRelations[i].ChildColumns[j].ColumnName, roChildBindRelations[i].ChildBindTable.IReadAdapter.ProviderType)
								+ " FROM " + roChildBindRelations[i].ChildBindTable.IReadAdapter.DBDataTableName;
							lcSqlStringChildColumn = lcSqlStringChildColumn + " WHERE " + lcFinalSqlStringChildTable + "))";

							if (j > 0)
							{
								lcSqlStringChildTable = lcSqlStringChildTable + " AND " + lcSqlStringChildColumn;
							}
							else
							{
								lcSqlStringChildTable = lcSqlStringChildTable + lcSqlStringChildColumn;
							}
						}
						if (lcSqlStringChildTable.Length > 0 && lcSqlStringToReturn.Length > 0)
						{
							lcSqlStringToReturn = lcSqlStringToReturn + " AND " + lcSqlStringChildTable;
						}
						else
						{
							lcSqlStringToReturn = lcSqlStringToReturn + lcSqlStringChildTable;
						}
					}
				}
			}

			return lcSqlStringToReturn;
		}
		
		#endregion
	
		#region Event handlers, events, and Virtual Methods

		/// <summary>
		/// Pages the adapter's buffer when the position reaches its edge rows. Paging is skipped
		/// while the adapter is changing its table or this class is moving the position itself. At
		/// row 0 when not at Bof, previous records are loaded and the position goes to
		/// RecordsBuffer - 1 and then RecordsBuffer - RereadRecords; with 100 and 10 that is 99
		/// then 90. At row RecordsBuffer - 1 when not at Eof, next records are loaded and the
		/// position goes to RereadRecords - 1 (here 9), or 0 when RereadRecords is 0.
		/// </summary>
		void OnBindPosChanged(object sender, System.EventArgs e)
		{
			int			iCurManPos;

			if (!roIReadAdapter.InReadAdapterChangeTable && !rbInPosChanged)
			{
				// Set before the position assignments below, which would otherwise re-enter this
				// handler.
				rbInPosChanged = true;

				iCurManPos = roCurrencyManager.Position;
				if (iCurManPos == 0 && !roIReadAdapter.Bof)
				{
					roIReadAdapter.FillPreviousRecords();
					roCurrencyManager.Position = roIReadAdapter.RecordsBuffer - 1;
					roCurrencyManager.Position = roIReadAdapter.RecordsBuffer - roIReadAdapter.RereadRecords;
				}
				else if (iCurManPos == roIReadAdapter.RecordsBuffer - 1 && !roIReadAdapter.Eof)
				{
					roIReadAdapter.FillNextRecords();
					roCurrencyManager.Position = roIReadAdapter.RereadRecords > 0 ? roIReadAdapter.RereadRecords - 1 : 0;
				}
				rbInPosChanged = false;
				// Listeners get one notification after any paging has settled.
				OnPositionChanged();
			}
		}

		/// <summary>
		/// Raised after reads, refreshes and moves, once any paging is done.
		/// </summary>
		public event System.EventHandler PositionChanged;

		/// <summary>
		/// Override to react to position changes; call the base method to keep raising
		/// PositionChanged.
		/// </summary>
		protected virtual void OnPositionChanged()
		{
			if (PositionChanged != null)
			{
				PositionChanged(this, System.EventArgs.Empty);
			}
		}
	

		#endregion

		#region Dispose

		/// <summary>
		/// Releases the adapter and unhooks from the CurrencyManager; finalization is suppressed.
		/// </summary>
		public void Dispose()
		{
			Dispose(true);
			GC.SuppressFinalize(this);
		}

		/// <summary>
		/// Acts only once and only for true. It unhooks the handler, disposes the adapter and drops
		/// the adapter reference, so the table must not be used afterwards.
		/// </summary>
		protected virtual void Dispose(bool bDisposAll)
		{
			if (!rbDisposed)
			{
				if (bDisposAll)
				{
					if (roCurrencyManager != null)
					{
						roCurrencyManager.PositionChanged -= new System.EventHandler(OnBindPosChanged);
						roCurrencyManager = null;
					}
					roIReadAdapter.Dispose();
					roIReadAdapter = null;
					rbDisposed = true;
				}
			}
		}

		#endregion

		#region Παράγωγες κλάσεις

		/// <summary>
		/// Holds the relations in which the owning table is the child and keeps the BindDataSet's
		/// BindRelations in step. Inserts register a relation by name if it is absent; removals and
		/// clears unregister it. AddCore and OnRemove reject relations whose ChildBindTable is a
		/// different table.
		/// </summary>
		class ParentBindRelationCollection : BindRelationCollection
		{
			private BindDataSet		roBindDataSet;
			private BindTable		roBindTable;
			/// <summary>
			/// Snapshot taken in OnClear, because the list is already empty when OnClearComplete
			/// runs and that method still needs to know which relations to unregister.
			/// </summary>
			private BindRelation[]	roaBindRelations;

			public ParentBindRelationCollection(BindTable oBindTable)
			{
				roBindTable = oBindTable;
				roBindDataSet = null;
				roaBindRelations = null;
			}

			/// <summary>
			/// Write-only; set through BindTable.SetBindDataSet. Insert, remove and clear all need
			/// it set.
			/// </summary>
			public BindDataSet BindDataSet
			{
				set
				{
					roBindDataSet = value;
				}
			}

			/// <summary>
			/// Returns null for an unknown name instead of throwing.
			/// </summary>
			public override BindRelation this[string cBindRelationName]
			{
				get
				{
					BindRelation		crBindRelation;
					int					iIndex;

					crBindRelation = null;
					iIndex = IndexOf(cBindRelationName);
					if (iIndex > -1)
					{
						crBindRelation = (BindRelation) List[iIndex];
					}
					return crBindRelation;
				}
			}

			/// <summary>
			/// Reports any failure of the underlying list lookup as an IndexOutOfRangeException
			/// carrying the index.
			/// </summary>
			public override BindRelation this[int iIndex]
			{
				get
				{
					try
					{
						return (BindRelation) List[iIndex];
					}
					catch
					{
						throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής BindRelationCollection.", iIndex)); 
					}
				}
			}
		
			protected override BindDataSet GetBindDataSet()
			{
				return roBindDataSet;
			}

			/// <summary>
			/// AddCore runs the ownership check; an exception thrown from OnInsert cancels the
			/// insertion.
			/// </summary>
			protected override void OnInsert(int iIndex, object oValue)
			{
				BindRelation oBindRelation = (BindRelation) oValue;
				AddCore(oBindRelation);
			
				OnCollectionChanging(new CollectionListChangeEventArgs(
                    CollectionListChangeAction.Add, oBindRelation));
			}

			/// <summary>
			/// After the insert, adds the relation to the BindDataSet unless one with the same name
			/// is already there. A relation added at both of its ends is therefore registered once.
			/// </summary>
			protected override void OnInsertComplete(int iIndex, object oValue)
			{
				base.OnInsertComplete (iIndex, oValue);
				BindRelation oBindRelation = (BindRelation) oValue;
				if (!GetBindDataSet().BindRelations.Contains(oBindRelation.BindRelationName))
				{
					GetBindDataSet().BindRelations.Add(oBindRelation);
				}
			}
		
			protected override void OnRemove(int iIndex, object oValue)
			{
				BindRelation oBindRelation = (BindRelation) oValue;
				// Refuses to remove a relation in which the owning table is not the child.
				if (!object.Equals(oBindRelation.ChildBindTable, roBindTable))
				{
					throw new System.ArgumentException(string.Format(
						"Δεν μπορεί να αφαιρεθεί η BindRelation '{0}' από την συλλογή των ParentBindRelations του BindTable '{1}' γιατί ο BindTable δεν είναι θυγατρικός στην BindRelation.",
						oBindRelation.BindRelationName, roBindTable.BindTableName));
				}

				base.OnRemove(iIndex, oValue);
			}

			protected override void OnRemoveComplete(int iIndex, object oValue)
			{
				base.OnRemoveComplete (iIndex, oValue);
				BindRelation oBindRelation = (BindRelation) oValue;
				// Unregisters the relation only if a relation of that name is registered in the
				// BindDataSet.
				if (GetBindDataSet().BindRelations.Contains(oBindRelation.BindRelationName))
				{
					GetBindDataSet().BindRelations.Remove(oBindRelation);
				}
			}

			protected override void OnClear()
			{
				// Copies the contents before the base class empties the list.
				roaBindRelations = new BindRelation[List.Count];
				CopyTo(roaBindRelations, 0);

				base.OnClear();
			}

			protected override void OnClearComplete()
			{
				base.OnClearComplete();
				if (roaBindRelations != null)
				{
					for (int i = 0; i < roaBindRelations.Length; i ++)
					{
						if (GetBindDataSet().BindRelations.Contains(roaBindRelations[i].BindRelationName))
						{
							GetBindDataSet().BindRelations.Remove(roaBindRelations[i]);
						}
					}
					roaBindRelations = null;
				}
			}

			/// <summary>
			/// Rejects a relation whose ChildBindTable is not the owning table, comparing them with
			/// object.Equals.
			/// </summary>
			protected override void AddCore(BindRelation oBindRelation)
			{
				if (!object.Equals(oBindRelation.ChildBindTable, roBindTable))
				{
					throw new System.ArgumentException(string.Format(
						"Δεν μπορεί να προστεθεί η BindRelation '{0}' στην συλλογή των ParentBindRelations του BindTable '{1}' γιατί ο BindTable δεν είναι θυγατρικός στην BindRelation.",
						oBindRelation.BindRelationName, roBindTable.BindTableName));
				}

				base.AddCore (oBindRelation);
			}
		}

		/// <summary>
		/// Counterpart for relations in which the owning table is the parent; the checks in AddCore
		/// and OnRemove test ParentBindTable instead.
		/// </summary>
		class ChildBindRelationCollection : BindRelationCollection
		{
			private BindDataSet		roBindDataSet;
			private BindTable		roBindTable;
			/// <summary>
			/// Snapshot for OnClearComplete, as in the parent collection.
			/// </summary>
			private BindRelation[]	roaBindRelations;

			public ChildBindRelationCollection(BindTable oBindTable)
			{
				roBindTable = oBindTable;
				roBindDataSet = null;
				roaBindRelations = null;
			}

			public BindDataSet BindDataSet
			{
				set
				{
					roBindDataSet = value;
				}
			}

			/// <summary>
			/// Returns null for an unknown name.
			/// </summary>
			public override BindRelation this[string cBindRelationName]
			{
				get
				{
					BindRelation		crBindRelation;
					int					iIndex;

					crBindRelation = null;
					iIndex = IndexOf(cBindRelationName);
					if (iIndex > -1)
					{
						crBindRelation = (BindRelation) List[iIndex];
					}
					return crBindRelation;
				}
			}

			/// <summary>
			/// Reports lookup failures as an IndexOutOfRangeException.
			/// </summary>
			public override BindRelation this[int iIndex]
			{
				get
				{
					try
					{
						return (BindRelation) List[iIndex];
					}
					catch
					{
						throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής BindRelationCollection.", iIndex)); 
					}
				}
			}
		
			protected override BindDataSet GetBindDataSet()
			{
				return roBindDataSet;
			}

			protected override void OnInsert(int iIndex, object oValue)
			{
				BindRelation oBindRelation = (BindRelation) oValue;
				AddCore(oBindRelation);
			
				OnCollectionChanging(new CollectionListChangeEventArgs(
                    CollectionListChangeAction.Add, oBindRelation));
			}

			protected override void OnInsertComplete(int iIndex, object oValue)
			{
				base.OnInsertComplete (iIndex, oValue);
				BindRelation oBindRelation = (BindRelation) oValue;
				// Registers the relation in the BindDataSet unless its name is already present.
				if (!GetBindDataSet().BindRelations.Contains(oBindRelation.BindRelationName))
				{
					GetBindDataSet().BindRelations.Add(oBindRelation);
				}
			}
		
			protected override void OnRemove(int iIndex, object oValue)
			{
				BindRelation oBindRelation = (BindRelation) oValue;
				// Allows removing only relations whose parent is the owning table.
				if (!object.Equals(oBindRelation.ParentBindTable, roBindTable))
				{
					throw new System.ArgumentException(string.Format(
						"Δεν μπορεί να αφαιρεθεί η BindRelation '{0}' από την συλλογή των ChildBindRelations του BindTable '{1}' γιατί ο BindTable δεν είναι πατρικός στην BindRelation.",
						oBindRelation.BindRelationName, roBindTable.BindTableName));
				}

				base.OnRemove(iIndex, oValue);
			}

			protected override void OnRemoveComplete(int iIndex, object oValue)
			{
				base.OnRemoveComplete (iIndex, oValue);
				BindRelation oBindRelation = (BindRelation) oValue;
				if (GetBindDataSet().BindRelations.Contains(oBindRelation.BindRelationName))
				{
					GetBindDataSet().BindRelations.Remove(oBindRelation);
				}
			}

			protected override void OnClear()
			{
				// Takes the snapshot before the base class clears the list.
				roaBindRelations = new BindRelation[List.Count];
				CopyTo(roaBindRelations, 0);

				base.OnClear();
			}

			protected override void OnClearComplete()
			{
				base.OnClearComplete();
				if (roaBindRelations != null)
				{
					for (int i = 0; i < roaBindRelations.Length; i ++)
					{
						if (GetBindDataSet().BindRelations.Contains(roaBindRelations[i].BindRelationName))
						{
							GetBindDataSet().BindRelations.Remove(roaBindRelations[i]);
						}
					}
					roaBindRelations = null;
				}
			}

			/// <summary>
			/// Rejects relations whose ParentBindTable is a different table.
			/// </summary>
			protected override void AddCore(BindRelation oBindRelation)
			{
				if (!object.Equals(oBindRelation.ParentBindTable, roBindTable))
				{
					throw new System.ArgumentException(string.Format(
						"Δεν μπορεί να προστεθεί η BindRelation '{0}' στην συλλογή των ChildBindRelations του BindTable '{1}' γιατί ο BindTable δεν είναι πατρικός στην BindRelation.",
						oBindRelation.BindRelationName, roBindTable.BindTableName));
				}

				base.AddCore (oBindRelation);
			}
		}

		#endregion
	}
}
