/*
 * Defines the contract for a data source connection. It opens by connection string or by name,
 * user and password, runs text or prebuilt commands that yield recordsets, manages transactions,
 * and gathers errors in an Errors collection. The generic form adds IDisposable and redeclares the
 * three text Execute overloads to return the typed recordset; these hide the base ones, so an
 * implementation supplies both sets.
 */
using System;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
	/// <summary>
	/// Represents an open connection to a data source.
	/// </summary>
	public interface IConnection
	{
		int CommandTimeout { get; set; }

		string ConnectionString { get; set; }

		int ConnectionTimeout { get; set; }

		DbConnection DbConnection { get; }

		Errors Errors { get; }

		bool HasErrors { get; }

		DbConnectionStringBuilder Properties { get; }

		ConnectionState State { get; }

		/// <summary>
		/// Reads or writes a single connection setting by its string key.
		/// </summary>
		string this[string key] { get; set; }

		/// <summary>
		/// Optional arguments let a caller record an error from a description alone.
		/// </summary>
		void AddError(string description, int helpContextId = 0, string helpFile = "", int nativeError = 0, int number = 0, string source = "", string sqlState = "");

		void AddError(DbException dbException);

		int BeginTrans();

		void Close();

		void CommitTrans();

		DbCommand CreateCommand();

		IRecordset Execute(string CommandText);

		IRecordset Execute(string CommandText, ref int RecordsAffected);

		IRecordset Execute(string CommandText, ref int RecordsAffected, ExecuteOptionEnum Options);

		IRecordset Execute(DbCommand command, ref int RecordsAffected, ExecuteOptionEnum Options);

		void Open(string dbName, string uid, string pwd);

		void Open(string connStr);

		void RollbackTrans();
	}

	/// <summary>
	/// Represents a connection that returns typed recordsets.
	/// </summary>
	/// <typeparam name="TRecordset">The recordset type.</typeparam>
	public interface IConnection<TRecordset> : IConnection, IDisposable where TRecordset : IRecordset
	{
		TRecordset Execute(string CommandText);

		TRecordset Execute(string CommandText, ref int RecordsAffected);

		TRecordset Execute(string CommandText, ref int RecordsAffected, ExecuteOptionEnum Options);
	}
}
