/*
 * Describes a parent/child link between two BindTables as two equal-length column arrays paired by
 * index. Every constructor ends in InitializeClass. It checks the arrays and which table owns each
 * column, stores the tables and columns, then calls CheckStateForProperty. That check requires
 * both tables to share a BindDataSet and each column pair to be distinct and of the same DataType.
 * The owning BindDataSet starts unset and is attached later through SetBindDataSet, which refuses
 * to move the relation to a different set.
 */
#region Using directives

using System;
using System.Data;

#endregion

namespace AlnoLin.Data
{
    // +-------------------------------------------------------------+
    // | Κλάση  :BindRelation                   Ημ/νία : 05-Μαρ-2007 |
    // | Αρχείο :BindRelation.cs                                     |
    // |-------------------------------------------------------------|
    // | Περιγραφή της κλάσης.                                       |
    // | Δημιουργεί τον σχεσιακό περιορισμό μεταξύ δίο κλάσεων        |
	// | BindTable.                                                  |
    // +-------------------------------------------------------------+

	public class BindRelation
	{
		// ---------------------------------------------------------------
		// Ιδιωτικές μεταβλητές όλης της κλάσεις
		// ---------------------------------------------------------------
		private BindDataSet roBindDataSet;
		private BindTable roParentBindTable;
		private BindTable roChildBindTable;
		/// <summary>
		/// Columns are paired by position: ParentColumns[i] links to ChildColumns[i].
		/// </summary>
		private DataColumn[] roaParentDataColumns;
		private DataColumn[] roaChildDataColumns;
		private string rcBindRelationName;

		// ---------------------------------------------------------------
		// Constructor της κλάσης BindRelation
		// ---------------------------------------------------------------
		public BindRelation(string cBindRelationName, BindTable oParentBindTable, BindTable oChildBindTable, DataColumn oParentColumn, DataColumn oChildColumn)
		{
			// Wraps the single-column form in one-element arrays.
			InitializeClass(cBindRelationName, oParentBindTable, oChildBindTable,  new DataColumn[]{oParentColumn}, new DataColumn[]{oChildColumn});
		}
		
		public BindRelation(string cBindRelationName, BindTable oParentBindTable, BindTable oChildBindTable, DataColumn[] oaParentColumns, DataColumn[] oaChildColumns)
		{
			InitializeClass(cBindRelationName, oParentBindTable, oChildBindTable, oaParentColumns, oaChildColumns);
		}

		public BindRelation(string cBindRelationName, BindDataSet oBindTataSet, DataColumn[] oaParentColumns, DataColumn[] oaChildColumns)
		{
			// Χρειάζεται για να εντοπισθούν οι κλάσεις BindTable που περιλαμβάνοντια στα πληροφόρια των DataColum.
			string cParentTableName = oaParentColumns[0].Table.TableName;
			// Both arrays must be non-empty, because the owning BindTables are found by the table
			// names of their first columns.
			string cChildTableName = oaChildColumns[0].Table.TableName;
			BindTablesNotExistExeption(oBindTataSet, cParentTableName, cChildTableName);
			InitializeClass(cBindRelationName, oBindTataSet.BindTables[cParentTableName],  oBindTataSet.BindTables[cChildTableName], oaParentColumns, oaChildColumns);
		}


		public BindRelation(string cBindRelationName, BindDataSet oBindTataSet, DataColumn oParentColumn, DataColumn oChildColumn)
			: this(cBindRelationName, oBindTataSet, new DataColumn[]{oParentColumn}, new DataColumn[]{oChildColumn})
		{
		}

		public BindRelation(BindDataSet oBindDataSet, string cBindRelationName, string cParentBindTableName, string cChildBindTableName, string[] caParentColumnNames, string[] caChildColumnNames)
		{
			BindTablesNotExistExeption(oBindDataSet, cParentBindTableName, cChildBindTableName);
			// The counts are compared before any name is resolved.
			int inCount = caParentColumnNames.Length;
			if (inCount != caChildColumnNames.Length)
			{
				throw new System.ArgumentException("Οι πίνακες PerentDataColumns και ChildDataColums πρέπει να έχουν ίδιο αριθμό στοιχείων.");
			}
			DataColumn[] oaParentColumns = new DataColumn[inCount];
			DataColumn[] oaChildColumns = new DataColumn[inCount];
			// Names resolve through DataColumnCollection, which returns null for an unknown name.
			// InitializeClass then rejects such a column with ArgumentNullException.
			for (int inIndex = 0; inIndex < inCount; inIndex ++)
			{
				oaParentColumns[inIndex] = oBindDataSet.BindTables[cParentBindTableName].DataTable.Columns[caParentColumnNames[inIndex]];
				oaChildColumns[inIndex] = oBindDataSet.BindTables[cChildBindTableName].DataTable.Columns[caChildColumnNames[inIndex]];
			} 
			InitializeClass(cBindRelationName, oBindDataSet.BindTables[cParentBindTableName],  oBindDataSet.BindTables[cChildBindTableName], oaParentColumns, oaChildColumns);
		}

		// ----------------------------------------------------------------
		// Private & protected functions της κλάσης BindRelation
		// ----------------------------------------------------------------
		private void InitializeClass(string cBindRelationName, BindTable oParentBindTable, BindTable oChildBindTable, DataColumn[] oaParentColumns, DataColumn[] oaChildColumns)
		{
			// Any earlier set is dropped; only SetBindDataSet attaches one.
			roBindDataSet = null;
			rcBindRelationName = cBindRelationName;
			int inCount = oaParentColumns.Length;
			if (inCount != oaChildColumns.Length)
			{
				throw new System.ArgumentException("Οι πίνακες PerentDataColumns και ChildDataColums πρέπει να έχουν ίδιο αριθμό στοιχείων.");
			}
			// Each pair must be non-null and belong to the DataTable of its side's BindTable.
			// Zero-length arrays pass these checks.
			for (int inIndex = 0; inIndex < inCount; inIndex ++)
			{
				if (oaParentColumns[inIndex] == null || oaChildColumns[inIndex] == null)
				{
					throw new ArgumentNullException("", "Η 'DataColumn' παράμετρος δεν πρέπει να είναι null.");
				}
				if (!oParentBindTable.DataTable.Equals(oaParentColumns[inIndex].Table))
				{
					throw new ArgumentException(string.Format("Η DataColumn '{0}' δεν υπάρχει ή δεν ανήκει στην κλάση BindTable '{1}'.", oaParentColumns[inIndex].ColumnName, oParentBindTable.BindTableName));
				}
				if (!oChildBindTable.DataTable.Equals(oaChildColumns[inIndex].Table))
				{
					throw new ArgumentException(string.Format("Η DataColumn '{0}' δεν υπάρχει ή δεν ανήκει στην κλάση BindTable '{1}'.", oaChildColumns[inIndex].ColumnName, oChildBindTable.BindTableName));
				}
			}
			// Fields are assigned only after every column check passes. CheckStateForProperty must
			// come after this because it reads them.
			roParentBindTable = oParentBindTable;
			roChildBindTable = oChildBindTable;
			// The caller's arrays are kept, not copied, and ParentColumns and ChildColumns return
			// them as they are.
			roaParentDataColumns = oaParentColumns;
			roaChildDataColumns = oaChildColumns;
			CheckStateForProperty();
		}

		private void BindTablesNotExistExeption(BindDataSet oBindTataSet, string cParentBindTableName, string cChildBindTableName)
		{
			if (!oBindTataSet.BindTables.Contains(cParentBindTableName))
			{
				throw new System.ArgumentException(string.Format("Η κλάση BindTable με όνομα '{0}' δεν υπάρχει στην κλάση BindDataSet.", cParentBindTableName));
			}
			if (!oBindTataSet.BindTables.Contains(cChildBindTableName))
			{
				throw new System.ArgumentException(string.Format("Η κλάση BindTable με όνομα '{0}' δεν υπάρχει στην κλάση BindDataSet.", cChildBindTableName));
			}
		}

		// ------------------------------------------------------------
		// Internal functions της κλάσεις
		// ------------------------------------------------------------
		internal void SetBindDataSet(BindDataSet oBindDataSet)
		{
			// Throws only when switching between two different sets. Attaching to a first set,
			// re-attaching to the same set, or passing null to detach are all allowed. For
			// example, a relation in set A given set B throws, while given null it becomes
			// unattached.
			if(roBindDataSet != null && oBindDataSet != null && roBindDataSet != oBindDataSet)
			{
				throw new System.ArgumentException("Η κλάση BindRelation ανήκει ήδη σε μία άλλη κλάση BindDataSet.");
			}
			roBindDataSet = oBindDataSet;
		}
		
		/// <summary>
		/// Runs at the end of InitializeClass. Two tables that both have no BindDataSet compare
		/// equal here and pass.
		/// </summary>
		protected void CheckStateForProperty()
		{
			// Θα πρέπει οι BindTableParent & BindTableChild να ανήκουν στο ίδιο BindDataSet
			if (roParentBindTable.BindDataSet != roChildBindTable.BindDataSet)
			{
				throw new DataException("Οι κλάσεις ParentBindTable και ChildBindTable πρέπει να ανήκουν στο ίδιο BindDataSet.");
			}
			
			// Έλεγχοι αν είναι ίδιες οι μεταβλητές ParentDataColumn και ChildDataColumn.
			int inCount = roaParentDataColumns.Length;
			// A pair made of the same column object is rejected. Types must match exactly, so an
			// Int32 parent with an Int64 child is refused.
			for (int inIndex = 0; inIndex < inCount; inIndex ++)
			{
				if (roaParentDataColumns[inIndex].Equals(roaChildDataColumns[inIndex]))
				{
					throw new ArgumentException("Οι ParentDataColumn και ChildDataColumn είναι το ίδιο αντικείμενο.");
				}
				if (roaParentDataColumns[inIndex].DataType != roaChildDataColumns[inIndex].DataType)
				{
					throw new ArgumentException("Οι ParentDataColumn και ChildDataColumn δεν είναι ίδιου τύπου.");
				}
			}
		}

		// -----------------------------------------------------------
		// Public properties της κλάσης BindRelation
		// -----------------------------------------------------------
		public virtual string BindRelationName 
		{
			// Can be changed at any time without checks; ToString returns this name.
			get
			{
				return rcBindRelationName;
			}
			set
			{
				rcBindRelationName = value;
			}
		}

		public virtual BindDataSet BindDataSet
		{
			get
			{
				return roBindDataSet;
			}
		}

		public virtual BindTable ParentBindTable 
		{
			get
			{
				return this.roParentBindTable;
			}
		}

		public virtual DataColumn[] ParentColumns
		{
			get
			{
				return roaParentDataColumns;
			}
		}
		
		public virtual BindTable ChildBindTable 
		{
			get
			{
				return roChildBindTable;
			}
		}

		public virtual DataColumn[] ChildColumns
		{
			get
			{
				return roaChildDataColumns;
			}
		}
		// -----------------------------------------------------------
		// Public functions της κλάσης BindRelation
		// -----------------------------------------------------------
		
		public override string ToString()
		{
			return this.rcBindRelationName;
		}
	}
}
