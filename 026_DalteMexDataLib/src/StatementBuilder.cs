/*
 * Shared base for per-table, per-row statement builders. Subclasses add clause text column by
 * column and record a ParameterInfo for each placeholder, and callers read those parameters
 * through a read-only wrapper. Parameter names come from a running count passed in, so a batch of
 * builders can number placeholders without clashing.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib 
{
	public abstract class StatementBuilder : IStatementBuilder
	{
		protected const string AND_DELIMITER = " AND ";
		protected const string COMMA_DELIMITER = ", ";
		private IList<IParameterInfo> _parameterInfos = new List<IParameterInfo>();

		public abstract bool IsValid { get; }

		public StatementBuilder(TableInfo tableInfo, DataRow row)
		{
			TableInfo = tableInfo;
			Row = row;
		}

		public IList<IParameterInfo> ParameterInfos
		{
			get
			{
				// A new read-only view is made on each call; it reflects later additions but
				// rejects changes.
				return new System.Collections.ObjectModel.ReadOnlyCollection<IParameterInfo>(_parameterInfos);
			}
		}

		public DataRow Row { get; internal set; }

		public TableInfo TableInfo { get; internal set; }

		public static string NextParameterName(int parameterCount)
		{
			return string.Format("@P{0}", parameterCount);
		}

		public void AddColumn(int columnIndex, DataRow schemaRow)
		{
			AddColumn(columnIndex, schemaRow, _parameterInfos.Count);
		}

		protected void AddParameterInfo(ParameterInfo parameterInfo)
		{
			_parameterInfos.Add(parameterInfo);
		}

		protected int AddToQueryClauseAndCreateParameterInfo(
			DataRow schemaRow,
			int providerType,
			object value,
			IList<string> queryClause,
			int parameterCount,
			string queryClauseFormat = "[{0}]={1}")
		{
			string parameterName = NextParameterName(parameterCount);
			queryClause.Add(string.Format(queryClauseFormat, schemaRow[SchemaTableColumn.BaseColumnName].ToString(), parameterName));
			AddParameterInfo(new ParameterInfo(parameterName, providerType, value,
				schemaRow[SchemaTableColumn.AllowDBNull].ToBooleanOrDefault(false)));
			parameterCount += 1;

			return parameterCount;
		}

		public abstract void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount);
	}
}
