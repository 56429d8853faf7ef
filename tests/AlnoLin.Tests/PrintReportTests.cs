/*
 * Prints a three-row DataSet to a text file through a layout saved as XML and checks the
 * characters laid out on each page, then checks that Dimension keeps one side when the other is
 * set in millimetres and that disposing the layout collections leaves null in their slots. The
 * print test writes into its own temporary folder and removes it afterwards.
 */
using System;
using System.Data;
using System.IO;
using System.Text;
using AlnoLin.Printing;
using Xunit;

namespace AlnoLin.Tests
{
    public class PrintReportTests
    {
        /// <summary>
        /// A layout saved the way the layout editor saves it (Page, ReportItems and UserColumns
        /// tables with their schema): a header text and two detail lines of an invoice's items.
        /// </summary>
        private static string WriteLayout(string folder)
        {
            var page = new PageSetup(827, 1169, false);
            var items = new ReportItemsCollection();
            AddItem(items, "Title", ReportItemSource.Text, "", "ΤΙΜΟΛΟΓΙΟ", 0, 100, 0, 14f, ReportItemPrint.PrintAsReportHeader);
            AddItem(items, "Code1", ReportItemSource.Field, "Lines", "Code", 1, 0, 50, 10f, ReportItemPrint.PrintAlways);
            AddItem(items, "Qty1", ReportItemSource.Field, "Lines", "Qty", 1, 200, 50, 8f, ReportItemPrint.PrintAlways);
            AddItem(items, "Code2", ReportItemSource.Field, "Lines", "Code", 2, 0, 67, 10f, ReportItemPrint.PrintAlways);
            AddItem(items, "Qty2", ReportItemSource.Field, "Lines", "Qty", 2, 200, 67, 8f, ReportItemPrint.PrintAlways);

            var layout = new DataSet("PrintReport");
            // Each table is taken with its schema, and WriteSchema keeps that schema in the XML
            // next to the rows.
            layout.Tables.Add(page.GetPageDataTable(true));
            layout.Tables.Add(items.GetItemsDataTable(true));
            layout.Tables.Add(new UserColumnCollection().GetUserColumnsDataTable(true));
            string fileName = Path.Combine(folder, "invoice.xml");
            layout.WriteXml(fileName, XmlWriteMode.WriteSchema);
            return fileName;
        }

        private static void AddItem(ReportItemsCollection items, string name, ReportItemSource source, string table,
            string value, int detailLine, int x, int y, float fontSize, ReportItemPrint print)
        {
            var item = new ReportItem(0, 0, source);
            item.Name = name;
            item.TableName = table;
            item.SourceValue = value;
            item.DetailLine = detailLine;
            item.Location.HorizontalActual = x;
            item.Location.VerticalActual = y;
            item.Size.HorizontalActual = 150;
            item.Size.VerticalActual = 16;
            item.FontName = "Courier New";
            item.FontSize = fontSize;
            item.Print = print;
            items.Add(item);
        }

        [Fact]
        public void PrintToFileLaysTheDataSetOutOnTheLayoutWithTheSizeCodes()
        {
            string folder = Path.Combine(Path.GetTempPath(), "alnolin-print-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            try
            {
                var data = new DataSet();
                DataTable lines = data.Tables.Add("Lines");
                lines.Columns.Add("Code", typeof(string));
                lines.Columns.Add("Qty", typeof(int));
                lines.Rows.Add("A-100", 3);
                lines.Rows.Add("B-200", 7);
                lines.Rows.Add("C-300", 1);

                var report = new PrintReport();
                report.ReportFileNames = new[] { WriteLayout(folder) };
                report.NumberΟfCopies = 1;
                report.CopyDescriptions = new[] { "Πρωτότυπο" };
                report.PrintToFile = true;
                report.FileNameToPrint = Path.Combine(folder, "invoice.prn");

                Assert.True(report.Print(data));

                // The output is read in code page 737 so the Greek title compares equal, and split
                // into pages on each form feed.
                string[] pages = File.ReadAllText(report.FileNameToPrint, Encoding.GetEncoding(737)).Split('\f');
                Assert.Equal(3, pages.Length);   // two pages of two lines, each ended by a form feed
                string[] first = pages[0].Split(new[] { "\r\n" }, StringSplitOptions.None);
                // Horizontal positions map to columns at ten units each: x 100 gives 10 leading
                // spaces, and x 200 puts Qty at column 20, after the five-character code and 15
                // spaces.
                Assert.Equal(new string(' ', 10) + "\u000eΤΙΜΟΛΟΓΙΟ\u0014", first[0]);
                Assert.Equal("A-100" + new string(' ', 15) + "\u000f3\u0012", first[3]);
                Assert.Equal("B-200" + new string(' ', 15) + "\u000f7\u0012", first[4]);
                Assert.Contains("C-300", pages[1]);
                // The report header appears on the first page only.
                Assert.DoesNotContain("ΤΙΜΟΛΟΓΙΟ", pages[1]);
            }
            finally
            {
                Directory.Delete(folder, true);
            }
        }

        [Fact]
        public void SettingOneSideInMillimetresKeepsTheOtherSide()
        {
            var size = new Dimension(829, 1100);
            size.SetHorizontalMetricUnitValue(200f, GraphicsMetricUnit.Millimeters);
            // Setting the width in millimetres leaves the height at 1100, and setting the height
            // leaves the width at 829.
            Assert.Equal(1100, size.VerticalActual);

            size = new Dimension(829, 1100);
            size.SetVerticalMetricUnitValue(280f, GraphicsMetricUnit.Millimeters);
            Assert.Equal(829, size.HorizontalActual);
        }

        [Fact]
        public void DisposingTheLayoutCollectionsClearsTheirSlots()
        {
            var items = new ReportItemsCollection();
            items.Add(new ReportItem(0, 0, ReportItemSource.Text));
            items.Dispose();
            // After Dispose the indexer still answers for slot 0, with null.
            Assert.Null(items[0]);

            var columns = new UserColumnCollection();
            columns.Add(new UserColumn("Total"));
            columns.Dispose();
            Assert.Null(columns[0]);

            var printItems = new PrintItemCollection();
            printItems.Add("Title");
            printItems.Dispose();
            Assert.Null(printItems[0]);
        }
    }
}
