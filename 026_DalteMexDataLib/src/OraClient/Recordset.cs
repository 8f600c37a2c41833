/*
 * Connects the generic recordset to the Oracle provider, with the same factory overrides and open
 * flow as the OLE DB recordset, plus three differences. LinkTransaction puts the connection's
 * current transaction on every command. OpenCommand reads through a local OracleDataReader that it
 * stores in _dataReader whichever cursor location is used. getRecordCount runs a separate count
 * query instead of returning a stored count.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using Oracle.DataAccess.Client;

namespace DalteMex.DataLib.OraClient
{
    [Serializable]
    public class Recordset : Recordset<Recordset, Connection, Fields, Field>
    {
        public Recordset() { }

		/// <summary>
		/// With no transaction on the connection, the commands keep whatever transaction they
		/// already had.
		/// </summary>
		protected override void LinkTransaction( IEnumerable<IRecordsetCommand> commands, Connection connection )
		{
			if ( connection.Transaction is not null )
			{
				var transaction = connection.Transaction;
				foreach ( IRecordsetCommand command in commands )
				{
					command.Command.Transaction = transaction;
				}
			}
		}

		/// <inheritdoc />
		public override DbParameter CreateParameterWithProviderDbType( string parameterName, int providerType, object value ) => new OracleParameter
		{
			ParameterName = parameterName,
			OracleDbType = (OracleDbType) providerType,
			Direction = ParameterDirection.Input,
			Value = value,
		};

		/// <inheritdoc />
		protected override Connection CreateConnection( string connectionString ) => new Connection( connectionString );

		/// <inheritdoc />
		protected override Connection CreateConnection( DbCommand dbCommand ) => new Connection( dbCommand.Connection );

		/// <inheritdoc />
		protected override Connection CreateConnection( DbConnection dbConnection ) => new Connection( dbConnection );

		/// <inheritdoc />
		protected override Fields CreateFields() => new Fields( this );

		/// <inheritdoc />
		protected override DbCommand CreateProviderCommand() => new OracleCommand();

		/// <inheritdoc />
		protected override DbDataAdapter CreateProviderDataAdapter() => new OracleDataAdapter();


		public void InitializeConnection( string connectionString )
		{
			ActiveConnection = new Connection( connectionString );
		}

		public void InitializeConnection( object connection )
		{
			// Any object that is not a Connection throws InvalidCastException.
			ActiveConnection = (Connection) connection;
		}

		public override void OpenCommand( DbCommand source )
		{
			ResetDataSetQueue( DataSetQueue );
			if ( ActiveConnection is null )
			{
				ActiveConnection = CreateConnection( source );
			}

			if ( ActiveConnection is null )
			{
				throw new ArgumentException( "An ActiveConnection is required to open a Recordset." );
			}

			source.CommandTimeout = ActiveConnection.CommandTimeout;

			if ( source.Connection.State != ConnectionState.Open )
			{
				source.Connection.Open();
				_iOpenedConnection = true;
			}

			BOF = true;
			// Declared outside the try so that both branches and the code after it work on the
			// same reader.
			OracleDataReader reader = null;
			try
			{
				if ( CursorLocation == CursorLocationEnum.adUseClient )
				{
					try
					{
						// The cast requires source to return an OracleDataReader.
						reader = (OracleDataReader) source.ExecuteReader( CommandBehavior.KeyInfo );
					}
					catch ( InvalidOperationException )
					{
						reader = (OracleDataReader) resetDataReader( source, reader );
					}

					LoadRecordsetData( RecordsetData, reader, ActiveConnection );
					// Each further result set is loaded and queued until the reader reports
					// closed.
					while ( !reader.IsClosed )
					{
						var recordsetData = CreateAndLoadRecordsetData( reader, ActiveConnection );
						DataSetQueue.Add( recordsetData );
					}
				}
				else
				{
					try
					{
						reader = (OracleDataReader) source.ExecuteReader( CommandBehavior.KeyInfo );
					}
					catch ( InvalidOperationException )
					{
						reader = (OracleDataReader) resetDataReader( source, reader );
					}

					RecordsetData = new DataSet();
					AddSchemaTable( reader, RecordsetData, ActiveConnection );
				}
			}
			catch ( DbException dbException )
			{
				ActiveConnection.AddError( dbException );
				throw dbException;
			}

			// Stored in both cursor modes, unlike the OLE DB version, which keeps a reader only on
			// the server-side path.
			_dataReader = reader;
			MoveNext();
			if ( !EOF && reader is not null )
			{
				// The array length follows FieldCount, one slot per column.
				_firstRow = new object[reader.FieldCount];
				reader.GetValues( _firstRow );
			}

			Command = source;
			_isClosed = false;
		}

		/// <summary>
		/// Rewrites the query as SELECT COUNT(*) over everything from its first "from" or "FROM", or
		/// else its first "from" in any case.
		/// </summary>
		protected override int getRecordCount()
		{
			var recordCount = 0;
			string query = _command.CommandText;

			// Tries all-lower, then all-upper, then any case. With none present, count is -1 and
			// Substring throws.
			int count = query.IndexOf( "from" );
			if ( count == -1 )
			{
				count = query.IndexOf( "FROM" );
			}
			if ( count == -1 )
			{
				count = query.IndexOf( "from", StringComparison.OrdinalIgnoreCase );
			}

			// Example: "select id from T where x=1" finds "from" at index 10, keeps "from T where
			// x=1", and runs "select count(*) from T where x=1".
			string lastpart = query.Substring( count, query.Length - count );

			lastpart = "select count(*) " + lastpart;

			// The command and the reader below are disposed when the method returns, through the
			// using declarations.
			using var cmd = new OracleCommand
			{
				Connection = (OracleConnection) _activeConnection,
				CommandText = lastpart,
			};

			using OracleDataReader reader = cmd.ExecuteReader();
			// Keeps the value from the last row read; if no row comes back, the count stays 0.
			while ( reader.Read() )
			{
				recordCount = Convert.ToInt32( reader[0] );
			}

			return recordCount;
		}
	}
}
