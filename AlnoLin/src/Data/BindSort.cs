using System;
using System.Data;
using AlnoLin.General;
using AlnoLin.General.Format;

namespace AlnoLin.Data
{
	/// <summary>
	/// Sorting of a BindTable by one column.
	/// </summary>
	public class BindSort
	{
		// fields
		private BindTable roBindTable;
		private System.Data.DataColumn roDataColumn;
		private SortOrder renuSortOrder;


		/// <summary>
		/// Change sort order to string
		/// </summary>
		/// <param name="enuSortOrder">SortOrder</param>
		/// <returns>Display text of the sort order</returns>
		public static string SortOrderToString(SortOrder enuSortOrder)
		{
			// Any value other than SortOrderDesc is shown as ascending.
			string cSortOrder = "Αύξουσα";
			if ( enuSortOrder == SortOrder.SortOrderDesc)
			{
				cSortOrder = "Φθίνουσα";
			}
			return cSortOrder;
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="oBindTable">Sort from the BindTable</param>
		/// <param name="oDataColumn">Column to sort</param>
		/// <param name="enuSortOrder">SortOrder</param>
		public BindSort(BindTable oBindTable, DataColumn oDataColumn, SortOrder enuSortOrder) 
		{
			// The table is stored first because the column check below reads
			// roBindTable.DataTable.
			roBindTable = oBindTable;
			renuSortOrder = enuSortOrder;

			// A null column or a column not held by the bound DataTable throws here, so
			// roDataColumn is never null once construction finishes.
			DataColumnNotExistException(oDataColumn);
			roDataColumn = oDataColumn;
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="oBindTable">Sort from the BindTable</param>
		/// <param name="cDataColumnName">Column to sort</param>
		/// <param name="enuSortOrder">SortOrder</param>
		public BindSort(BindTable oBindTable, string cDataColumnName, SortOrder enuSortOrder)
		{
			roBindTable  = oBindTable;
			renuSortOrder   = enuSortOrder;

			this.DataColumnNotExistException(cDataColumnName);
			// The name has just been checked to exist, so this indexer lookup always finds a
			// column; DataTable name lookup is case-insensitive when the case does not match
			// exactly.
			roDataColumn  = roBindTable.DataTable.Columns[cDataColumnName];
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="oBindTable">Sort from the BindTable</param>
		/// <param name="oDataColumn">Column to sort</param>
		public BindSort(BindTable oBindTable, DataColumn oDataColumn)
			:this( oBindTable, oDataColumn, SortOrder.SortOrderAsc)
		{}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="oBindTable">Sort from the BindTable</param>
		/// <param name="cDataColumnName">Column to sort</param>
		public BindSort(BindTable oBindTable, string cDataColumnName)
			:this( oBindTable, cDataColumnName, SortOrder.SortOrderAsc)
		{}

		/// <summary>
		/// Check if the column Exists
		/// </summary>
		/// <param name="cDataColumnName">Name of the Column</param>
		private void DataColumnNotExistException(string cDataColumnName)
		{
			// IndexOf by name returns -1 for an unknown name; this check turns that into an
			// ArgumentException naming the column.
			if ( roBindTable.DataTable.Columns.IndexOf(cDataColumnName) == -1 )
			{
				throw new ArgumentException(String.Format("Η DataColumn με όνομα '{0}' δεν υπάρχει στον πίνακα της κλάσης BindTable.", cDataColumnName));
			}
		}
		/// <summary>
		/// Check if DataColumn Exists
		/// </summary>
		/// <param name="oDataColumn">DataColumn</param>
		private void DataColumnNotExistException(DataColumn oDataColumn)
		{
			if (oDataColumn == null)
			{
				throw new ArgumentNullException("", "Η τιμή της Data Column δεν πρέπει να είναι Null.");
			}
			// This checks that this exact column object belongs to the table, so a column with the
			// same name from another DataTable is rejected.
			if (roBindTable.DataTable.Columns.IndexOf(oDataColumn) == -1)
			{
				throw new ArgumentException("Η DataColumn δεν υπάρχει στον πίνακα της κλάσης BindTable.");
			}
		}

		// Properties
		/// <summary>
		/// Gets the BindTable
		/// </summary>
		public BindTable BindTable
		{
			get { return roBindTable; }
		}

		/// <summary>
		/// Name of the Datacolumn
		/// </summary>
		public string ColumnName
		{
			get { return roDataColumn.ColumnName;}
		}

		/// <summary>
		/// Gets Column
		/// </summary>
		public DataColumn DataColumn
		{
			get { return roDataColumn; }
		}

		/// <summary>
		/// Gets SortOrder
		/// </summary>
		public SortOrder SortOrder
		{
			get { return renuSortOrder; }
		} 

		/// <summary>
		/// Gets the Sql text for the sorting.
		/// </summary>
		/// <returns>Sql text of the sort field</returns>
		public string GetSqlSort()
		{
			String cText;

			// The name is quoted for the provider of the read adapter, so the text matches the
			// dialect of the query it is inserted into.
			cText = Field.ToSqlName(roDataColumn.ColumnName, roBindTable.IReadAdapter.ProviderType);
			// Ascending sorts add no keyword and rely on the database default order, so only
			// descending adds " DESC".
			if (this.SortOrder == SortOrder.SortOrderDesc) 
				cText += " DESC";
			return cText;
		}

		/// <summary>
		/// Fill sort to string
		/// </summary>
		/// <returns>Display text of the sort</returns>
		public override string ToString()
		{
			String cText;
			string cSortOrder = SortOrderToString( renuSortOrder );

			// The display text uses the same quoted name as the SQL text, followed by the Greek
			// word for the direction.
			cText = Field.ToSqlName(roDataColumn.ColumnName, roBindTable.IReadAdapter.ProviderType);
			return string.Format("{0} σε {1}", cText, cSortOrder);
		}

	}// end class

} // end namespace
