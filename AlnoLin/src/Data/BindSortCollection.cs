using AlnoLin.Collections;
using System;
using System.Collections;
using System.Data;
using AlnoLin.General.Format;


namespace AlnoLin.Data
{
	/// <summary>
	/// Collection that contains objects of class BindSort.
	/// </summary>
	public class BindSortCollection: CollectionBase
	{
		// Fields
		private BindTable roBindTable;

		// Constructors
		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="oBindTable">Class BindTable that is refered</param>
		public BindSortCollection(BindTable oBindTable)
		{
			roBindTable = oBindTable;
		}
		// Methods
		/// <summary>
		/// Add an BindSort class to the collection.
		/// </summary>
		/// <param name="oBindSort">BindSort class to add.</param>
		public virtual void Add(BindSort oBindSort)
		{
			// Validation runs before the list is touched, so a rejected entry raises no
			// CollectionChanging or CollectionChanged event and leaves the collection unchanged.
			this.AddCore(oBindSort);
			this.List.Add(oBindSort);
		}
		/// <summary>
		/// Add a column to sort.
		/// </summary>
		/// <param name="cDataColumnName">Name of the column</param>
		/// <returns>BindSort that is added</returns>
		public virtual BindSort Add(string cDataColumnName)
		{
			// The BindSort constructor throws when the column does not exist in the bound
			// DataTable, so nothing is added in that case.
			BindSort oBindSort = new BindSort(roBindTable, cDataColumnName);
			this.Add(oBindSort);
			return oBindSort;
		}
		/// <summary>
		/// Add a column to sort.
		/// </summary>
		/// <param name="oDataColumn">DatataColumn</param>
		/// <returns>BindSort that is added</returns>
		public virtual BindSort Add(DataColumn oDataColumn)
		{
			// A null column or a column of another DataTable is rejected by the BindSort
			// constructor before Add is reached.
			BindSort oBindSort = new BindSort(roBindTable, oDataColumn);
			this.Add(oBindSort);
			return oBindSort;
		}
		/// <summary>
		/// Add a column to sort.
		/// </summary>
		/// <param name="oDataColumn">DataColumn</param>
		/// <param name="enuSortOrder">SortOrder</param>
		/// <returns>BindSort that is added</returns>
		public virtual BindSort Add(DataColumn oDataColumn, SortOrder enuSortOrder)
		{
			BindSort oBindSort = new BindSort(roBindTable, oDataColumn, enuSortOrder);
			this.Add(oBindSort);
			return oBindSort;
		}
		/// <summary>
		/// Add a column to sort
		/// </summary>
		/// <param name="cDataColumnName">Name of the column</param>
		/// <param name="enuSortOrder">SortOrder</param>
		/// <returns>BindSort that is added</returns>
		public virtual BindSort Add(string cDataColumnName, SortOrder enuSortOrder)
		{
			BindSort oBindSort = new BindSort(roBindTable, cDataColumnName, enuSortOrder);
			this.Add(oBindSort);
			return oBindSort;
		}
		/// <summary>
		/// Adds the elements of an BindSort array to the end of the SortCollection.
		/// </summary>
		/// <param name="oaBindSorts">BindSort array to add</param>
		public void AddRange(BindSort[] oaBindSorts)
		{
			// Each element goes through Add and its checks one at a time; if one fails, the
			// elements before it stay in the collection and the rest are not added.
			for (int i = 0; i < oaBindSorts.Length; i++)
			{
				this.Add(oaBindSorts[i]);
			}		
		}
		/// <summary>
		/// Check if the BindSort object can be removed from SortCollection.
		/// </summary>
		/// <param name="oBindSort">BindSort object</param>
		/// <returns>False if Collection not contains BindSort class</returns>
		public bool CanRemove(BindSort oBindSort)
		{
			if (this.IndexOf(oBindSort) > -1)
				return true;
			else
				return false;
		}
		/// <summary>
		/// Gets the BindSort of the column with the given name, or null
		/// </summary>
		public virtual BindSort this[string cColumnName]
		{
			get 
			{
				BindSort oBindSort = null;
				// Lookup is by column name, so this returns null, not an exception, when no entry
				// sorts on that column.
				int Index = this.IndexOf(cColumnName);
				if (Index > -1)
				{
					oBindSort = (BindSort)List[Index];
				}
				return oBindSort;
			}
		}
		/// <summary>
		/// Gets the BindSort at position Index in Collection
		/// </summary>
		public virtual BindSort this[int iIndex]
		{
			get 
			{
				try
				{
					// Any failure of the underlying list access is reported as
					// IndexOutOfRangeException, including negative indexes and indexes equal to
					// Count.
					return (BindSort)List[iIndex];
				}
				catch
				{
					throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής SortCollection.", iIndex));
				}
			}
		}
		/// <summary>
		/// Check if the column exists in column collection
		/// </summary>
		/// <param name="cColumnName">ColumnName</param>
		/// <returns>True if a BindSort for the column exists</returns>
		public bool Contains(string cColumnName)
		{
			if ( this.IndexOf(cColumnName) > -1 )
				return true;
			else
				return false;
		}
		/// <summary>
		/// Copies the entire BindSort Array to a compatible one-dimensional Array, starting at the speciffied Index of the target Array.
		/// </summary>
		/// <param name="oaArraySort">The Array to sort, that is the destination of the elements copied from the collection. The Array must have zero-base indexing.</param>
		/// <param name="iIndex">The zero-based index in Array at which copying begins.</param>
		public void CopyTo(BindSort[] oaArraySort, int iIndex)
		{
			this.List.CopyTo(oaArraySort, iIndex);
		}
		/// <summary>
		/// Looking for the index of the object BindSort from the collection.
		/// </summary>
		/// <param name="oBindSort">Object BindSort</param>
		/// <returns>The index of the object BindSort</returns>
		public virtual int IndexOf(BindSort oBindSort)
		{
			return this.List.IndexOf(oBindSort);
		}
		/// <summary>
		/// Looking for the index of the object BindSort from the collection.
		/// </summary>
		/// <param name="cColumnName">Name of the column</param>
		/// <returns>The index of the object BindSort else -1</returns>
		public virtual int IndexOf(string cColumnName)
		{
			// local variables
			int iLocateIndex = -1;
			int iIndexList;

			// Linear scan in insertion order; the name comparison is ordinal and case-sensitive,
			// while DataTable column lookup ignores case, so "name" will not find an entry for
			// column "Name".
			for (iIndexList = 0; iIndexList < this.List.Count; iIndexList ++)
			{
				BindSort oBindSort = (BindSort)List[iIndexList];
				if (oBindSort.ColumnName == cColumnName)
				{
					iLocateIndex = iIndexList;
					break;
				}
			}
			return iLocateIndex;
		}
		/// <summary>
		/// Remove an BindSort object from the Collection
		/// </summary>
		/// <param name="oBindSort">The BindSort object to remove from the Collection</param>
		public void Remove(BindSort oBindSort)
		{
			this.List.Remove(oBindSort);
		}
		/// <summary>
		/// Remove an BindSort object from the Collection
		/// </summary>
		/// <param name="cColumnName">The name of the column</param>
		public void Remove(string cColumnName)
		{
			int index = this.IndexOf(cColumnName);
			// Removing by a name that is not present throws, whereas Remove(BindSort) goes through
			// IList.Remove and does nothing for an entry that is not in the list.
			if (index ==  -1)
			{
				throw new ArgumentException(string.Format("Η κλάση BindSort με Datacolumn '{0}' δεν υπάρχει στην συλλογή BindSortCollection.", cColumnName));
			}
			this.RemoveAt(index);
		}
		/// <summary>
		/// Fill all BindSort to a string
		/// </summary>
		/// <returns>String that contains sort fields</returns>
		public string GetSqlSorts()
		{
			// An empty collection returns an empty string, so callers must leave out the ORDER BY
			// clause themselves in that case.
			string cSort = "";

			// Entries are joined in insertion order with ", ", which is the precedence of the
			// sort; for example entries A ascending and B descending give "A, B DESC" with the
			// names quoted by Field.ToSqlName.
			for (int i=0; i < this.List.Count; i++)
			{
				if (i== 0) 
					cSort += ((BindSort)List[i]).GetSqlSort();
				else
					cSort =  cSort + ", " + ((BindSort)List[i]).GetSqlSort();
			}
			return cSort;
		}

		//
		// Collection Events
		//		
		#region Changing
		private AlnoLin.Collections.CollectionListChangeEventHandler CollectionChangingEvent;
		/// <summary>
		/// Occurs when the value of the collection is changing.
		/// </summary>
		public event AlnoLin.Collections.CollectionListChangeEventHandler CollectionChanging
		{
			// Explicit accessors over a private delegate; handlers are called in the order they
			// were added.
			add { CollectionChangingEvent = (AlnoLin.Collections.CollectionListChangeEventHandler) System.Delegate.Combine(CollectionChangingEvent, value); }
			remove { CollectionChangingEvent = (AlnoLin.Collections.CollectionListChangeEventHandler) System.Delegate.Remove(CollectionChangingEvent, value); }
		}
		/// <summary>
		/// Fires the CollectionChanging event when the
		/// collection is changing.
		/// </summary>
		/// <param name="oEvArgs">A CollectionListChangeEventArgs that describes the change.</param>
		protected internal virtual void OnCollectionChanging(AlnoLin.Collections.CollectionListChangeEventArgs oEvArgs)
		{
			if (CollectionChangingEvent!=null) CollectionChangingEvent(this,oEvArgs);
		}
		#endregion
		#region Changed
		private AlnoLin.Collections.CollectionListChangeEventHandler CollectionChangedEvent;
		/// <summary>
		/// Occurs when the collection is changed.
		/// </summary>
		public event AlnoLin.Collections.CollectionListChangeEventHandler CollectionChanged
		{
			add { CollectionChangedEvent = (AlnoLin.Collections.CollectionListChangeEventHandler) System.Delegate.Combine(CollectionChangedEvent, value); }
			remove { CollectionChangedEvent = (AlnoLin.Collections.CollectionListChangeEventHandler) System.Delegate.Remove(CollectionChangedEvent, value); }
		}
		/// <summary>
		/// Fires the CollectionChanged event when the
		/// collection is changed.
		/// </summary>
		/// <param name="oEvArgs">A CollectionListChangeEventArgs that describes the change.</param>
		protected virtual void OnCollectionChanged(AlnoLin.Collections.CollectionListChangeEventArgs oEvArgs)
		{
			if (CollectionChangedEvent!=null) CollectionChangedEvent(this,oEvArgs);
		}
		#endregion
		#region OnInsert
		/// <summary>
		/// Performs additional custom processes before inserting a new element into the Collection.
		/// </summary>
		/// <param name="iIndex">The zero-based index at which to insert value.</param>
		/// <param name="oValue">The new value of the element at index.</param>
		protected override void OnInsert(int iIndex, Object oValue)
		{
			// Raised through the CollectionBase hooks, so events fire for changes made through
			// IList as well as through the typed methods here.
			OnCollectionChanging(new AlnoLin.Collections.CollectionListChangeEventArgs(AlnoLin.Collections.CollectionListChangeAction.Add, (BindSort) oValue));
		}
		/// <summary>
		/// Performs additional custom processes after inserting a new element into the Collection.
		/// </summary>
		/// <param name="iIndex">The zero-based index at which to insert value.</param>
		/// <param name="oValue">The new value of the element at index.</param>
		protected override void OnInsertComplete(int iIndex, Object oValue)
		{	
			OnCollectionChanged(new AlnoLin.Collections.CollectionListChangeEventArgs(AlnoLin.Collections.CollectionListChangeAction.Add, (BindSort) oValue));
		}
		#endregion
		#region OnRemove
		/// <summary>
		/// Performs additional custom processes before removing an element from the Collection.
		/// </summary>
		/// <param name="iIndex">The zero-based index at which value can be found.</param>
		/// <param name="oValue">The value of the element to remove from index.</param>
		protected override void OnRemove(int iIndex, Object oValue)
		{
			OnCollectionChanging(new AlnoLin.Collections.CollectionListChangeEventArgs(AlnoLin.Collections.CollectionListChangeAction.Remove, (BindSort) oValue));
		}
		/// <summary>
		/// Performs additional custom processes after removing an element from the Collection.
		/// </summary>
		/// <param name="iIndex">The zero-based index at which value can be found.</param>
		/// <param name="oValue">The value of the element to remove from index.</param>
		protected override void OnRemoveComplete(int iIndex, Object oValue)
		{
			OnCollectionChanged(new AlnoLin.Collections.CollectionListChangeEventArgs(AlnoLin.Collections.CollectionListChangeAction.Remove, (BindSort) oValue));
		}
		#endregion
		#region Clear
		/// <summary>
		/// Performs additional custom processes before clearing the contents of the Collection.
		/// </summary>
		protected override void OnClear()
		{
			// Clear passes no item, so handlers must accept a null element for the Clear action.
			OnCollectionChanging(new AlnoLin.Collections.CollectionListChangeEventArgs(AlnoLin.Collections.CollectionListChangeAction.Clear, null));
		}
		/// <summary>
		/// Performs additional custom processes after clearing the contents of the Collection.
		/// </summary>
		protected override void OnClearComplete()
		{
			OnCollectionChanged(new AlnoLin.Collections.CollectionListChangeEventArgs(AlnoLin.Collections.CollectionListChangeAction.Clear, null));
		}
		
		#endregion

		protected virtual void AddCore(BindSort oBindSort)
		{
			if (oBindSort == null)
			{
				throw new ArgumentNullException("", "Η 'BindSort' παράμετρος δεν πρέπει να είναι null.");
			}
			
			// An entry must be built on this collection's own BindTable; otherwise its column
			// could come from a different DataTable and its SQL name would use that table's
			// provider.
			if (! roBindTable.Equals(oBindSort.BindTable))
			{
				throw new ArgumentException(string.Format("Η κλάση BindSort με DataColumn {0} ανήκει ήδη σε μία άλλη κλάση BindTable.", oBindSort.ColumnName));
			}
				
			// Column names must be unique in the collection, since the name indexer, Contains and
			// Remove(string) return only the first match and a repeated column in ORDER BY adds
			// nothing.
			if (this.Contains(oBindSort.ColumnName))
			{
				throw new System.Data.DuplicateNameException(string.Format("Η Collection περιέχει ήδη μια κλάση BindFilter με όνομα στήλης '{0}'.", oBindSort.ColumnName));
			}
		}

	} // end class
} // end namespace
