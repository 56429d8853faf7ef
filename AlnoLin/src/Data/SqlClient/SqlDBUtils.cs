/*
 * Runs SQL Server catalog procedures, DBCC commands and ALTER DATABASE statements as T-SQL text
 * built from the arguments, and returns their results as DataTables or bool success flags. Most
 * failures are caught and shown in a MessageBox instead of being rethrown, so callers receive an
 * empty table, false or null. Per-database methods act on the current database of the connection
 * passed in. The server-wide methods that take a connection string open their own connection, list
 * databases with DataBases, switch with ChangeDatabase and merge the per-database results. Index
 * defragmenting nests four levels: server, database, table or view, and single index.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using AlnoLin.Program;

namespace AlnoLin.Data.SqlClient
{
    /// <summary>
    /// Class   :  SqlDBUtils
    //  Method  :  LinkedServers
    //             DataBases
    //             DBTables
    //             TableIndexes
    //             IndexDefrag
    //             TableOrViewIndexesDefrag
    //             DataBaseIndexesDefrag
    //             ServerIndexesDefrag
    //             TableReindex
    //             DataBaseReindex
    //             ServerReindex
    //             DataBasePacking
    //             ServerPacking
    //             DataBaseUpdateUsage
    //             ServerUpdateUsage
    //             ServerDataBasesOptions
    //             DataBaseGetInfo
    //             DataBaseSetOpenMode
    //             DataBaseCheck
    //             ServerAttachSingleFileDB
    //             ServerAttachDataBase
    //             ServerDetachDB
    //             ServerRemoveDBReplication
    //             ServerPassword
    //             TableRelations
    //             TablePrimaryKeys
    //             TableSpecialColumns
    //             TableColumns
    //             TableIdentityColumnCheck
    //             DBStoredProcedures
    //             DBStoredProcedures
    //             ExistDBStoredProcedure
    // Desc    :  All about SqlServerDataBase
    // Date    :  20/06/2005
    /// </summary>
    public class SqlDBUtils
    {
        /// <summary>
        /// Doubles each single quote so the text can sit between single quotes in the T-SQL this
        /// class builds, e.g. it's becomes it''s and the literal closes at the intended quote. A
        /// null argument gives null, which the concatenation and string.Format calls below render
        /// as nothing.
        /// </summary>
        private static string SqlLiteral(string stValue)
        {
            return stValue == null ? null : stValue.Replace("'", "''");
        }

        /// <summary>
        /// Wraps a name in square brackets for places where T-SQL expects an identifier rather than
        /// a quoted string, doubling any closing bracket inside it, e.g. a]b becomes [a]]b]. A null
        /// name is treated as empty. DataBaseSetOpenMode is its caller here, since ALTER DATABASE
        /// takes the database name as an identifier.
        /// </summary>
        private static string SqlIdentifier(string stName)
        {
            return "[" + (stName ?? "").Replace("]", "]]") + "]";
        }

        /// <summary>
        /// Lists the linked servers known to the server the connection points to, as the rows
        /// sp_linkedservers returns. A failed query shows the error and still returns the table, so
        /// an empty result can mean either no linked servers or an error already shown to the user.
        /// </summary>
        public static DataTable LinkedServers(SqlConnection oConnection)
        {
            string strSelectCmd = "EXEC sp_linkedservers";
            // No explicit Open is needed: SqlDataAdapter.Fill opens a closed connection for the
            // call and closes it again, while an already open connection is left open, so this
            // works in either state.
            SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);

            DataTable dtbTemp = new DataTable("Linked_Servers");
            try
            {
                adp.Fill(dtbTemp);
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer LinkedServers",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            adp.Dispose();

            return dtbTemp;
        }

        /// <summary>
        /// Returns the sp_databases listing, whose DATABASE_NAME column the server-wide methods
        /// read to switch databases. When bUserDBasesOnly is true the system databases master,
        /// model, msdb and tempdb are removed, leaving user databases.
        /// </summary>
        public static DataTable DataBases(SqlConnection oConnection, bool bUserDBasesOnly)
        {
            string strSelectCmd = "EXEC sp_databases";
            SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);

            DataTable dtbTemp = new DataTable("DataBases");
            try
            {
                adp.Fill(dtbTemp);
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBases",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            adp.Dispose();

            // Filtering is skipped when the query failed or returned nothing, because a table from
            // a failed fill has no DATABASE_NAME column to build a key from.
            if (bUserDBasesOnly && dtbTemp.Rows.Count > 0)
            {
                // Rows.Find throws without a primary key, so keying on DATABASE_NAME turns each
                // removal below into a lookup by name. Example: rows master, model, msdb, tempdb
                // and Sales leave only Sales.
                dtbTemp.PrimaryKey = new DataColumn[] { dtbTemp.Columns["DATABASE_NAME"] };

                DataRow drw = dtbTemp.Rows.Find("master");
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }

                // Each system name is looked up a second time in upper case and removed if that
                // row is present, so a server reporting MASTER, MODEL, MSDB or TEMPDB is filtered
                // the same way.
                drw = dtbTemp.Rows.Find("master".ToUpper());
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }

                drw = dtbTemp.Rows.Find("model");
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }

                drw = dtbTemp.Rows.Find("model".ToUpper());
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }

                drw = dtbTemp.Rows.Find("msdb");
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }

                drw = dtbTemp.Rows.Find("msdb".ToUpper());
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }

                drw = dtbTemp.Rows.Find("tempdb");
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }

                drw = dtbTemp.Rows.Find("tempdb".ToUpper());
                if (drw != null)
                {
                    dtbTemp.Rows.Remove(drw);
                }
            }

            return dtbTemp;
        }

        /// <summary>
        /// Lists objects of the current database through sp_tables, narrowed by enuTableType. Table
        /// and UserTable send the same query, as do View and UserView; the User variants differ
        /// only in the rows removed after the fill. Rows keep the sp_tables columns, of which
        /// TABLE_NAME and TABLE_OWNER are read here and TABLE_NAME by the callers.
        /// </summary>
        public static DataTable DBTables(SqlConnection oConnection, DBTableTypeOption enuTableType)
        {
            string strSelectCmd = "";

            SqlDataAdapter adp;
            DataTable dtbTemp;

            int i, j;

            // The @table_type value is passed as a double-quoted string holding the single-quoted
            // type name. An enum value not listed falls to the default, which runs sp_tables with
            // no type filter and so returns all the object types it reports.
            switch (enuTableType)
            {
                case DBTableTypeOption.Table:
                    strSelectCmd = "EXEC sp_tables @table_type = \"'TABLE'\"";
                    break;

                case DBTableTypeOption.UserTable:
                    strSelectCmd = "EXEC sp_tables @table_type = \"'TABLE'\"";
                    break;

                case DBTableTypeOption.SystemTable:
                    strSelectCmd = "EXEC sp_tables @table_type = \"'SYSTEM TABLE'\"";
                    break;

                case DBTableTypeOption.View:
                    strSelectCmd = "EXEC sp_tables @table_type = \"'VIEW'\"";
                    break;

                case DBTableTypeOption.UserView:
                    strSelectCmd = "EXEC sp_tables @table_type = \"'VIEW'\"";
                    break;

                default:
                    strSelectCmd = "EXEC sp_tables";
                    break;
            }

            adp = new SqlDataAdapter(strSelectCmd, oConnection);
            dtbTemp = new DataTable("DBTables");
            try
            {
                adp.Fill(dtbTemp);
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DBTables", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            adp.Dispose();

            // Rows are walked from last to first so RemoveAt does not shift rows still to be
            // visited. Names are trimmed and lower-cased before comparison, so DTPROPERTIES or '
            // sysdiagrams ' are dropped too. If the fill failed the table has zero rows and the
            // loop does nothing.
            if (enuTableType == DBTableTypeOption.UserTable)
            {
                for (i = dtbTemp.Rows.Count - 1; i > -1; i--)
                {
                    // The (string) cast expects a non-null TABLE_NAME; a DBNull value would throw
                    // InvalidCastException here, outside any try block, and leave the method.
                    if (((string)dtbTemp.Rows[i]["TABLE_NAME"]).Trim().ToLower() == "dtproperties")
                    {
                        dtbTemp.Rows.RemoveAt(i);
                    }
                    else if (((string)dtbTemp.Rows[i]["TABLE_NAME"]).ToUpper().Trim().ToLower() == "sysdiagrams")
                    {
                        dtbTemp.Rows.RemoveAt(i);
                    }
                }
            }
            else if (enuTableType == DBTableTypeOption.UserView)
            {
                // For UserView, rows named sysconstraints or syssegments and rows owned by
                // INFORMATION_SCHEMA or sys are removed, all compared trimmed and lower-cased.
                // Example: dbo.vOrders is kept, while sys.objects and INFORMATION_SCHEMA.TABLES
                // are dropped. The same backward walk keeps RemoveAt from skipping rows.
                for (j = dtbTemp.Rows.Count - 1; j > -1; j--)
                {
                    if (((string)dtbTemp.Rows[j]["TABLE_NAME"]).Trim().ToLower() == "sysconstraints")
                    {
                        dtbTemp.Rows.RemoveAt(j);
                    }
                    else if (((string)dtbTemp.Rows[j]["TABLE_NAME"]).Trim().ToLower() == "syssegments")
                    {
                        dtbTemp.Rows.RemoveAt(j);
                    }
                    else if (((string)dtbTemp.Rows[j]["TABLE_OWNER"]).Trim().ToLower() == "information_schema")
                    {
                        dtbTemp.Rows.RemoveAt(j);
                    }
                    else if (((string)dtbTemp.Rows[j]["TABLE_OWNER"]).Trim().ToLower() == "sys")
                    {
                        dtbTemp.Rows.RemoveAt(j);
                    }
                }
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  TableIndexes
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            cTableName    The Table or View Name
        ///            bDsplErrMsg   True if the method will display the Error Message, False else
        /// Desc    :  Get Indexes Definitions
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cTableName"></param>
        /// <param name="bDsplErrMsg"></param>
        /// <returns></returns>
        public static DataTable TableIndexes(SqlConnection oConnection, string cTableName, bool bDsplErrMsg)
        {
            // The table name goes inside a quoted literal as the sp_helpindex object argument.
            // With bDsplErrMsg false a failing call is silent and the table is returned as it
            // stands, which lets TableOrViewIndexesDefrag loop over many objects without a message
            // box for each.
            string strSelectCmd = "EXEC sp_helpindex '" + SqlLiteral(cTableName) + "'";
            SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);

            DataTable dtbTemp = new DataTable("TableIndexes");
            try
            {
                adp.Fill(dtbTemp);
            }
            catch (Exception Err)
            {
                if (bDsplErrMsg)
                {
                    MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer TableIndexes",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
            }
            adp.Dispose();

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  IndexDefrag
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            cTableName    The Table Name that the Index is based
        ///            cIndexName    The Index Name
        /// Desc    :  Defragments indexes on a table or view
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cTableName"></param>
        /// <param name="cIndexName"></param>
        /// <returns></returns>
        public static DataTable IndexDefrag(SqlConnection oConnection, string cTableName, string cIndexName)
        {
            DataTable dtbTemp = new DataTable("IndexDefrag");
            try
            {
                // The connection is opened here only when it was closed, and the flag records that
                // so it is closed again at the end; a connection the caller opened stays open.
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                // The target is the connection's current database, so callers choose it
                // beforehand, as ServerIndexesDefrag does with ChangeDatabase.
                string strDataBaseName = oConnection.Database;

                // DBCC INDEXDEFRAG receives database, table and index names as quoted literals
                // with quotes doubled. Example: database Sales, table Orders, index IX_Date give
                // DBCC INDEXDEFRAG ('Sales', 'Orders', 'IX_Date'). The command's result set lands
                // in dtbTemp.
                string strSelectCmd = "DBCC INDEXDEFRAG ('" + SqlLiteral(strDataBaseName) + "', '" + SqlLiteral(cTableName) + "', '" + SqlLiteral(cIndexName) + "')";

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                try
                {
                    adp.Fill(dtbTemp);
                }
                catch (Exception Err)
                {
                    // This handler reports a failing DBCC command and then falls through, so the
                    // adapter is still disposed and a connection opened here is still closed; the
                    // outer handler reports failures to open the connection.
                    MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer IndexDefrag",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                adp.Dispose();

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer IndexDefrag", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  TableOrViewIndexesDefrag
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            cTableOrViewName The Table or View Name
        /// Desc    :  Defragments the indexes on a table or view
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cTableOrViewName"></param>
        /// <returns></returns>
        public static DataTable TableOrViewIndexesDefrag(SqlConnection oConnection, string cTableOrViewName)
        {
            // Builds one table with a leading Index Name column followed by the DBCC INDEXDEFRAG
            // columns, one row per result row of each index defragmented.
            DataTable dtbTemp = new DataTable("TableOrViewIndexesDefrag");

            // Errors while listing indexes are not displayed, so an object whose index list cannot
            // be read yields an empty result with no columns.
            DataTable dtbIndexes = SqlDBUtils.TableIndexes(oConnection, cTableOrViewName, false);

            for (int i = 0; i < dtbIndexes.Rows.Count; i++)
            {
                // index_name is the sp_helpindex column holding the index name; each index is then
                // defragmented in turn through IndexDefrag on the same connection.
                string strIndexName = dtbIndexes.Rows[i]["index_name"].ToString();
                DataTable dtbDefrag = SqlDBUtils.IndexDefrag(oConnection, cTableOrViewName, strIndexName);

                for (int j = 0; j < dtbDefrag.Rows.Count; j++)
                {
                    int j1;
                    // The output schema is built lazily from the first defrag result that has
                    // rows: Index Name, then that result's columns in order. Later rows are copied
                    // by position with offset 1, so they must arrive in the same layout. Example:
                    // two indexes each returning one row of three columns give a four-column table
                    // with two rows. If no index produced a row, the table has no columns.
                    if (dtbTemp.Columns.Count == 0)
                    {
                        dtbTemp.Columns.Add("Index Name", Type.GetType("System.String"));
                        for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                        {
                            dtbTemp.Columns.Add(dtbDefrag.Columns[j1].ColumnName, dtbDefrag.Columns[j1].DataType);
                        }
                    }

                    DataRow drw = dtbTemp.NewRow();
                    drw[0] = strIndexName;

                    for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                    {
                        drw[j1 + 1] = dtbDefrag.Rows[j][j1];
                    }
                    dtbTemp.Rows.Add(drw);
                }

                // The per-index result is disposed once its rows are copied, since the values now
                // live in dtbTemp.
                dtbDefrag.Dispose();
            }
            dtbIndexes.Dispose();

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  DataBaseIndexesDefrag
        /// Argos   :  oConnection  The Connection that all messages will be sent
        ///            enuDefragOption  Nothing, Only Tables, Only Views
        /// Desc    :  Get Defrag Indexes in Database
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="enuDefragOption"></param>
        /// <returns></returns>
        public static DataTable DataBaseIndexesDefrag(SqlConnection oConnection, IndexesDefragOption enuDefragOption)
        {
            // IndexesDefragOption.Nothing runs both branches, tables first and then views. The
            // result leads with Table Name and View Name; a table row fills the first and leaves
            // the second as an empty string, and a view row does the reverse, so one table holds
            // both kinds.
            DataTable dtbTemp = new DataTable("DataBaseIndexesDefrag");

            if (enuDefragOption == IndexesDefragOption.TablesOnly || enuDefragOption == IndexesDefragOption.Nothing)
            {
                // DBTableTypeOption.Table is used, so the full TABLE list from sp_tables is
                // processed without the UserTable name filtering.
                DataTable dtbTables = SqlDBUtils.DBTables(oConnection, DBTableTypeOption.Table);

                for (int i = 0; i < dtbTables.Rows.Count; i++)
                {
                    string strTableName = dtbTables.Rows[i]["TABLE_NAME"].ToString();
                    DataTable dtbDefrag = SqlDBUtils.TableOrViewIndexesDefrag(oConnection, strTableName);

                    for (int j = 0; j < dtbDefrag.Rows.Count; j++)
                    {
                        int j1;
                        // Whichever branch first meets a row builds the schema; both build the
                        // same layout, so view rows fit a schema created by the table branch.
                        // Values are copied by position with offset 2 for the two name columns.
                        if (dtbTemp.Columns.Count == 0)
                        {
                            dtbTemp.Columns.Add("Table Name", Type.GetType("System.String"));
                            dtbTemp.Columns.Add("View Name", Type.GetType("System.String"));
                            for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                            {
                                dtbTemp.Columns.Add(dtbDefrag.Columns[j1].ColumnName, dtbDefrag.Columns[j1].DataType);
                            }
                        }

                        DataRow drw = dtbTemp.NewRow();
                        drw[0] = strTableName;
                        drw[1] = "";

                        for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                        {
                            drw[j1 + 2] = dtbDefrag.Rows[j][j1];
                        }
                        dtbTemp.Rows.Add(drw);
                    }

                    dtbDefrag.Dispose();
                }

                dtbTables.Dispose();
            }

            if (enuDefragOption == IndexesDefragOption.ViewsOnly || enuDefragOption == IndexesDefragOption.Nothing)
            {
                // Views go through the same per-object defragmenting, since indexed views carry
                // indexes of their own; sp_tables reports view names in TABLE_NAME as well.
                DataTable dtbViews = SqlDBUtils.DBTables(oConnection, DBTableTypeOption.View);

                for (int i = 0; i < dtbViews.Rows.Count; i++)
                {
                    string strViewName = dtbViews.Rows[i]["TABLE_NAME"].ToString();
                    DataTable dtbDefrag = SqlDBUtils.TableOrViewIndexesDefrag(oConnection, strViewName);

                    for (int j = 0; j < dtbDefrag.Rows.Count; j++)
                    {
                        int j1;
                        if (dtbTemp.Columns.Count == 0)
                        {
                            dtbTemp.Columns.Add("Table Name", Type.GetType("System.String"));
                            dtbTemp.Columns.Add("View Name", Type.GetType("System.String"));
                            for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                            {
                                dtbTemp.Columns.Add(dtbDefrag.Columns[j1].ColumnName, dtbDefrag.Columns[j1].DataType);
                            }
                        }

                        DataRow drw = dtbTemp.NewRow();
                        drw[0] = "";
                        drw[1] = strViewName;

                        for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                        {
                            drw[j1 + 2] = dtbDefrag.Rows[j][j1];
                        }
                        dtbTemp.Rows.Add(drw);
                    }

                    dtbDefrag.Dispose();
                }

                dtbViews.Dispose();
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  ServerIndexesDefrag
        /// Argos   :  cCnnString  The Connection String
        ///            enuDefragOption  Nothing, Only Tables, Only Views
        /// Desc    :  Get Defrag Indexes in DataBase Server
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="cCnnString"></param>
        /// <param name="enuDefragOption"></param>
        /// <returns></returns>
        public static DataTable ServerIndexesDefrag( string cCnnString, IndexesDefragOption enuDefragOption)
        {
            // Opens a private connection from the connection string and visits the databases
            // sp_databases reports, system databases included, since DataBases gets false.
            DataTable dtbTemp = new DataTable("IndexesDefrag");
            try
            {
                SqlConnection oConnection = new SqlConnection(cCnnString);
                oConnection.Open();

                DataTable dtbDataBases = SqlDBUtils.DataBases(oConnection, false);
                for (int i = 0; i < dtbDataBases.Rows.Count; i++)
                {
                    string strDataBase = dtbDataBases.Rows[i]["DATABASE_NAME"].ToString();
                    // ChangeDatabase switches the shared connection so that DataBaseIndexesDefrag,
                    // and through it IndexDefrag reading oConnection.Database, target this
                    // database.
                    oConnection.ChangeDatabase(strDataBase);

                    DataTable dtbDefrag = DataBaseIndexesDefrag(oConnection, enuDefragOption);

                    for (int j = 0; j < dtbDefrag.Rows.Count; j++)
                    {
                        int j1;
                        // The merged schema is DataBase Name followed by the database-level
                        // columns, built from the first database that returned rows and filled by
                        // position with offset 1. Example: a database row of Table Name, View
                        // Name, Index Name and three DBCC columns becomes a seven-column row.
                        if (dtbTemp.Columns.Count == 0)
                        {
                            dtbTemp.Columns.Add("DataBase Name", Type.GetType("System.String"));
                            for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                            {
                                dtbTemp.Columns.Add(dtbDefrag.Columns[j1].ColumnName, dtbDefrag.Columns[j1].DataType);
                            }
                        }


                        DataRow drw = dtbTemp.NewRow();
                        drw[0] = strDataBase;

                        for (j1 = 0; j1 < dtbDefrag.Columns.Count; j1++)
                        {
                            drw[j1 + 1] = dtbDefrag.Rows[j][j1];
                        }
                        dtbTemp.Rows.Add(drw);
                    }

                    dtbDefrag.Dispose();
                }
                dtbDataBases.Dispose();

                oConnection.Close();
                oConnection.Dispose();
            }
            catch (Exception Err)
            {
                // An exception thrown in the loop, such as ChangeDatabase failing for a database
                // that cannot be entered, ends the whole loop here; databases not yet visited are
                // skipped and the rows gathered so far are returned.
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer ServerIndexesDefrag", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  TableReindex
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            cTable  The Table Name that will be reindexed
        /// Desc    :  Rebuilds all indexes on the specified Table
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cTableName"></param>
        /// <returns></returns>
        public static bool TableReindex(SqlConnection oConnection, string cTableName)
        {
            bool bReturn = false;

            // DBCC DBREINDEX rebuilds the named table's indexes in the connection's current
            // database. Any result set is loaded and discarded; the return value only says whether
            // Fill completed without an exception.
            string strSelectCmd = "DBCC DBREINDEX('" + SqlLiteral(cTableName) + "')";
            SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);

            try
            {
                DataTable dtbTemp = new DataTable("TableReindex");
                adp.Fill(dtbTemp);
                dtbTemp.Dispose();

                bReturn = true;
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer TableReindex",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                bReturn = false;
            }
            adp.Dispose();

            return bReturn;
        }

        /// <summary>
        /// Method  :  DataBaseReindex
        /// Argos   :  oConnection   The Connection that all messages will be sent
        /// Desc    :  Rebuilds all indexes belonging to objects in the current Database
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <returns></returns>
        public static bool DataBaseReindex(SqlConnection oConnection)
        {
            // The result starts true and latches to false at the first failing table, yet the loop
            // carries on. Example: with tables A, B and C where only B fails, all three are
            // attempted and the method returns false; TableReindex has already shown B's error.
            bool bReturn = true;

            DataTable dtbTables = SqlDBUtils.DBTables(oConnection, DBTableTypeOption.Table);
            for (int i = 0; i < dtbTables.Rows.Count; i++)
            {
                string strTableName = dtbTables.Rows[i]["TABLE_NAME"].ToString();
                bool bTemp = SqlDBUtils.TableReindex(oConnection, strTableName);

                if (bReturn)
                {
                    bReturn = bTemp;
                }
            }
            dtbTables.Dispose();

            return bReturn;
        }

        /// <summary>
        /// Method  :  ServerReindex
        /// Argos   :  cCnnString  The Connection String
        /// Desc    :  Rebuilds all indexes in every Database of the DataBase Server
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="cCnnString"></param>
        /// <returns></returns>
        public static bool ServerReindex(string cCnnString)
        {
            // strDataBase is declared outside the try so the error caption can name the database
            // being processed when the exception occurred.
            bool bReturn = true;

            string strDataBase = "";
            try
            {
                SqlConnection oConnection = new SqlConnection(cCnnString);
                oConnection.Open();

                DataTable dtbDataBases = SqlDBUtils.DataBases(oConnection, false);
                for (int i = 0; i < dtbDataBases.Rows.Count; i++)
                {
                    strDataBase = dtbDataBases.Rows[i]["DATABASE_NAME"].ToString();
                    oConnection.ChangeDatabase(strDataBase);

                    // Same latching as DataBaseReindex: one failing database makes the overall
                    // result false while later databases are still processed, unless an exception
                    // reaches the catch, which stops the loop and forces false.
                    bool bTemp = SqlDBUtils.DataBaseReindex(oConnection);
                    if (bReturn)
                    {
                        bReturn = bTemp;
                    }
                }
                dtbDataBases.Dispose();

                oConnection.Close();
                oConnection.Dispose();
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer ServerReindex " + strDataBase,
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                bReturn = false;
            }

            return bReturn;
        }
        
        /// <summary>
        /// Method  :  DataBasePacking
        /// Argos   :  oConnection  The Connection that all messages will be sent
        /// Desc    :  Shrinks the size of the data and log files for the current Database 
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <returns></returns>
        public static DataTable DataBasePacking(SqlConnection oConnection)
        {
            // The result schema is fixed up front with six Int32 columns, so callers get these
            // columns even when the shrink fails or returns nothing. ServerPacking reads them back
            // by name, so a rename here must be matched there.
            DataTable dtbTemp = new DataTable("DataBasePacking");

            dtbTemp.Columns.Add("Αναγνωριστικό Βάσης", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Αναγνωριστικό Αρχείου", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Τρέχων Μέγεθος", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Ελάχιστο Μέγεθος", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Χρησιμοποιούμενο Μέγεθος", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Συρρικνωμένο Μέγεθος", Type.GetType("System.Int32"));

            try
            {
                // Same open-only-if-closed pattern as IndexDefrag, keeping a caller's open
                // connection open, which ServerPacking relies on across databases.
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                string strDataBaseName = oConnection.Database;
                // DBCC SHRINKDATABASE gets the current database name as a quoted literal, so the
                // command targets whatever database the connection is in.
                string strSelectCmd = "DBCC SHRINKDATABASE('" + SqlLiteral(strDataBaseName) + "')";

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                try
                {
                    DataTable dtbInfo = new DataTable("Temp");
                    adp.Fill(dtbInfo);

                    // Each result row is mapped from the DBCC columns DbId, FileId, CurrentSize,
                    // MinimumSize, UsedPages and EstimatedPages onto the fixed columns in that
                    // order. If a source column name is absent, the indexer throws, the handler
                    // below shows it, and rows already added stay.
                    for (int i = 0; i < dtbInfo.Rows.Count; i++)
                    {
                        DataRow drw = dtbTemp.NewRow();
                        drw["Αναγνωριστικό Βάσης"] = dtbInfo.Rows[i]["DbId"];
                        drw["Αναγνωριστικό Αρχείου"] = dtbInfo.Rows[i]["FileId"];
                        drw["Τρέχων Μέγεθος"] = dtbInfo.Rows[i]["CurrentSize"];
                        drw["Ελάχιστο Μέγεθος"] = dtbInfo.Rows[i]["MinimumSize"];
                        drw["Χρησιμοποιούμενο Μέγεθος"] = dtbInfo.Rows[i]["UsedPages"];
                        drw["Συρρικνωμένο Μέγεθος"] = dtbInfo.Rows[i]["EstimatedPages"];

                        dtbTemp.Rows.Add(drw);
                    }
                    dtbInfo.Dispose();
                }
                catch (Exception Err)
                {
                    MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBasePacking",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                adp.Dispose();

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBasePacking", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  ServerPacking
        /// Argos   :  cCnnString  The Connection String
        /// Desc    :  Shrinks the size of the data and log files for the Database Server
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="cCnnString"></param>
        /// <returns></returns>
        public static DataTable ServerPacking(string cCnnString)
        {
            // Same layout as DataBasePacking with a leading database-name column, so each shrink
            // row states which database it came from.
            DataTable dtbTemp = new DataTable("ServerPacking");

            dtbTemp.Columns.Add("Βάση Δεδομένων", Type.GetType("System.String"));
            dtbTemp.Columns.Add("Αναγνωριστικό Βάσης", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Αναγνωριστικό Αρχείου", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Τρέχων Μέγεθος", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Ελάχιστο Μέγεθος", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Χρησιμοποιούμενο Μέγεθος", Type.GetType("System.Int32"));
            dtbTemp.Columns.Add("Συρρικνωμένο Μέγεθος", Type.GetType("System.Int32"));

            try
            {
                SqlConnection oConnection = new SqlConnection(cCnnString);
                oConnection.Open();

                DataTable dtbDataBases = SqlDBUtils.DataBases(oConnection, false);
                for (int i = 0; i < dtbDataBases.Rows.Count; i++)
                {
                    string strDataBase = dtbDataBases.Rows[i]["DATABASE_NAME"].ToString();
                    oConnection.ChangeDatabase(strDataBase);

                    // The connection is already open here, so DataBasePacking leaves it open for
                    // the next database.
                    DataTable dtbShrinkInfo = SqlDBUtils.DataBasePacking(oConnection);

                    for (int j = 0; j < dtbShrinkInfo.Rows.Count; j++)
                    {
                        DataRow drw = dtbTemp.NewRow();
                        // Values are copied by column name, relying on the six names
                        // DataBasePacking defines.
                        drw["Βάση Δεδομένων"] = strDataBase;
                        drw["Αναγνωριστικό Βάσης"] = dtbShrinkInfo.Rows[j]["Αναγνωριστικό Βάσης"];
                        drw["Αναγνωριστικό Αρχείου"] = dtbShrinkInfo.Rows[j]["Αναγνωριστικό Αρχείου"];
                        drw["Τρέχων Μέγεθος"] = dtbShrinkInfo.Rows[j]["Τρέχων Μέγεθος"];
                        drw["Ελάχιστο Μέγεθος"] = dtbShrinkInfo.Rows[j]["Ελάχιστο Μέγεθος"];
                        drw["Χρησιμοποιούμενο Μέγεθος"] = dtbShrinkInfo.Rows[j]["Χρησιμοποιούμενο Μέγεθος"];
                        drw["Συρρικνωμένο Μέγεθος"] = dtbShrinkInfo.Rows[j]["Συρρικνωμένο Μέγεθος"];

                        dtbTemp.Rows.Add(drw);
                    }

                    dtbShrinkInfo.Dispose();
                }
                dtbDataBases.Dispose();

                oConnection.Close();
                oConnection.Dispose();
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer ServerPacking", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  DataBaseUpdateUsage
        /// Argos   :  oConnection  The Connection that all messages will be sent
        /// Desc    :  Corrects pages used, data space, index space, etc. 
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <returns></returns>
        public static DataTable DataBaseUpdateUsage(SqlConnection oConnection)
        {
            // sp_spaceused with @updateusage set to TRUE corrects the stored space counts before
            // reporting. Fill(DataTable) keeps only the first result set the procedure returns, so
            // later result sets are discarded.
            string strSelectCmd = "EXEC sp_spaceused @updateusage = 'TRUE'";
            SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);

            DataTable dtbTemp = new DataTable("DataBaseUpdateUsage");
            try
            {
                adp.Fill(dtbTemp);
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBaseUpdateUsage",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            adp.Dispose();

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  ServerUpdateUsage
        /// Argos   :  cCnnString  The Connection String
        /// Desc    :  Corrects pages used, data space, index space, etc. 
        /// Date    :  29/06/2005
        /// </summary>
        public static DataTable ServerUpdateUsage(string cCnnString)
        {
            // The per-database schema is not known in advance, so dtbTemp starts empty and is
            // replaced by a structure-only Clone of the first database result that has rows;
            // bDTableOk makes that happen once. Clone keeps the source name, hence the rename.
            // Rows are added from ItemArray, which requires each database result to have the same
            // column order. If no database returns rows, the initial column-less table is
            // returned.
            DataTable dtbTemp = new DataTable("ServerUpdateUsage");

            try
            {
                SqlConnection oConnection = new SqlConnection(cCnnString);
                oConnection.Open();

                bool bDTableOk = false;

                DataTable dtbDataBases = SqlDBUtils.DataBases(oConnection, false);
                for (int i = 0; i < dtbDataBases.Rows.Count; i++)
                {
                    string strDataBase = dtbDataBases.Rows[i]["DATABASE_NAME"].ToString();
                    oConnection.ChangeDatabase(strDataBase);

                    DataTable dtbTemp1 = SqlDBUtils.DataBaseUpdateUsage(oConnection);

                    for (int j = 0; j < dtbTemp1.Rows.Count; j++)
                    {
                        if (!bDTableOk)
                        {
                            dtbTemp = dtbTemp1.Clone();
                            dtbTemp.TableName = "ServerUpdateUsage";
                            bDTableOk = true;
                        }
                        dtbTemp.Rows.Add(dtbTemp1.Rows[j].ItemArray);
                    }

                    dtbTemp1.Dispose();
                }
                dtbDataBases.Dispose();

                oConnection.Close();
                oConnection.Dispose();
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer ServerUpdateUsage", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  ServerDataBasesOptions
        /// Argos   :  oConnection  The Current Connection
        /// Desc    :  Displays Information regarding server databases
        /// Date    :  20/06/2005
        /// </summary>
        /// <returns></returns>
        public static DataTable ServerDataBasesOptions(SqlConnection oConnection)
        {
            // sp_helpdb without a database name reports one row per database on the server, so the
            // connection's current database does not affect the result.
            string strSelectCmd = "EXEC sp_helpdb";
            SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);

            DataTable dtbTemp = new DataTable("DataBasesOptionsDisplay");
            try
            {
                adp.Fill(dtbTemp);
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBasesOptionsDisplay", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            adp.Dispose();

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  DataBaseGetInfo
        /// Argos   :  oConnection  The Connection that all messages will be sent
        ///            stDBaseToGetInfo The DataBase Name
        /// Desc    :  Reports information about a specified Database or all Databases.
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <returns></returns>
        public static DataTable DataBaseGetInfo(SqlConnection oConnection, string stDBaseToGetInfo)
        {
            // With a database name, sp_helpdb returns more than one result set, and Fill(DataSet)
            // keeps them all as dst.Tables[0], [1] and so on. Only the second one, the per-file
            // listing, is returned.
            string strSelectCmd = string.Format("EXEC sp_helpdb '{0}'", SqlLiteral(stDBaseToGetInfo));
            SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);

            DataSet dst = new DataSet();
            DataTable dtbTemp = null;
            try
            {
                adp.Fill(dst);

                // Fewer than two result sets, or an error, leave dtbTemp null, so callers must
                // check for null. Copy gives a table not owned by dst, which is disposed below,
                // and the rename gives it a fixed name.
                if (dst.Tables.Count > 1)
                {
                    dtbTemp = dst.Tables[1].Copy();
                    dtbTemp.TableName = "DataBaseGetInformation";
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer 'DataBaseGetInfo'",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            adp.Dispose();
            adp = null;

            dst.Dispose();
            dst = null;

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  DataBaseSetOpenMode
        /// Argos   :  oConnection  The Connection that all messages will be sent
        /// Desc    :  Allows you to set single-user, restricted-user, or multiple users for the Current database
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <returns></returns>
        public static bool DataBaseSetOpenMode(SqlConnection oConnection, DataBaseOpenMode enuSetOpenMode)
        {
            // Returns true only when the ALTER DATABASE statement ran without an exception;
            // failures to open the connection and failures to execute are each shown and give
            // false.
            bool bReturn = false;
            try
            {
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                // ALTER DATABASE names the database as an identifier, so the current database name
                // is bracketed by SqlIdentifier instead of quoted. Example: current database Sales
                // with SingleUser gives ALTER DATABASE [Sales] SET SINGLE_USER; any enum value
                // other than the two listed sets MULTI_USER.
                string strDataBaseName = SqlIdentifier(oConnection.Database);
                string strSelectCmd = "";

                switch (enuSetOpenMode)
                {
                    case DataBaseOpenMode.SingleUser:
                        strSelectCmd = "ALTER DATABASE " + strDataBaseName + " SET SINGLE_USER";
                        break;

                    case DataBaseOpenMode.RestrictedUser:
                        strSelectCmd = "ALTER DATABASE " + strDataBaseName + " SET RESTRICTED_USER";
                        break;

                    default:

                        strSelectCmd = "ALTER DATABASE " + strDataBaseName + " SET MULTI_USER";
                        break;
                }

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                DataTable dtbTemp = new DataTable("DataBaseSetOpenMode");
                try
                {
                    adp.Fill(dtbTemp);
                    bReturn = true;
                }
                catch (Exception Err)
                {
                    MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBaseSetOpenMode",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);

                    bReturn = false;
                }
                adp.Dispose();
                dtbTemp.Dispose();

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBaseSetOpenMode", 
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);

                bReturn = false;
            }

            return bReturn;
        }

        /// <summary>
        /// Method  :  DataBaseCheck
        /// Argos   :  oConnection  The Connection that all messages will be sent
        /// Desc    :  Checks the allocation and structural integrity of all objects in the Current database
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <returns></returns>
        public static bool DataBaseCheck(SqlConnection oConnection, DataBaseCheckRepairOption enuRepairOption)
        {
            // Returns true when DBCC CHECKDB ran without an exception. SQL Server accepts the
            // repair options only with the database in single-user mode, which DataBaseSetOpenMode
            // with SingleUser can set beforehand.
            bool bReturn = false;
            try
            {
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                string strDataBaseName = SqlLiteral(oConnection.Database);
                string strSelectCmd = "";
                // The three repair options append REPAIR_ALLOW_DATA_LOSS, REPAIR_FAST or
                // REPAIR_REBUILD after the quoted database name; any other value runs a plain
                // check, e.g. DBCC CHECKDB('Sales').
                switch (enuRepairOption)
                {
                    case DataBaseCheckRepairOption.RepairAllowDataLoss:
                        strSelectCmd = "DBCC CHECKDB('" + strDataBaseName + "', REPAIR_ALLOW_DATA_LOSS)";
                        break;

                    case DataBaseCheckRepairOption.RepairFastNoDataLoss:
                        strSelectCmd = "DBCC CHECKDB('" + strDataBaseName + "', REPAIR_FAST)";
                        break;

                    case DataBaseCheckRepairOption.RepairRebuildNoDataLoss:
                        strSelectCmd = "DBCC CHECKDB('" + strDataBaseName + "', REPAIR_REBUILD)";
                        break;

                    default:
                        strSelectCmd = "DBCC CHECKDB('" + strDataBaseName + "')";
                        break;
                }

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                DataTable dtbTemp = new DataTable("DataBaseCheck");
                try
                {
                    adp.Fill(dtbTemp);
                    bReturn = true;
                }
                catch (Exception Err)
                {
                    MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBaseCheck",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);

                    bReturn = false;
                }
                adp.Dispose();
                dtbTemp.Dispose();

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer DataBaseCheck",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);

                bReturn = false;
            }

            return bReturn;
        }

        /// <summary>
        /// Method  :  ServerAttachSingleFileDB
        /// Argos   :  oConnection  The Connection that all messages will be sent
        ///            cAttachedName The Attached Name of the Database
        ///            cPhsyicalMDFNameFullPath  The Databases' Primary File Name Full Path with Extension
        /// Desc    :  Attaches a database that has a single data and log file
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cAttachedName"></param>
        /// <param name="cPhsyicalMDFNameFullPath"></param>
        /// <returns></returns>
        public static bool ServerAttachSingleFileDB(SqlConnection oConnection, string cAttachedName, string cPhsyicalMDFNameFullPath)
        {
            // sp_attach_single_file_db receives the new database name and the primary data file's
            // full path, both as quoted literals with quotes doubled.
            string strSelectCmd = "EXEC sp_attach_single_file_db @dbname = '" + SqlLiteral(cAttachedName) + "', @physname = '" +
                SqlLiteral(cPhsyicalMDFNameFullPath) + "'";

            bool bCloseConnectionWhenEnd = false;
            // The connection is opened before any try block, so a failure to open reaches the
            // caller as an exception instead of a message box; the flag then limits the final
            // Close to a connection opened here.
            if (oConnection.State == ConnectionState.Closed)
            {
                bCloseConnectionWhenEnd = true;
                oConnection.Open();
            }

            SqlCommand oCmd = new SqlCommand(strSelectCmd, oConnection);
            oCmd.CommandType = CommandType.Text;

            bool bReturn = false;
            try
            {
                // ExecuteScalar's return value is ignored; success means only that the procedure
                // ran without an exception.
                oCmd.ExecuteScalar();
                bReturn = true;
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer 'Attach_Single_File_DB'",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                bReturn = false;
            }
            oCmd.Dispose();

            if (bCloseConnectionWhenEnd)
            {
                oConnection.Close();
            }

            return bReturn;
        }

        /// <summary>
        /// Method  :  ServerAttachDataBase
        /// Argos   :  oConnection  The Connection that all messages will be sent
        ///            cAttachedName The Attached Name of the Database
        ///            starFileNameFullPath  The Databases' File Names Full Path with Extension
        /// Desc    :  Attaches a database to a server
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cAttachedName"></param>
        /// <param name="starFileNameFullPath"></param>
        /// <returns></returns>
        public static bool ServerAttachDataBase(SqlConnection oConnection, string cAttachedName, string[] starFileNameFullPath)
        {
            string strSelectCmd = "EXEC sp_attach_db @dbname = '" + SqlLiteral(cAttachedName) + "'";

            // File paths become @filename1, @filename2 and so on in array order, each as a Unicode
            // N-prefixed literal. Example: name Sales with paths C:\d\s.mdf and C:\d\s.ldf gives
            // EXEC sp_attach_db @dbname = 'Sales', @filename1 = N'C:\d\s.mdf', @filename2 =
            // N'C:\d\s.ldf'. An empty array sends @dbname alone; a null array throws here before
            // any command runs.
            for (int i = 0; i < starFileNameFullPath.Length; i++)
            {
                strSelectCmd += string.Format(", @filename{0} = N'{1}'", i + 1, SqlLiteral(starFileNameFullPath[i]));
            }

            bool bCloseConnectionWhenEnd = false;
            // As in ServerAttachSingleFileDB, opening happens outside the try, so an open failure
            // propagates to the caller.
            if (oConnection.State == ConnectionState.Closed)
            {
                bCloseConnectionWhenEnd = true;
                oConnection.Open();
            }

            SqlCommand oCmd = new SqlCommand(strSelectCmd, oConnection);
            oCmd.CommandType = CommandType.Text;

            bool bReturn = false;
            try
            {
                oCmd.ExecuteScalar();
                bReturn = true;
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer 'Attach_DB'",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                bReturn = false;
            }
            oCmd.Dispose();

            if (bCloseConnectionWhenEnd)
            {
                oConnection.Close();
            }

            return bReturn;
        }

        /// <summary>
        /// Method  :  ServerDetachDB
        /// Argos   :  oConnection  The Connection that all messages will be sent
        ///            cAttachedName The Attached Name of the Database
        /// Desc    :  Detaches a database from a server
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cAttachedName"></param>
        /// <returns></returns>
        public static bool ServerDetachDB(SqlConnection oConnection, string cAttachedName)
        {
            // The batch starts with the procedure name and no EXEC keyword, which T-SQL accepts
            // because the call is the first statement of the batch. SQL Server refuses to detach a
            // database that is in use, including as this connection's current database.
            string strSelectCmd = "sp_detach_db @dbname = '" + SqlLiteral(cAttachedName) + "'";

            bool bCloseConnectionWhenEnd = false;
            if (oConnection.State == ConnectionState.Closed)
            {
                bCloseConnectionWhenEnd = true;
                oConnection.Open();
            }

            SqlCommand oCmd = new SqlCommand(strSelectCmd, oConnection);
            oCmd.CommandType = CommandType.Text;

            bool bReturn = false;
            try
            {
                oCmd.ExecuteScalar();
                bReturn = true;
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer 'Detach_DB'",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                bReturn = false;
            }
            oCmd.Dispose();

            if (bCloseConnectionWhenEnd)
            {
                oConnection.Close();
            }

            return bReturn;
        }

        /// <summary>
        /// Method  :  ServerRemoveDBReplication
        /// Argos   :  oConnection  The Connection that all messages will be sent
        ///            cAttachedName The Attached Name of the Database
        /// Desc    :  Removes the replication flag for a database
        /// Date    :  29/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cAttachedName"></param>
        /// <returns></returns>
        public static bool ServerRemoveDBReplication(SqlConnection oConnection, string cAttachedName)
        {
            // Same form as ServerDetachDB, valid because the procedure call opens the batch. The
            // database is named by the @dbname literal, not by the connection's current database.
            string strSelectCmd = "sp_removedbreplication @dbname = '" + SqlLiteral(cAttachedName) + "'";

            bool bCloseConnectionWhenEnd = false;
            if (oConnection.State == ConnectionState.Closed)
            {
                bCloseConnectionWhenEnd = true;
                oConnection.Open();
            }

            SqlCommand oCmd = new SqlCommand(strSelectCmd, oConnection);
            oCmd.CommandType = CommandType.Text;

            bool bReturn = false;
            try
            {
                // True means the procedure ran without an exception; its scalar result is not
                // read.
                oCmd.ExecuteScalar();
                bReturn = true;
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer 'RemoveDBReplication'",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);

                bReturn = false;
            }
            oCmd.Dispose();

            if (bCloseConnectionWhenEnd)
            {
                oConnection.Close();
            }

            return bReturn;
        }

        /// <summary>
        /// Method  :  ServerPassword
        /// Argos   :  oCnn              The Connection
        ///            stOldPass   The Old Password
        ///            stNewPass   The New Password
        ///            stLoginName The Login Name
        /// Desc    :  Adds or changes a Microsoft SQL Server login account password
        /// Date    :  29/06/2005
        /// </summary>
        public static bool ServerPassword(SqlConnection oCnn, string stOldPass, string stNewPass, string stLoginName)
        {
            bool bReturn = false;
            try
            {
                // Three command forms are chosen by stOldPass. A blank or whitespace-only value
                // omits @old; the text NULL, in any case and with surrounding spaces, is inserted
                // unquoted so the server reads the NULL keyword; anything else is a quoted
                // literal. Example: old "", new x, login appuser give EXEC sp_password @new = 'x',
                // @loginame = 'appuser'.
                string strSelectCmd = string.Format("EXEC sp_password @old = '{0}', @new = '{1}', @loginame = '{2}'", SqlLiteral(stOldPass), SqlLiteral(stNewPass), SqlLiteral(stLoginName));
                // A null stOldPass throws on Trim inside the outer try, so it ends in the outer
                // handler and the method returns false.
                if (stOldPass.Trim().Length == 0)
                {
                    strSelectCmd = string.Format("EXEC sp_password @new = '{0}', @loginame = '{1}'", SqlLiteral(stNewPass), SqlLiteral(stLoginName));
                }
                else if (stOldPass.Trim().ToUpper() == "NULL")
                {
                    strSelectCmd = string.Format("EXEC sp_password @old = {0}, @new = '{1}', @loginame = '{2}'", stOldPass, SqlLiteral(stNewPass), SqlLiteral(stLoginName));
                }

                bool bCloseConnectionWhenEnd = false;
                if (oCnn.State == ConnectionState.Closed)
                {
                    bCloseConnectionWhenEnd = true;
                    oCnn.Open();
                }

                SqlCommand oCmd = new SqlCommand(strSelectCmd, oCnn);
                oCmd.CommandType = CommandType.Text;
                try
                {
                    oCmd.ExecuteScalar();
                    bReturn = true;
                }
                catch (Exception Err)
                {
                    // This handler covers the procedure call itself, and its message says the
                    // operation failed, while the outer handler's message speaks of opening the
                    // connection.
                    MessageBox.Show(Err.Message + "\r\nΑπέτυχε η εκτέλεση της λειτουργίας 'ServerPassword'.", "Διαχείριση Σφαλμάτων του SQLServer",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                oCmd.Dispose();

                if (bCloseConnectionWhenEnd)
                {
                    oCnn.Close();
                }
            }
            catch (Exception Err)
            {
                // Only this path calls ProgramUtils.SetFormCursor with Cursors.Default before its
                // dialog; the inner handler leaves the cursor as it is.
                ProgramUtils.SetFormCursor(Cursors.Default);
                MessageBox.Show(Err.Message + "\r\nΑπέτυχε το άνοιγμα της σύνδεσης για την εκτέλεση \r\nτης λειτουργίας 'ServerPassword'.", "Διαχείριση Σφαλμάτων του SQLServer",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return bReturn;
        }

        /// <summary>
        /// Method  :  TableRelations
        /// Argos   :  oConnection      The Connection that all messages will be sent
        ///            cPKeyTableName   The PKey Table Name
        ///            cFKeyTableName   The FKey Table Name
        /// Desc    :  Get Table Relations
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cPKeyTableName"></param>
        /// <param name="cFKeyTableName"></param>
        /// <returns></returns>
        public static DataTable TableRelations(SqlConnection oConnection, string cPKeyTableName, string cFKeyTableName)
        {
            string strTableName = "TableRelations";
            string strSelectCmd = "EXEC sp_fkeys";
            // The sp_fkeys form and the result table's name follow from which names are non-empty:
            // both, primary only, foreign only, or neither, which sends bare sp_fkeys. Example:
            // cPKeyTableName Orders with an empty cFKeyTableName gives EXEC sp_fkeys @pktable_name
            // = 'Orders' in a table named PKTableRelations. A null name throws at Length, before
            // the try, and reaches the caller.
            if (cPKeyTableName.Length > 0 && cFKeyTableName.Length > 0)
            {
                strSelectCmd = string.Format("EXEC sp_fkeys @pktable_name = '{0}', @fktable_name = '{1}'", SqlLiteral(cPKeyTableName), SqlLiteral(cFKeyTableName));
                strTableName = "PK-FK TableRelations";
            }
            else if (cPKeyTableName.Length > 0)
            {
                strSelectCmd = string.Format("EXEC sp_fkeys @pktable_name = '{0}'", SqlLiteral(cPKeyTableName));
                strTableName = "PKTableRelations";
            }
            else if (cFKeyTableName.Length > 0)
            {
                strSelectCmd = string.Format("EXEC sp_fkeys @fktable_name = '{0}'", SqlLiteral(cFKeyTableName));
                strTableName = "FKTableRelations";
            }

            DataTable dtbTemp = new DataTable(strTableName);
            try
            {
                // The connection is opened only when closed and closed again only then. The
                // explicit open lets a connection failure reach the outer handler, whose caption
                // speaks of opening the connection, separate from a failing command.
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                try
                {
                    adp.Fill(dtbTemp);
                }
                catch (Exception Err)
                {
                    MessageBox.Show(Err.Message, "Εκτέλεση Εντολής του SQLServer TableRelations",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                adp.Dispose();
                adp = null;

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Άνοιγμα Σύνδεσης του SQLServer TableRelations",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  TablePrimaryKeys
        /// Argos   :  oConnection  The Connection that all messages will be sent
        ///            cPKeyTableName   The PKey Table Name
        /// Desc    :  Get Table Primary Keys
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cPKeyTableName"></param>
        /// <returns></returns>
        public static DataTable TablePrimaryKeys(SqlConnection oConnection, string cPKeyTableName)
        {
            // sp_pkeys reports the primary-key columns of the named table in the current database,
            // one row per key column; the open, fill and close steps match TableRelations.
            string strSelectCmd = string.Format("EXEC sp_pkeys @table_name = '{0}'", SqlLiteral(cPKeyTableName));

            DataTable dtbTemp = new DataTable("TablePrimaryKeys");
            try
            {
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                try
                {
                    adp.Fill(dtbTemp);
                }
                catch (Exception Err)
                {
                    MessageBox.Show(Err.Message, "Εκτέλεση Εντολής του SQLServer TablePrimaryKeys",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                adp.Dispose();
                adp = null;

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Άνοιγμα Σύνδεσης του SQLServer TablePrimaryKeys",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  TableSpecialColumns
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            cTableName    The Table Name
        /// Desc    :  Get Table Special Columns
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cTableName"></param>
        /// <returns></returns>
        public static DataTable TableSpecialColumns(SqlConnection oConnection, string cTableName)
        {
            // sp_special_columns gets the table name positionally as its first argument, not as a
            // named parameter like the neighbouring methods.
            string strSelectCmd = string.Format("EXEC sp_special_columns '{0}'", SqlLiteral(cTableName));

            DataTable dtbTemp = new DataTable("TableSpecialColumns");
            try
            {
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                try
                {
                    adp.Fill(dtbTemp);
                }
                catch (Exception Err)
                {
                    MessageBox.Show(Err.Message, "Εκτέλεση Εντολής του SQLServer TableSpecialColumns",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                adp.Dispose();
                adp = null;

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Άνοιγμα Σύνδεσης του SQLServer TableSpecialColumns",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  TableColumns
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            cTableName    The Table Name
        /// Desc    :  Get Table Columns
        /// Date    :  20/06/2005
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="cTableName"></param>
        /// <returns></returns>
        public static DataTable TableColumns(SqlConnection oConnection, string cTableName)
        {
            // sp_columns with @table_name lists the named table's columns, one row per column,
            // filled with the same open, fill and close steps as TableRelations.
            string strSelectCmd = string.Format("EXEC sp_columns @table_name = '{0}'", SqlLiteral(cTableName));

            DataTable dtbTemp = new DataTable("TableColumns");
            try
            {
                bool bCloseConnectionWhenEnd = false;
                if (oConnection.State == ConnectionState.Closed)
                {
                    oConnection.Open();
                    bCloseConnectionWhenEnd = true;
                }

                SqlDataAdapter adp = new SqlDataAdapter(strSelectCmd, oConnection);
                try
                {
                    adp.Fill(dtbTemp);
                }
                catch (Exception Err)
                {
                    MessageBox.Show(Err.Message, "Εκτέλεση Εντολής του SQLServer TableColumns",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                adp.Dispose();
                adp = null;

                if (bCloseConnectionWhenEnd)
                {
                    oConnection.Close();
                }
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Άνοιγμα Σύνδεσης του SQLServer TableColumns",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbTemp;
        }

        /// <summary>
        /// Method  :  TableIdentityColumnCheck
        /// Argos   :  oCnn   The Connection
        ///            oActiveTransOrNull  The Assigned Transaction or Nothing
        ///            stTableName  The Table Name
        ///            enuCheckOption  1) Report the Last IdentityCounter But Do not Change.
        ///                            2) ReSeed the IdentityCounter Value to the Value Printed by Option 1. 
        ///                            3) Change the IdentityCounter Value to a New Value.
        ///            loNewCounterValue The New Identity Counter Value
        /// Desc    :  Checks the current alloted identity for the specified table. 
        /// Date    :  25/02/2006
        /// </summary>
        /// <returns></returns>
        public static bool TableIdentityColumnCheck(SqlConnection oCnn, SqlTransaction oActiveTransOrNull, string stTableName, 
            TableIdentityColumnCheckOption enuCheckOption, long loNewCounterValue)
        {
            // The wait cursor is set first and the previous cursor kept, so it can be restored at
            // the end; both handlers fall through to that final restore.
            System.Windows.Forms.Cursor enuOldCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);

            bool bReturn = false;

            string strSelectCmd = "DBCC CHECKIDENT";
            // CheckOnly maps to NORESEED, which reports without changing anything. ReseedToValue
            // alone uses loNewCounterValue, e.g. table Orders and 1000 give DBCC CHECKIDENT
            // ('Orders', RESEED, 1000). Correct and any other value send RESEED with no value.
            switch (enuCheckOption)
            {
                case TableIdentityColumnCheckOption.CheckOnly:
                    strSelectCmd += string.Format(" ('{0}', NORESEED)", SqlLiteral(stTableName));
                    break;

                case TableIdentityColumnCheckOption.ReseedToValue:
                    strSelectCmd += string.Format(" ('{0}', RESEED, {1})", SqlLiteral(stTableName), loNewCounterValue);
                    break;

                case TableIdentityColumnCheckOption.Correct:
                default:
                    strSelectCmd += string.Format(" ('{0}', RESEED)", SqlLiteral(stTableName));
                    break;
            }

            try
            {
                bool bCloseConnectionWhenEnd = false;
                if (oCnn.State == ConnectionState.Closed)
                {
                    oCnn.Open();
                    bCloseConnectionWhenEnd = true;
                }

                SqlCommand oCmd = new SqlCommand(strSelectCmd, oCnn);
                // A command on a connection with a pending local transaction must be enlisted in
                // it, or ExecuteNonQuery throws; passing null runs the command outside any
                // transaction.
                if (oActiveTransOrNull != null)
                {
                    oCmd.Transaction = oActiveTransOrNull;
                }

                try
                {
                    oCmd.ExecuteNonQuery();
                    bReturn = true;
                }
                catch (Exception Err)
                {
                    // The saved cursor is restored before the dialog so the message is not shown
                    // under the wait cursor; it is set once more at the end of the method.
                    ProgramUtils.SetFormCursor(enuOldCursor);
                    MessageBox.Show(Err.Message + "\r\nΑπέτυχε η εκτέλεση της λειτουργίας 'TableIdentityColumnCheck'.", "Διαχείριση Σφαλμάτων του SQLServer",
                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                oCmd.Dispose();
                oCmd = null;

                if (bCloseConnectionWhenEnd)
                {
                    oCnn.Close();
                }
            }
            catch (Exception Err)
            {
                // A failed open sets the default cursor, not the saved one, before its message;
                // the final restore below then sets the saved cursor.
                ProgramUtils.SetFormCursor(Cursors.Default);
                MessageBox.Show(Err.Message + "\r\nΑπέτυχε το άνοιγμα της σύνδεσης για την εκτέλεση \r\nτης λειτουργίας 'TableIdentityColumnCheck'.", "Διαχείριση Σφαλμάτων του SQLServer",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            ProgramUtils.SetFormCursor(enuOldCursor);
            return bReturn;
        }

        /// <summary>
        /// Method  :  DBStoredProcedures
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            stProcOrFunctName The Procedure or Function Name
        /// Desc    :  Get Database Stored Procedures
        /// Date    :  25/02/2006
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="stProcOrFunctName"></param>
        /// <returns></returns>
        public static DataTable DBStoredProcedures(SqlConnection oConnection, string stProcOrFunctName)
        {
            // An empty name lists the procedures sp_stored_procedures reports; otherwise @sp_name
            // narrows the list. A null name throws at Length before the try and reaches the
            // caller.
            string stSelectCmd = "EXEC sp_stored_procedures";
            if (stProcOrFunctName.Length > 0)
            {
                stSelectCmd += string.Format(" @sp_name = '{0}'", SqlLiteral(stProcOrFunctName));
            }

            // dtbReturn is created before Fill, so a Fill error returns that table; it stays null
            // only when building the adapter or the table throws.
            DataTable dtbReturn = null;
            try
            {
                SqlDataAdapter adp = new SqlDataAdapter(stSelectCmd, oConnection);
                dtbReturn = new DataTable("DBStoredProcedures");
                adp.Fill(dtbReturn);

                adp.Dispose();
                adp = null;
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer 'DBStoredProcedures'",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }

            return dtbReturn;
        }

        /// <summary>
        /// Method  :  DBStoredProcedures
        /// Argos   :  oConnection   The Connection that all messages will be sent
        /// Desc    :  Get Database Stored Procedures
        /// Date    :  25/02/2006
        /// </summary>
        /// <param name="oConnection"></param>
        /// <returns></returns>
        public static DataTable DBStoredProcedures(SqlConnection oConnection)
        {
            // An empty name selects the unfiltered listing of the overload above.
            string stProcOrFunctName = "";
            return SqlDBUtils.DBStoredProcedures(oConnection, stProcOrFunctName);
        }

        /// <summary>
        /// Method  :  ExistDBStoredProcedure
        /// Argos   :  oConnection   The Connection that all messages will be sent
        ///            stProcOrFunctName The Procedure or Function Name to Check
        /// Desc    :  Check if stProcOrFunctName is a Stored Procedure
        /// Date    :  25/02/2006
        /// </summary>
        /// <param name="oConnection"></param>
        /// <param name="stProcOrFunctName"></param>
        /// <returns></returns>
        public static bool ExistDBStoredProcedure(SqlConnection oConnection, string stProcOrFunctName)
        {
            // True when sp_stored_procedures returns at least one row for the name; no rows or an
            // error give false, an error after a message box.
            bool bReturn = false;

            string stSelectCmd = string.Format("EXEC sp_stored_procedures @sp_name = '{0}'", SqlLiteral(stProcOrFunctName));
            try
            {
                SqlDataAdapter adp = new SqlDataAdapter(stSelectCmd, oConnection);
                DataTable dtbTemp = new DataTable("ExistDBStoredProcedure");
                adp.Fill(dtbTemp);
                if (dtbTemp.Rows.Count > 0)
                {
                    bReturn = true;
                }
                adp.Dispose();
                adp = null;

                dtbTemp.Dispose();
            }
            catch (Exception Err)
            {
                MessageBox.Show(Err.Message, "Διαχείριση Σφαλμάτων του SQLServer 'ExistDBStoredProcedure'",
                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            
            return bReturn;
        }
    }
}
