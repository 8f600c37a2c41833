/*
 * Assembles one parameterized INSERT statement for a single DataRow. The column list and value
 * list grow together as AddColumn is called for each column, and ToString joins them into the
 * statement text. When the table has an auto-increment column, ToString appends a SCOPE_IDENTITY
 * query so the new key can be read back.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
    /// <summary>
    /// Constructs syntactically-valid INSERT statements.
    /// </summary>
    public class InsertStatementBuilder : StatementBuilder
    {
        #region Properties

        //The "column list" part of the statement.
        public IList<string> ColumnList { get; private set; }

        /// <summary>
        /// The "value list" part of the statement.
        /// </summary>
        public IList<string> ValueList { get; private set; }

        public override bool IsValid
        {
            get
            {
                // Valid only with at least one column and one value, and with every parameter that
                // disallows null holding a non-DBNull value; a required column left null makes
                // ToString return an empty string.
                bool hasColumnList = ColumnList.Any();
                bool hasValueList = ValueList.Any();
                bool haveRequiredValues = ParameterInfos.All(p => p.AllowDbNull || !Convert.IsDBNull(p.Value));

                return hasColumnList && hasValueList && haveRequiredValues;
            }
        }

        #endregion Properties

        #region Initialization

        public InsertStatementBuilder(TableInfo tableInfo, DataRow row)
            : base(tableInfo, row)
        {
            this.ColumnList = new List<string>();
            this.ValueList = new List<string>();
        }
        #endregion Initialization

        #region Public Methods

        /// <summary>
        /// Read-only columns and columns marked IsDup in the table's extended properties are left
        /// out, so they get neither a column name nor a value.
        /// </summary>
        public override void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount)
        {
            //If column is readonly, leave it out of the INSERT statement

            if (schemaRow[SchemaTableColumnExtended.IsReadOnly].ToBooleanOrDefault())
                return;

            int provider_type = schemaRow[SchemaTableColumn.ProviderType].ToInt32OrDefault();

            //If this is a duplicated column, leave it out of the INSERT statement
            if ((bool)this.Row.Table.Columns[columnIndex].ExtendedProperties["IsDup"])
                return;



            // The row's Current version supplies the value, and the schema's base column name,
            // wrapped in brackets, names the target column.
            object val = this.Row[columnIndex, DataRowVersion.Current];
            string name = schemaRow[SchemaTableColumn.BaseColumnName].ToString();

            this.ColumnList.Add(string.Format("[{0}]", name));
            // The base helper adds the value-list entry and its parameter info; it receives
            // ValueList and the "{1}" format.
            parameterCount = AddToQueryClauseAndCreateParameterInfo(schemaRow, provider_type, val, this.ValueList, parameterCount, "{1}");
        }

        public override string ToString()
        {
            if (!this.IsValid)
                return string.Empty;

            //Create template
            string template = "INSERT {0} ({1}) VALUES ({2});SELECT SCOPE_IDENTITY() AS SCOPE_ID_COLUMN";
            // For table T with columns A and B and no identity, this yields INSERT T ([A], [B])
            // VALUES (...), with the names and values joined by COMMA_DELIMITER.
            if (!this.TableInfo.HasAutoIncrementColumn)
                template = "INSERT {0} ({1}) VALUES ({2});";

            return string.Format(template, this.TableInfo.FullyQualifiedTableName, string.Join(COMMA_DELIMITER, this.ColumnList), string.Join(COMMA_DELIMITER, this.ValueList));
        }
        #endregion Public Methods
    }
}
