using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Diagnostics;
namespace MigrationSupport.DataLib
{
    public class InsertStatementBuilder : StatementBuilder
    {
        #region Fields

        #endregion

        #region Constructor

        public InsertStatementBuilder(TableInfo tableInfo, DataRow row):base(tableInfo, row)
        {
            ColumnList = new List<string>();
            ValueList = new List<string>();
        }

        #endregion

        #region Properties

        /// <summary>
        /// Columns to inserted into the table
        /// </summary>
        public IList<string> ColumnList { get; private set; }

        /// <summary>
        /// If there is no insert information, or parameter information doesn't match the insert statement, invalid will be true
        /// </summary>
        public override bool IsValid
        {
            get
            {
                bool anyColumns = ColumnList.Any();
                bool anyValues = ValueList.Any();
                // A DBNull value is allowed only where the column allows nulls; a DBNull in a
                // non-null column makes the insert invalid.
                bool anyParametersForValues = ParameterInfos.All(p => (p.AllowDbNull || !Convert.IsDBNull(p.Value)));
                bool isValid = anyColumns && anyValues && anyParametersForValues;

                if (!isValid)
                {
                    if (!anyColumns) Debug.WriteLine("Insert Invalid: does not have column list");
                    if (!anyValues) Debug.WriteLine("Insert Invalid: does not have values");
                    if (!anyParametersForValues)
                    {
                        string badParameterCollection = string.Join(",", 
                            ParameterInfos.Where(p => (!p.AllowDbNull && Convert.IsDBNull(p.Value))).Select(p  => ColumnList[ParameterInfos.IndexOf(p)] + " - " + p.ToString()).ToList());
                        Debug.WriteLine("Insert Invalid: DBNull value with AllowDBNull false (" + badParameterCollection + ")");
                    }
                }

                return isValid;
            }
        }

        /// <summary>
        /// Values to be inserted into the table
        /// </summary>
        public IList<string> ValueList { get; private set; }

        #endregion

        public override void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount)
        {
            // Read-only columns are never inserted, which also skips values the database
            // generates.
            if (schemaRow[SchemaTableColumnExtended.IsReadOnly].ToBooleanOrDefault(false)) return;

            int providerType = schemaRow[System.Data.Common.SchemaTableColumn.ProviderType].ToInt32OrDefault(0);

            DataColumn col = Row.Table.Columns[columnIndex];

            //Current and NOT Original for insert rendering
            var value = Row[columnIndex, DataRowVersion.Current];
            bool isNullable = schemaRow[SchemaTableColumnExtended.AllowDBNull].ToBooleanOrDefault(false);
            bool hasDefaultValue = schemaRow[SchemaTableColumnExtended.HasDefaultValue].ToBooleanOrDefault(false);

            // A null is still sent for a non-nullable column that has a default, and that makes
            // IsValid fail, since only AllowDBNull counts there.
            if (!Convert.IsDBNull(value) || isNullable || hasDefaultValue)
            {
                string col1 = schemaRow[System.Data.Common.SchemaTableColumn.BaseColumnName].ToString();
                ColumnList.Add(string.Format("[{0}]", col1));
                parameterCount = AddToQueryClauseAndCreateParameterInfo(schemaRow, providerType, value, ValueList, parameterCount, "{1}");
            }
        }

        public override string ToString()
        {
            string format;
            string insertStatement;

            if (!IsValid)
            {
                insertStatement = string.Empty;
            }
            else
            {
                format = "";
                if (TableInfo.HasAutoIncrementColumn)
                    format = "INSERT {0} ({1}) VALUES ({2});SELECT COALESCE(SCOPE_IDENTITY(),@@IDENTITY) AS SCOPE_ID_COLUMN;";
                else
                    format = "INSERT {0} ({1}) VALUES ({2});";

                // The table name goes in as is, without brackets, while column names were
                // bracketed when added.
                insertStatement = string.Format(format, TableInfo.FullyQualifiedTableName, string.Join(COMMA_DELIMITER, ColumnList), string.Join(COMMA_DELIMITER, ValueList));
            }
            return insertStatement;
        }
    }
}
