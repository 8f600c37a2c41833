using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data;
using System.Data.Common;
using System.Linq;

namespace MigrationSupport.DataLib
{
    /// <summary>
    /// Base class with all information relevant to building the insert, update, and delete commands
    /// </summary>
    public abstract class StatementBuilder : IStatementBuilder
    {
        protected const string AND_DELIMITER = " AND ";
        protected const string COMMA_DELIMITER = ", ";

        private IList<IParameterInfo> _parameterInfos = new List<IParameterInfo>();

        /// <summary>
        /// An insert statement can be invalid because it has no column values to be inserted
        /// </summary>
        public abstract bool IsValid { get; }

        /// <summary>
        /// Adds column information to the statement, numbering new parameters from the given parameter count
        /// </summary>
        public abstract void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount);

        /// <summary>
        /// Creates base statement builder (base because it does not contain table information)
        /// </summary>
        public StatementBuilder(TableInfo tableInfo, DataRow row)
        {
            this.TableInfo = tableInfo;
            this.Row = row;
        }

        #region Properties

        /// <summary>
        /// Commands other than SELECT require a value that changes the calling parameters (as an opposed to one that is constant across all DML commands for the multi-tabled update).
        /// This value has exact type requirements and therefore a special parameter info is defined.
        /// </summary>
        public IList<IParameterInfo> ParameterInfos
        {
            get
            {
                // Callers get a read-only wrapper over the live list, so new parameters show
                // through but can only be added via AddParameterInfo.
                return new ReadOnlyCollection<IParameterInfo>(_parameterInfos);
            }
        }

        public DataRow Row {
            get;
            internal set;
        }

        public TableInfo TableInfo {
            get;
            internal set;
        }

        #endregion

        /// <summary>
        /// Creates a parameter name from a parameter count (<b>which is the index of the parameter in ODBC</b>, since the provider does not supply parameter names).
        /// </summary>
        /// <param name="parameterCount"></param>
        public static string NextParameterName(int parameterCount)
        {
            // Example: a count of 4 gives "@P4"; names are only unique when callers pass the
            // running count across the whole batch.
            var localParameterName = string.Format("@P{0}", parameterCount);

            return localParameterName;
        }

        /// <summary>
        /// Adds column information from the data column schema information (which includes type information as well as which column to validate, or modify, or return from a prepared statement)
        /// </summary>
        /// <param name="columnIndex"></param>
        /// <param name="schemaRow"></param>
        public void AddColumn(int columnIndex, DataRow schemaRow)
        {
            AddColumn(columnIndex, schemaRow, this._parameterInfos.Count);
        }

        /// <summary>
        /// A parameter is a data column used as a filter.  It can also consist of column information useful for parameter binding.
        /// </summary>
        protected void AddParameterInfo(ParameterInfo parameterInfo)
        {
            _parameterInfos.Add(parameterInfo);
        }

        /// <summary>
        /// Adds the column information from the schema table (always) and then for insert/update/delete adds parameter information (and any parameter references added after the first query DML command)
        /// </summary>
        /// <param name="schemaRow"></param>
        /// <param name="providerType"></param>
        /// <param name="value"></param>
        /// <param name="queryClause">Query clause for...select, insert values, update, or delete when it is fully qualified by column names</param>
        /// <param name="queryClauseFormat">May be {0}="{1}" for update of actual value, etc</param>
        /// <returns>New parameter count based on index location of parameters in ODBC provider</returns>
        protected int AddToQueryClauseAndCreateParameterInfo(DataRow schemaRow, int providerType, object value, IList<string> queryClause, int parameterCount, string queryClauseFormat = "[{0}]={1}")
        {
            string parameterName = StatementBuilder.NextParameterName(parameterCount);

            //A null value cannot be compared with '=', so the clause uses "is NULL" and no parameter is created
            if ((value == null || value is DBNull) && queryClauseFormat.Contains("="))
            {
                // Example: "[{0}]={1}" becomes "[{0}] is NULL", which keeps the column name and no
                // longer needs a parameter name.
                queryClauseFormat = GetIsNullFormat(queryClauseFormat, "NULL");
                queryClause.Add(string.Format(queryClauseFormat, schemaRow[System.Data.Common.SchemaTableColumn.BaseColumnName].ToString(), parameterName));
            }
            else
            {
                //No matter what the name is...it is a query parameter
                queryClause.Add(string.Format(queryClauseFormat, schemaRow[System.Data.Common.SchemaTableColumn.BaseColumnName].ToString(), parameterName));
                AddParameterInfo(new ParameterInfo(parameterName, providerType, value, schemaRow[System.Data.Common.SchemaTableColumn.AllowDBNull].ToBooleanOrDefault(false)));
                // The count rises only when a parameter is actually created, so is NULL clauses
                // leave the numbering unchanged.
                parameterCount++;
            }

            return parameterCount;
        }

        /// <summary>
        /// Since DBNull values cannot be compared using a parameter (as with =), "is null" must be substituted).
        /// </summary>
        protected string GetIsNullFormat(string format, string NULLSTR = "NULL")
        {
            // Replaces every '=' in the format, so a format should contain only the comparison's
            // own '='.
            string nullFormat = format.Replace("=", " is ");
            nullFormat = nullFormat.Replace("{1}", NULLSTR);

            return nullFormat;
        }
    }
}
