using System.Linq;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System;

namespace MigrationSupport.DataLib
{
    /// <summary>
    /// Builder that creates batch DML commands for the affected rows of an updatable recordset
    /// </summary>
    public abstract class RecordsetCommandBuilder
    {
        /// <summary>
        /// Creates derived type-specific statement builders (eg: InsertStatementBuilder, UpdateStatementBuilder, DeleteStatementBuilder)
        /// </summary>
        protected abstract IRecordsetCommand CreateRecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand dbCommand, IList<IStatementBuilder> statementBuilderList);

        /// <summary>
        /// Creates derived type-specific statement builders (eg: InsertStatementBuilder, UpdateStatementBuilder, DeleteStatementBuilder)
        /// </summary>
        protected abstract IStatementBuilder CreateStatementBuilder(TableInfo tableInfo, DataRow row);

        /// <summary>
        /// Creates one or more DML commands, with parameters, for the affected data row
        /// </summary>
        /// <param name="recordset"></param>
        /// <param name="affectedRow"></param>
        public IEnumerable<IRecordsetCommand> CreateRecordsetCommands(IRecordset recordset, DataRow affectedRow)
        {
            return CreateRecordsetCommands(recordset, new List<DataRow> { affectedRow });
        }

        /// <summary>
        /// Creates one or more DML commands, with parameters, for each affected data row in the recordset
        /// </summary>
        /// <param name="recordset"></param>
        /// <param name="affectedRows">Enumeration of rows for which the command is created</param>
        public IEnumerable<IRecordsetCommand> CreateRecordsetCommands(IRecordset recordset, IEnumerable<DataRow> affectedRows)
        {
            // One TableInfo per distinct fully qualified table name in the schema table, so a
            // recordset joining three tables yields three entries and, later, up to three
            // commands.
            var tableInfoDictionary = InitializeTableInfos(recordset);
            // Every table gets an empty batch list up front, so AddColumn and
            // CaptureValidStatementBuilders can index by table name without a missing-key check.
            var batchStatementBuilders = InitializeBatchStatementBuilders(tableInfoDictionary);

            // Fills the batch lists row by row; the order of affected rows is kept as the order of
            // statements inside each table's batch.
            CreateStatementBuilders(tableInfoDictionary, affectedRows, recordset, batchStatementBuilders);

            // One command per table key, even when that table's batch list stayed empty because no
            // row produced a usable statement.
            var recordsetCommands = CreateRecordsetCommands(batchStatementBuilders, recordset, affectedRows);

            return recordsetCommands;
        }

        /// <summary>
        /// Adds columns from a recordset into strings formatted for Insert, Update, and Delete statements
        /// </summary>
        /// <param name="columnIdx">Index of column to add to a statement</param>
        /// <param name="tableStatementBuilders">Collection of statement builders based on the number of tables in the recordset</param>
        /// <param name="batchStatementBuilders">Collection of statement builders containing multiple statements with parameters.</param>
        protected virtual void AddColumn(IRecordset recordset, int columnIdx, Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
        {
            var schemaRow = recordset.SchemaTable.Rows[columnIdx];
            // Every column in the schema table must map to a table found by InitializeTableInfos,
            // otherwise this lookup throws KeyNotFoundException.
            var statementBuilder = tableStatementBuilders[TableInfo.GetFullyQualifiedTableName(schemaRow)];
            var batchStatements = batchStatementBuilders[statementBuilder.TableInfo.FullyQualifiedTableName];

            // Parameters already taken by earlier rows' statements for the same table come first,
            // so numbering continues across the batch. Example: two captured statements with 3 and
            // 2 parameters plus 1 already in the current builder gives the next name @P6.
            var parameterCount = batchStatements.Sum(b => b.ParameterInfos.Count);

            // The offset covers only this table's batch; each table becomes its own command, so
            // numbering restarts at zero per table.
            statementBuilder.AddColumn(columnIdx, schemaRow, parameterCount + statementBuilder.ParameterInfos.Count);
        }

        /// <summary>
        /// Adds columns from the recordset (available in the schema row) into strings formatted for Insert, Update, or Delete statements
        /// </summary>
        /// <param name="recordset">recordset containing columns to add to the statement</param>
        /// <param name="tableStatementBuilders">Collection of statement builders based on the number of tables in the recordset</param>
        /// <param name="batchStatementBuilders">Collection of statement builders containing multiple statements with parameters.</param>
        private void AddColumns(IRecordset recordset, Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
        {
            AddColumnsWithDuplicateHandling(recordset, tableStatementBuilders, batchStatementBuilders);
        }

        /// <summary>
        /// With regard to duplicate columns.  Currently keeps the last column, currently neglecting any ties to one within the join expression or any specified order.
        /// </summary>
        /// <param name="recordset"></param>
        /// <param name="tableStatementBuilders"></param>
        /// <param name="batchStatementBuilders"></param>
        private void AddColumnsWithDuplicateHandling(IRecordset recordset, Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
        {
            List<DataColumn> columns = new List<DataColumn>();

            foreach (DataColumn column in recordset.Table.Columns)
            {
                // A duplicate column removes the earlier column it points to, so only the last
                // occurrence in column order goes into the statement.
                if (column.ExtendedProperties["IsDup"].ToBool())
                {
                    // If the referenced column is not in the list, Remove simply returns false and
                    // nothing changes.
                    columns.Remove((DataColumn)column.ExtendedProperties["Dup"]);
                }
                columns.Add(column);
            }

            // Walks by index rather than over the filtered list, because AddColumn needs the
            // schema row position, which matches the data column position.
            for (int i = 0; i < recordset.Table.Columns.Count; ++i)
            {
                if (columns.Contains(recordset.Table.Columns[i]))
                {
                    AddColumn(recordset, i, tableStatementBuilders, batchStatementBuilders);
                }
            }
        }

        /// <summary>
        /// Creates a new table if it is not already recorded in the master tableInfos list, or updates the table's key information if this is an updated piece of information
        /// (for example, updated based on secondary queries that attempt to update with new key information)
        /// </summary>
        /// <param name="tableInfo"></param>
        /// <param name="tableInfos"></param>
        private void AddOrUpdateTableInfo(TableInfo tableInfo, Dictionary<string, TableInfo> tableInfos)
        {
            // The first schema row seen for a table creates its entry; later rows for the same
            // table can only turn the key flags on, never off.
            if (!tableInfos.Keys.Contains(tableInfo.FullyQualifiedTableName))
                tableInfos.Add(tableInfo.FullyQualifiedTableName, tableInfo);
            else
            {
                if (tableInfo.HasPrimaryKey)
                    tableInfos[tableInfo.FullyQualifiedTableName].SetHasPrimaryKey(true);
                if (tableInfo.HasAutoIncrementColumn)
                    tableInfos[tableInfo.FullyQualifiedTableName].SetHasAutoIncrementColumn(true);
            }
        }

        /// <summary>
        /// Adds valid and column-populated statement builder to master list of batch statements
        /// </summary>
        /// <param name="tableStatementBuilders"></param>
        /// <param name="batchStatementBuilders"></param>
        private void CaptureValidStatementBuilders(Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
        {
            foreach (var statementBuilder in tableStatementBuilders.Values)
            {
                // A builder is dropped when it is invalid or every parameter value is DBNull, so a
                // row touching none of a table's columns adds no statement for that table.
                var hasValidParameterInfos = (!statementBuilder.IsValid) || (statementBuilder.ParameterInfos.All(p => p.Value is DBNull));
                if (!hasValidParameterInfos)
                    batchStatementBuilders[statementBuilder.TableInfo.FullyQualifiedTableName].Add(statementBuilder);
            }
        }



        private DbCommand CreateDbCommand(IRecordset recordset, IList<IStatementBuilder> statementBuilderList)
        {
            var dbCommand = recordset.ActiveConnection.CreateCommand();
            // Statements are joined with a space into one batch text; each builder's ToString must
            // end its own statement (insert text ends with ';').
            var commandText = string.Join(" ", statementBuilderList.Select(b => b.ToString()));

            // Parameters are added in builder order, matching the @Pn numbering across the joined
            // text, which positional providers such as ODBC depend on.
            dbCommand.Parameters.AddRange(
                statementBuilderList.
                    SelectMany(b => b.ParameterInfos.
                                      Select<IParameterInfo, DbParameter>(
                                      p => recordset.CreateParameterWithProviderDbType(p.ParameterName, p.ProviderType, p.Value))).ToArray());
            dbCommand.CommandType = CommandType.Text;
            dbCommand.CommandText = commandText;

            return dbCommand;
        }

        /// <summary>
        /// Create a single command from the enumeration of statement builders
        /// </summary>
        /// <param name="statementBuilderList"></param>
        /// <param name="recordset"></param>
        /// <param name="affectedRows"></param>
        /// <returns></returns>
        private IRecordsetCommand CreateRecordsetCommand(IList<IStatementBuilder> statementBuilderList, IRecordset recordset, IEnumerable<DataRow> affectedRows)
        {
            var dbCommand = CreateDbCommand(recordset, statementBuilderList);
            IRecordsetCommand recordsetCommand = CreateRecordsetCommand(recordset, affectedRows, dbCommand, statementBuilderList);

            return recordsetCommand;
        }

        /// <summary>
        /// Creates an database command for each batch statement builder for each table in the multi-tabled query
        /// </summary>
        /// <param name="batchStatementBuilders"></param>
        /// <param name="recordset"></param>
        /// <param name="affectedRows"></param>
        /// <returns></returns>
        private IList<IRecordsetCommand> CreateRecordsetCommands(Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders, IRecordset recordset, IEnumerable<DataRow> affectedRows)
        {
            var recordsetCommands = new List<IRecordsetCommand>();
            foreach (var fullyQualifiedTableName in batchStatementBuilders.Keys)
            {
                recordsetCommands.Add(CreateRecordsetCommand(batchStatementBuilders[fullyQualifiedTableName], recordset, affectedRows));
            }

            return recordsetCommands;
        }

        /// <summary>
        /// Creates statements, with parameters, for each affected data row in the recordset
        /// </summary>
        /// <param name="tableInfoDictionary">Key columns used to uniquely identify the granular data within a data table</param>
        private void CreateStatementBuilders(Dictionary<string, TableInfo> tableInfoDictionary, IEnumerable<DataRow> affectedRows, IRecordset recordset, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
        {
            foreach (var affectedRow in affectedRows)
            {
                var tableStatementBuilders = InitializeTableStatementBuilders(tableInfoDictionary, affectedRow);
                AddColumns(recordset, tableStatementBuilders, batchStatementBuilders);
                // Runs after columns are added because builder validity depends on the columns and
                // values gathered for this row.
                ValidateKeyColumnInformation(tableStatementBuilders);
                CaptureValidStatementBuilders(tableStatementBuilders, batchStatementBuilders);
            }
        }

        private Dictionary<string, IList<IStatementBuilder>> InitializeBatchStatementBuilders(Dictionary<string, TableInfo> tableInfos)
        {
            var batchStatementBuilders = new Dictionary<string, IList<IStatementBuilder>>();

            foreach (var tableName in tableInfos.Keys)
            {
                batchStatementBuilders.Add(tableName, new List<IStatementBuilder>());
            }

            return batchStatementBuilders;
        }

        /// <summary>
        /// Creates table info objects for each table found in the recordset
        /// </summary>
        /// <param name="recordset"></param>
        private Dictionary<string, TableInfo> InitializeTableInfos(IRecordset recordset)
        {
            Dictionary<string, TableInfo> tableInfos = new Dictionary<string, TableInfo>();
            foreach (DataRow row in recordset.SchemaTable.Rows)
            {
                var tableInfo = new TableInfo(row);
                AddOrUpdateTableInfo(tableInfo, tableInfos);

            }
            return tableInfos;
        }

        private Dictionary<string, IStatementBuilder> InitializeTableStatementBuilders(Dictionary<string, TableInfo> tableInfoDictionary, DataRow affectedRow)
        {
            var statementBuilders = new Dictionary<string, IStatementBuilder>();
            foreach (var k in tableInfoDictionary.Keys)
            {
                statementBuilders.Add(k, CreateStatementBuilder(tableInfoDictionary[k], affectedRow));
            }
            return statementBuilders;
        }

        private void ValidateKeyColumnInformation(Dictionary<string, IStatementBuilder> tableStatementBuilders)
        {
            //Scenario where primary key ends up in a base table from query to base table joined to secondary info, but a secondary query has been executed which links base tables to secondary tables
            bool hasMultipleTables = tableStatementBuilders.Keys.Count > 1;
            // Only a join needs every involved table to carry a primary key; a single-table
            // recordset passes even without one.
            bool hasSecondaryKeyInformation = hasMultipleTables && tableStatementBuilders.Values.Any(b => (b.IsValid && !b.TableInfo.HasPrimaryKey));

            if (hasSecondaryKeyInformation)
                throw new Exception("Insufficient key column information for updating or refreshing.");
        }
    }
}
