/*
 * Keeps an ordered list of BindTable objects for one BindDataSet, built on CollectionBase so that
 * every insert, remove and clear passes through its On* hooks. Before an insert, the hook raises
 * CollectionChanging and gives the table a unique name, generating "BTable" plus a number when the
 * name is empty. After the insert, the table is linked to the owning data set and
 * CollectionChanged fires. Removing and clearing unlink tables by passing null to SetBindDataSet.
 */
using System;
using System.Data;
using System.Collections;

using AlnoLin;
using AlnoLin.Collections;

namespace AlnoLin.Data {

  public class BindTableCollection : System.Collections.CollectionBase {

    private readonly BindDataSet roBindDataSet;
    /// <summary>
    /// Highest suffix used so far for generated names; CheckAndGenerateName first lowers it to the
    /// highest generated name still present, then counts up from there.
    /// </summary>
    private int riBindTableNewNameCount;

    internal BindTableCollection(BindDataSet oBindDataSet) {
      roBindDataSet = oBindDataSet;
      riBindTableNewNameCount = 0;	
    }

    public virtual BindTable Add() {
      BindTable loBindTable = new BindTable();
      Add(loBindTable);
      return loBindTable;
    }

    public virtual BindTable Add(string cBindTableName) {
      BindTable loBindTable = new BindTable(cBindTableName);
      Add(loBindTable);
      return loBindTable;
    }

    /// <summary>
    /// Naming and linking to the data set happen in the OnInsert hooks during List.Add. FillSchema
    /// runs only afterwards, and only for a table whose read adapter is ready but has no schema
    /// yet. A duplicate name throws from OnInsert, so the table is not added.
    /// </summary>
    public virtual void Add(BindTable oBindTable) {
      List.Add(oBindTable);
      if (oBindTable.IReadAdapter.IsReadAdapterReady && !oBindTable.IReadAdapter.IsFillSchema) {
        oBindTable.IReadAdapter.FillSchema();
      }
    }

    /// <summary>
    /// Tables are added one at a time; if one throws, those before it stay in the collection.
    /// </summary>
    public void AddRange(BindTable[] oaBindTables) {
      for (int i = 0; i < oaBindTables.Length; i++) {
        Add(oaBindTables[i]);
      }
    }

    /// <summary>
    /// True only when that exact object is in the list, found by List.IndexOf.
    /// </summary>
    public bool CanRemove(BindTable oBindTable) {
      if (IndexOf(oBindTable) > -1) {
        return true;
      } else {
        return false;
      }
    }

    /// <summary>
    /// Returns null instead of throwing when no table has that name.
    /// </summary>
    public virtual BindTable this[string cBindTableName] {
      get {
        BindTable loBindTable = null;
        int liIndex = IndexOf(cBindTableName);
        if (liIndex > -1) {
          loBindTable = (BindTable)List[liIndex];
        }
        return loBindTable;
      }
    }

    public virtual BindTable this[int iIndex] {
      get {
	      // Any failure from the underlying list, such as an index below zero or past the end, is
	      // rethrown as IndexOutOfRangeException.
	      try {
	        return (BindTable)List[iIndex];
	      } catch {
          throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής BindTableCollection.",iIndex));
        }
      }
    }

    public bool Contains(string cBindTableName) {
      if (IndexOf(cBindTableName) > -1) {
        return true;
      } else {
        return false;
      }
    }

    public void CopyTo(BindTable[] oaArrayBindTable, int iIndex) { 
      List.CopyTo(oaArrayBindTable, iIndex);
    }

    public virtual int IndexOf(BindTable oBindTable) {
      return List.IndexOf(oBindTable);
    }

    /// <summary>
    /// Returns the first table whose name matches with a case-sensitive == comparison, or -1 when
    /// none match or the list is empty.
    /// </summary>
    public virtual int IndexOf(string cBindTableName) {
      int liIndex = -1;
      for (int i = 0; i < List.Count;i++) {
        if (((BindTable)List[i]).BindTableName == cBindTableName) {
          liIndex = i;
          break;
        }
      }
      return liIndex;
    }

    public void Remove(BindTable oBindTable) {
      List.Remove(oBindTable);
    }

    /// <summary>
    /// An unknown name throws ArgumentException before anything is removed.
    /// </summary>
    public void Remove(string cBindTableName) {
      int liIndex = this.IndexOf(cBindTableName);
	    
      if (liIndex == -1) {
        throw new System.ArgumentException(string.Format("Η κλάση BindTable με όνομα '{0}' δεν υπάρχει στην συλλογή BindTableCollection.",cBindTableName));
      }
	    
      this.RemoveAt(liIndex);
    }

    private string CheckAndGenerateName(string cName) {
      if (cName.Length == 0) {
    		
        /* Διαγράφει τα Κενά Τέμαχια */
        int liMaxCount = 0;
        // Example: the counter is 5, BTable5 and BTable4 are gone but BTable3 remains. The loop
        // stops at 3, and the next generated name is BTable4. If no generated name is found, the
        // counter drops to 0 and naming restarts at BTable1.
        for (int i = riBindTableNewNameCount; i > 0; i--) {
          if (Contains("BTable"+i.ToString())) {
            liMaxCount = i;
            break;
          }
        }
        riBindTableNewNameCount = liMaxCount;
    		
        /* Αναζητεί ένα Νέο Όνομα */
        do {
          riBindTableNewNameCount++;
          cName = "BTable"+riBindTableNewNameCount.ToString();
        } while (this.Contains(cName));
    		
      } else {
        if (this.Contains(cName)) {
          throw new DuplicateNameException(string.Format("Η Collection περιέχει ήδη μια κλάση BindTable με όνομα '{0}'.", cName));
        }
      }
      return cName;
    }

    public event CollectionListChangeEventHandler CollectionChanging;

    protected internal virtual void OnCollectionChanging(CollectionListChangeEventArgs oEvArgs) {
      if (CollectionChanging != null) {
        CollectionChanging(this, oEvArgs);
      }
    }

    public event CollectionListChangeEventHandler CollectionChanged;
    
    protected virtual void OnCollectionChanged(CollectionListChangeEventArgs oEvArgs) {
      if (CollectionChanged != null) {
        CollectionChanged(this, oEvArgs);
      }			
    }

    protected override void OnInsert(int iIndex, object oValue) {
      BindTable lobindTable = (BindTable)oValue;
      OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Add,lobindTable));
      // Runs before the table enters the list, so Contains cannot match the table being inserted
      // against itself.
      lobindTable.BindTableName = CheckAndGenerateName(lobindTable.BindTableName);
    }

    protected override void OnInsertComplete(int iIndex, object oValue) {
      BindTable lobindTable = (BindTable)oValue;
      // The link is set only after the insert has succeeded.
      lobindTable.SetBindDataSet(roBindDataSet);
      OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Add,lobindTable));	
    }

    protected override void OnRemove(int iIndex, object oValue) {
      OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove,(BindTable)oValue));
    }

    protected override void OnRemoveComplete(int iIndex, object oValue) {
      BindTable lobindTable = (BindTable)oValue;
      lobindTable.SetBindDataSet(null);
      OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove,lobindTable));	
    }

    protected override void OnClear() {
      OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear,null));
      // OnClear runs before the list is emptied, so every table can still be reached here and
      // unlinked.
      for (int i = 0; i < List.Count; i++) {
        this[i].SetBindDataSet(null);
      }
    }

    protected override void OnClearComplete() {
      OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear,null));	
    }

  }

}
