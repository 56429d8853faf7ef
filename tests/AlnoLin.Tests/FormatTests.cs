/*
 * Checks FieldEdit and FieldEditCollection under a Greek culture, the text written for SQL Server
 * when a date, bit or time column is compared as text, the writing of edit values and nulls into a
 * DataRow, and a grid column width computed from a table's column type.
 */
using System;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Threading;
using System.Windows.Forms;
using AlnoLin.General;
using AlnoLin.General.Format;
using Xunit;

namespace AlnoLin.Tests
{
    public class FormatTests
    {
        [Fact]
        public void FieldEditShowsItsTypedValueFormattedAndFindsTheRequiredEmptyField()
        {
            CultureInfo saved = Thread.CurrentThread.CurrentCulture;
            // Greek uses a comma as decimal separator, so "12,5" reads as 12.5 and is shown back
            // with a comma.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("el-GR");
            try
            {
                var edits = new FieldEditCollection();
                FieldEdit price = edits.Add("Price", new TextBox(), TypeCode.Decimal);
                price.LenOfDecimalDigits = 3;
                price.SetValue("12,5");
                Assert.Equal(12.5m, price.GetValue());
                // With LenOfDecimalDigits at 3 the box text is padded to three decimals.
                Assert.Equal("12,500", price.TextBox.Text);

                FieldEdit name = edits.Add("Name", new TextBox(), TypeCode.String);
                name.Action = FieldEditAction.MustHaveNonEmptyValue;
                name.SetValue("");
                // Name is the second edit added, so its index 1 is returned while it is empty, and
                // -1 once it has text.
                Assert.Equal(1, edits.DisallowedEmptyValue(false));

                name.SetValue("Παπαδόπουλος");
                Assert.Equal(-1, edits.DisallowedEmptyValue(false));
            }
            finally
            {
                Thread.CurrentThread.CurrentCulture = saved;
            }
        }

        [Fact]
        public void SqlServerLikeValuesAreWrittenAsTheColumnConvertedToText()
        {
            var at = new DateTime(2024, 3, 5, 14, 5, 9);
            // CONVERT(NVARCHAR, col, 103) + ' ' + CONVERT(NVARCHAR, col, 108)
            Assert.Equal("N'05/03/2024 14:05:09'", FDateTime.ToSqlString(at, AlnoLin.Data.ProviderType.MsSqlClient, true));
            // CONVERT(NVARCHAR, col) of a datetime: style 0, mon dd yyyy hh:miAM
            Assert.Equal("N'Mar  5 2024  2:05PM'", AlnoLin.General.Convert.ToSqlValue(at, AlnoLin.Data.ProviderType.MsSqlClient, true));
            // CONVERT(NVARCHAR, col) of a bit
            Assert.Equal("N'1'", FBool.ToSqlString(true, AlnoLin.Data.ProviderType.MsSqlClient, true));
            // Style 108 gives hh:mi:ss, and NVARCHAR(5) keeps only the hh:mi part.
            Assert.Equal("CONVERT(NVARCHAR(5), Start, 108)", FTime.ToSqlFieldName("Start", AlnoLin.Data.ProviderType.MsSqlClient, true));
        }

        [Fact]
        public void FieldEditsBuiltFromTableColumnsWriteTheirTextAndTheirNullBackToTheRow()
        {
            var table = new DataTable("Items");
            table.Columns.Add("Name", typeof(string));
            table.Columns.Add("Price", typeof(decimal));
            var edits = new FieldEditCollection();
            // These overloads take the table's DataColumn in place of a TypeCode.
            FieldEdit name = edits.Add("Name", new TextBox(), table.Columns["Name"]);
            FieldEdit price = edits.Add("Price", new TextBox(), table.Columns["Price"]);
            name.SetValue("Παπαδόπουλος");
            price.SetNull();
            // LenOfDecimalDigits is changed after SetNull; the row below still receives DBNull,
            // not a zero.
            price.LenOfDecimalDigits = 4;

            // The new row is never added to the table; WriteValuesTo fills it while it is
            // detached.
            DataRow row = table.NewRow();
            edits.WriteValuesTo(row, false, false);
            Assert.Equal("Παπαδόπουλος", row["Name"]);
            Assert.Equal(DBNull.Value, row["Price"]);
        }

        [Fact]
        public void GridStyleIsBuiltForATextColumnWithNoLengthLimit()
        {
            var table = new DataTable("Items");
            table.Columns.Add("Name", typeof(string));
            // The bitmap exists only to provide a Graphics object for the call.
            using (var bitmap = new Bitmap(10, 10))
            {
                DataGridTableStyle style = FormatInfo.GetDataGridTableStyleFromTable(Graphics.FromImage(bitmap),
                    SystemFonts.DefaultFont, table, DataGridFormatFromTableCompute.TableColumnTypeLenght);
                // A string column left with the default MaxLength of -1 gets the width 50 here.
                Assert.Equal(50, style.GridColumnStyles["Name"].Width);
            }
        }
    }
}
