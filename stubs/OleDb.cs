// Stand-in for the Jet OLE DB provider, which Mono does not have: only the members that frmMain
// calls. Fill hands the adapter's SELECT to SQLite (Mono.Data.Sqlite) on the file that the
// connection string's Data Source names; nothing calls Update, so the other commands are only held.
namespace System.Data.OleDb
{
	using System.Collections.Generic;
	using System.Data.Common;
	using Mono.Data.Sqlite;

	internal enum OleDbType { Integer, Single, DBDate, VarWChar }

	internal class OleDbParameter
	{
		public OleDbParameter(string name, OleDbType dataType, int size, string sourceColumn)
		{
		}

		public OleDbParameter(string name, OleDbType dataType, int size, ParameterDirection direction, bool isNullable,
			byte precision, byte scale, string sourceColumn, DataRowVersion sourceVersion, object value)
		{
		}
	}

	internal class OleDbConnection
	{
		public string ConnectionString;
	}

	internal class OleDbCommand
	{
		public string CommandText;
		public OleDbConnection Connection;
		public readonly List<OleDbParameter> Parameters = new List<OleDbParameter>();
	}

	internal class OleDbDataAdapter : DataAdapter
	{
		public OleDbCommand SelectCommand, InsertCommand, UpdateCommand, DeleteCommand;

		public override int Fill(DataSet dataSet)
		{
			DbConnectionStringBuilder jet = new DbConnectionStringBuilder();
			jet.ConnectionString = SelectCommand.Connection.ConnectionString;
			SqliteConnectionStringBuilder sqlite = new SqliteConnectionStringBuilder();
			sqlite.DataSource = (string)jet["Data Source"];
			sqlite.FailIfMissing = true;
			using (SqliteConnection connection = new SqliteConnection(sqlite.ConnectionString))
			{
				connection.Open();
				using (IDataReader reader = new SqliteCommand(SelectCommand.CommandText, connection).ExecuteReader())
					return Fill(dataSet, "Table", reader, 0, 0);
			}
		}
	}
}
