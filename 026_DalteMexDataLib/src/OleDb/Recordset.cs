/*
 * Connects the library's generic recordset to the OLE DB provider. The factory overrides supply
 * OleDb connections, commands, data adapters, fields and typed parameters. OpenCommand runs a
 * command and sets up the cursor. With a client cursor it reads every result set into memory: the
 * first goes into RecordsetData, and each later one is queued in DataSetQueue until the reader
 * closes. With any other cursor location the live reader stays in DataReader, only its schema is
 * loaded, and the first row's values are captured after MoveNext.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Data.OleDb;
using System.Diagnostics.CodeAnalysis;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib.OleDb
{
    /// <summary>
    /// OLE DB form of the generic recordset; its type arguments tie it to this namespace's
    /// Connection, Fields and Field types.
    /// </summary>
    [Serializable]
    [ExcludeFromCodeCoverage]
    public class Recordset : Recordset<Recordset, Connection, Fields, Field>
    {
        public Recordset() { }

		/// <summary>
		/// Leaves each command's Transaction property as it is; nothing is linked for OLE DB.
		/// </summary>
		protected override void LinkTransaction( IEnumerable<IRecordsetCommand> commands, Connection connection ) { }

		/// <inheritdoc />
		public override DbParameter CreateParameterWithProviderDbType( string parameterName, int providerType, object value ) => new OleDbParameter
		{
			ParameterName = parameterName,
			OleDbType = (OleDbType) providerType,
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
		protected override DbCommand CreateProviderCommand() => new OleDbCommand();

		/// <inheritdoc />
		protected override DbDataAdapter CreateProviderDataAdapter() => new OleDbDataAdapter();


		/// <summary>
		/// Requires source to carry a Connection, because its State is read below; when no
		/// ActiveConnection is set, one is built around that same connection.
		/// </summary>
		public override void OpenCommand( DbCommand source )
		{
			// Clears result sets queued by an earlier open, so the queue ends up holding only this
			// command's extra results.
			ResetDataSetQueue( DataSetQueue );
			if ( ActiveConnection is null )
			{
				ActiveConnection = CreateConnection( source );
			}

			// Guards against the connection factory returning null.
			if ( ActiveConnection is null )
			{
				throw new ArgumentException( "An ActiveConnection is required to open a Recordset." );
			}

			// The command timeout is taken from the connection, replacing whatever source carried.
			source.CommandTimeout = ActiveConnection.CommandTimeout;

			if ( source.Connection.State != ConnectionState.Open )
			{
				source.Connection.Open();
				// Set only when this call did the opening; a connection that was already open
				// leaves the flag untouched.
				_iOpenedConnection = true;
			}

			// The cursor starts before the first row; MoveNext further down moves it onto that
			// row.
			BOF = true;

			try
			{
				if ( CursorLocation == CursorLocationEnum.adUseClient )
				{
					DbDataReader reader = null;
					try
					{
						// KeyInfo asks the provider for column and primary key information along
						// with the rows.
						reader = source.ExecuteReader( CommandBehavior.KeyInfo );
					}
					catch ( InvalidOperationException )
					{
						// The reader passed to resetDataReader is still null at this point.
						reader = resetDataReader( source, reader );
					}

					LoadRecordsetData( RecordsetData, reader, ActiveConnection );
					// Each further result set becomes its own loaded data set, queued in order.
					// The loop ends only once the reader reports closed, so the loading calls must
					// advance it.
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
						// Server-side path: the reader stays open in DataReader and rows are
						// fetched through it.
						DataReader = source.ExecuteReader( CommandBehavior.KeyInfo );
					}
					catch ( InvalidOperationException )
					{
						DataReader = resetDataReader( source, DataReader );
					}

					// A fresh DataSet receives only the schema built from the reader.
					RecordsetData = new DataSet();
					AddSchemaTable( DataReader, RecordsetData, ActiveConnection );
				}
			}
			catch ( DbException dbException )
			{
				// Records the provider error on the connection, then lets it propagate.
				ActiveConnection.AddError( dbException );
				throw dbException;
			}

			MoveNext();
			// Only the server-side path assigns DataReader in this method.
			if ( !EOF && DataReader is not null )
			{
				// One slot per column, so a three-column result gives a three-element array.
				_firstRow = new object[DataReader.FieldCount];
				DataReader.GetValues( _firstRow );
			}

			// Command is stored and the recordset marked open only after every step has succeeded;
			// an exception above leaves both unchanged.
			Command = source;
			_isClosed = false;
		}

		/// <summary>
		/// Returns row_Count as it stands, with no query to the database, unlike the Oracle
		/// recordset.
		/// </summary>
		protected override int getRecordCount() => row_Count;
	}

}
