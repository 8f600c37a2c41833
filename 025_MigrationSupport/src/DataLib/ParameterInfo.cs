/*
 * Holds one command parameter's name, provider type code, value and null permission as read-only
 * data, and formats them into a single descriptive line through ToString.
 */
using System;
using System.Data;

namespace MigrationSupport.DataLib
{
    public class ParameterInfo : IParameterInfo
    {
        public ParameterInfo(string parameterName, int providerType, object value, bool allowNull)
        {
            ParameterName = parameterName;
            ProviderType = providerType;
            Value = value;
            AllowDbNull = allowNull;
        }
        public string ParameterName { get; private set; }
        public int ProviderType { get; private set; }
        public object Value { get; private set; }
        public bool AllowDbNull { get; private set; }

        public override string ToString()
        {
            string result = "";


            result = this.ParameterName;
            result = result + (this.AllowDbNull ? " - nullable" : "");
            string value = "";
            // DBNull.Value and a plain null are told apart so the text shows which of the two the
            // parameter carries.
            if (this.Value == System.DBNull.Value)
            {
                value = "DBNULL";
            }
            else if (this.Value == null)
            {
                value = "NULL";
            }
            else
            {
                value = this.Value.ToString();
            }
            result = result + " - " + value;
            // The provider type is cast to SqlDbType only for its name: a parameter named @id,
            // nullable, with value 5 and type 8 yields "@id - nullable - 5 - Int"; a number with
            // no SqlDbType member prints as the number itself.
            switch (this.ProviderType)
            {

                default:
                    result = result + " - " + ((SqlDbType)this.ProviderType).ToString();
                    break;
            }
            return result;
        }
    }
}
