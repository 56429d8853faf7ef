using System;
using System.Data;
using System.Data.SqlTypes;
using Microsoft.VisualBasic;

namespace AlnoLin.Data
{
    public enum DBRecordAction
    {
        Insert,
        Update,
        Delete,
        Find
    }

    public enum IndexesDefragOption
    {
        /// <summary>
        /// Default = TablesAndViews
        /// </summary>
        TablesAndViews,
        TablesOnly,
        ViewsOnly,
        // Another name of the default: SqlDBUtils reads Nothing as "tables and views both".
        Nothing = TablesAndViews
    }

    public enum DataBaseCheckRepairOption
    {
        RepairAllowDataLoss,
        RepairFastNoDataLoss,
        RepairRebuildNoDataLoss,
        WithOutRepair
    }

    /// <summary>
    /// RestrictedUser admits only SA or DBO users, and SingleUser admits one connection at a time.
    /// </summary>
    public enum DataBaseOpenMode
    {
        /// <summary>
        /// Allowed db connect for one user 
        /// </summary>
        SingleUser,
        /// <summary>
        /// Allowed SA or DBO users connection
        /// </summary>
        RestrictedUser,
        MultiUser
    }

    /// <summary>
    /// Contract for reading a table in pages of RecordsBuffer rows rather than loading the whole
    /// result at once.
    /// </summary>
    public interface IReadAdapter
    {
        IReadAdapter NewReadAdapter();

        string SelectText { get; set; }
        string ExecSelectText { get; set; }

        string DBDataTableName { get; set; }
        int RecordsBuffer { get; set; }

        void FillSchema();

        /// <summary>
        /// Returns an int count from the first read; FillNextRecords and FillPreviousRecords then
        /// page forward and back from it.
        /// </summary>
        int StartRead();

        int FillNextRecords();

        int FillPreviousRecords();

        void Refresh();

        void Reset();

        int RereadRecords { get; set; }

        bool IsFillSchema { get; }

        bool IsReadAdapterReady { get; }

        bool IsQueryChanged { get; }

        bool IsExecQueryChanged { get; }

        bool IsAnyQueryChanged { get; }

        /// <summary>
        /// Bof and Eof mark the start and end of the result set, so callers can stop paging in that
        /// direction.
        /// </summary>
        bool Bof { get; }

        bool Eof { get; }

        bool AddRecords { get; set; }

        bool InReadAdapterChangeTable { get; }
        DataTable DataTable { get; }
        BindTable BindTable { get; set; }

        void Dispose();

        ProviderType ProviderType { get; }

        event EventHandler QueryChanged;

        event EventHandler BeforeReadAdapterRefresh;

        event EventHandler AfterReadAdapterRefresh;

        event EventHandler BeforeReadAdapterReset;

        event EventHandler AfterReadAdapterReset;

        /// <summary>
        /// The before-fill events use the cancellable handler, so a subscriber can veto a page
        /// fill; the after-fill events cannot.
        /// </summary>
        event AlnoLin.General.CancelEventHandler BeforeFillNextRecords;

        event EventHandler AfterFillNextRecords;

        event AlnoLin.General.CancelEventHandler BeforeFillPreviousRecords;

        event EventHandler AfterFillPreviousRecords;

        /// <summary>
        /// Transaction is exposed as object so the contract does not tie callers to one provider's
        /// transaction type.
        /// </summary>
        object SetTransaction { set; }

        object GetTransaction { get; }

        bool IsTransactionActive { get; }

    }
    /// <summary>
    /// Describe the active sql query modifier options 
    /// </summary>
    public enum ActiveQuery
    {
        /// <summary>
        /// Returns originals SQL 
        /// </summary>
        Original = 0,
        /// <summary>
        /// Add script for HasOldValues indicator.<para/>
        /// WARNING - Use INNER JOIN. Returns results only in the context of an inner join.
        /// </summary>
        Relation = 1,
        /// <summary>
        /// Add script for use Filters for current table.
        /// </summary>
        FiltersCurrentTable = 2,
        /// <summary>
        /// Add script for use Filters for current and parent tables.<para/>
        /// WARNING - Use INNER JOIN from filtration tables. Returns results only in the context of an inner join.
        /// </summary>
        FiltersCurrentAndParent = 3,
        /// <summary>
        /// Add script for use Filters for current and child tables.<para/>
        /// WARNING - Use INNER JOIN from filtration tables. Returns results only in the context of an inner join.
        /// </summary>
        FiltersCurrentAndChild = 4,
        /// <summary>
        /// Add script for HasOldValues indicator.<para/>
        /// Add script for use Filters for current table.<para/>
        /// WARNING - Use INNER JOIN. Returns results only in the context of an inner join.
        /// </summary>
        RelationAndFiltersCurTable = 5,
        /// <summary>
        /// Add script for HasOldValues indicator.<para/>Add script for use Filters for current and parent tables.<para/>
        /// WARNING - Use INNER JOIN from filtration tables. Returns results only in the context of an inner join.
        /// </summary>
        RelAndFiltersCurrentAndParent = 6,
        /// <summary>
        /// Add script for use Filters for current and child tables.<para/>
        /// WARNING - Use INNER JOIN from filtration tables. Returns results only in the context of an inner join.
        /// </summary>
        RelAndFiltersCurrentAndChild = 7,
        /// <summary>
        /// Other names: None and NULL for the default Original ("no mode chosen yet"); Filter and
        /// UseSelectTextIfSortsExists for the search of SelectChildRow and SelectRow, which read with
        /// the filters of the current table.
        /// </summary>
        None = Original,
        NULL = Original,
        Filter = FiltersCurrentTable,
        UseSelectTextIfSortsExists = FiltersCurrentTable
    }

    /// <summary>
    /// Values are fixed at 0 and 1 so stored or passed sort settings keep their meaning.
    /// </summary>
    public enum SortOrder
    {
        SortOrderAsc = 0,
        SortOrderDesc = 1,
        Ascending = SortOrderAsc,
        Descending = SortOrderDesc
    }

    public enum TableIdentityColumnCheckOption
    {
        CheckOnly = 0,
        Correct = 1,
        ReseedToValue = 2
    }

    public enum DBTableTypeOption
    {
        AllTables = 0,
        Table = 1,
        UserTable = 2,
        SystemTable = 3,
        View = 4,
        UserView = 5
    }

}
