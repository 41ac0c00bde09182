/*
 * Runs frmMain end to end against a fresh SQLite file named Payroll.mdb, written in a new
 * temporary folder for each test. Show builds that file and opens the form; every other helper
 * reads the form and needs Show to have run first. Select moves the employee grid's current row
 * and pumps messages, so the form can react before the payroll grid and the summary labels are
 * read. xUnit makes a new instance for each test, and Dispose closes that instance's form.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Mono.Data.Sqlite;
using Xunit;

// The forms share one display.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Ch09Ex3
{
	public class FormTests : IDisposable
	{
		private frmMain form;

		// Writes Payroll.mdb in a new current folder with employees (ID, name, city) and payroll rows
		// (payroll ID, employee ID, gross, withholding, net), then creates and shows frmMain as Main does.
		private void Show(object[][] employees, object[][] payroll)
		{
			// The expected label texts such as "$2,500.50" assume US currency format.
			Thread.CurrentThread.CurrentCulture = new CultureInfo("en-US");
			// A random folder means a test never sees rows left by another test.
			Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName);
			using (SqliteConnection db = new SqliteConnection("Data Source=Payroll.mdb"))
			{
				db.Open();
				Run(db, "CREATE TABLE tblEmployees (fldEmployeeID INTEGER, fldName TEXT, fldAddress TEXT, fldCity TEXT, fldState TEXT, fldZipCode TEXT)");
				Run(db, "CREATE TABLE tblPayroll (fldPayrollID INTEGER, fldEmployeeID INTEGER, fldPayDate DATE, fldGrossPay REAL, fldWithholding REAL, fldNetPay REAL)");
				foreach (object[] row in employees)
					Run(db, "INSERT INTO tblEmployees (fldEmployeeID, fldName, fldCity) VALUES (?, ?, ?)", row);
				foreach (object[] row in payroll)
					Run(db, "INSERT INTO tblPayroll (fldPayrollID, fldEmployeeID, fldGrossPay, fldWithholding, fldNetPay, fldPayDate) VALUES (?, ?, ?, ?, ?, ?)",
						new List<object>(row) { new DateTime(2026, 1, 15) }.ToArray());
			}
			form = new frmMain();
			form.Show();
			Application.DoEvents();
		}

		/// <summary>
		/// Values bind in order to the "?" placeholders; a call with no values runs plain DDL.
		/// </summary>
		private static void Run(SqliteConnection db, string sql, params object[] values)
		{
			using (SqliteCommand command = new SqliteCommand(sql, db))
			{
				foreach (object value in values)
					command.Parameters.Add(new SqliteParameter { Value = value });
				command.ExecuteNonQuery();
			}
		}

		private DataGrid Grid(string name)
		{
			return (DataGrid)form.Controls[name];
		}

		// The values that the grid shows in one column, top to bottom.
		private List<object> Column(string grid, int column)
		{
			DataGrid dataGrid = Grid(grid);
			List<object> values = new List<object>();
			// The count comes from the grid's currency manager, so it is the number of rows the
			// grid shows, such as the two payroll rows of employee 7.
			for (int row = 0; row < dataGrid.BindingContext[dataGrid.DataSource, dataGrid.DataMember].Count; row++)
				values.Add(dataGrid[row, column]);
			return values;
		}

		private void Select(int row)
		{
			Grid("dgEmployees").CurrentRowIndex = row;
			Application.DoEvents();
		}

		private string[] Summary()
		{
			return Array.ConvertAll(new[] { "lblTransactions", "lblTotalGrossPay", "lblTotalWithholding", "lblTotalNetPay",
				"lblAverageGrossPay", "lblAverageWithholding", "lblAverageNetPay" }, name => form.Controls[name].Text);
		}

		/// <summary>
		/// Employee 7 has payroll rows 1 and 3, employee 3 has row 2, and employee 5 has none.
		/// </summary>
		private static readonly object[][] Employees = { new object[] { 7, "Mary Deems", "Reno" }, new object[] { 3, "Joe Smith", "Elko" }, new object[] { 5, "Ann Brown", "Ely" } };
		private static readonly object[][] Payroll =
		{
			new object[] { 1, 7, 1000.0, 200.0, 800.0 }, new object[] { 2, 3, 500.0, 50.0, 450.0 },
			new object[] { 3, 7, 1500.5, 300.25, 1200.25 },
		};

		public void Dispose()
		{
			form.Dispose();
		}

		[Fact]
		public void StartShowsTheDatabasesEmployees()
		{
			Show(Employees, Payroll);
			Assert.Equal(new object[] { 7, 3, 5 }, Column("dgEmployees", 0));
			Assert.Equal(new object[] { "Mary Deems", "Joe Smith", "Ann Brown" }, Column("dgEmployees", 1));
		}

		[Fact]
		public void PayrollGridShowsTheSelectedEmployeesRows()
		{
			Show(Employees, Payroll);
			Assert.Equal(new object[] { 1, 3 }, Column("dgPayroll", 1));
			Select(1);
			Assert.Equal(new object[] { 2 }, Column("dgPayroll", 1));
		}

		[Fact]
		public void SummaryCountsTotalsAndAveragesTheSelectedEmployeesPayroll()
		{
			Show(Employees, Payroll);
			Select(1);
			// Moving away and back makes row 0 a fresh change of the current row.
			Select(0);
			// Gross is 1000 + 1500.5 = 2500.50 and withholding is 200 + 300.25 = 500.25. The
			// average withholding, 500.25 / 2 = 250.125, is expected as "$250.13".
			Assert.Equal(new[] { "2", "$2,500.50", "$500.25", "$2,000.25", "$1,250.25", "$250.13", "$1,000.13" }, Summary());
			Select(2);
			// Ann Brown has no payroll rows, so the count is 0 and every amount is zero.
			Assert.Equal(new[] { "0", "$0.00", "$0.00", "$0.00", "$0.00", "$0.00", "$0.00" }, Summary());
		}

		[Fact]
		public void SummaryKeepsTheCentsOfLargeTotalsAndTakesAMissingAmountAsNone()
		{
			// The withholding of employee 3 is null, and the summary is expected to show it as
			// "$0.00".
			List<object[]> payroll = new List<object[]> { new object[] { 27, 3, 500.0, DBNull.Value, 500.0 } };
			for (int row = 1; row <= 26; row++)
				payroll.Add(new object[] { row, 7, 4000.37, 800.07, 3200.30 });
			Show(Employees, payroll.ToArray());
			Select(1);
			Assert.Equal(new[] { "1", "$500.00", "$0.00", "$500.00" }, new List<string>(Summary()).GetRange(0, 4));
			Select(0);
			// 26 × 4000.37 = 104,009.62 and 26 × 800.07 = 20,801.82; the cents must not be lost.
			Assert.Equal(new[] { "26", "$104,009.62", "$20,801.82", "$83,207.80", "$4,000.37" }, new List<string>(Summary()).GetRange(0, 5));
		}

		[Fact]
		public void SummaryFollowsTheSelectedRowAfterSorting()
		{
			Show(Employees, Payroll);
			DataGrid employees = Grid("dgEmployees");
			Select(1);
			IBindingList list = (IBindingList)((CurrencyManager)employees.BindingContext[employees.DataSource, employees.DataMember]).List;
			// Sorted by city the order is Elko, Ely, Reno, so row 1 is now Ann Brown. The summary
			// is expected to follow her, showing 0 rows.
			list.ApplySort(TypeDescriptor.GetProperties(list[0])["fldCity"], ListSortDirection.Ascending);
			Assert.Equal("Ann Brown", employees[1, 1]);
			Assert.Equal("0", Summary()[0]);
			Select(0);
			Assert.Equal(new[] { "1", "$500.00" }, new[] { Summary()[0], Summary()[1] });
		}

		[Fact]
		public void ExitClosesTheForm()
		{
			Show(Employees, Payroll);
			((Button)form.Controls["btnExit"]).PerformClick();
			Assert.True(form.IsDisposed);
		}
	}
}
