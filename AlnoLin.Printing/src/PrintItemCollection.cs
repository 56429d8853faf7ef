/*
 * Keeps an ordered list of PrintItem objects on top of CollectionBase, with lookup by position, by
 * reference and by exact name. Every insertion, removal and clear goes through the CollectionBase
 * hooks at the end, whichever public method starts it. Those hooks raise CollectionChanging before
 * the list changes and CollectionChanged after it. Names are not checked for uniqueness, so
 * several items may share a name, and name lookups return the first one.
 */
using System;
using System.Collections;
using AlnoLin.General.Format;
using AlnoLin.General;
using AlnoLin.Collections;

namespace AlnoLin.Printing
{
    public class PrintItemCollection : System.Collections.CollectionBase
    {
        // IDisposable members.
        private bool m_Disposed = false;



        /// <summary>
        /// Instances cannot be created outside this assembly.
        /// </summary>
        internal PrintItemCollection()  { }


        #region Add, AddRange, CanRemove
        /// <summary>
        /// Creates the item and passes it through Add(PrintItem), so the insert events have fired
        /// by the time the new item is returned.
        /// </summary>
        public virtual PrintItem Add(string pm_ItemName)
        {
            PrintItem newItem = new PrintItem(pm_ItemName);
            this.Add(newItem);
            return newItem;
        }
        public virtual void Add(PrintItem pm_ItemToAdd)
        {
            this.List.Add(pm_ItemToAdd);
        }
        /// <summary>
        /// Items are appended one at a time in array order, and each raises its own pair of insert
        /// events.
        /// </summary>
        public void AddRange(PrintItem[] pm_ItemsToAdd)
        {
            for (int i = 0; i < pm_ItemsToAdd.Length; i++)
            {
                this.Add(pm_ItemsToAdd[i]);
            }
        }
        public bool CanRemove(PrintItem pm_ItemToRemove)
        {
            return ((this.IndexOf(pm_ItemToRemove) > -1));
        }
        #endregion


        #region Item(string), Item(int), Contains(), CopyTo()
        /// <summary>
        /// Returns null instead of throwing when no item has this name. With duplicate names, the
        /// first in list order is returned.
        /// </summary>
        public virtual PrintItem this[string pm_Name]
        {
            get
            {
                PrintItem tmpPrintItem = null;
                int li = this.IndexOf(pm_Name);
                if (li > -1) tmpPrintItem = (PrintItem)this.List[li];
                return tmpPrintItem;
            }
        }
        /// <summary>
        /// Any failure of the lookup or the cast, such as an index below zero or not less than
        /// Count, is rethrown as IndexOutOfRangeException with the index in the message.
        /// </summary>
        public virtual PrintItem this[int iIndex]
        {
            get
            {
                try
                {
                    return (PrintItem)this.List[iIndex];
                }
                catch (Exception)
                {
                    throw new System.IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής UserColumnCollection.", iIndex));
                }
            }
        }

        public bool Contains(string pm_Name)
        {
            return ((this.IndexOf(pm_Name) > -1));
        }
        public void CopyTo(PrintItem[] pm_CopyToArray, int iIndex)
        {
            this.List.CopyTo(pm_CopyToArray, iIndex);
        }
        #endregion


        #region IndexOf(), Remove()
        public virtual int IndexOf(PrintItem pm_Item)
        {
            return this.List.IndexOf(pm_Item);
        }
        /// <summary>
        /// Linear scan with case-sensitive ordinal string equality that stops at the first match,
        /// so for items named A, B, A a search for A gives 0.
        /// </summary>
        public virtual int IndexOf(string pm_Name)
        {
            int result = -1;
            for (int i = 0; i <= this.List.Count - 1; i++)
            {
                if (((PrintItem)this.List[i]).Name == pm_Name)
                {
                    result = i;
                    break;
                }
            }
            return result;
        }
        public void Remove(PrintItem pm_Item)
        {
            this.List.Remove(pm_Item);
        }
        /// <summary>
        /// Unlike the string indexer, a missing name is an error here and raises ArgumentException.
        /// Otherwise the first match is removed through RemoveAt, so the remove events still fire.
        /// </summary>
        public void Remove(string pm_Name)
        {
            int index = this.IndexOf(pm_Name);
            if (index == -1)
                throw new System.ArgumentException(string.Format("Η κλάση UserColumn με όνομα '{0}' δεν υπάρχει στην συλλογή UserColumnCollection.", pm_Name));
            this.RemoveAt(index);
        }
        #endregion



        #region Events
        public event CollectionListChangeEventHandler CollectionChanging;
        /// <summary>
        /// Raised from the hooks before the list changes. It is protected internal, so other
        /// classes in this assembly can raise it too.
        /// </summary>
        protected internal virtual void OnCollectionChanging(CollectionListChangeEventArgs oEvArgs)
        {
            if (this.CollectionChanging != null)
            {
                this.CollectionChanging(this, oEvArgs);
            }
        }

        public event CollectionListChangeEventHandler CollectionChanged;
        protected virtual void OnCollectionChanged(CollectionListChangeEventArgs oEvArgs)
        {
            if (this.CollectionChanged != null)
            {
                this.CollectionChanged(this, oEvArgs);
            }
        }
        #endregion



        #region Implementation for CollectionBase: OnInsert(), OnInsertComplete(), OnRemove(), OnRemoveComplete(),
        //                                           OnClear(), OnClearComplete()
        protected override void OnInsert(int pm_Index, object pm_Value)
        {
            // CollectionBase calls this before the item is stored, so a CollectionChanging handler
            // that throws stops the insertion.
            PrintItem tmpAttrToInsert = (PrintItem)pm_Value;
            this.OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Insert, tmpAttrToInsert));
        }
        protected override void OnInsertComplete(int pm_Index, object pm_Value)
        {
            PrintItem tmpInsertedAttr = (PrintItem)pm_Value;
            this.OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Insert, tmpInsertedAttr));
        }


        protected override void OnRemove(int iIndex, object oValue)
        {
            this.OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (PrintItem)oValue));
        }
        protected override void OnRemoveComplete(int iIndex, object oValue)
        {
            PrintItem tmpRemovedAttr = (PrintItem)oValue;
            this.OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, tmpRemovedAttr));
        }


        protected override void OnClear()
        {
            // Clear reports RemoveAll with no item, so handlers cannot tell from this event which
            // items were removed.
            this.OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.RemoveAll, null));
        }

        protected override void OnClearComplete()
        {
            this.OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.RemoveAll, null));
        }
        #endregion



        #region IDisposable Members
        /// <summary>
        /// Καλεί την Dispose(true) και κάνει
        /// τα στοιχεία της συλλογής null πλέον.
        /// </summary>
        public void Dispose()
        {
            this.Dispose(true);
            GC.SuppressFinalize(this);
        }
        /// <summary>
        /// Destroy
        /// </summary>
        /// <param name="bDisposAll">Van true tote einai Managed object k diagrafete.</param>
        protected virtual void Dispose(bool bDisposAll)
        {
            // Only a true argument does anything, and after the first such call the flag turns
            // later calls into no-ops.
            if (this.m_Disposed == false)
            {
                if (bDisposAll == true)
                {
                    // Each slot is set to null in place through InnerList, which bypasses the
                    // remove hooks. Count stays the same, no events are raised and the items
                    // themselves are not disposed.
                    for (int i = 0; i < this.List.Count; i++)
                    {
                        this.InnerList[i] = null;
                    }
                    this.m_Disposed = true;
                }
            }
        }
        #endregion
    }
}
