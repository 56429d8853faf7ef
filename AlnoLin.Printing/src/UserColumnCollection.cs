/*
 * Stores user-defined report columns (UserColumn) on top of CollectionBase and keeps their names
 * unique. Every insertion passes through OnInsert, which rejects a duplicate name or generates a
 * fresh UCItem name for an empty one, using m_NewNameCount as a running counter. The collection
 * can be exported to, and rebuilt from, a DataTable with one string column per UserColumn setting.
 * Enum values are written and parsed by their names, so the table GetUserColumnsDataTable(true)
 * produces is shaped for SetUserColumnsFromDataTable. Each insert, remove and clear raises
 * CollectionChanging before the change and CollectionChanged after it.
 */
using System;
using System.Collections;
using System.Data;
using System.Windows.Forms;
using AlnoLin.Collections;
using AlnoLin.General.Format;
using AlnoLin.Program;


namespace AlnoLin.Printing
{
    /// <summary>
    /// Κλάση που αποθηκεύει ΚΑΙ ΔΙΑΧΕΙΡΙΖΕΤΑΙ τις user ορισμένες στήλες.
    /// </summary>
    public class UserColumnCollection : System.Collections.CollectionBase
    {
        // IDisposable members.
        private bool m_Disposed = false;


        /// <summary>
        /// Μεταβλητή που χρησιμοποιείται για να εκχωρήσει στο default Name του
        /// UserColumn κατά την δημιουργία νέων UserColumn..
        /// </summary>
        private int m_NewNameCount;


        /// <summary>
        /// Ο constructor της κλάσης είναι internal ώστε να μην δημιουργούνται instances εκτός της βιβλιοθήκης.
        /// </summary>
        internal UserColumnCollection()
        {
            // The counter starts at zero, so the first generated name in an empty collection is
            // UCItem1.
            m_NewNameCount = 0;
        }



        #region Add, AddRange, CanRemove
        /// <summary>
        /// Προσθέτει μία κλάση UserColumn στην UserColumnCollection.
        /// </summary>
        /// <returns>Την κλάση UserColumn που προστέθηκε.</returns>
        public virtual UserColumn Add()
        {
            // The new UserColumn goes through Add(UserColumn), so OnInsert has assigned or checked
            // its name before it is returned.
            UserColumn newItem = new UserColumn();
            this.Add(newItem);
            return newItem;
        }
        public virtual void Add(UserColumn pm_ItemToAdd)
        {
            this.List.Add(pm_ItemToAdd);
        }
        /// <summary>
        /// Columns are added one by one. If one has a duplicate name, DuplicateNameException stops
        /// the loop and the columns before it stay in the collection.
        /// </summary>
        public void AddRange(UserColumn[] pm_ItemsToAdd)
        {
            for (int i = 0; i < pm_ItemsToAdd.Length; i++)
            {
                this.Add(pm_ItemsToAdd[i]);
            }
        }
        public bool CanRemove(UserColumn pm_ItemToRemove)
        {
            return ((this.IndexOf(pm_ItemToRemove) > -1));
        }
        #endregion


        #region Item(string), Item(int), Contains(), CopyTo()
        /// <summary>
        /// Αναζητά στην collection για UserColumn με το όνομα "pm_Name" και το επιστρέφει εάν το βρεί. 
        /// Εάν δεν το βρεί τότε επιστρέφει Nothing (null).
        /// </summary>
        /// <returns>Η κλάση AlnoLin.Printing.UserColumn.</returns>
        public virtual UserColumn this[string pm_Name]
        {
            get
            {
                UserColumn tmpUserColumn = null;
                int li = this.IndexOf(pm_Name);
                // Returns null rather than throwing when the name is not found.
                if (li > -1) tmpUserColumn = (UserColumn)this.List[li];
                return tmpUserColumn;
            }
        }


        /// <summary>
        /// Απαριθμηστής αναφοράς τύπου UserColumn βάση του δείκτη <paramref name="iIndex"/>
        /// </summary>
        /// <returns>UserColumn</returns>
        /// <exception cref="System.IndexOutOfRangeException">Όταν ο δείκτης είναι έξω από τα όρια της συλλογής.</exception>
        public virtual UserColumn this[int iIndex]
        {
            get
            {
                // Any failure of the lookup or cast, such as an index outside 0..Count-1, is
                // rethrown as IndexOutOfRangeException with the index in the message.
                try
                {
                    return (UserColumn)this.List[iIndex];
                }
                catch (Exception)
                {
                    throw new System.IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής UserColumnCollection.", iIndex));
                }
            }
        }

        /// <summary>
        /// Ελέγχει εάν ένα αντικείμενο τύπου UserColumn υπάρχει στην collection αναλόγως με το όνομα του.
        /// </summary>
        /// <param name="pm_Name">Το όνομα της κλάσης UserColumn ως προς τη συμπερίληψη της στη collection.</param>
        /// <returns>True, εάν περιέχεται η κλάση UserColumn με το συγκεκριμένο όνομα.</returns>
        public bool Contains(string pm_Name)
        {
            return ((this.IndexOf(pm_Name) > -1));
        }
        public void CopyTo(UserColumn[] pm_CopyToArray, int iIndex)
        {
            this.List.CopyTo(pm_CopyToArray, iIndex);
        }
        #endregion


        #region IndexOf(), Remove()
        public virtual int IndexOf(UserColumn pm_Item)
        {
            return this.List.IndexOf(pm_Item);
        }
        /// <summary>
        /// Linear scan with ordinal, case-sensitive string equality that returns the first match.
        /// Contains and CheckAndGenerateName both rely on it.
        /// </summary>
        public virtual int IndexOf(string pm_Name)
        {
            int result = -1;
            for (int i = 0; i <= this.List.Count - 1; i++)
            {
                if (((UserColumn)this.List[i]).Name == pm_Name)
                {
                    result = i;
                    break;
                }
            }
            return result;
        }
        public void Remove(UserColumn pm_Item)
        {
            this.List.Remove(pm_Item);
        }
        /// <summary>
        /// A missing name raises ArgumentException. A found one is removed through RemoveAt, so the
        /// remove events still fire.
        /// </summary>
        public void Remove(string pm_Name)
        {
            int index = this.IndexOf(pm_Name);
            if (index == -1)
                throw new System.ArgumentException(string.Format("Η κλάση UserColumn με όνομα '{0}' δεν υπάρχει στην συλλογή UserColumnCollection.", pm_Name));
            this.RemoveAt(index);
        }
        #endregion



        #region Genaral
        /// <summary>
        /// Builds a table named UserColumns with ten non-null string columns. With a false argument
        /// only this empty schema is returned; with true, one row per column is added in collection
        /// order.
        /// </summary>
        public System.Data.DataTable GetUserColumnsDataTable(bool pm_TrueWithUserColumns)
        {
            DataTable tblResult = new DataTable("UserColumns");

            tblResult.Columns.Add("Column_Name", typeof(string));
            tblResult.Columns["Column_Name"].AllowDBNull = false;


            tblResult.Columns.Add("StartupEvery", typeof(string));
            tblResult.Columns["StartupEvery"].AllowDBNull = false;

            tblResult.Columns.Add("StartupFrom", typeof(string));
            tblResult.Columns["StartupFrom"].AllowDBNull = false;

            tblResult.Columns.Add("StartUpTable", typeof(string));
            tblResult.Columns["StartUpTable"].AllowDBNull = false;

            tblResult.Columns.Add("StartUpFieldOrValue", typeof(string));
            tblResult.Columns["StartUpFieldOrValue"].AllowDBNull = false;


            tblResult.Columns.Add("ColumnType", typeof(string));
            tblResult.Columns["ColumnType"].AllowDBNull = false;

            tblResult.Columns.Add("FirstTable", typeof(string));
            tblResult.Columns["FirstTable"].AllowDBNull = false;


            tblResult.Columns.Add("FirstFieldOrCol", typeof(string));
            tblResult.Columns["FirstFieldOrCol"].AllowDBNull = false;

            tblResult.Columns.Add("SecondTable", typeof(string));
            tblResult.Columns["SecondTable"].AllowDBNull = false;


            tblResult.Columns.Add("SecondFieldOrCol", typeof(string));
            tblResult.Columns["SecondFieldOrCol"].AllowDBNull = false;


            // Case sensitivity matches the collection's own ordinal name comparison, so names that
            // differ only in case, which the collection accepts, do not collide in the primary
            // key.
            tblResult.CaseSensitive = true;
            tblResult.PrimaryKey = new System.Data.DataColumn[] { tblResult.Columns["Column_Name"] };
            tblResult.AcceptChanges();

            if (pm_TrueWithUserColumns == true)
            {
                System.Data.DataRow tmpNewRow = null;
                UserColumn tmpUserColumn = null;

                for (int i = 0; i < this.List.Count; i++)
                {
                    tmpUserColumn = this[i];

                    tmpNewRow = tblResult.NewRow();

                    tmpNewRow["Column_Name"] = tmpUserColumn.Name;

                    // Enum settings are stored as their names via ToString, the form Enum.Parse
                    // reads back in SetUserColumnsFromDataTable.
                    tmpNewRow["StartupEvery"] = tmpUserColumn.StartupEvery.ToString();
                    tmpNewRow["StartupFrom"] = tmpUserColumn.StartupFrom.ToString();
                    tmpNewRow["StartUpTable"] = tmpUserColumn.StartUpTable;
                    tmpNewRow["StartUpFieldOrValue"] = tmpUserColumn.StartUpFieldOrValue;

                    tmpNewRow["ColumnType"] = tmpUserColumn.ColumnType.ToString();

                    tmpNewRow["FirstTable"] = tmpUserColumn.FirstTable;
                    tmpNewRow["FirstFieldOrCol"] = tmpUserColumn.FirstFieldOrCol;

                    tmpNewRow["SecondTable"] = tmpUserColumn.SecondTable;
                    tmpNewRow["SecondFieldOrCol"] = tmpUserColumn.SecondFieldOrCol;


                    tblResult.Rows.Add(tmpNewRow);
                    // Accepting after each row leaves every row Unchanged, so the returned table
                    // reports no pending changes.
                    tblResult.AcceptChanges();
                }
                
            }

            return tblResult;
        }

        public void SetUserColumnsFromDataTable(System.Data.DataTable pmTblToRead)
        {
            // Καθαρίζουμε αυτοματα την collection.
            this.Clear();

            // The Clear above runs before the try, so the old columns are gone and their RemoveAll
            // events have fired even if reading fails.
            try
            {
                UserColumn tmpUsColumn = null;

                // Each row must hold all ten columns by these names. A missing column, an unknown
                // enum name or a duplicate name throws and ends the loop.
                foreach (System.Data.DataRow dRow in pmTblToRead.Rows)
                {
                    tmpUsColumn = new UserColumn();
                    tmpUsColumn.Name = dRow["Column_Name"].ToString();
                    // Enum.Parse without the ignore-case argument is case-sensitive and also
                    // accepts numeric strings.
                    tmpUsColumn.StartupEvery = (UserColStartupEvery)(Enum.Parse(typeof(UserColStartupEvery), dRow["StartupEvery"].ToString()));
                    tmpUsColumn.StartupFrom = (UserColStartupFrom)(Enum.Parse(typeof(UserColStartupFrom), dRow["StartupFrom"].ToString()));
                    tmpUsColumn.StartUpTable = dRow["StartUpTable"].ToString();
                    tmpUsColumn.StartUpFieldOrValue = dRow["StartUpFieldOrValue"].ToString();
                    tmpUsColumn.ColumnType = (UserColColumnType)(Enum.Parse(typeof(UserColColumnType), dRow["ColumnType"].ToString()));
                    tmpUsColumn.FirstTable = dRow["FirstTable"].ToString();
                    tmpUsColumn.FirstFieldOrCol = dRow["FirstFieldOrCol"].ToString();
                    tmpUsColumn.SecondTable = dRow["SecondTable"].ToString();
                    tmpUsColumn.SecondFieldOrCol = dRow["SecondFieldOrCol"].ToString();

                    // Add runs OnInsert, so an empty Column_Name gets a generated UCItem name and
                    // a name already present makes Add throw DuplicateNameException.
                    this.Add(tmpUsColumn);
                }
            }
            catch (Exception exceptExcepion)
            {
                // Errors are not rethrown. Columns added before the failing row remain, the rest
                // of the table is skipped, the cursor is reset and the message is shown to the
                // user.
                ProgramUtils.SetFormCursor(Cursors.Default);
                MessageBox.Show(exceptExcepion.Message, "Παρουσιάστηκε πρόβλημα κατά εισαγωγή των στηλών του χρήστη της αναφοράς.", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }



        /// <summary>
        /// Εάν το Name της UserColumn είναι κενό (String.Empty) δημιουργείται ένα καινούριο
        /// της μορφής "UCItem" + αριθμός. Διαφορετικά ελέγχεται ότι δεν υπάρχει ήδη στην collection.
        /// </summary>
        private string CheckAndGenerateName(string pm_Name)
        {
            // Empty names are generated, while a non-empty name is only checked. Because this runs
            // from OnInsert before the column is stored, the column being added is never compared
            // with itself.
            if (pm_Name.Length == 0)
            {
                int tmpIndexOfName = 0;
                // The downward loop finds the highest number up to the counter whose UCItem name
                // is free and restarts the counter there, or at zero if all are taken. The do loop
                // then steps upward to the first free name. Example: with the counter at 3 and
                // UCItem1 and UCItem3 present, i=3 is taken and i=2 is free, so the counter
                // becomes 2. The do loop tries UCItem3, which is taken, then UCItem4, which is
                // free, leaving the counter at 4.
                int tmpPreiousIndexName = this.m_NewNameCount;
                for (int i = tmpPreiousIndexName; i > 0; i--)
                {
                    if (!this.Contains("UCItem" + i.ToString()))
                    {
                        tmpIndexOfName = i;
                        break;
                    }
                }
                this.m_NewNameCount = tmpIndexOfName;

                do
                {
                    this.m_NewNameCount++;
                    pm_Name = "UCItem" + this.m_NewNameCount.ToString();
                } while (this.Contains(pm_Name));
            }
            else
            {
                // Case-sensitive duplicate check. Throwing here from OnInsert keeps the column out
                // of the list, but CollectionChanging has already been raised for it.
                if (this.Contains(pm_Name))
                {
                    throw new System.Data.DuplicateNameException(string.Format("Η Collection περιέχει ήδη μια κλάση UserColumn με όνομα '{0}'.", pm_Name));
                }
            }

            return pm_Name;
        }
        #endregion



        #region Events
        public event CollectionListChangeEventHandler CollectionChanging;
        /// <summary>
        /// Raised before the list changes. It is protected internal, so other classes in this
        /// assembly can raise it.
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
            // The changing event fires before the name check, so handlers see the column with its
            // name as supplied, possibly empty.
            UserColumn tmpAttrToInsert = (UserColumn)pm_Value;
            this.OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Insert, tmpAttrToInsert));

            // Writes the generated or checked name back into the column before CollectionBase
            // stores it.
            tmpAttrToInsert.Name = this.CheckAndGenerateName(tmpAttrToInsert.Name);
        }
        protected override void OnInsertComplete(int pm_Index, object pm_Value)
        {
            UserColumn tmpInsertedAttr = (UserColumn)pm_Value;
            this.OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Insert, tmpInsertedAttr));
        }


        protected override void OnRemove(int iIndex, object oValue)
        {
            this.OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (UserColumn)oValue));
        }
        protected override void OnRemoveComplete(int iIndex, object oValue)
        {
            UserColumn tmpRemovedAttr = (UserColumn)oValue;
            this.OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, tmpRemovedAttr));
        }


        /// <summary>
        /// Clear reports RemoveAll without a column. The name counter keeps its value and is
        /// re-derived the next time a name is generated.
        /// </summary>
        protected override void OnClear()
        {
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
        /// Dispose(bool bDisposAll)
        /// </summary>
        /// <param name="bDisposAll">Van true tote einai Managed object k diagrafete.</param>
        protected virtual void Dispose(bool bDisposAll)
        {
            // Only a true argument has any effect, and the flag then turns later calls into
            // no-ops.
            if (this.m_Disposed == false)
            {
                if (bDisposAll == true)
                {
                    // Slots are nulled through InnerList, bypassing the hooks. Count is unchanged,
                    // no events fire and the columns are not disposed.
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
