using System.Collections.Generic;
using System.Data;

namespace DalteMex.DataLib
{
	/// <summary>
	/// Interface IStatementBuilder
	/// </summary>
	public interface IStatementBuilder
	{
		/// <summary>
		/// Gets a value indicating whether this instance is valid.
		/// </summary>
		/// <value><c>true</c> if this instance is valid; otherwise, <c>false</c>.</value>
		bool IsValid { get; }
		/// <summary>
		/// Gets the parameter infos.
		/// </summary>
		/// <value>The parameter infos.</value>
		IList<IParameterInfo> ParameterInfos { get; }
		/// <summary>
		/// Gets the row.
		/// </summary>
		/// <value>The row.</value>
		DataRow Row { get; }
		/// <summary>
		/// Gets the table information.
		/// </summary>
		/// <value>The table information.</value>
		TableInfo TableInfo { get; }

		/// <summary>
		/// Adds the column.
		/// </summary>
		/// <param name="columnIndex">Index of the column.</param>
		/// <param name="schemaRow">The schema row.</param>
		void AddColumn(int columnIndex, DataRow schemaRow);
		/// <summary>
		/// Adds the column.
		/// </summary>
		/// <param name="columnIndex">Index of the column.</param>
		/// <param name="schemaRow">The schema row.</param>
		/// <param name="parameterCount">The parameter count.</param>
		void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount);
	}
}
