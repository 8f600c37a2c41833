/*
 * Turns a recordset's schema and a set of changed rows into one command per base table found in
 * the schema. Table information is gathered from every schema row, keyed by bracketed qualified
 * name, and merged so a table counts as having a key or auto-increment column if any of its
 * columns does. Each affected row gets a fresh statement builder per table, and every column is
 * fed to those builders. After the join key check, builders that are valid and carry a non-DBNull
 * parameter join that table's batch. Each batch becomes one SQL text with all its parameters,
 * which the subclass wraps.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;

namespace DalteMex.DataLib
{
	public abstract class RecordsetCommandBuilder
	{
		/// <summary>
		/// Single-row form that wraps the row in a list and takes the general path.
		/// </summary>
		public IEnumerable<IRecordsetCommand> CreateRecordsetCommands(IRecordset recordset, DataRow affectedRow)
		{
			return CreateRecordsetCommands(recordset, new List<DataRow> { affectedRow });
		}

		public IEnumerable<IRecordsetCommand> CreateRecordsetCommands(IRecordset recordset, IEnumerable<DataRow> affectedRows)
		{
			// Order matters: the table infos define the batch keys, and builders are later looked
			// up by those same qualified names.
			var tableInfos = InitializeTableInfos(recordset);
			var batchStatementBuilders = InitializeBatchStatementBuilders(tableInfos);
			CreateStatementBuilders(tableInfos, affectedRows, recordset, batchStatementBuilders);

			return CreateRecordsetCommands(batchStatementBuilders, recordset, affectedRows);
		}

		protected abstract IRecordsetCommand CreateRecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand dbCommand, IList<IStatementBuilder> statementBuilderList);

		protected virtual void AddColumn(IRecordset recordset, int columnIdx, Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
		{
			DataRow row = recordset.SchemaTable.Rows[columnIdx];
			IStatementBuilder statementBuilder = tableStatementBuilders[TableInfo.GetFullyQualifiedTableName(row)];

			int columns = batchStatementBuilders[statementBuilder.TableInfo.FullyQualifiedTableName].Sum(b => b.ParameterInfos.Count);
			statementBuilder.AddColumn(columnIdx, row, columns + statementBuilder.ParameterInfos.Count);
		}

		protected abstract IStatementBuilder CreateStatementBuilder(TableInfo tableInfo, DataRow row);

		/// <summary>
		/// SchemaTable must hold a row for each Table column at the same index, because AddColumn
		/// reads the schema row by column index.
		/// </summary>
		private void AddColumns(IRecordset recordset, Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
		{
			for (int columnIdx = 0; columnIdx < recordset.Table.Columns.Count; columnIdx++)
			{
				AddColumn(recordset, columnIdx, tableStatementBuilders, batchStatementBuilders);
			}
		}

		/// <summary>
		/// The first schema row for a table inserts its info. Later rows for that table can only
		/// turn the key and auto-increment flags on, never off, so a single key column marks the
		/// whole table.
		/// </summary>
		private void AddOrUpdateTableInfo(TableInfo tableInfo, Dictionary<string, TableInfo> tableInfos)
		{
			if (!tableInfos.Keys.Contains(tableInfo.FullyQualifiedTableName))
			{
				tableInfos.Add(tableInfo.FullyQualifiedTableName, tableInfo);
			}
			else
			{
				if (tableInfo.HasPrimaryKey)
				{
					tableInfos[tableInfo.FullyQualifiedTableName].SetHasPrimaryKey(true);
				}

				if (tableInfo.HasAutoIncrementColumn)
				{
					tableInfos[tableInfo.FullyQualifiedTableName].SetHasAutoIncrementColumn(true);
				}
			}
		}

		/// <summary>
		/// A builder is kept only if it is valid and at least one parameter value is not DBNull. A
		/// builder with no parameters is also dropped, since All is true on an empty list.
		/// </summary>
		private void CaptureValidStatementBuilders(Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
		{
			var validStatementBuilders = tableStatementBuilders.Values.Where(b => b.IsValid);
			var statementBuildersWithNonNullValues = validStatementBuilders.Where(b => !b.ParameterInfos.All(
				b1 => b1.Value is System.DBNull));

			foreach (IStatementBuilder statementBuilder in statementBuildersWithNonNullValues)
			{
				batchStatementBuilders[statementBuilder.TableInfo.FullyQualifiedTableName].Add(statementBuilder);
			}
		}

		/// <summary>
		/// Joins the builder texts with spaces into one multi-statement batch. Every builder's
		/// parameters are added in the same order, created through the recordset so
		/// provider-specific types apply.
		/// </summary>
		private DbCommand CreateDbCommand(IRecordset recordset, IList<IStatementBuilder> statementBuilderList)
		{
			DbCommand command = recordset.ActiveConnection.CreateCommand();

			string commandText = string.Join(" ", statementBuilderList.Select(
				b => b.ToString()));
			command.Parameters.AddRange(statementBuilderList.SelectMany(
				b => b.ParameterInfos.Select(
					p => recordset.CreateParameterWithProviderDbType(p.ParameterName, p.ProviderType, p.Value))).ToArray());

			command.CommandType = CommandType.Text;
			command.CommandText = commandText;

			return command;
		}

		private IRecordsetCommand CreateRecordsetCommand(IList<IStatementBuilder> statementBuilderList, IRecordset recordset, IEnumerable<DataRow> affectedRows)
		{
			DbCommand command = CreateDbCommand(recordset, statementBuilderList);
			return CreateRecordsetCommand(recordset, affectedRows, command, statementBuilderList);
		}

		/// <summary>
		/// Every table key yields a command, including tables whose batch stayed empty. Such a
		/// command has blank text, which Execute rejects.
		/// </summary>
		private IList<IRecordsetCommand> CreateRecordsetCommands(Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders, IRecordset recordset, IEnumerable<DataRow> affectedRows)
		{
			List<IRecordsetCommand> recordsetCommands = new List<IRecordsetCommand>();

			foreach (string key in batchStatementBuilders.Keys)
			{
				recordsetCommands.Add(CreateRecordsetCommand(batchStatementBuilders[key], recordset, affectedRows));
			}

			return recordsetCommands;
		}

		/// <summary>
		/// Fresh builders per row mean the key check and capture step see only that row's columns.
		/// Captured builders accumulate in the shared batches, which the parameter offset in
		/// AddColumn depends on.
		/// </summary>
		private void CreateStatementBuilders(Dictionary<string, TableInfo> tableInfoDictionary, IEnumerable<DataRow> affectedRows, IRecordset recordset, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
		{
			foreach (DataRow affectedRow in affectedRows)
			{
				var tableStatementBuilders = InitializeTableStatementBuilders(tableInfoDictionary, affectedRow);

				AddColumns(recordset, tableStatementBuilders, batchStatementBuilders);
				ValidateKeyColumnInformation(tableStatementBuilders);
				CaptureValidStatementBuilders(tableStatementBuilders, batchStatementBuilders);
			}
		}

		private Dictionary<string, IList<IStatementBuilder>> InitializeBatchStatementBuilders(Dictionary<string, TableInfo> tableInfos)
		{
			Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders = new Dictionary<string, IList<IStatementBuilder>>();
			foreach (string key in tableInfos.Keys)
			{
				batchStatementBuilders.Add(key, new List<IStatementBuilder>());
			}
			return batchStatementBuilders;
		}

		private Dictionary<string, TableInfo> InitializeTableInfos(IRecordset recordset)
		{
			var tableInfos = new Dictionary<string, TableInfo>();
			foreach (DataRow row in recordset.SchemaTable.Rows)
			{
				AddOrUpdateTableInfo(new TableInfo(row), tableInfos);
			}

			return tableInfos;
		}

		private Dictionary<string, IStatementBuilder> InitializeTableStatementBuilders(Dictionary<string, TableInfo> tableInfoDictionary, DataRow affectedRow)
		{
			var tableStatementBuilders = new Dictionary<string, IStatementBuilder>();

			foreach (string key in tableInfoDictionary.Keys)
			{
				tableStatementBuilders.Add(key, CreateStatementBuilder(tableInfoDictionary[key], affectedRow));
			}

			return tableStatementBuilders;
		}

		/// <summary>
		/// Single-table recordsets skip this check. With several tables, any builder that produced
		/// a statement for a table lacking a key column stops the whole build.
		/// </summary>
		private void ValidateKeyColumnInformation(Dictionary<string, IStatementBuilder> tableStatementBuilders)
		{
			if (tableStatementBuilders.Keys.Count > 1)
			{
				// Each table in a join must have a key column.
				var statementBuilders = tableStatementBuilders.Values;
				if (statementBuilders.Any(b => b.IsValid && !b.TableInfo.HasPrimaryKey))
				{
					throw new System.Exception("Insufficient key column information for updating or refreshing.");
				}
			}
		}
	}
}
