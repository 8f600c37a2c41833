/*
 * SQL Server field of a recordset. It reads its provider type from the recordset's schema table
 * row for its ordinal, and GetValueOrDefault replaces a database NULL with a default of the
 * matching CLR type. Each field carries its own PropertyCollection.
 */
using System;
using System.Data;
using System.Data.Common;

namespace MigrationSupport.DataLib.SqlClient
{
	public class Field : MigrationSupport.DataLib.Field<SqlDbType, Recordset>
	{
		public Field() 
			: base()
		{
			_properties = new PropertyCollection();
		}

		internal Field(Recordset recordset, int ordinal) 
				: base(recordset, ordinal)
		{
			_properties = new PropertyCollection();
		}
		
		public override object GetValueOrDefault()
		{
			object value = Value;
			// Only DBNull is replaced. Example: NULL in an Int column gives 0, in NVarChar an
			// empty string, in Timestamp eight zero bytes, in Variant null. Unlisted types such as
			// Time return the DBNull unchanged.
			if (Convert.IsDBNull(value))
			{
				switch (ProviderDbType)
				{
					case SqlDbType.VarBinary:
					case SqlDbType.Image:
					case SqlDbType.Binary:
						return new byte[0];
					case SqlDbType.Bit:
						return false;
					case SqlDbType.Char:
					case SqlDbType.NChar:
					case SqlDbType.NText:
					case SqlDbType.NVarChar:
					case SqlDbType.Text:
					case SqlDbType.VarChar:
					case SqlDbType.Xml:
						return "";
					case SqlDbType.DateTime:
					case SqlDbType.Date:
					case SqlDbType.DateTime2:
					case SqlDbType.SmallDateTime:
						return default(DateTime);
					case SqlDbType.Money:
					case SqlDbType.SmallMoney:
					case SqlDbType.Decimal:
						return 0M;
					case SqlDbType.Real:
						return 0F;
					case SqlDbType.Float:
						return 0D;
					case SqlDbType.Int:
						return 0;
					case SqlDbType.SmallInt:
						return (short)0;
					case SqlDbType.UniqueIdentifier:
						return default(Guid);
					case SqlDbType.Timestamp:
						return new byte[8];
					case SqlDbType.TinyInt:
						return (byte)0;
					case SqlDbType.Variant:
						return null;
					case SqlDbType.DateTimeOffset:
						return default(DateTimeOffset);
					case SqlDbType.BigInt:
						return 0L;
					default:
						return value;
				}
			}
			else
			{
				return value;
			}
		}
		public override SqlDbType ProviderDbType
		{
			// Row Ordinal of the schema table holds this column's ProviderType. Variant is passed
			// as the fallback, which GetValueOrDefault then maps to null.
			get { return (SqlDbType)Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ProviderType].ToInt32OrDefault((int)SqlDbType.Variant);}
		}
		public void AppendChunk(object data)
		{
			Utils.NotImplemented("TODO: Implement AppendChunk", "data", data);
		}

		private PropertyCollection _properties;
		public PropertyCollection Properties
		{
			get { return _properties; }
		}
	}
}
