/*
 * Read-only description of one command parameter: name, provider type code, value and nullability.
 */
namespace DalteMex.DataLib
{
	public interface IParameterInfo
	{
		string ParameterName { get; }

		int ProviderType { get; }

		object Value { get; }

		bool AllowDbNull { get; }
	}
}
