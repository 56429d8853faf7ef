/*
 * Turns a database-loaded table of per-field formatting rows into settings for Windows Forms
 * DataGrid and DataGridView controls, and adds static helpers that style a DataGrid without that
 * table. An instance comes only from CreateFormatInfo, which loads the rows together with the
 * source schema so that FindFormatInfo can look a field up by primary key. Every instance getter
 * and grid formatter goes through that lookup and reads fixed column names from the row it finds.
 * The static helpers either paint a table style with one of the DataGridColors palettes or size
 * columns from the DataTable's own types or first-row values. The DataGrid style builders measure
 * text on a Graphics and dispose it before returning, and Dispose releases the loaded table, after
 * which no lookup can run.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;

namespace AlnoLin.General.Format 
{
    /// <summary>
    /// Holds the loaded formatting table in roFormatInfoTable and offers two kinds of members.
    /// Static ones need no table: the palettes and the column sizing that works from the table
    /// alone. Instance ones look up a field's row by name. When a field has no row, the instance
    /// lookups show an exclamation message box instead of throwing. The caller then continues with
    /// a fallback value, or leaves the column as it was.
    /// </summary>
    public class FormatInfo
    {
        #region Factory Methodss

        /// <summary>
        /// Builds an instance from whatever the adapter's select command returns. FillSchema with
        /// SchemaType.Source runs first, so the table gets the source's column types, MaxLength
        /// values and primary key. Rows.Find in FindFormatInfo needs that key and throws
        /// MissingPrimaryKeyException without it. Fill then loads the rows into the same table. The
        /// table is named "FormatInfoTable" whatever the query is, and the returned instance owns
        /// it until Dispose.
        /// </summary>
        public static FormatInfo CreateFormatInfo(System.Data.Common.DbDataAdapter oDbDataAdapter)
        {
            DataTable oToReadFormatInfoTable = new DataTable("FormatInfoTable");
            // Loading the schema before the data means Fill adds rows to columns whose key is
            // already set. Rows that share a key value are then merged into one row instead of
            // appearing twice.
            oDbDataAdapter.FillSchema(oToReadFormatInfoTable, SchemaType.Source);
            oDbDataAdapter.Fill(oToReadFormatInfoTable);
            // The filled table is handed to the private constructor as is, so the instance reads
            // the same rows that were just loaded.
            return new FormatInfo(oToReadFormatInfoTable);
        }

        #region DataGrid Settings Methodss

        /// <summary>
        /// Applies one palette to every table style already in the grid's TableStyles. A grid with
        /// no styles is left unchanged, and styles added later are not painted. The grid-wide
        /// colours are written once per style, with the same values each time, so the result does
        /// not depend on how many styles the grid holds.
        /// </summary>
        public static void DataGridFormatColors(System.Windows.Forms.DataGrid oDataGrid, DataGridColors enuDataGridColors)
        {
            foreach (DataGridTableStyle oDataGridTableStyle in oDataGrid.TableStyles)
            {
                // Each style in the grid's own collection is attached to that grid, so the
                // grid-wide part of the palette is applied as well.
                DataGridTableStyleFormatColors(oDataGridTableStyle, enuDataGridColors);
            }
        }

        /// <summary>
        /// Writes a fixed set of colours for the chosen palette. Every case, default included, sets
        /// the same ten style properties: grid line style, alternating, back and fore colours, grid
        /// line colour, header back and fore, link, and selection back and fore. Only when the
        /// style is already attached to a DataGrid does it also set seven grid-wide properties:
        /// flat mode, border, background, caption colours and parent-row colours. A style not yet
        /// in a grid therefore gets only its own colours, and the grid-wide ones must be applied
        /// again after it is attached.
        /// </summary>
        public static void DataGridTableStyleFormatColors(System.Windows.Forms.DataGridTableStyle oGridTableStyle, DataGridColors enuDataGridColors)
        {
            switch (enuDataGridColors)
            {
                // Only Professional_1, Color_256_1 and the default case keep the 3D look, with
                // FlatMode false and a Fixed3D border; every other palette is flat.
                case DataGridColors.Professional_1:
                    // DataGrid is null while the style belongs to no grid's TableStyles, and the
                    // grid-wide writes below would throw NullReferenceException in that state.
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = false;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.Fixed3D;
                        oGridTableStyle.DataGrid.BackgroundColor = SystemColors.AppWorkspace;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.White;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.Navy;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.White;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.Black;
                    }
                    // Grid lines are hidden in Professional_1, Professional_3, Professional_4 and
                    // Colorful_1; every other case draws solid lines. GridLineColor is still set
                    // in the hidden cases but cannot be seen there.
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.None;
                    oGridTableStyle.AlternatingBackColor = Color.LightGray;
                    oGridTableStyle.BackColor = Color.DarkGray;
                    oGridTableStyle.ForeColor = Color.Black;
                    oGridTableStyle.GridLineColor = Color.Black;
                    oGridTableStyle.HeaderBackColor = Color.Silver;
                    oGridTableStyle.HeaderForeColor = Color.Black;
                    oGridTableStyle.LinkColor = Color.Navy;
                    oGridTableStyle.SelectionBackColor = Color.Navy;
                    oGridTableStyle.SelectionForeColor = Color.White;
                    break;
                case DataGridColors.Professional_2:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.FixedSingle;
                        oGridTableStyle.DataGrid.BackgroundColor = SystemColors.AppWorkspace;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.DarkSlateBlue;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.White;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.Black;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.White;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = Color.Gainsboro;
                    oGridTableStyle.BackColor = Color.Silver;
                    oGridTableStyle.ForeColor = Color.Black;
                    oGridTableStyle.GridLineColor = Color.White;
                    oGridTableStyle.HeaderBackColor = Color.DarkGray;
                    oGridTableStyle.HeaderForeColor = Color.Black;
                    oGridTableStyle.LinkColor = Color.DarkSlateBlue;
                    oGridTableStyle.SelectionBackColor = Color.DarkSlateBlue;
                    oGridTableStyle.SelectionForeColor = Color.White;
                    break;
                case DataGridColors.Professional_3:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        // A None border, as here and in Professional_4, Colorful_2 and Colorful_3,
                        // leaves the grid with no frame, so BackgroundColor alone marks its edge.
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.None;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.Silver;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.LightSteelBlue;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.MidnightBlue;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.DarkGray;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.Black;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.None;
                    oGridTableStyle.AlternatingBackColor = Color.LightGray;
                    oGridTableStyle.BackColor = Color.Gainsboro;
                    oGridTableStyle.ForeColor = Color.Black;
                    oGridTableStyle.GridLineColor = Color.DimGray;
                    oGridTableStyle.HeaderBackColor = Color.MidnightBlue;
                    oGridTableStyle.HeaderForeColor = Color.White;
                    oGridTableStyle.LinkColor = Color.MidnightBlue;
                    oGridTableStyle.SelectionBackColor = Color.CadetBlue;
                    oGridTableStyle.SelectionForeColor = Color.White;
                    break;
                case DataGridColors.Professional_4:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.None;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.LightGray;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.LightSteelBlue;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.MidnightBlue;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.Gainsboro;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.MidnightBlue;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.None;
                    oGridTableStyle.AlternatingBackColor = Color.Lavender;
                    oGridTableStyle.BackColor = Color.WhiteSmoke;
                    oGridTableStyle.ForeColor = Color.MidnightBlue;
                    oGridTableStyle.GridLineColor = Color.Gainsboro;
                    oGridTableStyle.HeaderBackColor = Color.MidnightBlue;
                    oGridTableStyle.HeaderForeColor = Color.WhiteSmoke;
                    oGridTableStyle.LinkColor = Color.Teal;
                    oGridTableStyle.SelectionBackColor = Color.CadetBlue;
                    oGridTableStyle.SelectionForeColor = Color.WhiteSmoke;
                    break;
                case DataGridColors.Classic:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.FixedSingle;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.DarkGray;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.DarkKhaki;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.Black;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.LightGray;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.Black;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = Color.WhiteSmoke;
                    oGridTableStyle.BackColor = Color.Gainsboro;
                    oGridTableStyle.ForeColor = Color.Black;
                    oGridTableStyle.GridLineColor = Color.Silver;
                    oGridTableStyle.HeaderBackColor = Color.Black;
                    oGridTableStyle.HeaderForeColor = Color.White;
                    oGridTableStyle.LinkColor = Color.DarkSlateBlue;
                    oGridTableStyle.SelectionBackColor = Color.Firebrick;
                    oGridTableStyle.SelectionForeColor = Color.White;
                    break;
                case DataGridColors.Simple:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.FixedSingle;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.Gainsboro;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.Silver;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.Black;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.Gainsboro;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.Black;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    // Alternating and normal back colours are equal here, so rows show no banding.
                    // Colorful_2, Colorful_3, Colorful_4, Color_256_2 and the default case do the
                    // same.
                    oGridTableStyle.AlternatingBackColor = Color.White;
                    oGridTableStyle.BackColor = Color.White;
                    oGridTableStyle.ForeColor = Color.DarkSlateGray;
                    oGridTableStyle.GridLineColor = Color.DarkGray;
                    oGridTableStyle.HeaderBackColor = Color.DarkGreen;
                    oGridTableStyle.HeaderForeColor = Color.White;
                    oGridTableStyle.LinkColor = Color.DarkGreen;
                    oGridTableStyle.SelectionBackColor = Color.DarkSeaGreen;
                    oGridTableStyle.SelectionForeColor = Color.Black;
                    break;
                case DataGridColors.Colorful_1:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.FixedSingle;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.LightGoldenrodYellow;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.LightGoldenrodYellow;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.DarkSlateBlue;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.BurlyWood;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.DarkSlateBlue;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.None;
                    oGridTableStyle.AlternatingBackColor = Color.LightGoldenrodYellow;
                    oGridTableStyle.BackColor = Color.White;
                    oGridTableStyle.ForeColor = Color.DarkSlateBlue;
                    oGridTableStyle.GridLineColor = Color.Peru;
                    oGridTableStyle.HeaderBackColor = Color.Maroon;
                    oGridTableStyle.HeaderForeColor = Color.LightGoldenrodYellow;
                    oGridTableStyle.LinkColor = Color.Maroon;
                    oGridTableStyle.SelectionBackColor = Color.DarkSlateBlue;
                    oGridTableStyle.SelectionForeColor = Color.GhostWhite;
                    break;
                case DataGridColors.Colorful_2:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.None;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.Lavender;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.RoyalBlue;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.White;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.Lavender;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.MidnightBlue;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = Color.GhostWhite;
                    oGridTableStyle.BackColor = Color.GhostWhite;
                    oGridTableStyle.ForeColor = Color.MidnightBlue;
                    oGridTableStyle.GridLineColor = Color.RoyalBlue;
                    oGridTableStyle.HeaderBackColor = Color.MidnightBlue;
                    oGridTableStyle.HeaderForeColor = Color.Lavender;
                    oGridTableStyle.LinkColor = Color.Teal;
                    oGridTableStyle.SelectionBackColor = Color.Teal;
                    oGridTableStyle.SelectionForeColor = Color.PaleGreen;
                    break;
                case DataGridColors.Colorful_3:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.None;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.Tan;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.SaddleBrown;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.OldLace;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.OldLace;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.DarkSlateGray;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = Color.OldLace;
                    oGridTableStyle.BackColor = Color.OldLace;
                    oGridTableStyle.ForeColor = Color.DarkSlateGray;
                    oGridTableStyle.GridLineColor = Color.Tan;
                    oGridTableStyle.HeaderBackColor = Color.Wheat;
                    oGridTableStyle.HeaderForeColor = Color.SaddleBrown;
                    oGridTableStyle.LinkColor = Color.DarkSlateBlue;
                    oGridTableStyle.SelectionBackColor = Color.SlateGray;
                    oGridTableStyle.SelectionForeColor = Color.White;
                    break;
                case DataGridColors.Colorful_4:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.FixedSingle;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.Ivory;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.DarkSlateBlue;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.Lavender;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.Ivory;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.Black;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = Color.White;
                    oGridTableStyle.BackColor = Color.White;
                    oGridTableStyle.ForeColor = Color.Black;
                    oGridTableStyle.GridLineColor = Color.Wheat;
                    oGridTableStyle.HeaderBackColor = Color.CadetBlue;
                    oGridTableStyle.HeaderForeColor = Color.Black;
                    oGridTableStyle.LinkColor = Color.DarkSlateBlue;
                    oGridTableStyle.SelectionBackColor = Color.Wheat;
                    oGridTableStyle.SelectionForeColor = Color.DarkSlateBlue;
                    break;
                case DataGridColors.Color_256_1:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = false;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.Fixed3D;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.Ivory;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.Maroon;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.White;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.Silver;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.Black;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = Color.Silver;
                    oGridTableStyle.BackColor = Color.White;
                    oGridTableStyle.ForeColor = Color.Black;
                    oGridTableStyle.GridLineColor = Color.Silver;
                    oGridTableStyle.HeaderBackColor = Color.Silver;
                    oGridTableStyle.HeaderForeColor = Color.Black;
                    oGridTableStyle.LinkColor = Color.Maroon;
                    oGridTableStyle.SelectionBackColor = Color.Maroon;
                    oGridTableStyle.SelectionForeColor = Color.White;
                    break;
                case DataGridColors.Color_256_2:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = true;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.FixedSingle;
                        oGridTableStyle.DataGrid.BackgroundColor = Color.Ivory;
                        oGridTableStyle.DataGrid.CaptionBackColor = Color.Teal;
                        oGridTableStyle.DataGrid.CaptionForeColor = Color.White;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = Color.Gray;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = Color.White;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = Color.White;
                    oGridTableStyle.BackColor = Color.White;
                    oGridTableStyle.ForeColor = Color.Black;
                    oGridTableStyle.GridLineColor = Color.Silver;
                    oGridTableStyle.HeaderBackColor = Color.Black;
                    oGridTableStyle.HeaderForeColor = Color.White;
                    oGridTableStyle.LinkColor = Color.Purple;
                    oGridTableStyle.SelectionBackColor = Color.Maroon;
                    oGridTableStyle.SelectionForeColor = Color.White;

                    break;
                // Any value without its own case lands here and resets the style and the grid to
                // system colours. These follow the Windows colour scheme at run time, unlike the
                // fixed colours of the named palettes.
                default:
                    if (oGridTableStyle.DataGrid != null)
                    {
                        oGridTableStyle.DataGrid.FlatMode = false;
                        oGridTableStyle.DataGrid.BorderStyle = BorderStyle.Fixed3D;
                        oGridTableStyle.DataGrid.BackgroundColor = SystemColors.AppWorkspace;
                        oGridTableStyle.DataGrid.CaptionBackColor = SystemColors.ActiveCaption;
                        oGridTableStyle.DataGrid.CaptionForeColor = SystemColors.ActiveCaptionText;
                        oGridTableStyle.DataGrid.ParentRowsBackColor = SystemColors.Control;
                        oGridTableStyle.DataGrid.ParentRowsForeColor = SystemColors.WindowText;
                    }
                    oGridTableStyle.GridLineStyle = DataGridLineStyle.Solid;
                    oGridTableStyle.AlternatingBackColor = SystemColors.Window;
                    oGridTableStyle.BackColor = SystemColors.Window;
                    oGridTableStyle.ForeColor = SystemColors.WindowText;
                    oGridTableStyle.GridLineColor = SystemColors.Control;
                    oGridTableStyle.HeaderBackColor = SystemColors.Control;
                    oGridTableStyle.HeaderForeColor = SystemColors.ControlText;
                    oGridTableStyle.LinkColor = SystemColors.HotTrack;
                    oGridTableStyle.SelectionBackColor = SystemColors.ActiveCaption;
                    oGridTableStyle.SelectionForeColor = SystemColors.ActiveCaptionText;
                    break;
            }
        }

        /// <summary>
        /// Builds a style from the table alone, using no format rows, and adds it to the grid. The
        /// Graphics from CreateGraphics is handed over and disposed inside
        /// GetDataGridTableStyleFromTable. The style's MappingName is the table name, so the grid
        /// uses it only for a list of that name.
        /// </summary>
        public static void DataGridFormatFromTable(System.Windows.Forms.DataGrid oDataGrid, DataTable oDataTable, DataGridFormatFromTableCompute enuDataGridFrmtTbl)
        {
            oDataGrid.TableStyles.Add(GetDataGridTableStyleFromTable(oDataGrid.CreateGraphics(), oDataGrid.Font, oDataTable, enuDataGridFrmtTbl));
        }

        /// <summary>
        /// Creates one column style per DataTable column, in column order. Each column is sized
        /// from a sample string chosen by enuDataGridFrmtTbl: the first row's text, a type-based
        /// sample, or the column name in any other mode. Boolean-group columns become
        /// DataGridBoolColumn and all others DataGridTextBoxColumn. Width is the measured sample
        /// plus 5 pixels, clamped to 50..400. oGridGraph is disposed before returning, so the
        /// caller must not use it afterwards.
        /// </summary>
        public static DataGridTableStyle GetDataGridTableStyleFromTable(Graphics oGridGraph, Font oGridFont, DataTable oDataTable, DataGridFormatFromTableCompute enuDataGridFrmtTbl)
        {
            DataGridTableStyle oDataGridTableStyle = new DataGridTableStyle();

            // Header clicks do not sort a grid that uses this style.
            oDataGridTableStyle.AllowSorting = false;
            oDataGridTableStyle.MappingName = oDataTable.TableName;

            #region If not exists rows then evaluate only from DataTypes or Columns Length

            // IF not exists at least one row into table and selected computed from "TableColumnFirstValue" then "TableColumnTypeLenght" must be selected!
            if (oDataTable.Rows.Count == 0 &&
                enuDataGridFrmtTbl == DataGridFormatFromTableCompute.TableColumnFirstValue)
            {
                // We must evaluate the length of the columns from the DataTypes!
                enuDataGridFrmtTbl = DataGridFormatFromTableCompute.TableColumnTypeLenght;
            }

            #endregion If not exists rows then evaluate only from DataTypes or Columns Length

            /// Repeat: Foreach column of the Data Table.
            foreach (DataColumn oColumn in oDataTable.Columns)
            {
                #region Find Needed Values

                // The column name is the fallback sample. It stays the sample in first-value mode
                // when the value's text is empty, and in any mode other than the two handled
                // below.
                string stColumnName = oColumn.ColumnName;
                string stColValueToFind = stColumnName;

                if (enuDataGridFrmtTbl == DataGridFormatFromTableCompute.TableColumnFirstValue)
                {
                    // Rows[0] exists here because an empty table was switched to type-length mode
                    // above. DBNull.Value.ToString() gives an empty string, so a null first value
                    // falls back to the column name.
                    string stFirstColValue = oDataTable.Rows[0][stColumnName].ToString();
                    if (stFirstColValue.Length > 0)
                    {
                        stColValueToFind = stFirstColValue;
                    }
                }
                else if (enuDataGridFrmtTbl == DataGridFormatFromTableCompute.TableColumnTypeLenght)
                {
                    // Type.GetTypeCode maps the column's CLR type to a TypeCode. Types without a
                    // code of their own, such as Guid or byte[], come back as TypeCode.Object and
                    // take the default branch.
                    switch (Type.GetTypeCode(oColumn.DataType))
                    {
                        // Char, Boolean, Byte, SByte and the default branch repeat 'G' once per
                        // header character, so the column is as wide as its name; for example, a
                        // column named "Flag" gets "GGGG".
                        case TypeCode.Char:
                            stColValueToFind = new string('G', stColumnName.Length);
                            break;
                        case TypeCode.String:
                            // A text column with MaxLength above 50 gets 51 characters so that it
                            // crosses the >50 test below. That test cuts the text back to 50 and
                            // turns the column multiline. A negative MaxLength counts as zero here,
                            // because new string rejects a negative count.
                            stColValueToFind = new string('G', oColumn.MaxLength > 50 ? 51 : Math.Max(oColumn.MaxLength, 0));
                            break;
                        case TypeCode.Boolean:
                            stColValueToFind = new string('G', stColumnName.Length);
                            break;
                        case TypeCode.DateTime:
                            // Date-time columns always get 17 characters, with no regard to
                            // culture or display format, because this method applies no format.
                            stColValueToFind = new string('G', 17);
                            break;
                        case TypeCode.Byte:
                            stColValueToFind = new string('G', stColumnName.Length);
                            break;
                        case TypeCode.SByte:
                            stColValueToFind = new string('G', stColumnName.Length);
                            break;
                        case TypeCode.Int16:
                            // Numeric types use runs of '7' sized by type: 7 for 16-bit, 14 for
                            // 32-bit, 26 for 64-bit integers, 15 for Single, and 25 for Double and
                            // Decimal. All of these stay under the 50-character cut below, so a
                            // numeric column in type-length mode is never made multiline.
                            stColValueToFind = new string('7', 7);
                            break;
                        case TypeCode.UInt16:
                            stColValueToFind = new string('7', 7);
                            break;
                        case TypeCode.Int32:
                            stColValueToFind = new string('7', 14);
                            break;
                        case TypeCode.UInt32:
                            stColValueToFind = new string('7', 14);
                            break;
                        case TypeCode.Int64:
                            stColValueToFind = new string('7', 26);
                            break;
                        case TypeCode.UInt64:
                            stColValueToFind = new string('7', 26);
                            break;
                        case TypeCode.Single:
                            stColValueToFind = new string('7', 15);
                            break;
                        case TypeCode.Double:
                            stColValueToFind = new string('7', 25);
                            break;
                        case TypeCode.Decimal:
                            stColValueToFind = new string('7', 25);
                            break;
                        // Default = TypeCode.Empty or Unknown!
                        default:
                            stColValueToFind = new string('G', stColumnName.Length);
                            break;
                    }
                }

                #endregion Find Needed Values

                // The type group decides the column kind and its alignment; the TypeCode switch
                // above only chooses the sample's length.
                VariableGroupType enuVarType = Field.GetVariableGroupType(oColumn.DataType);
                if (enuVarType == VariableGroupType.Boolean)
                {
                    #region Bool Column Type
                    /// BooL Column
                    DataGridBoolColumn oDataGridCol = new DataGridBoolColumn();
                    // MappingName must equal the DataColumn name for the grid to bind the column.
                    // The header shows the raw column name because this method has no
                    // descriptions.
                    oDataGridCol.MappingName = stColumnName;
                    oDataGridCol.HeaderText = stColumnName;
                    // Πλάτος πεδίου ανάλογα με το πλάτος της τιμής του πεδίου ή του header.
                    int nColWidth = oGridGraph.MeasureString(stColValueToFind, oGridFont).ToSize().Width + 5;
                    if (nColWidth < 50)
                    {
                        nColWidth = 50;
                    }
                    if (nColWidth > 400)
                    {
                        nColWidth = 400;
                    }
                    oDataGridCol.Width = nColWidth;
                    // Add the column to the grid.
                    oDataGridTableStyle.GridColumnStyles.Add(oDataGridCol);
                    #endregion Bool Column Type
                }
                else
                {
                    #region Text Column Type
                    /// Text Column with initial values..
                    DataGridTextBoxColumn oDataGridCol = new DataGridTextBoxColumn();
                    oDataGridCol.MappingName = stColumnName;
                    oDataGridCol.HeaderText = stColumnName;
                    // Πλάτος πεδίου ανάλογα με το πλάτος της τιμής του πεδίου ή του header
                    if (stColValueToFind.Length > 50)
                    {
                        // Only the first 50 characters are measured, so a long first value or the
                        // 51-character string sample is sized as 50. The editing text box becomes
                        // multiline, with a vertical scroll bar, Enter inserting new lines, and
                        // word wrap.
                        stColValueToFind = stColValueToFind.Substring(0, 50);
                        oDataGridCol.TextBox.Multiline = true;
                        oDataGridCol.TextBox.ScrollBars = ScrollBars.Vertical;
                        oDataGridCol.TextBox.AcceptsReturn = true;
                        oDataGridCol.TextBox.WordWrap = true;
                    }
                    // Text columns are measured with the column's own TextBox.Font, which may
                    // differ from the grid font used for bool columns. The 400-pixel cap below
                    // still holds after the 50-character cut, so a wide font cannot stretch a
                    // column past 400.
                    int nColWidth = oGridGraph.MeasureString(stColValueToFind, oDataGridCol.TextBox.Font).ToSize().Width + 5;
                    if (nColWidth < 50)
                    {
                        nColWidth = 50;
                    }
                    if (nColWidth > 400)
                    {
                        nColWidth = 400;
                    }
                    oDataGridCol.Width = nColWidth;
                    // Στοίχιση ανάλογα με τον τύπο του πεδίου.
                    if (enuVarType == VariableGroupType.Numeric ||
                        enuVarType == VariableGroupType.DateTime)
                    {
                        // Numeric and DateTime groups are right-aligned; every other group that
                        // reaches this branch is left-aligned.
                        oDataGridCol.Alignment = HorizontalAlignment.Right;
                    }
                    else
                    {
                        oDataGridCol.Alignment = HorizontalAlignment.Left;
                    }
                    // Add the column to the grid.
                    oDataGridTableStyle.GridColumnStyles.Add(oDataGridCol);
                    #endregion Text Column Type
                }
            }

            // The caller's Graphics is released here, which is why DataGridFormatFromTable passes
            // a fresh CreateGraphics result. Setting the parameter to null changes only this
            // method's local copy.
            oGridGraph.Dispose();
            oGridGraph = null;

            return oDataGridTableStyle;
        }

        #endregion DataGrid Settings Methodss

        #endregion Factory Methodss

        #region Private Instance Variables

        /// <summary>
        /// Private, so instances come only from CreateFormatInfo. The table is kept by reference,
        /// and this instance becomes its owner, since Dispose disposes it.
        /// </summary>
        [Obsolete("Στην θέση της ‘FormatInfo’ μπορεί να χρησιμοποιηθεί η ‘DBItemsFormat’ η οποία διαχειρίζεται και την περίπτωση που τα πεδία της βάσης δεδομένων είναι στα αγγλικά.")]
        private FormatInfo(System.Data.DataTable oFormatInfoTable)
        {
            // The flag starts false, so the first Dispose(true) call releases the table.
            rboDisposed = false;
            roFormatInfoTable = oFormatInfoTable;
        }

        /// <summary>
        /// The loaded format rows, which are found by field name through the source's primary key.
        /// The field is null after Dispose.
        /// </summary>
        private DataTable roFormatInfoTable;
        /// <summary>
        /// Set once the table has been released, so repeated Dispose calls do nothing.
        /// </summary>
        private bool rboDisposed;

        #endregion Private Instance Variables

        #region Properties

        /// <summary>
        /// Δομή DataTable που περιέχει την μορφοποίηση των πεδίων της βάσης δεδομένων.
        /// </summary>
        public DataTable FormatInfoTable
        {
            get
            {
                // The getter returns the field itself, so changes made through it are seen by
                // every later lookup on this instance.
                return roFormatInfoTable;
            }
        }

        /// <summary>
        /// Looks up a row by primary-key value with DataRowCollection.Find, which returns null when
        /// no row matches. Every string-based getter and every grid formatter relies on that null
        /// to report a missing field. String matching follows the table's CaseSensitive setting.
        /// </summary>
        public System.Data.DataRow FindFormatInfo(string stFindName)
        {
            System.Data.DataRow oRow = null;

            oRow = roFormatInfoTable.Rows.Find(stFindName);

            return oRow;
        }

        #endregion Properties

        #region Methodss
        /// <summary>
        /// Reads the description column straight from the row. A DBNull value makes the string cast
        /// throw InvalidCastException, so every row needs a value in this column.
        /// </summary>
        public string GetDescription(System.Data.DataRow pm_FormatInfoRow)
        {
            return (string)pm_FormatInfoRow["Περιγραφή"];
        }

        /// <summary>
        /// After a message box for a missing row, this returns an empty string, so a caller cannot
        /// tell a missing row from an empty description.
        /// </summary>
        public string GetDescription(string pm_FieldName)
        {
            System.Data.DataRow oFRow = FindFormatInfo(pm_FieldName);
            string stVal = "";
            if (oFRow == null)
            {
                MessageBox.Show(
                    string.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n(Format) του πεδίου '{0}'.",
                                   pm_FieldName, false),
                    "Μορφοποίηση (Format) Πεδίου.",
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                stVal = this.GetDescription(oFRow);
            }
            return stVal;
        }

        /// <summary>
        /// Unboxes the digit-count column as int. The stored value must be exactly an Int32: a
        /// boxed Int16 or Decimal makes the cast throw, and so does DBNull.
        /// </summary>
        public int GetLenOfDigit(System.Data.DataRow pm_FormatInfoRow)
        {
            return (int)pm_FormatInfoRow["Αριθμός Ψηφίων"];
        }

        /// <summary>
        /// -1 signals a missing row. GetDataGridTableStyle does not call this overload; it reads
        /// rows directly and falls back to 0.
        /// </summary>
        public int GetLenOfDigit(string pm_FieldName)
        {
            System.Data.DataRow oFRow = FindFormatInfo(pm_FieldName);
            int nVal = -1;
            if (oFRow == null)
            {
                MessageBox.Show(
                    string.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n(Format) του πεδίου '{0}'.",
                                   pm_FieldName, false),
                    "Μορφοποίηση (Format) Πεδίου.",
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                nVal = this.GetLenOfDigit(oFRow);
            }
            return nVal;
        }

        /// <summary>
        /// The decimals column follows the same unboxing rule as the digit-count column in
        /// GetLenOfDigit.
        /// </summary>
        public int GetLenOfDecimals(System.Data.DataRow pm_FormatInfoRow)
        {
            return (int)pm_FormatInfoRow["Αριθμός Δεκαδικών"];
        }

        /// <summary>
        /// -1 signals a missing row, the same value that GetLenOfDigit uses for one.
        /// </summary>
        public int GetLenOfDecimals(string pm_FieldName)
        {
            System.Data.DataRow oFRow = FindFormatInfo(pm_FieldName);
            int nVal = -1;
            if (oFRow == null)
            {
                MessageBox.Show(
                    string.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n(Format) του πεδίου '{0}'.",
                                   pm_FieldName, false),
                    "Μορφοποίηση (Format) Πεδίου.",
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                nVal = this.GetLenOfDecimals(oFRow);
            }
            return nVal;
        }

        /// <summary>
        /// Returns the stored format text; a DBNull in this column throws on the cast.
        /// </summary>
        public string GetFormat(System.Data.DataRow pm_FormatInfoRow)
        {
            return (string)pm_FormatInfoRow["Μορφοποίηση"];
        }

        /// <summary>
        /// Returns an empty string on a missing row, the same value the grid formatters treat as
        /// meaning no format.
        /// </summary>
        public string GetFormat(string pm_FieldName)
        {
            System.Data.DataRow oFRow = FindFormatInfo(pm_FieldName);
            string stVal = "";
            if (oFRow == null)
            {
                MessageBox.Show(
                    string.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n(Format) του πεδίου '{0}'.",
                                   pm_FieldName, false),
                    "Μορφοποίηση (Format) Πεδίου.",
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                stVal = this.GetFormat(oFRow);
            }
            return stVal;
        }

        /// <summary>
        /// Unboxes to bool, so the column must hold Boolean values and no DBNull.
        /// </summary>
        public bool GetAllowNull(System.Data.DataRow pm_FormatInfoRow)
        {
            return (bool)pm_FormatInfoRow["Αποδοχή Null"];
        }

        /// <summary>
        /// Returns false on a missing row, so a missing field reads as not allowing null.
        /// </summary>
        public bool GetAllowNull(string pm_FieldName)
        {
            System.Data.DataRow oFRow = FindFormatInfo(pm_FieldName);
            bool boVal = false;
            if (oFRow == null)
            {
                MessageBox.Show(
                    string.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n(Format) του πεδίου '{0}'.",
                                   pm_FieldName, false),
                    "Μορφοποίηση (Format) Πεδίου.",
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                boVal = this.GetAllowNull(oFRow);
            }
            return boVal;
        }

        /// <summary>
        /// Same bool unboxing rule as GetAllowNull.
        /// </summary>
        public bool GetRequired(System.Data.DataRow pm_FormatInfoRow)
        {
            return (bool)pm_FormatInfoRow["Υποχρεωτικό"];
        }

        /// <summary>
        /// Returns false on a missing row, so a missing field reads as not required.
        /// </summary>
        public bool GetRequired(string pm_FieldName)
        {
            System.Data.DataRow oFRow = FindFormatInfo(pm_FieldName);
            bool boVal = false;
            if (oFRow == null)
            {
                MessageBox.Show(
                    string.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n(Format) του πεδίου '{0}'.",
                                   pm_FieldName, false),
                    "Μορφοποίηση (Format) Πεδίου.",
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                boVal = this.GetRequired(oFRow);
            }
            return boVal;
        }

        /// <summary>
        /// Same bool unboxing rule as GetAllowNull.
        /// </summary>
        public bool GetVisible(System.Data.DataRow pm_FormatInfoRow)
        {
            return (bool)pm_FormatInfoRow["Ορατό"];
        }

        /// <summary>
        /// Returns false on a missing row. The grid formatters differ: DataGridViewFormat leaves
        /// such a column's visibility unchanged, and GetDataGridTableStyle shows it.
        /// </summary>
        public bool GetVisible(string pm_FieldName)
        {
            System.Data.DataRow oFRow = FindFormatInfo(pm_FieldName);
            bool boVal = false;
            if (oFRow == null)
            {
                MessageBox.Show(
                    string.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n(Format) του πεδίου '{0}'.",
                                   pm_FieldName, false),
                    "Μορφοποίηση (Format) Πεδίου.",
                    System.Windows.Forms.MessageBoxButtons.OK,
                    System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            else
            {
                boVal = this.GetVisible(oFRow);
            }
            return boVal;
        }

        #region DataGridView Settings Methodss

        /// <summary>
        /// Applies format rows to columns that already exist in a DataGridView, so it must run
        /// after the columns are generated or added. Each column is matched by DataPropertyName,
        /// not by Name. For a matched column it sets Visible, replaces the header only with a
        /// non-blank description, and sets alignment and format by value-type group. Each unmatched
        /// column raises its own message box and is left as it was.
        /// </summary>
        public void DataGridViewFormat(System.Windows.Forms.DataGridView pm_GView)
        {
            foreach (System.Windows.Forms.DataGridViewColumn oGViewCol in pm_GView.Columns)
            {
                string stGViewColName = oGViewCol.DataPropertyName;
                string stDesc = "";
                string stFormat = "";
                bool boVisible = true;

                System.Data.DataRow oFormatInfoRow = this.FindFormatInfo(stGViewColName);
                if (oFormatInfoRow == null)
                {
                    MessageBox.Show(
                        string.Format("Δεν βρέθηκε καταχώρηση για την μορφοποίηση (Format) του πεδίου '{0}'.",
                                       stGViewColName, false),
                        "Μορφοποίηση (Format) Πεδίου.",
                        System.Windows.Forms.MessageBoxButtons.OK,
                        System.Windows.Forms.MessageBoxIcon.Exclamation);
                }
                else
                {
                    // Description, format and visibility are read together. A DBNull in any of the
                    // three throws here, and the remaining columns are not formatted.
                    stDesc = this.GetDescription(oFormatInfoRow);
                    stFormat = this.GetFormat(oFormatInfoRow);
                    boVisible = this.GetVisible(oFormatInfoRow);
                    oGViewCol.Visible = boVisible;
                    // A blank or all-space description keeps the existing header text, such as the
                    // one generated from the property name.
                    if (stDesc.Trim().Length != 0)
                    {
                        oGViewCol.HeaderText = stDesc;
                    }
                    // The group comes from the grid column's ValueType, not from the data source's
                    // schema.
                    VariableGroupType enuVgType = Field.GetVariableGroupType(oGViewCol.ValueType);
                    switch (enuVgType)
                    {
                        // Boolean columns, and any group not listed, keep their current cell
                        // style.
                        case VariableGroupType.Boolean:
                            break;
                        case VariableGroupType.Numeric:
                            oGViewCol.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight;
                            // Numeric and DateTime columns get the format even when it is empty,
                            // which clears any earlier DefaultCellStyle.Format. String columns
                            // below take it only when it is not blank.
                            oGViewCol.DefaultCellStyle.Format = stFormat;
                            break;
                        case VariableGroupType.DateTime:
                            oGViewCol.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight;
                            oGViewCol.DefaultCellStyle.Format = stFormat;
                            break;
                        case VariableGroupType.String:
                            oGViewCol.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
                            if (stFormat.Trim().Length > 0)
                            {
                                oGViewCol.DefaultCellStyle.Format = stFormat;
                            }
                            break;
                        default:
                            break;
                    }
                }
            }
        }

        /// <summary>
        /// Uses the same matching and the same alignment and format rules as DataGridViewFormat,
        /// but leaves Visible and HeaderText untouched. The missing-row message appears only when
        /// pm_DspMessIfNoFieldFound is true, which suits grids whose columns are partly absent from
        /// the format table.
        /// </summary>
        public void DataGridViewFormatOnly(
            System.Windows.Forms.DataGridView pm_GView,
            bool pm_DspMessIfNoFieldFound)
        {
            foreach (System.Windows.Forms.DataGridViewColumn oGViewCol in pm_GView.Columns)
            {
                string stGViewColName = oGViewCol.DataPropertyName;
                string stFormat = "";

                System.Data.DataRow oFormatInfoRow = FindFormatInfo(stGViewColName);
                if (oFormatInfoRow == null)
                {
                    if (pm_DspMessIfNoFieldFound)
                    {
                        MessageBox.Show(
                            string.Format("Δεν βρέθηκε καταχώρηση για την μορφοποίηση (Format) του πεδίου '{0}'.",
                                           stGViewColName, false),
                            "Μορφοποίηση (Format) Πεδίου.",
                            System.Windows.Forms.MessageBoxButtons.OK,
                            System.Windows.Forms.MessageBoxIcon.Exclamation);
                    }
                }
                else
                {
                    // Only the format column is read here, so a DBNull description or visibility
                    // value does not throw in this method.
                    stFormat = this.GetFormat(oFormatInfoRow);
                    VariableGroupType enuVgType = Field.GetVariableGroupType(oGViewCol.ValueType);
                    switch (enuVgType)
                    {
                        case VariableGroupType.Boolean:
                            break;
                        case VariableGroupType.Numeric:
                            oGViewCol.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight;
                            oGViewCol.DefaultCellStyle.Format = stFormat;
                            break;
                        case VariableGroupType.DateTime:
                            oGViewCol.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight;
                            oGViewCol.DefaultCellStyle.Format = stFormat;
                            break;
                        case VariableGroupType.String:
                            oGViewCol.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
                            if (stFormat.Trim().Length > 0)
                            {
                                oGViewCol.DefaultCellStyle.Format = stFormat;
                            }
                            break;
                        default:
                            break;
                    }
                }
            }
        }

        #endregion DataGridView Settings Methodss

        #region DataGrid Settings Methodss

        /// <summary>
        /// Builds a style from this instance's format rows and adds it to the grid. oDataTable
        /// supplies the columns and their types, while widths, headers and formats come from the
        /// rows. The CreateGraphics result is disposed inside GetDataGridTableStyle.
        /// </summary>
        public void DataGridFormat(System.Windows.Forms.DataGrid oDataGrid, DataTable oDataTable)
        {
            oDataGrid.TableStyles.Add(GetDataGridTableStyle(oDataGrid.CreateGraphics(), oDataGrid.Font, oDataTable));
        }

        /// <summary>
        /// Walks oDataTable's columns in order and makes one column style for each, combining the
        /// column's CLR type with its format row. Invisible fields still get a column style, with
        /// width 0, so their mapping stays in place. Boolean, Numeric, DateTime and String groups
        /// each have their own sizing rule; any other group gets a plain 50-pixel text column.
        /// oGridGraph is disposed before returning.
        /// </summary>
        public DataGridTableStyle GetDataGridTableStyle(Graphics oGridGraph, Font oGridFont, DataTable oDataTable)
        {
            DataGridTableStyle oDataGridTableStyle = new DataGridTableStyle();

            oDataGridTableStyle.AllowSorting = false;
            oDataGridTableStyle.MappingName = oDataTable.TableName;

            foreach (DataColumn oColumn in oDataTable.Columns)
            {
                // Defaults used when a field has no format row: the header falls back to the
                // column name, digits, decimals and format are zero or empty, and the column is
                // shown.
                string stColName = oColumn.ColumnName;
                string stDesc = "";
                int nLenOfDigit = 0;
                int nLenOfDecimals = 0;
                string stFormat = "";
                bool boVisible = true;

                System.Data.DataRow oFormatInfoRow = FindFormatInfo(stColName);
                if (oFormatInfoRow == null)
                {
                    MessageBox.Show(
                        string.Format("Δεν βρέθηκε καταχώρηση για την μορφοποίηση (Format) του πεδίου '{0}'.",
                                       stColName, false),
                        "Μορφοποίηση (Format) Πεδίου.",
                        System.Windows.Forms.MessageBoxButtons.OK,
                        System.Windows.Forms.MessageBoxIcon.Exclamation);
                }
                else
                {
                    // Every format column of the row is read, so a DBNull or wrongly typed value
                    // in any of them throws, even for groups that never use it, such as digit
                    // counts on a String column.
                    stDesc = GetDescription(oFormatInfoRow);
                    nLenOfDigit = GetLenOfDigit(oFormatInfoRow);
                    nLenOfDecimals = GetLenOfDecimals(oFormatInfoRow);
                    stFormat = GetFormat(oFormatInfoRow);
                    boVisible = GetVisible(oFormatInfoRow);
                }
                // An empty description, from a missing row or empty text, uses the column name as
                // the header. Unlike DataGridViewFormat, a description made only of spaces is kept
                // here.
                if (stDesc.Length == 0)
                {
                    stDesc = stColName;
                }

                VariableGroupType enuVgType = Field.GetVariableGroupType(oColumn.DataType);
                switch (enuVgType)
                {
                    case VariableGroupType.Boolean:
                        /// BooL Column
                        DataGridBoolColumn oDataBoolCol = new DataGridBoolColumn();
                        oDataBoolCol.MappingName = stColName;
                        oDataBoolCol.HeaderText = stDesc;
                        if (boVisible)
                        {
                            // Bool columns are sized to the header text plus 5 pixels, with no
                            // minimum or maximum.
                            oDataBoolCol.Width = oGridGraph.MeasureString(stDesc, oGridFont).ToSize().Width + 5;
                        }
                        else
                        {
                            oDataBoolCol.Width = 0;
                        }
                        // Add the column to the grid.
                        oDataGridTableStyle.GridColumnStyles.Add(oDataBoolCol);
                        break;
                    case VariableGroupType.Numeric:
                        /// Numeric Column
                        DataGridTextBoxColumn oDataNumCol = new DataGridTextBoxColumn();
                        oDataNumCol.MappingName = stColName;
                        oDataNumCol.HeaderText = stDesc;
                        oDataNumCol.Alignment = HorizontalAlignment.Right;
                        //
                        //  Sample: [nLenOfDigit|nLenOfDecimals] oo = [12|5]
                        //      999999999999,22222.33333

                        //  (nDigitLen + nDigitLen/3) = digits plus sepathate char ','
                        //      nDigitLen = 3
                        //      3 + 3/3 = 4 => ('nnn,')
                        //      nDigitLen = 7
                        //      7 + 7/3 = 9 => 7[(7/3)=2]['nnnnn,']
                        //      nDigitLen = 10
                        //      10 + 10/3 = 13 => 10[(10/3)=3]['nnnnnnn,']
                        //      nDigitLen = 11
                        //      11 + 11/3 = 14 => 11[(11/3)=3]['nnnnnnnnn,']
                        nLenOfDigit += nLenOfDigit / 3;
                        //  Max len: + decimals position
                        nLenOfDigit += nLenOfDecimals;
                        //  Max len:  + 3
                        nLenOfDigit += 3;
                        //
                        int nByteLen = stFormat.Length;

                        // Worked example: 12 digits, 5 decimals and the format "#,##0.00" (8
                        // characters). The steps above give 12 + 12/3 = 16, plus 5 = 21, plus 3 =
                        // 24. The format's 8 is below 24, so nByteLen becomes 24, then 26 after
                        // the +2 below, and the width is that of 26 '7's in the text box font.
                        if (nByteLen > 0)
                        {
                            // The format is applied only when it is non-empty, so an empty entry
                            // keeps the column's default format.
                            oDataNumCol.Format = stFormat;
                        }
                        if (nByteLen < nLenOfDigit)
                        {
                            nByteLen = nLenOfDigit;
                        }
                        //Another 2 Because of the GroupSeparator(1000Th) reprezetation!!!
                        nByteLen += 2;
                        // With non-negative counts, this happens only when digits and decimals are
                        // 0 and the format has at most 3 characters: 3 + 2 = 5 is raised to 10. A
                        // field with 1 digit already reaches 6 and keeps it.
                        if (nByteLen < 6)
                        {
                            nByteLen = 10;
                        }
                        if (boVisible)
                        {
                            string stColumnWidthStr = new String('7', nByteLen);
                            SizeF oPrimaryTextSizeF = oGridGraph.MeasureString(stColumnWidthStr, oDataNumCol.TextBox.Font);
                            Size oPrimaryTextSize = oPrimaryTextSizeF.ToSize();
                            // Numeric widths get neither the +5 padding nor the 50..400 clamp used
                            // for text columns.
                            int nColWidth = oPrimaryTextSize.Width;
                            oDataNumCol.Width = nColWidth;
                        }
                        else
                        {
                            // Width 0 hides the column but keeps its MappingName in the style.
                            oDataNumCol.Width = 0;
                        }
                        // Add the column to the grid.
                        oDataGridTableStyle.GridColumnStyles.Add(oDataNumCol);
                        break;
                    case VariableGroupType.DateTime:
                        /// DateTime Column
                        DataGridTextBoxColumn oDataDateCol = new DataGridTextBoxColumn();
                        oDataDateCol.MappingName = stColName;
                        oDataDateCol.HeaderText = stDesc;
                        oDataDateCol.Alignment = HorizontalAlignment.Right;
                        // nByteLen was declared in the Numeric case. C# scopes it to the whole
                        // switch block, so this case assigns it before use, and putting that
                        // declaration inside braces would stop this line compiling.
                        nByteLen = stFormat.Length;
                        if (nByteLen > 0)
                        {
                            oDataDateCol.Format = stFormat;
                        }
                        // For dates nLenOfDigit is the raw digit count from the row, since only
                        // the Numeric case adjusts it. For example, the format "dd/MM/yyyy HH:mm"
                        // (16 characters) with 0 digits gives 16 '7's, and an empty format gives
                        // the minimum of 10.
                        if (nByteLen < nLenOfDigit)
                        {
                            nByteLen = nLenOfDigit;
                        }
                        if (nByteLen < 10)
                        {
                            nByteLen = 10;
                        }
                        if (boVisible)
                        {
                            string stColumnWidthStr = new String('7', nByteLen);
                            SizeF oPrimaryTextSizeF = oGridGraph.MeasureString(stColumnWidthStr, oDataDateCol.TextBox.Font);
                            Size oPrimaryTextSize = oPrimaryTextSizeF.ToSize();
                            int nColWidth = oPrimaryTextSize.Width;
                            // As with numeric columns, no padding or clamp is added to the
                            // measured width.
                            oDataDateCol.Width = nColWidth;
                        }
                        else
                        {
                            oDataDateCol.Width = 0;
                        }
                        // Add the column to the grid.
                        oDataGridTableStyle.GridColumnStyles.Add(oDataDateCol);

                        break;
                    case VariableGroupType.String:
                        /// Text Column with initial values.
                        DataGridTextBoxColumn oDataTxtCol = new DataGridTextBoxColumn();
                        oDataTxtCol.MappingName = stColName;
                        oDataTxtCol.HeaderText = stDesc;
                        oDataTxtCol.Alignment = HorizontalAlignment.Left;
                        // MaxLength comes from the table schema and counts as zero when negative,
                        // since new string below rejects a negative count. Anything over 50 is
                        // capped at 50 and switches the editor to multiline.
                        nByteLen = Math.Max(oColumn.MaxLength, 0);
                        if (nByteLen > 50)
                        {
                            nByteLen = 50;
                            oDataTxtCol.TextBox.Multiline = true;
                            oDataTxtCol.TextBox.ScrollBars = ScrollBars.Vertical;
                            oDataTxtCol.TextBox.AcceptsReturn = true;
                            oDataTxtCol.TextBox.WordWrap = true;
                        }
                        // A non-empty format replaces the MaxLength-based length, whether longer
                        // or shorter, and even past 50. The multiline setting decided from
                        // MaxLength stays as it is. For example, MaxLength 200 with the format
                        // "@@@@" gives a multiline editor sized from a 4-character sample, which
                        // the minimum then raises to 50 pixels.
                        if (stFormat.Length > 0)
                        {
                            nByteLen = stFormat.Length;
                            oDataTxtCol.Format = stFormat;
                        }
                        if (boVisible)
                        {
                            string stColumnWidthStr = new String('G', nByteLen);
                            // String columns get +5 padding and a 50-pixel minimum but no maximum.
                            // With MaxLength at the DataColumn default of -1 and no format, the
                            // sample is empty and the width falls to the 50-pixel minimum.
                            int nColWidth = oGridGraph.MeasureString(stColumnWidthStr, oDataTxtCol.TextBox.Font).ToSize().Width + 5;
                            if (nColWidth < 50)
                            {
                                nColWidth = 50;
                            }
                            oDataTxtCol.Width = nColWidth;
                        }
                        else
                        {
                            oDataTxtCol.Width = 0;
                        }
                        // Add the column to the grid.
                        oDataGridTableStyle.GridColumnStyles.Add(oDataTxtCol);
                        break;
                    default:
                        /// Text Column No initial values
                        DataGridTextBoxColumn oDataErrCol = new DataGridTextBoxColumn();
                        oDataErrCol.MappingName = stColName;
                        oDataErrCol.HeaderText = stDesc;
                        if (boVisible)
                        {
                            oDataErrCol.Width = 50;
                        }
                        else
                        {
                            oDataErrCol.Width = 0;
                        }
                        // Add the column to the grid.
                        oDataGridTableStyle.GridColumnStyles.Add(oDataErrCol);
                        break;
                }
            }

            // As in the static builder, the Graphics passed in is disposed here and must not be
            // reused by the caller.
            oGridGraph.Dispose();
            oGridGraph = null;

            return oDataGridTableStyle;
        }

        #endregion DataGrid Settings Methodss

        #endregion Methodss

        #region IDisposable Members

        /// <summary>
        /// Disposes the loaded table through Dispose(true), then tells the garbage collector not to
        /// run a finaliser for this object.
        /// </summary>
        public void Dispose()
        {
            this.Dispose(true);
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Only the true path does anything: it disposes the table, clears the reference and sets
        /// the flag. A call with false neither releases the table nor marks the instance disposed.
        /// After disposal FindFormatInfo dereferences a null table, so every lookup and every
        /// instance grid formatter throws NullReferenceException.
        /// </summary>
        protected virtual void Dispose(bool bDisposAll)
        {
            if (!rboDisposed)
            {
                if (bDisposAll)
                {
                    roFormatInfoTable.Dispose();
                    roFormatInfoTable = null;
                    // The flag is set only after the table has been released, so a second
                    // Dispose(true) skips the already-null table.
                    rboDisposed = true;
                }
            }
        }

        #endregion
    }
}
