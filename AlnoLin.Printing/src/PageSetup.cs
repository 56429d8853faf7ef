/*
 * Holds the settings of one printed page: its size as a Dimension, a color flag, the orientation,
 * a background image string and a group of LP settings made of switches, a line offset and data
 * column names. GetPageDataTable and SetPageFromDataTable write these settings to, and read them
 * from, a one-row table named Page, keeping the size only as actual width and height. Changing
 * Orientation swaps the width and height of the owned Dimension. After Dispose the page size is
 * disposed and set to null, so members that read it throw.
 */
namespace AlnoLin.Printing
{
    using AlnoLin.General.Format;
    using AlnoLin.Program;
    using System;
    using System.Data;
    using System.Drawing;
    using System.Windows.Forms;

    public class PageSetup
    {
        /// <summary>
        /// Owned by this object, and Dispose disposes it. PageSize hands out this same instance, so
        /// changes made through it change the page.
        /// </summary>
        private Dimension m_PageSize;
        private bool m_Color;
        private bool m_SizeFromImage;
        private Orientation m_Orientation;
        private bool m_Disposed;
        private string m_BackgroundImage;
        /// <summary>
        /// The LP settings are only stored here and copied to and from the table.
        /// </summary>
        private bool m_LPUse;
        private int m_LPLineOffset;
        private bool m_LPIgnoreEmptyDetailComments;
        private bool m_LPAutoGrownDetailComments;
        private string m_LPDetailCommentColName;
        private bool m_LPNewLineForMoreQuantity;
        private string m_LPQuantityColName;
        private string m_LPPriceColName;
        private bool m_LPAutoGrownParastComments;
        private string m_LPParastCommentColName;

        /// <summary>
        /// Defaults: an empty 0 by 0 color page in vertical orientation, LP off with a line offset
        /// of 5, the LP switches on and all column names empty.
        /// </summary>
        public PageSetup()
        {
            this.m_PageSize = new Dimension(0, 0);
            this.m_Color = true;
            this.m_SizeFromImage = false;
            this.m_Orientation = Orientation.Vertical;
            this.m_Disposed = false;
            this.m_BackgroundImage = "";
            this.m_LPUse = false;
            this.m_LPLineOffset = 5;
            this.m_LPIgnoreEmptyDetailComments = true;
            this.m_LPAutoGrownDetailComments = true;
            this.m_LPDetailCommentColName = "";
            this.m_LPNewLineForMoreQuantity = true;
            this.m_LPQuantityColName = "";
            this.m_LPPriceColName = "";
            this.m_LPAutoGrownParastComments = true;
            this.m_LPParastCommentColName = "";
            this.m_PageSize.HorizontalActual = 0;
            this.m_PageSize.VerticalActual = 0;
            this.m_Color = true;
            this.m_Orientation = Orientation.Vertical;
        }

        /// <summary>
        /// Sets the size as given without looking at the orientation, which stays Vertical even
        /// when the width exceeds the height. The new Dimension has no handlers yet, so its change
        /// events reach no one.
        /// </summary>
        public PageSetup(int pm_ActWidth, int pm_ActHeight, bool pm_Color)
        {
            this.m_PageSize = new Dimension(0, 0);
            this.m_Color = true;
            this.m_SizeFromImage = false;
            this.m_Orientation = Orientation.Vertical;
            this.m_Disposed = false;
            this.m_BackgroundImage = "";
            this.m_LPUse = false;
            this.m_LPLineOffset = 5;
            this.m_LPIgnoreEmptyDetailComments = true;
            this.m_LPAutoGrownDetailComments = true;
            this.m_LPDetailCommentColName = "";
            this.m_LPNewLineForMoreQuantity = true;
            this.m_LPQuantityColName = "";
            this.m_LPPriceColName = "";
            this.m_LPAutoGrownParastComments = true;
            this.m_LPParastCommentColName = "";
            this.m_PageSize.HorizontalActual = pm_ActWidth;
            this.m_PageSize.VerticalActual = pm_ActHeight;
            this.m_Color = pm_Color;
        }

        /// <summary>
        /// The image is set after the sizes, so the Dimension recomputes once more with it.
        /// </summary>
        public PageSetup(int pm_ActWidth, int pm_ActHeight, bool pm_Color, Image pm_ImageForResol) : this(pm_ActWidth, pm_ActHeight, pm_Color)
        {
            this.m_PageSize.ImageFromResolution = pm_ImageForResol;
        }

        public void Dispose()
        {
            this.Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Disposes the owned Dimension once and drops it. A second call, or a call with false,
        /// does nothing. Afterwards PageSize returns null.
        /// </summary>
        protected virtual void Dispose(bool bDisposAll)
        {
            if (!this.m_Disposed && bDisposAll)
            {
                this.m_PageSize.Dispose();
                this.m_PageSize = null;
                this.m_Disposed = true;
            }
        }

        /// <summary>
        /// Builds the Page table schema with sixteen columns, none of which allows nulls. With true
        /// it also adds one row holding the current settings; with false the table has no rows.
        /// Only the actual width and height are saved, and the other units are rebuilt from them on
        /// load. Orientation is stored as its enum name so that Enum.Parse can read it back.
        /// </summary>
        public DataTable GetPageDataTable(bool pm_TrueWithValues)
        {
            DataTable table = new DataTable("Page");
            table.Columns.Add("Width_Actual", typeof(int));
            table.Columns["Width_Actual"].AllowDBNull = false;
            table.Columns.Add("Height_Actual", typeof(int));
            table.Columns["Height_Actual"].AllowDBNull = false;
            table.Columns.Add("Color", typeof(bool));
            table.Columns["Color"].AllowDBNull = false;
            table.Columns.Add("SizeFromImage", typeof(bool));
            table.Columns["SizeFromImage"].AllowDBNull = false;
            table.Columns.Add("Orientation", typeof(string));
            table.Columns["Orientation"].AllowDBNull = false;
            table.Columns.Add("BackgroundImage", typeof(string));
            table.Columns["BackgroundImage"].AllowDBNull = false;
            table.Columns.Add("LPUse", typeof(bool));
            table.Columns["LPUse"].AllowDBNull = false;
            table.Columns.Add("LPLineOffset", typeof(int));
            table.Columns["LPLineOffset"].AllowDBNull = false;
            table.Columns.Add("LPIgnoreEmptyDetailComments", typeof(bool));
            table.Columns["LPIgnoreEmptyDetailComments"].AllowDBNull = false;
            table.Columns.Add("LPAutoGrownDetailComments", typeof(bool));
            table.Columns["LPAutoGrownDetailComments"].AllowDBNull = false;
            table.Columns.Add("LPDetailCommentColName", typeof(string));
            table.Columns["LPDetailCommentColName"].AllowDBNull = false;
            table.Columns.Add("LPNewLineForMoreQuantity", typeof(bool));
            table.Columns["LPNewLineForMoreQuantity"].AllowDBNull = false;
            table.Columns.Add("LPQuantityColName", typeof(string));
            table.Columns["LPQuantityColName"].AllowDBNull = false;
            table.Columns.Add("LPPriceColName", typeof(string));
            table.Columns["LPPriceColName"].AllowDBNull = false;
            table.Columns.Add("LPAutoGrownParastComments", typeof(bool));
            table.Columns["LPAutoGrownParastComments"].AllowDBNull = false;
            table.Columns.Add("LPParastCommentColName", typeof(string));
            table.Columns["LPParastCommentColName"].AllowDBNull = false;
            // String comparisons in this table, such as those in Select, are case sensitive.
            table.CaseSensitive = true;
            // Accepting changes here and again after the row is added leaves the row Unchanged, so
            // the table reports no pending edits.
            table.AcceptChanges();
            if (pm_TrueWithValues)
            {
                // Every column rejects nulls, so each one must be filled before Rows.Add. A new
                // column needs a value here, plus a matching read in SetPageFromDataTable.
                DataRow row = table.NewRow();
                row["Width_Actual"] = this.m_PageSize.HorizontalActual;
                row["Height_Actual"] = this.m_PageSize.VerticalActual;
                row["Color"] = this.Color;
                row["SizeFromImage"] = this.SizeFromImage;
                row["Orientation"] = this.Orientation.ToString();
                row["BackgroundImage"] = this.BackgroundImage;
                row["LPUse"] = this.LPUse;
                row["LPLineOffset"] = this.LPLineOffset;
                row["LPIgnoreEmptyDetailComments"] = this.LPIgnoreEmptyDetailComments;
                row["LPAutoGrownDetailComments"] = this.LPAutoGrownDetailComments;
                row["LPDetailCommentColName"] = this.LPDetailCommentColName;
                row["LPNewLineForMoreQuantity"] = this.LPNewLineForMoreQuantity;
                row["LPQuantityColName"] = this.LPQuantityColName;
                row["LPPriceColName"] = this.LPPriceColName;
                row["LPAutoGrownParastComments"] = this.LPAutoGrownParastComments;
                row["LPParastCommentColName"] = this.LPParastCommentColName;
                table.Rows.Add(row);
                table.AcceptChanges();
            }
            return table;
        }

        /// <summary>
        /// Loads settings from the first row of a table shaped like GetPageDataTable output. Any
        /// failure, such as an empty table, a missing column or an unknown orientation name, is
        /// caught and shown in a message box. Values set before the failure stay, and the rest keep
        /// their old values.
        /// </summary>
        public void SetPageFromDataTable(DataTable pmTblToRead)
        {
            try
            {
                DataRow row = pmTblToRead.Rows[0];
                // Orientation must come before the sizes. Its setter swaps the current width and
                // height, and the saved width and height written next overwrite that swap. If it
                // were set afterwards, the loaded sizes would come out swapped.
                this.Orientation = (Orientation)Enum.Parse(typeof(Orientation), row["Orientation"].ToString());
                this.PageSize.HorizontalActual = Field.ToInt32(row["Width_Actual"]);
                this.PageSize.VerticalActual = Field.ToInt32(row["Height_Actual"]);
                this.Color = Field.ToBoolean(row["Color"]);
                this.SizeFromImage = Field.ToBoolean(row["SizeFromImage"]);
                this.BackgroundImage = Field.ToString(row["BackgroundImage"]);
                this.LPUse = Field.ToBoolean(row["LPUse"]);
                this.LPLineOffset = Field.ToInt32(row["LPLineOffset"]);
                this.LPIgnoreEmptyDetailComments = Field.ToBoolean(row["LPIgnoreEmptyDetailComments"]);
                this.LPAutoGrownDetailComments = Field.ToBoolean(row["LPAutoGrownDetailComments"]);
                this.LPDetailCommentColName = Field.ToString(row["LPDetailCommentColName"]);
                this.LPNewLineForMoreQuantity = Field.ToBoolean(row["LPNewLineForMoreQuantity"]);
                this.LPQuantityColName = Field.ToString(row["LPQuantityColName"]);
                this.LPPriceColName = Field.ToString(row["LPPriceColName"]);
                this.LPAutoGrownParastComments = Field.ToBoolean(row["LPAutoGrownParastComments"]);
                this.LPParastCommentColName = Field.ToString(row["LPParastCommentColName"]);
            }
            catch (Exception exception)
            {
                // The form cursor goes back to default before the exception message is shown with
                // an error icon and an OK button.
                ProgramUtils.SetFormCursor(Cursors.Default);
                MessageBox.Show(exception.Message, "Παρουσιάστηκε πρόβλημα κατά την ρύθμιση της σελίδας.", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
        }

        public bool Color
        {
            get
            {
                return this.m_Color;
            }
            set
            {
                this.m_Color = value;
            }
        }

        public string BackgroundImage
        {
            get
            {
                return this.m_BackgroundImage;
            }
            set
            {
                this.m_BackgroundImage = value;
            }
        }

        public bool LPAutoGrownDetailComments
        {
            get
            {
                return this.m_LPAutoGrownDetailComments;
            }
            set
            {
                this.m_LPAutoGrownDetailComments = value;
            }
        }

        public bool LPAutoGrownParastComments
        {
            get
            {
                return this.m_LPAutoGrownParastComments;
            }
            set
            {
                this.m_LPAutoGrownParastComments = value;
            }
        }

        public string LPDetailCommentColName
        {
            get
            {
                return this.m_LPDetailCommentColName;
            }
            set
            {
                this.m_LPDetailCommentColName = value;
            }
        }

        public bool LPIgnoreEmptyDetailComments
        {
            get
            {
                return this.m_LPIgnoreEmptyDetailComments;
            }
            set
            {
                this.m_LPIgnoreEmptyDetailComments = value;
            }
        }

        public int LPLineOffset
        {
            get
            {
                return this.m_LPLineOffset;
            }
            set
            {
                this.m_LPLineOffset = value;
            }
        }

        public bool LPNewLineForMoreQuantity
        {
            get
            {
                return this.m_LPNewLineForMoreQuantity;
            }
            set
            {
                this.m_LPNewLineForMoreQuantity = value;
            }
        }

        public string LPParastCommentColName
        {
            get
            {
                return this.m_LPParastCommentColName;
            }
            set
            {
                this.m_LPParastCommentColName = value;
            }
        }

        public string LPPriceColName
        {
            get
            {
                return this.m_LPPriceColName;
            }
            set
            {
                this.m_LPPriceColName = value;
            }
        }

        public string LPQuantityColName
        {
            get
            {
                return this.m_LPQuantityColName;
            }
            set
            {
                this.m_LPQuantityColName = value;
            }
        }

        public bool LPUse
        {
            get
            {
                return this.m_LPUse;
            }
            set
            {
                this.m_LPUse = value;
            }
        }

        /// <summary>
        /// Returns a new color setup with fixed actual width and height on each access, so changing
        /// the result never affects another caller. Its orientation is the default Vertical.
        /// </summary>
        public static PageSetup PageToA4Size
        {
            get
            {
                return new PageSetup(0x33b, 0x492, true);
            }
        }

        /// <summary>
        /// Read-only reference to the owned Dimension. It can be changed in place but not replaced,
        /// and it is null after Dispose.
        /// </summary>
        public Dimension PageSize
        {
            get
            {
                return this.m_PageSize;
            }
        }

        public bool SizeFromImage
        {
            get
            {
                return this.m_SizeFromImage;
            }
            set
            {
                this.m_SizeFromImage = value;
            }
        }

        /// <summary>
        /// Setting a different orientation swaps the actual width and height, e.g. 800 by 1100
        /// becomes 1100 by 800, while setting the current value leaves the size alone. The swap
        /// sets two Dimension properties, so DimensionChanged fires twice, the first time with both
        /// sides equal.
        /// </summary>
        public Orientation Orientation
        {
            get
            {
                return this.m_Orientation;
            }
            set
            {
                if (this.m_Orientation != value)
                {
                    this.m_Orientation = value;
                    int verticalActual = this.PageSize.VerticalActual;
                    this.PageSize.VerticalActual = this.PageSize.HorizontalActual;
                    this.PageSize.HorizontalActual = verticalActual;
                }
            }
        }
    }
}
