/*
 * Keeps an ordered list of FieldInfo entries, each pairing a field name with a TextBox edit
 * control and a Label find control, and looks them up by field name, by position or by control
 * name. The Add overloads go through AddCore, which rejects null entries and field names already
 * present, and then append to the list inherited from CollectionBase. Every insert, removal and
 * clear made through that list raises CollectionChanging before the change and CollectionChanged
 * after it. Lookups scan the list in order and return the first match.
 */
using System;
using System.Collections;
using System.Windows.Forms;
using System.Data;
using AlnoLin.Collections;

namespace AlnoLin.General.Format {
    /// <summary>
    /// A Collection to contain the Fields of a Table.
    /// </summary>
    public class FieldInfoCollection : CollectionBase {

        #region Events
        public event CollectionListChangeEventHandler CollectionChanging;
        /// <summary>
        /// Protected internal, so other code in the same assembly can also raise
        /// CollectionChanging. The handlers run synchronously, before the list is changed.
        /// </summary>
        protected internal virtual void OnCollectionChanging(CollectionListChangeEventArgs oEvArgs)
        {
            if (CollectionChanging != null)
                CollectionChanging(this, oEvArgs);
        }

        public event CollectionListChangeEventHandler CollectionChanged;
        protected virtual void OnCollectionChanged(CollectionListChangeEventArgs oEvArgs)
        {
            if (CollectionChanged != null)
                CollectionChanged(this, oEvArgs );
        }
        #endregion Events

        #region constructors
        /// <summary>
        /// FieldInfoCollection constructor;
        /// </summary>
        public FieldInfoCollection()
        {
            // empty
        }
        #endregion constructors

        #region public methods

        #region Add 
        /// <summary>
        /// add a FieldInfo to the Collection
        /// </summary>
        /// <param name="oFieldInfo">The FieldInfo to add.</param> 
        public virtual void Add(FieldInfo oFieldInfo)
        {
            // Validation has to come first, so a null or duplicate entry throws before the list or
            // any handler sees it.
            this.AddCore(oFieldInfo);
            base.List.Add(oFieldInfo);
        }
        /// <summary>
        /// add a FieldInfo with default values to the Collection and return it
        /// </summary>
        /// <returns>The FieldInfo added.</returns> 
        public virtual FieldInfo Add(string pstFieldName, TextBox poEditControl, Label poFindControl)
        {
            // Builds the entry, then goes through Add(FieldInfo), so the same null and duplicate
            // checks apply and the change events fire.
            var oFieldInfo = new FieldInfo(pstFieldName, poEditControl, poFindControl);
            this.Add(oFieldInfo);
            return oFieldInfo;
        }

        public virtual FieldInfo Add(string pstFieldName, TextBox poEditControl, Label poFindControl, string pstBindTableName)
        {
            var oFieldInfo = new FieldInfo(pstFieldName, poEditControl, poFindControl, pstBindTableName);
            this.Add(oFieldInfo);
            return oFieldInfo;
        }

        /// <summary>
        /// Add a array of FieldInfo to Collection
        /// </summary>
        /// <param name="oaFieldInfos">The FieldInfos to add.</param> 
        public void AddRange(FieldInfo[] oaFieldInfos)
        {
            // Entries are added one at a time, so the range is not all-or-nothing. If the third
            // entry repeats a name, the first two stay in the list and the exception comes up. A
            // null array throws before anything is added.
            for (int i = 0; i < oaFieldInfos.Length; i++)
            {
                this.Add(oaFieldInfos[i]);
            }
        }
        #endregion Add 

        #region Can Remove
        public bool CanRemove(FieldInfo oFieldInfo)
        {
            // Matches on the instance through the list's IndexOf, not on the field name. An entry
            // that only shares a name with a stored one returns false.
            if (this.IndexOf(oFieldInfo) > -1)
            {
                return true;
            }
            return false;
        }
        #endregion Can Remove

        #region this indexer property
        /// <summary>
        /// this indexer property;
        /// </summary>
        public virtual FieldInfo this[string stFieldName]
        {
            get
            {
                FieldInfo oFieldInfo = null;
                // Returns null instead of throwing when no entry has that name. Callers must check
                // the result.
                int liIndex = this.IndexOf(stFieldName);
                if (liIndex > -1)
                {
                    oFieldInfo = (FieldInfo)this.List[liIndex];
                }
                return oFieldInfo;
            }
        }

        /// <summary>
        /// this indexer property;
        /// </summary>
        public virtual FieldInfo this[int iIndex]
        {
            get
            {
                // Any failure while reading the slot is rethrown as IndexOutOfRangeException
                // carrying the requested index, and the original exception is dropped. A stored
                // item that is not a FieldInfo also fails this way.
                try
                {
                    // The Exception if out of bounds
                    return (FieldInfo)this.List[iIndex];
                }
                catch
                {
                    throw new IndexOutOfRangeException(String.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής FieldInfoCollection.", iIndex));
                }
            }
        }
        #endregion this indexer property
   
        #region Contains 
        public bool Contains(string stFieldName)
        {
            if (this.IndexOf(stFieldName) > -1)
            {
                return true;
            }
            return false;
        }

        /// <summary>
        /// call base List.CopyTo()
        /// </summary>
        public void CopyTo(FieldInfo[] oaArrayFieldInfo, int iIndex)
        {
            // Copies the entries in list order into the array, starting at iIndex.
            base.List.CopyTo((Array)oaArrayFieldInfo, iIndex);
        }
        #endregion Contains


        #region IndexOf  
        /// <summary>
        /// return the index of the FieldInfo into Collection
        /// </summary>
        public virtual int IndexOf(FieldInfo oFieldInfo)
        {
            return base.List.IndexOf(oFieldInfo);
        }
        /// <summary>
        /// return the index of the FieldInfo from Collection by given name
        /// </summary>
        public virtual int IndexOf(string stFieldName)
        {
            int i = -1;
            // A linear scan comparing names with string ==, which is case-sensitive. It stops at
            // the first hit and gives -1 when nothing matches. A null name matches an entry whose
            // FieldName is null.
            for (int j = 0; j < base.List.Count; j++)
            {
                if ( ((FieldInfo)List[j]).FieldName == stFieldName)
                {
                    i = j;
                    break;
                }
            }
            return i;
        }
        #endregion IndexOf

        #region Remove
        public void Remove(FieldInfo oFieldInfo)
        {
            base.List.Remove(oFieldInfo);
        }

        public void Remove(string stFieldName)
        {
            int liIndex = this.IndexOf(stFieldName);
            // Unlike the name indexer, an unknown name is an error here and throws
            // ArgumentException with that name.
            if (liIndex == -1)
            {
                throw new ArgumentException( 
                    String.Format("Η κλάση FieldInfo με όνομα '{0}' δεν υπάρχει στην συλλογή FieldInfoCollection.", stFieldName)
                );
            }
            else
            {
                // RemoveAt goes through the base list, so OnRemove and OnRemoveComplete raise the
                // change events.
                this.RemoveAt(liIndex);
            }
        }
        #endregion Remove

        #region FindEditControl
        public virtual FieldInfo FindEditControl(string stEditControlName)
        {
            FieldInfo oFiECollectionFInfo = null;
            for (int j = 0; j < base.List.Count; j++)
            {
                // Entries without an edit control are skipped. The match is on the control's Name,
                // so two controls with the same name resolve to whichever entry comes first.
                if ( ((FieldInfo)List[j]).EditControl != null && ((FieldInfo)List[j]).EditControl.Name == stEditControlName )
                {
                    oFiECollectionFInfo = (FieldInfo)List[j];
                    break;
                }
            }
            return oFiECollectionFInfo;
        }

        public virtual FieldInfo FindEditControl(TextBox oEditControl)
        {
            // Matches by name only, not by instance. A null TextBox throws when Name is read.
            return FindEditControl(oEditControl.Name);
        }
        #endregion FindEditControl

        #region FindFindControl
        public virtual FieldInfo FindFindControl(string stFindControlName)
        {
            FieldInfo oFiFCollectionFInfo = null; 
            for (int j = 0; j < base.List.Count; j++)
            {
                // Works like FindEditControl, but reads each entry's FindControl. Entries without
                // one are skipped, and null comes back when no name matches.
                if ( ((FieldInfo)List[j]).FindControl != null && ((FieldInfo)List[j]).FindControl.Name == stFindControlName )
                {
                    oFiFCollectionFInfo = (FieldInfo)List[j];
                    break;
                }
            }
            return oFiFCollectionFInfo;
        }

        public virtual FieldInfo FindFindControl(Label oFindControl)
        {
            // A different Label with the same Name finds the same entry. A null Label throws when
            // Name is read.
            return FindFindControl(oFindControl.Name);
        }
        #endregion FindFindControl
        #endregion public methods
   
        #region List changed methods and events
        /// <summary>
        /// CollectionBase calls this before the item is stored. An exception from a
        /// CollectionChanging handler, or from the cast when the value is not a FieldInfo, stops
        /// the insert.
        /// </summary>
        protected override void OnInsert(int iIndex, object oValue)
        {
            this.OnCollectionChanging( new CollectionListChangeEventArgs(CollectionListChangeAction.Add, (FieldInfo)oValue ));
        }
        /// <summary>
        /// Called after the item is stored. If a CollectionChanged handler throws, CollectionBase
        /// takes the item back out and rethrows.
        /// </summary>
        protected override void OnInsertComplete(int iIndex, object oValue)
        {
            this.OnCollectionChanged(new  CollectionListChangeEventArgs(CollectionListChangeAction.Add, (FieldInfo)oValue));
        }

        protected override void OnRemove(int iIndex, object oValue)
        {
            this.OnCollectionChanging( new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (FieldInfo)oValue ));
        }
        protected override void OnRemoveComplete(int iIndex, object oValue)
        {
            this.OnCollectionChanged(new  CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (FieldInfo)oValue));
        }

        /// <summary>
        /// A clear has no single item, so both clear events carry null in place of a FieldInfo.
        /// Handlers have to allow for that.
        /// </summary>
        protected override void OnClear()
        {
            this.OnCollectionChanging( new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null ));
        }
        protected override void OnClearComplete()
        {
            this.OnCollectionChanged(new  CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null));
        }
        #endregion List changed methods and events

        #region AddCore
        /// <summary>
        /// Virtual, so a subclass can add its own checks. Every Add overload reaches this check
        /// through Add(FieldInfo).
        /// </summary>
        protected virtual void AddCore(FieldInfo oFieldInfo)
        {
            if (oFieldInfo == null)
            {
                // The parameter name is passed as an empty string, so only the message says which
                // argument was null.
                throw new ArgumentNullException(String.Empty, "Η 'FieldInfo' παράμετρος δεν πρέπει να είναι null.");
            }

            // Names are compared the same way as in IndexOf(string), so "Code" and "code" may both
            // be added.
            if (this.Contains(oFieldInfo.FieldName))
            {
                throw new DuplicateNameException( String.Format("Η Collection περιέχει ήδη μια κλάση FieldInfo με πεδίο '{0}'.", oFieldInfo.FieldName) );
            }
        }
        #endregion AddCore 
    }
}
