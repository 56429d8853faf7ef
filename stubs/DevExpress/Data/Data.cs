// Stand-in for DevExpress.Data (not served here): the data enums, summary and filter types that the grid,
// tree list and pivot grid callers name, written from the program's callers.
using System;

namespace DevExpress.Data
{
    public enum UnboundColumnType { Bound, Integer, Decimal, DateTime, String, Boolean, Object }
    public enum ColumnSortOrder { None, Ascending, Descending }
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
    public enum CustomSummaryProcess { Start, Calculate, Finalize }

    public class CustomSummaryEventArgs : EventArgs
    {
        public CustomSummaryProcess SummaryProcess { get; set; }
        public object Item { get; set; }
        public object FieldValue { get; set; }
        public object TotalValue { get; set; }
        public bool TotalValueReady { get; set; }
        public int RowHandle { get; set; }
        public bool IsTotalSummary { get; set; }
        public bool IsGroupSummary { get { return !IsTotalSummary; } }
        public int GroupRowHandle { get; set; }
    }
    public delegate void CustomSummaryEventHandler(object sender, CustomSummaryEventArgs e);

    public class SelectionChangedEventArgs : EventArgs
    {
        public int ControllerRow { get; set; }
    }
    public delegate void SelectionChangedEventHandler(object sender, SelectionChangedEventArgs e);
}

namespace DevExpress.Data.Filtering
{
    // A filter held as its text (the grid applies it as a DataView row filter).
    public class CriteriaOperator
    {
        readonly string text;
        protected CriteriaOperator(string text) { this.text = text; }
        public static CriteriaOperator Parse(string criteria, params object[] parameters)
        {
            return string.IsNullOrEmpty(criteria) ? null : new CriteriaOperator(criteria);
        }
        public static string ToString(CriteriaOperator criteria) { return ReferenceEquals(criteria, null) ? string.Empty : criteria.text; }
        public static bool ReferenceEquals(CriteriaOperator a, CriteriaOperator b) { return object.ReferenceEquals(a, b); }
        public override string ToString() { return text; }
        public string LegacyToString() { return text; }
    }

    // The filter as the WHERE text of a DataView (DataSet) row filter: the text the criteria holds.
    public static class CriteriaToWhereClauseHelper
    {
        public static string GetDataSetWhere(CriteriaOperator criteria) { return CriteriaOperator.ToString(criteria); }
    }
}

namespace DevExpress.Images
{
    // The image library's cache of its named images. The library is not here: no name is found.
    public class ImageResourceCache
    {
        public static ImageResourceCache Default { get; } = new ImageResourceCache();
        public System.Drawing.Image GetImage(string name) { return null; }
    }
}

namespace DevExpress.Data.Mask
{
    // Named only as a mask manager type (MaskSettings.Set("MaskManagerType", GetType(NumericMaskManager))).
    public class NumericMaskManager { }
}

namespace DevExpress.Data.PivotGrid
{
    public enum PivotSummaryType { Count, Sum, Min, Max, Average, StdDev, StdDevp, Var, Varp, Custom }
}
