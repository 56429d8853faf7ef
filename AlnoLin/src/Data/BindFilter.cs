/*
 * Keeps an ordered list of conditions on one column of a BindTable and turns them into SQL text or
 * into Greek display text. Each condition is stored across three parallel lists: join keyword,
 * comparison operator and value. Insert, RemoveAt and Clear always change all three together, so
 * one index addresses the same condition everywhere. Insert checks the keywords against the static
 * lookup tables and normalizes the value through Field. The GetSql methods later rebuild a Field
 * for each condition and ask it for text suited to the read adapter's provider.
 */
#region Using directives

using System;
using System.Data;
using System.Collections;
using System.Collections.Specialized;
using AlnoLin.General.Format;
using AlnoLin.Collections;

#endregion

namespace AlnoLin.Data
{
// +-------------------------------------------------------------+
// | Κλάση  : BindFilter                    Ημ/νία : 03-Σεπ-2007 |
// |                                                             |
// | Ανήκει στο δυαδικό αρχείο : DatabaseCompoment.Data.Bind.dll |
// |-------------------------------------------------------------|
// | Η κλάση αποθηκεύει τα φίλτρα, που ορίζονται από ένα πεδίο.  |
// +-------------------------------------------------------------+
	public class BindFilter
	{
		/// <summary>
		/// Trims and upper-cases the input, then matches it against row 0 and returns the Greek
		/// label from row 1. For example, " and" becomes "AND" and returns "Και". An unknown
		/// keyword returns an empty string instead of throwing.
		/// </summary>
		public static string JoinOperatorToString(string stJoinOperator)
		{
			stJoinOperator = stJoinOperator.ToUpper().Trim();
			string stReturn = "";
			for (int inIndex = 0; inIndex < rsstarJoinOperators.GetLength(1); inIndex++)
			{
				if (stJoinOperator == rsstarJoinOperators[0,inIndex])
				{
					stReturn = rsstarJoinOperators[1,inIndex];
					break;
				}
			}
			return stReturn;
		}

		/// <summary>
		/// Does the same lookup for comparison operators, taking row 1 (short label) or, with
		/// boFullName, row 2 (full wording). So "like" gives "Όπως" or "Όμοια με". Unmatched input
		/// yields an empty string.
		/// </summary>
		public static string FilterOperatorToString(string stFilterOperator, bool boFullName)
		{
			stFilterOperator = stFilterOperator.ToUpper().Trim();
			string stReturn = "";
			for (int inIndex = 0; inIndex < rsstarFilterOperators.GetLength(1); inIndex++)
			{
				if (stFilterOperator == rsstarFilterOperators[0, inIndex])
				{
					stReturn = (boFullName ? rsstarFilterOperators[2, inIndex] : rsstarFilterOperators[1, inIndex]);
					break;
				}
			}
			return stReturn;
		}

		/// <summary>
		/// Null is shown as the text (null). Any other value goes through a Field, and the text is
		/// wrapped in single quotes only when the Field's type code is String, so abc shows as
		/// 'abc' while 5 stays 5.
		/// </summary>
		public static string FilterValueToString(object obValue)
		{
            string stReturn = "(null)";
			if (obValue != null)
            {
                Field oField = new Field(obValue);
                stReturn = oField.ToString();
                if (oField.GetValueTypeCode() == TypeCode.String)
                {
                    stReturn = "'" + stReturn + "'";
                }
			}
			return stReturn;
		}

		/// <summary>
		/// Row 0 is the SQL keyword callers must pass and row 1 its display label. Both rows share
		/// the same column order.
		/// </summary>
		private static string[,] rsstarJoinOperators =
		{
			{"AND","OR"},
			{"Και","ή"}
		};

		/// <summary>
		/// Row 0 holds the accepted SQL operators, row 1 the short labels and row 2 the full
		/// wording. Every lookup indexes all three rows with one column number, so the rows must
		/// stay aligned.
		/// </summary>
		private static string[,] rsstarFilterOperators =
		{
			{"<",">","<=",">=","=","<>","LIKE"},
			{"<",">","<=",">=","=","<>","Όπως"},
			{"Μικρότερο από", "Μεγαλύτερο από", "Μικρότερο ή Ίσο με", "Μεγαλύτερο ή Ίσο με", "Ίσο με", "Διαφορετικό από", "Όμοια με"}
		};

		// --------------------------------------------------------------------

		private BindTable roBindTable;
		private DataColumn roDataColumn;
		/// <summary>
		/// One entry per condition at the same index in all three lists. Count reads the join list
		/// alone, so the three lists must never differ in length.
		/// </summary>
		private StringCollection roJoinOperator;
		private StringCollection roFilterOperator;
		private ArrayList roFilterValue;

		// --------------------------------------------------------------------

		public BindFilter(BindTable oBindTable, DataColumn oDataColumn)
		{
			// The table is stored first because the check reads its DataTable. A column belonging
			// to another table is rejected with ArgumentException.
			roBindTable = oBindTable;
			DataColumnNotExistException(oDataColumn);
			roDataColumn = oDataColumn;
			InitializeClass();
		}

		public BindFilter(BindTable oBindTable, string cDataColumnName)
		{
			roBindTable = oBindTable;
			DataColumnNotExistException(cDataColumnName);
			roDataColumn = roBindTable.DataTable.Columns[cDataColumnName];
			InitializeClass();
		}

		private void InitializeClass()
		{
			roJoinOperator = new StringCollection();
			roFilterOperator = new StringCollection();
			roFilterValue = new ArrayList();
		}


		// ----------------------------------------------------------------

		private void DataColumnNotExistException(string cDataColumnName)
		{
			// Αν το όνομα της DataCoumn δεν υπάρχει στην κλάση BindTable επιστρέφει 'exception'
			if (roBindTable.DataTable.Columns.IndexOf(cDataColumnName) == -1)
			{
				throw new ArgumentException(string.Format( "Η DataColumn με όνομα '{0}' δεν υπάρχει στον πίνακα της κλάσης BindTable.", cDataColumnName));
			}
		}

		private void DataColumnNotExistException(DataColumn oDataColumn)
		{
			// Αν η DataCoumn δεν ανήκει στην κλάση BindTable επιστρέφει 'exception'
			if (oDataColumn == null)
			{
				throw new ArgumentNullException("", "Η τιμή της Data Column δεν πρέπει να είναι Null.");
			}
			if (roBindTable.DataTable.Columns.IndexOf(oDataColumn) == -1)
			{
				throw new ArgumentException("Η DataColumn δεν υπάρχει στον πίνακα της κλάσης BindTable.");
			}
		}

		private void JoinOperatorException(string stJoinOperator)
		{
			// Αν το Join operator δεν είναι ένα από AND ή OR προκαλεί 'exception'
			bool boException = true;
			// No trimming happens here, so Insert trims before calling. During the scan, the
			// message collects each keyword that did not match. It is thrown only when nothing
			// matched, and it then lists every keyword; an input of XOR yields a message naming
			// 'AND', 'OR'.
			stJoinOperator = stJoinOperator.ToUpper();
			string stExceptionReturn = "";
			for (int inIndex = 0; inIndex < rsstarJoinOperators.GetLength(1); inIndex++)
			{
				if (stJoinOperator == rsstarJoinOperators[0, inIndex])
				{
					boException = false;
					break;
				}
				else if (inIndex == 0)
				{
					stExceptionReturn  = stExceptionReturn + string.Format("Η παράματρος 'JoinOperator' πρέπει να περιέχει μία από τις τιμές ('{0}'", rsstarJoinOperators[0,inIndex]);
				}
				else
				{
					stExceptionReturn  = stExceptionReturn + string.Format(", '{0}'", rsstarJoinOperators[0,inIndex]);
				}
			}
			stExceptionReturn = stExceptionReturn + ").";
			if (boException)
			{
				throw new ArgumentException(stExceptionReturn);
			}
		}

		private void FilterOperatorException(string stFilterOperator)
		{
			// Αν το Filter operator δεν είναι ένα απο '<', '>', '<=', '>=', '=', '<>', 'LIKE' προκαλεί 'exception'
			bool boException = true;
			// Matching ignores case, so "like" is accepted, but Insert stores the operator in the
			// case the caller gave.
			stFilterOperator = stFilterOperator.ToUpper();
			string stExceptionReturn = "";
			for (int inIndex = 0; inIndex < rsstarFilterOperators.GetLength(1); inIndex++)
			{
				if (stFilterOperator == rsstarFilterOperators[0, inIndex])
				{
					boException = false;
					break;
				}
				else if (inIndex == 0)
				{
					stExceptionReturn  = stExceptionReturn + string.Format("Η παράματρος 'FilterOperator' πρέπει να περιέχει μία από τις τιμές ('{0}'", rsstarFilterOperators[0,inIndex]);
				}
				else
				{
					stExceptionReturn  = stExceptionReturn + string.Format(", '{0}'", rsstarFilterOperators[0,inIndex]);
				}
			}
			stExceptionReturn = stExceptionReturn + ").";
			if (boException)
			{
				throw new ArgumentException(stExceptionReturn);
			}
		}
		// ----------------------------------------------------------------

		private bool IsLikeOperator(string cFilterOperator)
		{
			bool boReturn = false;
			if (cFilterOperator.ToUpper().Trim() == "LIKE")
			{
				boReturn = true;
			}
			return boReturn;
		}

		// -----------------------------------------------------------

		public string FilterName
		{
			get
			{
				// The column name also serves as the filter's key in BindFilterCollection.
				return roDataColumn.ColumnName;
			}
		}

		public BindTable BindTable
		{
			get
			{
				return roBindTable;
			}
		}

		public DataColumn FilterColumn
		{
			get
			{
				return roDataColumn;
			}
		}

		// --------------------------------------------------------------

		public int Add(string cJoinOperator, string cFilterOperator, object oFilterValue)
		{
			// Appends by inserting at the current Count and returns that position. With two
			// conditions already stored, the new one gets index 2.
			int inReturn = this.Count;
			Insert(inReturn, cJoinOperator, cFilterOperator, oFilterValue);
			return inReturn;
		}

		public void Insert(int iIndex, string cJoinOperator, string cFilterOperator, object oFilterValue)
		{
			// A non-null value is loaded into a Field bound to the column. What gets stored is
			// that Field's result, not the raw argument.
			Field oField = new Field(roDataColumn);
			oField.AllowNull = true;
			oField.SetValue(oFilterValue);

			cJoinOperator = cJoinOperator.Trim();
			JoinOperatorException(cJoinOperator);

			// A null value, or a value with the boolean type code, forces the operator to "="
			// whatever the caller passed.
			if (oFilterValue == null)
			{
				cFilterOperator = "=";
			}
			else if (oField.GetValueTypeCode() == FBool.GetFieldTypeCode())
			{
				cFilterOperator = "=";
			}

			// Both operators are checked before any list receives an entry, so the parallel lists
			// keep the same length.
			cFilterOperator = cFilterOperator.Trim();
			FilterOperatorException(cFilterOperator);
			roJoinOperator.Insert(iIndex, cJoinOperator);
			roFilterOperator.Insert(iIndex, cFilterOperator);

			// Null is stored as is. For LIKE, the Field is switched to the string type and the
			// value's text is stored. Other operators store the typed value from the Field.
			if (oFilterValue == null)
			{
				roFilterValue.Insert(iIndex, oFilterValue);
			}
			else if (IsLikeOperator(cFilterOperator))
			{
				oField.SetValueTypeCode(FString.GetFieldTypeCode());
				oField.SetValue(oFilterValue);
				roFilterValue.Insert(iIndex, oField.ToString());
			}
			else
			{
				roFilterValue.Insert(iIndex, oField.GetValue());
			}
			// Raised only after all three lists hold the new entry, with the insert position as
			// the index.
			OnFilterItemsChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Add, iIndex));
		}

		public void RemoveAt(int iIndex)
		{
			// The join list is removed from first, so an out-of-range index throws before any list
			// changes.
			roJoinOperator.RemoveAt(iIndex);
			roFilterOperator.RemoveAt(iIndex);
			roFilterValue.RemoveAt(iIndex);
			OnFilterItemsChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, iIndex));
		}

		public int Count
		{
			get
			{
				return roJoinOperator.Count;
			}
		}

		public void Clear()
		{
			roJoinOperator.Clear();
			roFilterOperator.Clear();
			roFilterValue.Clear();
			// Index -1 is used because a clear has no single position.
			OnFilterItemsChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, -1));
		}
		// ---------------------------------------------------------------
		
		public string GetJoinOperator(int iIndex)
		{
			return roJoinOperator[iIndex];
		}

		public string GetFieldName()
		{
			return roDataColumn.ColumnName;
		}
		public string GetFilterOperator(int iIndex)
		{
			return roFilterOperator[iIndex];
		}

		public object GetFilterValue(int iIndex)
		{
			return roFilterValue[iIndex];
		}

		public string GetSqlFieldName(int iIndex)
		{
        	// The column name is first made provider-specific. It is then passed again with the
        	// column type and the LIKE flag, so the helper can shape the name for a LIKE
        	// comparison.
        	string cFieldName = Field.ToSqlName(roDataColumn.ColumnName, roBindTable.IReadAdapter.ProviderType);
            bool boIsLikeOperator = IsLikeOperator(GetFilterOperator(iIndex));
            cFieldName = Field.ToSqlFieldName(cFieldName, roDataColumn.DataType, roBindTable.IReadAdapter.ProviderType, boIsLikeOperator);
			return cFieldName;
		}

		public string GetSqlValue(int iIndex)
		{
            // A fresh Field is built on each call. For LIKE it is switched to the string type
            // before the value is loaded, matching how Insert stored that value.
            Field oField = new Field(roDataColumn);
            bool boIsLikeOperator = IsLikeOperator(GetFilterOperator(iIndex));
            if (boIsLikeOperator)
            {
                oField.SetValueTypeCode(FString.GetFieldTypeCode());
            }
            oField.AllowNull = true;
            oField.SetValue(GetFilterValue(iIndex));
			return oField.ToSqlString(roBindTable.IReadAdapter.ProviderType, boIsLikeOperator);
		}

		public string GetSqlFilter(int iIndex, bool bWithJoin)
		{
			string stReturn = "";
			string stValueReturn = GetSqlValue(iIndex);
			// When the value text is IS NULL (in any case), the operator is left out, giving Name
			// IS NULL rather than Name = IS NULL. Otherwise, with join AND and value text 5, the
			// result reads AND Name = 5.
			if (stValueReturn.ToUpper()	!= "IS NULL")
			{
				stValueReturn = GetFilterOperator(iIndex) + " " + stValueReturn;
			}

			if (bWithJoin)
			{
				stReturn = GetJoinOperator(iIndex) + " " + GetSqlFieldName(iIndex) + " " + stValueReturn;
			}
			else
			{
				stReturn = GetSqlFieldName(iIndex) + " " + stValueReturn;
			}
			return stReturn.Trim();
		}

		public string GetSqlFilters(bool bWithFirstJoin)
		{
			string stReturn = "";
			// Only the first condition's join keyword depends on bWithFirstJoin; the others are
			// always written. An empty list gives an empty string.
			for (int inIndex = 0; inIndex < Count; inIndex++)
			{
				if (inIndex == 0)
				{
					stReturn = stReturn + GetSqlFilter(inIndex, bWithFirstJoin) + " ";
				}
				else
				{
					stReturn = stReturn + GetSqlFilter(inIndex, true) + " ";
				}
			}
			return stReturn.Trim();
		}

		public string FilterToString(int inIndex, bool boWithJoin, bool boFullNames)
		{
			// Each column is padded to one more than its longest possible label. Join labels are
			// at most 3 characters (Και), giving width 4. Operator labels are at most 4 characters
			// short (Όπως) or 19 in full (Μεγαλύτερο ή Ίσο με), giving width 5 or 20. The field
			// name itself is not padded.
			int inMaxLen = -1;
			for (int inJoinOperatorIndex = 0; inJoinOperatorIndex < rsstarJoinOperators.GetLength(1); inJoinOperatorIndex++)
			{
				if (rsstarJoinOperators[1,inJoinOperatorIndex].Length > inMaxLen)
				{
					inMaxLen = rsstarJoinOperators[1,inJoinOperatorIndex].Length;
				}
			}
			inMaxLen++;

			string stReturns = "";
			if (boWithJoin)
			{
				stReturns = BindFilter.JoinOperatorToString(GetJoinOperator(inIndex));
			}
			// Without a join the label is empty but still padded, so the field name starts in the
			// same column on every row.
			stReturns = stReturns.PadRight(inMaxLen);
			string stReturn = stReturns;
			stReturn = stReturn + Field.ToSqlName(roDataColumn.ColumnName, roBindTable.IReadAdapter.ProviderType) + " ";


			inMaxLen = -1;
			int inColomn = 1;
			if (boFullNames)
			{
				inColomn = 2;
			}
			for (int inFilterOperatorIndex = 0; inFilterOperatorIndex < rsstarFilterOperators.GetLength(1); inFilterOperatorIndex++)
			{
				if (rsstarFilterOperators[inColomn, inFilterOperatorIndex].Length > inMaxLen)
				{
					inMaxLen = rsstarFilterOperators[inColomn, inFilterOperatorIndex].Length;
				}
			}
			inMaxLen++;

			stReturns = BindFilter.FilterOperatorToString(GetFilterOperator(inIndex), boFullNames);
			stReturns = stReturns.PadRight(inMaxLen);
			stReturn = stReturn + stReturns;

			stReturn = stReturn + BindFilter.FilterValueToString(GetFilterValue(inIndex));
			return stReturn;
		}

		public string[] FiltersToString(bool boWithFirstJoin, bool boFullNames)
		{
			string[] staFilters = new string[Count];
			// Uses the same first-row rule as GetSqlFilters, producing one line per condition.
			for (int inIndex = 0; inIndex < Count; inIndex++)
			{
				if (inIndex == 0)
				{
					staFilters[inIndex] =  FilterToString(inIndex, boWithFirstJoin, boFullNames);
				}
				else
				{
					staFilters[inIndex] = FilterToString(inIndex, true, boFullNames);
				}
			}
			return staFilters;
		}

		// ------------------------------------------------------------------

		public override string ToString()
		{
            return this.FilterName;		    
		}

		// --------------------------------------------------------
		// Δήλωση του FilterItemsChanged event
		// --------------------------------------------------------
		public event CollectionListChangeEventHandler FilterItemsChanged;
        
		// --------------------------------------------------------
		// Δήλωση της Μεθόδου OnFilterItemsChanged
		// --------------------------------------------------------
		protected virtual void OnFilterItemsChanged(CollectionListChangeEventArgs oEvArgs)
		{
			// Κλήση της Event για την κλάση BindFilter
			if (FilterItemsChanged != null)
			{
				FilterItemsChanged(this, oEvArgs);
			}
		}
	}
}
