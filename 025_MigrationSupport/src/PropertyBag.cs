/*
 * ReadProperty returns null for any name and default; WriteProperty stores nothing.
 */
using System;

namespace MigrationSupport
{
	public class PropertyBag
	{
		public object ReadProperty(string PropertyName, object Value)
		{
			object obj = null;

			return obj;
		}
		public void WriteProperty(string PropertyName, object Object, object Value)
		{

		}
	}
}
