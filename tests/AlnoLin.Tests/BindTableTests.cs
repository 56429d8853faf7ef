/*
 * Checks the SQL text a BindTable builds from its BindFilters and BindSorts: a related parent's
 * filter becomes an IN subquery, a rejected operator leaves nothing behind, and a date keeps its
 * Gregorian year under any thread calendar.
 */
using System;
using System.Globalization;
using System.Threading;
using AlnoLin.Data;
using Xunit;

namespace AlnoLin.Tests
{
    public class BindTableTests
    {
        [Fact]
        public void InvoicesBuildTheirWhereFromTheirFiltersAndTheFilteredCustomersAndTheirOrderFromTheSorts()
        {
            var data = new BindDataSet("Sales");
            var customers = new BindTable("Customers", "SELECT * FROM Customers");
            // Only the parent gets a DBDataTableName here; the expected subquery below selects
            // from Customers.
            customers.IReadAdapter.DBDataTableName = "Customers";
            customers.DataTable.Columns.Add("Id", typeof(int));
            customers.DataTable.Columns.Add("Name", typeof(string));
            var invoices = new BindTable("Invoices", "SELECT * FROM Invoices");
            invoices.DataTable.Columns.Add("No", typeof(int));
            invoices.DataTable.Columns.Add("CustomerId", typeof(int));
            invoices.DataTable.Columns.Add("Total", typeof(decimal));
            data.BindTables.Add(customers);
            data.BindTables.Add(invoices);
            // This relation from Customers.Id to Invoices.CustomerId turns the name filter on
            // customers into the CustomerId IN subquery of the invoices.
            data.BindRelations.Add("CustomerInvoices", customers.DataTable.Columns["Id"], invoices.DataTable.Columns["CustomerId"]);

            customers.BindFilters.Add("Name").Add("AND", "LIKE", "Παπ%");
            invoices.BindFilters.Add("Total").Add("AND", ">=", 100.5m);
            invoices.BindSorts.Add("No", SortOrder.Descending);
            invoices.BindSorts.Add("Total");

            // The parent's clause comes first and the invoice's own filter second, each in
            // parentheses and joined by AND; the Greek text is written as an N'' literal and
            // 100.5m as 100.5.
            Assert.Equal("(CustomerId IN (SELECT Id FROM Customers WHERE (Name LIKE N'Παπ%'))) AND (Total >= 100.5)",
                invoices.GetSqlFiltersCurrentAndParentRelations());
            // The sort added without an order is written with no direction keyword.
            Assert.Equal("No DESC, Total", invoices.GetSqlSorts());
        }

        [Fact]
        public void AConditionWithARejectedOperatorLeavesNoPartBehindForTheNextCondition()
        {
            var customers = new BindTable("Customers", "SELECT * FROM Customers");
            customers.DataTable.Columns.Add("Name", typeof(string));
            var name = customers.BindFilters.Add("Name");

            // After the rejected != the OR condition is the first and only one, so no connector
            // appears in its text.
            Assert.Throws<ArgumentException>(() => name.Add("AND", "!=", "Παπ%"));
            name.Add("OR", "LIKE", "Παπ%");

            Assert.Equal(1, name.Count);
            Assert.Equal("Name LIKE N'Παπ%'", name.GetSqlFilters(false));
        }

        [Fact]
        public void ADateFilterKeepsTheGregorianYearUnderAnotherCalendar()
        {
            CultureInfo saved = Thread.CurrentThread.CurrentCulture;
            // Thai culture's default calendar is the Buddhist one, where 2024 is the year 2567.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("th-TH");
            try
            {
                var invoices = new BindTable("Invoices", "SELECT * FROM Invoices");
                invoices.DataTable.Columns.Add("Issued", typeof(DateTime));
                invoices.BindFilters.Add("Issued").Add("AND", ">=", new DateTime(2024, 3, 5));

                Assert.Equal("(Issued >= CONVERT(DATETIME, '2024-03-05 00:00:00', 102))", invoices.GetSqlFilters(false));
            }
            finally
            {
                // Restored so later tests on this thread see the original culture.
                Thread.CurrentThread.CurrentCulture = saved;
            }
        }
    }
}
