using System;
using System.IO;
using System.Reflection;
using AlnoLin.Data;
using AlnoLin.WinControls;
using Xunit;

namespace AlnoLin.Tests
{
    public class SelectRowTests
    {
        /// <summary>
        /// An Access file (the OLE DB stand-in's SQLite file) read through the library's adapter; the
        /// control is not placed on a shown form, only its drop-down grid is shown.
        /// </summary>
        [Fact]
        public void TypingTheStartOfANameFindsTheMatchingCustomersInTheSortOrderAndMarksTheFirstInTheGrid()
        {
            WithCustomers((customers, select) =>
            {
                customers.BindSorts.Add("Id", SortOrder.Descending);
                select.FindWithEnyKey = true;
                select.ShowGrid();
                select.Text = "Παπ";

                Assert.Equal("SELECT * FROM Customers WHERE (Name LIKE 'Παπ%') ORDER BY Id DESC", customers.IReadAdapter.ExecSelectText);
                Assert.Equal(new object[] { 3, 1 }, new[] { customers.DataTable.Rows[0]["Id"], customers.DataTable.Rows[1]["Id"] });
                Assert.Equal(2, select.Grid.VisibleRowCount);
                Assert.True(select.Grid.IsSelected(0));
            });
        }

        /// <summary>
        /// In search-on-Enter mode the first Down searches with the typed text and the next Down
        /// moves to the next row found.
        /// </summary>
        [Fact]
        public void DownSearchesOnceAfterTypingAndThenMovesToTheNextRow()
        {
            WithCustomers((customers, select) =>
            {
                select.ShowGrid();
                select.Text = "Παπ";
                MethodInfo keyDown = typeof(System.Windows.Forms.Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic);
                keyDown.Invoke(select.LabelBox.TextBox, new object[] { new System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Down) });
                Assert.Equal(2, customers.DataTable.Rows.Count);
                Assert.Equal(0, customers.Position);

                keyDown.Invoke(select.LabelBox.TextBox, new object[] { new System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Down) });
                Assert.Equal(1, customers.Position);
            });
        }

        /// <summary>
        /// Three customers in a new Access file, bound to a SelectRow that finds by Name.
        /// </summary>
        private static void WithCustomers(Action<BindTable, SelectRow> job)
        {
            string folder = Path.Combine(Path.GetTempPath(), "alnolin-selectrow-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            string file = Path.Combine(folder, "customers.mdb");
            File.WriteAllBytes(file, new byte[0]);   // the stand-in opens an existing file only
            var connection = new OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + file);
            connection.Open();
            try
            {
                new OleDbCommand("CREATE TABLE Customers (Id INTEGER PRIMARY KEY, Name TEXT)", connection).ExecuteNonQuery();
                foreach (string row in new[] { "1, 'Παπαδόπουλος'", "2, 'Νικολάου'", "3, 'Παππάς'" })
                    new OleDbCommand("INSERT INTO Customers (Id, Name) VALUES (" + row + ")", connection).ExecuteNonQuery();

                BindTable customers = BindTable.CreateBindTable("Customers", "SELECT * FROM Customers", connection);
                using (var select = new SelectRow())
                {
                    select.BindTable = customers;
                    select.StartDisplay();
                    select.FindFieldName = "Name";
                    job(customers, select);
                }
            }
            finally
            {
                connection.Close();
                Directory.Delete(folder, true);
            }
        }
    }
}
