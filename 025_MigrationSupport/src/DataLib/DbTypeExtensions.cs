/*
 * Maps a DbType to the CLR type its values use, covering string, boolean, numeric and date types.
 */
using System;
using System.Data;

namespace MigrationSupport.DataLib
{
	public static class DbTypeExtensions
	{
		public static Type ToSystemType(this DbType dbType)
		{
			Type type = null;

			switch (dbType)
			{
				case DbType.String:
				case DbType.AnsiString:
					type = typeof(string);
					break;
				case DbType.Boolean:
					type = typeof(bool);
					break;
				case DbType.Decimal:
					type = typeof(decimal);
					break;
				case DbType.Double:
					type = typeof(double);
					break;
				case DbType.Int16:
					type = typeof(Int16);
					break;
				case DbType.Int32:
					type = typeof(Int32);
					break;
				case DbType.Int64:
					type = typeof(Int64);
					break;
				case DbType.Single:
					type = typeof(float);
					break;
				case DbType.Date:
				case DbType.DateTime:
					type = typeof(DateTime);
					break;
			}

			// Any other DbType, for example Guid or Binary, matches no case and leaves type null,
			// so callers must handle a null result.
			return type;
		}
	}
}
