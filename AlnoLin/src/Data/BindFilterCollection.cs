/*
 * Holds the BindFilters of one BindTable on top of CollectionBase, with at most one filter per
 * column name. Every Add overload ends in Add(BindFilter). That method lets AddCore reject a null
 * filter, a filter of another table or a duplicate name before List.Add runs. CollectionBase then
 * calls the OnInsert, OnRemove and OnClear hooks, which raise CollectionChanging before a change
 * and CollectionChanged after it. GetSqlFilters wraps each filter's conditions in parentheses and
 * joins the groups using each filter's first join keyword.
 */
#region Using directives

using System;
using System.Data;
using System.Collections;
using AlnoLin.Collections;

#endregion

namespace AlnoLin.Data
{

    public class BindFilterCollection : CollectionBase
    {
        private BindTable roBindTable;
		
		public BindFilterCollection(BindTable oBindTable)
		{
			roBindTable = oBindTable;
		}
		
		/// <summary>
		/// AddCore runs first, so a rejected filter never reaches the list and no change events
		/// fire.
		/// </summary>
		public virtual void Add(BindFilter oFilter)
		{
			AddCore(oFilter);
			List.Add(oFilter);
		}
		
		public virtual BindFilter Add(string cDataColumnName)
		{
			// The constructor throws when the table has no such column. A duplicate name is
			// rejected only afterwards, and the new filter is then discarded.
			BindFilter oReturn = new BindFilter(roBindTable, cDataColumnName);
			Add(oReturn);
			return oReturn;
		}

		public virtual BindFilter Add(DataColumn oDataColumn)
		{
			BindFilter oReturn = new BindFilter(roBindTable, oDataColumn);
			Add(oReturn);
			return oReturn;
		}

		public void AddRange(BindFilter[] oaFilters)
		{
			// Filters are added one at a time, so if one is rejected the earlier ones remain in
			// the collection.
			for (int inIx = 0; inIx < oaFilters.Length; inIx++)
			{
				Add(oaFilters[inIx]);
			}
		}

		public bool CanRemove(BindFilter oFilter)
		{
			// Matches the instance through List.IndexOf, whereas Contains matches by name.
			if (IndexOf(oFilter) > -1)
			{
			    return true;
			}
			return false;
		}
		
		public virtual BindFilter this[string cFilterName]
		{
			get
			{
				// Returns null for an unknown name, whereas the integer indexer throws.
				BindFilter oReturn = null;
				int inIndex = IndexOf(cFilterName);
				if (inIndex > -1)
				{
					oReturn = (BindFilter) List[inIndex];
				}
				return oReturn;
			}
		}

		public virtual BindFilter this[int iIndex]
		{
			get
			{
				// Any failure reading the list, including a bad index, is reported as
				// IndexOutOfRangeException.
				try
				{
					return (BindFilter) List[iIndex];
				}
				catch
				{
					throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής FilterCollection.", iIndex));
				}
			}
		}
		
		public bool Contains(string cFilterName)
		{
			if (IndexOf(cFilterName) > -1)
			{
				return true;
			}
			return false;
		}
		
		public void CopyTo(BindFilter[] oaArrayFilter, int iIndex)
		{
			List.CopyTo(oaArrayFilter, iIndex);
		}
		
		public virtual int IndexOf(BindFilter oFilter)
		{
			return List.IndexOf(oFilter);
		}
		
		public virtual int IndexOf(string cFilterName)
		{
			int inReturn = -1;
			// Linear search with a case-sensitive comparison; returns the first match or -1.
			for (int iIndex = 0; iIndex < List.Count; iIndex++)
			{
				if (((BindFilter) List[iIndex]).FilterName == cFilterName)
				{
					inReturn = iIndex;
					break;
				}
			}
			return inReturn;
		}
		
		public void Remove(BindFilter oFilter)
		{
			List.Remove(oFilter);
		}

		public void Remove(string cFilterName)
		{
			// An unknown name throws ArgumentException. RemoveAt from CollectionBase then raises
			// the removal events.
			int iIndex = IndexOf(cFilterName);
			if (iIndex == -1)
			{
				throw new ArgumentException(string.Format("Η κλάση BindFilter με όνομα '{0}' δεν υπάρχει στην συλλογή BindFilterCollection.", cFilterName));
			}
			RemoveAt(iIndex);
		}

        /// <summary>
        /// Each filter must hold at least one condition, because its join keyword at index 0 is
        /// read. For filters A (AND) and B (OR) whose SQL texts are A = 1 and B = 2, the loop
        /// builds (A = 1) OR (B = 2), and bWithFirstJoin prefixes AND. An empty collection gives an
        /// empty string, or a single space when bWithFirstJoin is set.
        /// </summary>
        public string GetSqlFilters(bool bWithFirstJoin)
		{
			string stReturn = "";
			string cFirstJoin = "";
			string cJoin = ""; 
			int inCount = List.Count;
			if (inCount > 0)
            {
                cFirstJoin = ((BindFilter) List[0]).GetJoinOperator(0);
            }
            for (int iIndex = 0; iIndex < inCount; iIndex++)
			{
				if (iIndex > 0)
				{
					cJoin = " " + ((BindFilter) List[iIndex]).GetJoinOperator(0) ;
				}
				stReturn = stReturn + cJoin + " (" + ((BindFilter) List[iIndex]).GetSqlFilters(false) + ")";
			}
			stReturn = stReturn.Trim();
			if (bWithFirstJoin)
            {
                stReturn = cFirstJoin + " " + stReturn;
            }
            return stReturn; 
		}
		
		// --------------------------------------------------------
        // Δήλωση του CollectionChanging event
        // --------------------------------------------------------
        public event CollectionListChangeEventHandler CollectionChanging;

        // --------------------------------------------------------
        // Δήλωση της Μεθόδου OnCollectionChanging
        // --------------------------------------------------------
        protected internal virtual void OnCollectionChanging(CollectionListChangeEventArgs oEvArgs)
        {
            // Κλήση της Event για την κλάση BindFilterCollection
            if (CollectionChanging != null)
            {
                CollectionChanging(this, oEvArgs);
            }
        }

        // --------------------------------------------------------
        // Δήλωση του CollectionChanged event
        // --------------------------------------------------------
        public event CollectionListChangeEventHandler CollectionChanged;

        // --------------------------------------------------------
        // Δήλωση της Μεθόδου OnCollectionChanged
        // --------------------------------------------------------
        protected virtual void OnCollectionChanged(CollectionListChangeEventArgs oEvArgs)
        {
            // Κλήση της Event για την κλάση BindFilterCollection
            if (CollectionChanged != null)
            {
                CollectionChanged(this, oEvArgs);
            }
        }

        protected override void OnInsert(int iIndex, object oValue)
        {
            // The events carry the filter itself; clear events carry null.
            OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Add, (BindFilter)oValue));
        }

        protected override void OnInsertComplete(int iIndex, object oValue)
        {
            OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Add, (BindFilter)oValue));
        }

        protected override void OnRemove(int iIndex, object oValue)
        {
            OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (BindFilter)oValue));
        }

        protected override void OnRemoveComplete(int iIndex, object oValue)
        {
            OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (BindFilter)oValue));
        }

        protected override void OnClear()
        {
            OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null));
        }

        protected override void OnClearComplete()
        {
            OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null));
        }

        // -----------------------------------------------------------
        protected virtual void AddCore(BindFilter oFilter)
        {
			// Because this method is virtual, subclasses can add checks. Any exception thrown here
			// stops Add before the list changes.
			if (oFilter == null)
			{
				throw new ArgumentNullException("", "Η 'Filter' παράμετρος δεν πρέπει να είναι null." );
			}
            if (!roBindTable.Equals(oFilter.BindTable))
			{
				throw new ArgumentException("Η κλάση BindFilter με όνομα " + oFilter.FilterName + " ανήκει ήδη σε μία άλλη κλάση BindTable.");
			}
			if (Contains(oFilter.FilterName))
			{
				throw new DuplicateNameException(String.Format("Η Collection περιέχει ήδη μια κλάση BindFilter με όνομα '{0}'.",oFilter.FilterName));
			}
		}

		
	}
}
