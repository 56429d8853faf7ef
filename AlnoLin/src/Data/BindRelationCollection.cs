/*
 * Base collection for BindRelation objects, built on CollectionBase, whose list hooks drive its
 * behaviour. Every Add overload builds a BindRelation and ends in List.Add, which calls OnInsert.
 * OnInsert raises the changing hook, generates a name when the relation has none, attaches the set
 * given by the subclass through GetBindDataSet, and runs AddCore, whose exceptions stop the
 * insert. Removing and clearing detach relations from the set, and the completion hooks raise
 * CollectionChanged. Name lookups are linear and match names exactly.
 */
using System;
using System.Collections;
using System.Data;
using AlnoLin.Collections;

namespace AlnoLin.Data
{
    public abstract class BindRelationCollection : System.Collections.CollectionBase
    {
        #region Local variables
        /// <summary>
        /// Number behind the last generated BRelationN name. CheckAndGenerateName moves it back and
        /// then forward.
        /// </summary>
        private int riCollNewNameCount;
        #endregion

        #region Abstract:
        public abstract BindRelation this[string cBindRelationName] { get; }
        public abstract BindRelation this[int iIndex] { get; }
        protected abstract BindDataSet GetBindDataSet();
        #endregion

        #region Constructor:
        protected BindRelationCollection()
        {
            riCollNewNameCount = 0;
        }
        #endregion

        #region Add() methods:
        public void Add(BindRelation oBindRelation)
        {
            this.List.Add(oBindRelation);
        }

        /// <summary>
        /// Overloads without a name pass an empty one, which OnInsert replaces with a generated
        /// name. Overloads without tables pass the set from GetBindDataSet instead of explicit
        /// tables.
        /// </summary>
        public virtual BindRelation Add(System.Data.DataColumn oParentColumn, System.Data.DataColumn oChildColumn)
        {
            BindRelation bRelation = new BindRelation("", GetBindDataSet(), oParentColumn, oChildColumn);
            Add(bRelation);
            return bRelation;
        }

        public virtual BindRelation Add(System.Data.DataColumn[] oaParentColumns, System.Data.DataColumn[] oaChildColumns)
        {
            BindRelation bRelation = new BindRelation("", GetBindDataSet(), oaParentColumns, oaChildColumns);
            Add(bRelation);
            return bRelation;
        }

        public virtual BindRelation Add(BindTable oParentBindTable, BindTable oChildBindTable, System.Data.DataColumn oParentColumn, System.Data.DataColumn oChildColumn)
        {
            BindRelation bRelation = new BindRelation("", oParentBindTable, oChildBindTable, oParentColumn, oChildColumn);
            Add(bRelation);
            return bRelation;
        }

        public virtual BindRelation Add(BindTable oParentBindTable, BindTable oChildBindTable, System.Data.DataColumn[] oaParentColumns, System.Data.DataColumn[] oaChildColumns)
        {
            BindRelation bRelation = new BindRelation("", oParentBindTable, oChildBindTable, oaParentColumns, oaChildColumns);
            Add(bRelation);
            return bRelation;
        }

        public virtual BindRelation Add(string cBindRelationName, System.Data.DataColumn oParentColumn, System.Data.DataColumn oChildColumn)
        {
            BindRelation bRelation = new BindRelation(cBindRelationName, GetBindDataSet(), oParentColumn, oChildColumn);
            Add(bRelation);
            return bRelation;
        }

        public virtual BindRelation Add(string cBindRelationName, System.Data.DataColumn[] oaParentColumns, System.Data.DataColumn[] oaChildColumns)
        {
            BindRelation bRelation = new BindRelation(cBindRelationName, GetBindDataSet(), oaParentColumns, oaChildColumns);
            Add(bRelation);
            return bRelation;
        }

        public virtual BindRelation Add(string cBindRelationName, BindTable oParentBindTable, BindTable oChildBindTable, System.Data.DataColumn oParentColumn, System.Data.DataColumn oChildColumn)
        {
            BindRelation bRelation = new BindRelation(cBindRelationName, oParentBindTable, oChildBindTable, oParentColumn, oChildColumn);
            Add(bRelation);
            return bRelation;
        }

        public virtual BindRelation Add(string cBindRelationName, BindTable oParentBindTable, BindTable oChildBindTable, System.Data.DataColumn[] oaParentColumns, System.Data.DataColumn[] oaChildColumns)
        {
            BindRelation bRelation = new BindRelation(cBindRelationName, oParentBindTable, oChildBindTable, oaParentColumns, oaChildColumns);
            Add(bRelation);
            return bRelation;
        }

        /// <summary>
        /// Adds the items one at a time, so a failing item stops the loop and the earlier items
        /// stay added.
        /// </summary>
        public virtual void AddRange(BindRelation[] oaBindRelations)
        {
            for (int i = 0; i < oaBindRelations.Length; i++)
            {
                this.Add(oaBindRelations[i]);
            }
        }
        #endregion 

        #region Native Members
        /// <summary>
        /// True only when List.IndexOf finds this object, not merely a relation with the same name.
        /// </summary>
        public virtual bool CanRemove(BindRelation oBindRelation)
        {
            int contain = IndexOf(oBindRelation);
            if (contain > -1)
            {
                return true;
            }
            return false;
        }

        public virtual bool Contains(string cBindRelationName)
        {
            int contain = IndexOf(cBindRelationName);
            if (contain > -1)
            {
                return true;
            }
            return false;
        }

        public void CopyTo(BindRelation[] oaBindRelations, int iIndex)
        {
            this.List.CopyTo(oaBindRelations, iIndex);
        }

        public virtual int IndexOf(BindRelation oBindRelation)
        {
            return List.IndexOf(oBindRelation);
        }

        /// <summary>
        /// Linear scan with exact, case-sensitive comparison. The first match wins, and -1 means
        /// absent, which is also the result for an empty collection.
        /// </summary>
        public virtual int IndexOf(string cBindRelationName)
        {
            int iIndex = -1;
            for (int i = 0; i < List.Count; i++)
            {
                if (((BindRelation)List[i]).BindRelationName == cBindRelationName)
                {
                    iIndex = i;
                    break;
                }
            }
            return iIndex;
        }

        public void Remove(BindRelation oBindRelation)
        {
            this.List.Remove(oBindRelation);
        }

        /// <summary>
        /// A missing name throws ArgumentException here, unlike the subclass name indexer, which
        /// returns null.
        /// </summary>
        public void Remove(string cBindRelationName)
        {
            int contain = IndexOf(cBindRelationName);
            if (contain == -1)
            {
                throw new System.ArgumentException(string.Format("Η κλάση BindRelation με όνομα '{0}' δεν υπάρχει στην συλλογή BindRelationCollection.", cBindRelationName));
            }
            RemoveAt(contain);
        }
        #endregion

        #region Name Validation.
        /// <summary>
        /// A name given by the caller passes through unchanged. For an empty name, the counter
        /// first drops to the highest BRelationN still present at or below it, then steps up until
        /// a name is free. With the counter at 3 and only BRelation1 and BRelation2 left, the scan
        /// finds 2 and the result is BRelation3. With none left, numbering restarts at BRelation1.
        /// </summary>
        private string CheckAndGenerateName(string cName)
        {
            int iNameGenCount = 0, i;
            if (cName.Length == 0)
            {
                for (i = riCollNewNameCount; i > 0; i--)
                {
                    if (Contains("BRelation" + i.ToString()))
                    {
                        iNameGenCount = i;
                        break;
                    }
                }
                riCollNewNameCount = iNameGenCount;
                do
                {
                    riCollNewNameCount++;
                    cName = "BRelation" + riCollNewNameCount.ToString();
                } while (this.Contains(cName));
            }
            return cName;
        }
        #endregion

        #region Event Custom
        /// <summary>
        /// Empty hook called before each add, remove and clear, and overridable to inspect the
        /// change or refuse it by throwing.
        /// </summary>
        protected internal virtual void OnCollectionChanging(CollectionListChangeEventArgs oEvArgs)
        {

        }

        public event CollectionListChangeEventHandler CollectionChanged;

        protected virtual void OnCollectionChanged(CollectionListChangeEventArgs oEvArgs)
        {
            // Raised after each completed add, remove and clear. A clear passes null as the
            // relation.
            if (CollectionChanged != null)
            {
                CollectionChanged(this, oEvArgs);
            }
        }
        #endregion

        #region Event Response Methods
        /// <summary>
        /// Runs before the item enters the list, so an exception from AddCore leaves the list
        /// unchanged. The name and the set are written to the relation before the checks run.
        /// </summary>
        protected override void OnInsert(int iIndex, object oValue)
        {
            BindRelation bRelation = (BindRelation)oValue;
            OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Add, bRelation));
            bRelation.BindRelationName = CheckAndGenerateName(bRelation.BindRelationName);
            bRelation.SetBindDataSet(GetBindDataSet());
            AddCore(bRelation);
        }

        protected override void OnInsertComplete(int iIndex, object oValue)
        {
            OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Add, (BindRelation)oValue));
        }


        protected override void OnRemove(int iIndex, object oValue)
        {
            OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (BindRelation)oValue));
        }

        /// <summary>
        /// The event is raised while the relation still points to the set, and only after that is
        /// the relation detached.
        /// </summary>
        protected override void OnRemoveComplete(int iIndex, object oValue)
        {
            BindRelation bRelation = (BindRelation)oValue;
            OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, bRelation));
            bRelation.SetBindDataSet(null);
        }

        /// <summary>
        /// Detaches every relation through the subclass indexer before the base list is emptied.
        /// </summary>
        protected override void OnClear()
        {
            OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null));
            for (int i = 0; i < List.Count; i++)
            {
                this[i].SetBindDataSet(null);
            }
        }

        protected override void OnClearComplete()
        {
            OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null));
        }

        /// <summary>
        /// Throws DuplicateNameException for a name already in the collection. Throws DataException
        /// when the parent or child table belongs to a different BindDataSet than this
        /// collection's.
        /// </summary>
        protected virtual void AddCore(BindRelation oBindRelation)
        {
            string name = oBindRelation.BindRelationName;
            if (Contains(name))
            {
                throw new System.Data.DuplicateNameException(string.Format("Η Collection περιέχει ήδη μια κλάση BindRelation με όνομα '{0}'.", name));
            }
            if (!GetBindDataSet().Equals(oBindRelation.ParentBindTable.BindDataSet) || !GetBindDataSet().Equals(oBindRelation.ChildBindTable.BindDataSet))
            {
                throw new System.Data.DataException("Οι κλάσεις ParentBindTable και ChildBindTable πρέπει να ανήκουν στο ίδιο BindDataSet.");
            }
        }
        #endregion
    }
}
