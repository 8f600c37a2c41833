/*
 * Immutable record of one statement parameter: its name, provider type code, value and whether the
 * column accepts null. InsertStatementBuilder.IsValid reads it to reject nulls for required
 * columns.
 */
using System.Data.Common;

namespace DalteMex.DataLib
{
    public class ParameterInfo : IParameterInfo
    {
        public ParameterInfo(string parameterName, int providerType, object value, bool allowNull)
        {
            this.ParameterName = parameterName;
            this.ProviderType = providerType;
            this.Value = value;
            this.AllowDbNull = allowNull;
        }

        public string ParameterName { get; private set; }

        public int ProviderType { get; private set; }

        public object Value { get; private set; }

        public bool AllowDbNull { get; private set; }
    }
}
