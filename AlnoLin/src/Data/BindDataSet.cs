/*
 * Holds a named set of BindTable objects and the BindRelation links between them, together with
 * the table, filter and sort forms that work on the set. The constructor creates both collections
 * with a back reference to this instance, creates the forms and makes Frm_Tables the owner of the
 * others. CreateSqlBindRelations reads the key definition between two SQL Server tables, adds
 * bound tables loaded with SELECT * when they are missing, and registers the relation in one or
 * both directions. The nested BindRelationCol keeps each BindTable's own parent and child relation
 * lists in step with the main relation collection.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;

using AlnoLin.General;
using AlnoLin.General.Format;
using AlnoLin.Data.SqlClient;

namespace AlnoLin.Data
{
    public class BindDataSet
    {
        #region Local variables

        //Description properties
        private string rcBindDataSetName;

        //Data related objects properties
        private BindTableCollection roBindTables;
        /// <summary>
        /// Held as the private subclass so its hooks keep the tables' relation lists in sync, but
        /// exposed through BindRelations as the abstract base type.
        /// </summary>
        private BindRelationCol roBindRelations;

        //User interface related properties
        private Frm_Tables roFormTables;
        private Frm_Filter roFormFilter;
        private Frm_FilterFromTo roFormFilterFromTo;
        private Frm_FiltersDisplay roFormFiltersDisplay;
        private Frm_SortsDisplay roFormSortsDisplay;

        private bool rbDisposed;

        #endregion

        #region Methods

        /// <summary>
        /// Both physical names are required, and empty bind table names fall back to the physical
        /// names. The parent relation name is always required. The child relation name is required
        /// only with bAddRelationBoth, because the reverse relation is added under it.
        /// </summary>
        public static void CreateSqlBindRelations(SqlConnection oSqlCnn, BindDataSet oAddToBindDataSet, string cPKPhysTableName, string cFKPhysTableName, string cPKBindTableName, string cFKBindTableName, string cPKBindRelatName, string cFKBindRelatName, string cPhysRelationName, bool bAddRelationBoth)
        {
            if (cPKPhysTableName.Length == 0 || cFKPhysTableName.Length == 0)
            {
                throw new System.ArgumentException("Οι παράμετροι που προσδιορίζουν τους φυσικούς πίνακες της Βάσης Δεδομένων, για την ανάγνωση των σχέσεων, στην ρουτίνα 'CreateSqlBindRelations' δεν πρέπει να είναι κενοί.");
            }
            if (cPKBindTableName.Length == 0)
            {
                cPKBindTableName = cPKPhysTableName;
            }
            if (cFKBindTableName.Length == 0)
            {
                cFKBindTableName = cFKPhysTableName;
            }
            if (cPKBindRelatName.Length == 0)
            {
                throw new System.ArgumentException("Η παράμετρος που προσδιορίζει το όνομα της πατρικής σχέσης, στην ρουτίνα 'CreateSqlBindRelations', δεν πρέπει να είναι κενή.");
            }
            if (bAddRelationBoth && cFKBindRelatName.Length == 0)
            {
                throw new System.ArgumentException("Για την καταχώρηση μίας σχέσης αμφίδρομα η παράμετρος που προσδιορίζει το όνομα της θυγατρικής σχέσης, στην ρουτίνα 'CreateSqlBindRelations', δεν πρέπει να είναι κενή.");
            }
            if (!oAddToBindDataSet.BindTables.Contains(cPKBindTableName))
            {
                // Only missing tables are created, each selecting every column of the physical
                // table by its quoted SQL name. The column lookups below can then find the key
                // columns by name. Tables already present keep their existing query.
                oAddToBindDataSet.BindTables.Add(new BindTable(cPKBindTableName, (IReadAdapter)new SqlReadAdapter("SELECT * FROM " + Field.ToSqlName(cPKPhysTableName, ProviderType.MsSqlOleDb), oSqlCnn)));
            }
            if (!oAddToBindDataSet.BindTables.Contains(cFKBindTableName))
            {
                oAddToBindDataSet.BindTables.Add(new BindTable(cFKBindTableName, (IReadAdapter)new SqlReadAdapter("SELECT * FROM " + Field.ToSqlName(cFKPhysTableName, ProviderType.MsSqlOleDb), oSqlCnn)));
            }
            System.Data.DataTable TableRelations = SqlDBUtils.TableRelations(oSqlCnn, cPKPhysTableName, cFKPhysTableName);
            // The rows pass only if their KEY_SEQ values run 1, 2, 3 in row order. Values such as
            // 1, 1, which two single-column keys would give, set this flag, and then a physical
            // relation name is needed to pick one relation.
            bool bOutOfOrder = false;
            for (int i = 0; i < TableRelations.Rows.Count; i++)
            {
                if (i + 1 != (short)TableRelations.Rows[i]["KEY_SEQ"])
                {
                    bOutOfOrder = true;
                    break;
                }
            }
            if (bOutOfOrder && cPhysRelationName.Length == 0)
            {
                throw new System.ArgumentException("Στην ρουτίνα 'CreateSqlBindRelations' πρέπει να καθοριστεί ένα όνομα σχέσης γιατί οι πίνακες συνδέονται μεταξύ τους με περισσότερες από μία σχέσεις.");
            }
            // Without a relation name this filter keeps rows of any FK_NAME. With a name, single
            // quotes are doubled so the filter expression stays valid, for example O'Key becomes
            // 'O''Key'.
            string cFilter = "FK_NAME >= ''";
            if (cPhysRelationName.Length > 0)
            {
                cFilter = "FK_NAME = '" + cPhysRelationName.Replace("'", "''") + "'";
            }
            // Makes the FK_NAME match respect letter case. Sorting by KEY_SEQ then makes the i-th
            // parent column pair with the i-th child column.
            TableRelations.CaseSensitive = true;
            System.Data.DataRow[] oaTabRelRow = TableRelations.Select(cFilter, "KEY_SEQ ASC");
            // No matching rows, for example because of a wrong relation name or no key between the
            // tables, ends with IndexOutOfRangeException.
            if (oaTabRelRow.Length == 0)
            {
                throw new System.IndexOutOfRangeException("Ο πίνακας που περιέχει τις σχέσεις στην ρουτίνα 'CreateSqlBindRelations' είναι κενός.");
            }
            System.Data.DataColumn[] oaPKColumn = new System.Data.DataColumn[oaTabRelRow.Length];
            System.Data.DataColumn[] oaFKColumn = new System.Data.DataColumn[oaTabRelRow.Length];
            for (int i = 0; i < oaTabRelRow.Length; i++)
            {
                // Columns are looked up by the names in the relation rows, inside the DataTable of
                // each bound table.
                oaPKColumn[i] = oAddToBindDataSet.BindTables[cPKBindTableName].DataTable.Columns[(string)oaTabRelRow[i]["PKCOLUMN_NAME"]];
                oaFKColumn[i] = oAddToBindDataSet.BindTables[cFKBindTableName].DataTable.Columns[(string)oaTabRelRow[i]["FKCOLUMN_NAME"]];
            }
            oAddToBindDataSet.BindRelations.Add(cPKBindRelatName, oaPKColumn, oaFKColumn);
            // The reverse relation uses the same two column arrays with parent and child swapped.
            if (bAddRelationBoth)
            {
                oAddToBindDataSet.BindRelations.Add(cFKBindRelatName, oaFKColumn, oaPKColumn);
            }
            TableRelations.Dispose();
        }
        #endregion

        #region Constructors
        /// <summary>
        /// Frm_Tables is bound to this set. The filter and display forms are owned by it, so
        /// closing it in Dispose closes them as well.
        /// </summary>
        public BindDataSet()
        {
            rbDisposed = false;
            rcBindDataSetName = "";
            roBindTables = new BindTableCollection(this);
            roBindRelations = new BindRelationCol(this);

            roFormTables = new Frm_Tables();
            roFormTables.BindDataSet = this;

            roFormFilter = new Frm_Filter();
            roFormFilter.Owner = this.roFormTables;

            roFormFilterFromTo = new Frm_FilterFromTo();
            roFormFilterFromTo.Owner = this.roFormTables;

            roFormFiltersDisplay = new Frm_FiltersDisplay();
            roFormFiltersDisplay.BindDataSet = this;
            roFormFiltersDisplay.Owner = this.roFormTables;

            roFormSortsDisplay = new Frm_SortsDisplay();
            roFormSortsDisplay.BindDataSet = this;
            roFormSortsDisplay.Owner = this.roFormTables;
        }

        public BindDataSet(string cName)
        : this()
        {
            rcBindDataSetName = cName;
        }
        #endregion

        #region Properties
        public BindTableCollection BindTables { get => roBindTables; }

        public BindRelationCollection BindRelations { get => roBindRelations; }

        public string BindDataSetName { get => rcBindDataSetName; set => rcBindDataSetName = value; }

        /// <summary>
        /// The collection lookup can return null, as the check shows, but this indexer throws
        /// KeyNotFoundException naming both the table key and the set.
        /// </summary>
        public BindTable this[string pm_BTableName]
        {
            get
            {
                BindTable bindTable = BindTables[pm_BTableName];
                if (bindTable == null)
                {
                    string strErrMsg = string.Format("Η κλάση BindTable με αναγνωριστικό '{0}' δεν υπάρχει στην συλλογή\r\nτου BindDataSet '{1}'.", pm_BTableName, BindDataSetName);
                    throw new System.Collections.Generic.KeyNotFoundException(strErrMsg);
                }
                return bindTable;
            }
        }

        public BindTable this[int pm_Index] { get => BindTables[pm_Index]; }

        public Frm_Tables FormTables { get => roFormTables; }
        public Frm_Filter FormFilter { get => roFormFilter; }
        public Frm_FilterFromTo FormFilterFromTo { get => roFormFilterFromTo; }
        public Frm_FiltersDisplay FormFiltersDisplay { get => roFormFiltersDisplay; }
        public Frm_SortsDisplay FormSortsDisplay { get => roFormSortsDisplay; }
        #endregion

        /// <summary>
        /// With bBindAll every table is bound to the form again. Otherwise only tables that have no
        /// CurrencyManager yet are bound, and the rest are left as they are.
        /// </summary>
        public void BindToForm(Form oBindForm, bool bBindAll)
        {
            for (int i = 0; i < roBindTables.Count; i++)
            {
                if (bBindAll)
                {
                    roBindTables[i].BindToForm(oBindForm);
                }
                else
                {
                    if (roBindTables[i].CurrencyManager == null)
                    {
                        roBindTables[i].BindToForm(oBindForm);
                    }
                }
            }
        }

        public override string ToString()
        {
            return this.rcBindDataSetName;
        }

        #region Dispose Methods

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Disposes each bound table, drops the table collection and closes the main form together
        /// with its owned forms. Relations are not touched.
        /// </summary>
        protected virtual void Dispose(bool bDisposAll)
        {
            if (!(this.rbDisposed))
            {
                if (bDisposAll)
                {
                    // dispose the Managed objects
                    for (int i = 0; i < roBindTables.Count; i++)
                    {
                        roBindTables[i].Dispose();
                    }
                    roBindTables = null;
                    if (roFormTables != null)
                    {
                        roFormTables.Close();
                    }
                    this.rbDisposed = true;
                }
            }
        }
        #endregion

        #region Nested: Classes BindRelationCol
        /// <summary>
        /// On top of the base checks and events, each change is mirrored into the
        /// ParentBindRelations of the child table and the ChildBindRelations of the parent table.
        /// </summary>
        private class BindRelationCol : BindRelationCollection
        {
            private BindDataSet roBindDataSet;
            /// <summary>
            /// Snapshot filled in OnClear and read in OnClearComplete, and null at all other times.
            /// </summary>
            private BindRelation[] roaBindRelations;

            #region Property Indexers:
            /// <summary>
            /// Returns null when no relation has the name, instead of throwing.
            /// </summary>
            public override BindRelation this[string cBindRelationName]
            {
                get
                {
                    BindRelation value = null;
                    int contain = IndexOf(cBindRelationName);
                    if (contain > -1)
                    {
                        value = (BindRelation)this.List[contain];
                    }
                    return value;
                }
            }

            /// <summary>
            /// Any failure of the list lookup, such as a negative index or one past the end, is
            /// rethrown as IndexOutOfRangeException carrying the index.
            /// </summary>
            public override BindRelation this[int iIndex]
            {
                get
                {
                    try
                    {
                        return (BindRelation)List[iIndex];
                    }
                    catch
                    {
                        throw new System.IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής BindRelationCollection.", iIndex));
                    }
                }
            }
            #endregion

            #region Constructor:
            public BindRelationCol(BindDataSet oBindDataSet)
            {
                roBindDataSet = oBindDataSet;
                roaBindRelations = null;
            }
            #endregion

            protected override BindDataSet GetBindDataSet() { return this.roBindDataSet; }

            #region Events response functions
            /// <summary>
            /// The base call raises CollectionChanged first. The relation is then added to both
            /// tables' lists unless one of the same name is already there, so it is never listed
            /// twice.
            /// </summary>
            protected override void OnInsertComplete(int iIndex, object oValue)
            {
                base.OnInsertComplete(iIndex, oValue);

                BindRelation bRelation = (BindRelation)oValue;
                string cBRName = bRelation.BindRelationName;
                //Εδώ συμπληρώνουμε η δύο κλάσεις BindTable με τις σχέσεις τους
                if (!bRelation.ChildBindTable.ParentBindRelations.Contains(cBRName))
                {
                    bRelation.ChildBindTable.ParentBindRelations.Add(bRelation);
                }
                if (!bRelation.ParentBindTable.ChildBindRelations.Contains(cBRName))
                {
                    bRelation.ParentBindTable.ChildBindRelations.Add(bRelation);
                }
            }

            /// <summary>
            /// After the base call has raised CollectionChanged and detached the set, the relation
            /// is taken out of both tables' lists where its name is present.
            /// </summary>
            protected override void OnRemoveComplete(int iIndex, object oValue)
            {
                base.OnRemoveComplete(iIndex, oValue);

                BindRelation bRelation = (BindRelation)oValue;
                string cBRName = bRelation.BindRelationName;
                //Εδώ διαγράφουμε με αμφίδρομα τρόπο
                // την συμμετοχή των δύο BindTable διότι πρόκειται για μία διαγραφή ομάδας σχέσεων
                if (bRelation.ChildBindTable.ParentBindRelations.Contains(cBRName))
                {
                    bRelation.ChildBindTable.ParentBindRelations.Remove(bRelation);
                }
                if (bRelation.ParentBindTable.ChildBindRelations.Contains(cBRName))
                {
                    bRelation.ParentBindTable.ChildBindRelations.Remove(bRelation);
                }
            }

            /// <summary>
            /// The list is empty once the clear has run, so its items are copied first.
            /// OnClearComplete needs them to reach the tables.
            /// </summary>
            protected override void OnClear()
            {
                // Copies all elements of the Collection to the specified one-dimensional
                // array starting at the specified destination array index.
                roaBindRelations = new BindRelation[List.Count];
                CopyTo(roaBindRelations, 0);
                base.OnClear();
            }

            protected override void OnClearComplete()
            {
                base.OnClearComplete();
                // εδώ αδειάζουμε τον κάθε BindTable από την ομάδα των σχέσεων του όταν συμβαίνει καθολική διαγραφή. 
                if (roaBindRelations != null)
                {
                    // Each involved table's whole parent or child list is emptied, not only the
                    // entries that came from this collection.
                    for (int i = 0; i < roaBindRelations.Length; i++)
                    {
                        if (roaBindRelations[i].ChildBindTable.ParentBindRelations.Count > 0)
                        {
                            roaBindRelations[i].ChildBindTable.ParentBindRelations.Clear();
                        }
                        if (roaBindRelations[i].ParentBindTable.ChildBindRelations.Count > 0)
                        {
                            roaBindRelations[i].ParentBindTable.ChildBindRelations.Clear();
                        }
                    }
                    roaBindRelations = null;
                }
            }
            #endregion
        }
        #endregion
    }
}
