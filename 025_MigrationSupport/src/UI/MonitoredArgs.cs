using System;

namespace MigrationSupport.UI;

/// <summary>
/// Represents the event data associated with a monitored event.
/// </summary>
public class MonitoredArgs : EventArgs
{
    private string memberName;
    private bool isProperty;
    private bool isMethod;
    private string extra;

    /// <summary>
    /// Name of Property or Method being monitored.
    /// </summary>
    public string MemberName
	{
		get
		{
			return memberName;
		}
		// Setters are internal, so code outside this assembly can only read these values.
		internal set
		{
			memberName = value;
		}
	}

    /// <summary>
    /// If True, this event represents a Property.
    /// </summary>
    public bool IsProperty
	{
		get
		{
			return isProperty;
		}
		internal set
		{
			isProperty = value;
		}
	}

    /// <summary>
    /// If True, this event represents a Method.
    /// </summary>
    public bool IsMethod
	{
		get
		{
			return isMethod;
		}
		internal set
		{
			isMethod = value;
		}
	}

    /// <summary>
    /// Optional comment or additional data associated with monitored method/property.
    /// </summary>
    public string Extra
	{
		get
		{
			return extra;
		}
		internal set
		{
			extra = value;
		}
	}

    /// <summary>
    /// Creates a blank MonitorArgs object.
    /// </summary>
    public MonitoredArgs()
	{
	}

    /// <summary>
    /// Returns a brief description of this monitored member.
    /// </summary>
    public override string ToString()
	{
		string result;
		// Null parts concatenate as empty text. PropertyArgs("Width", "set") gives "Property Width
		// set", and PropertyArgs("Width") gives "Property Width " with a trailing space.
		string text = ((!IsProperty) ? "" : "Property") + ((!IsMethod) ? "" : "Method") + " " + MemberName + " " + Extra;
		// With no kind, name or extra, text is just the two separator spaces, so Trim catches that
		// case.
		if (text.Trim() == "")
		{
			text = "Empty";
		}

		result = text;
		return result;
	}

    /// <summary>
    /// Create a MonitoredArgs object representing a method.
    /// </summary>
    public static MonitoredArgs MethodArgs(string member, string extra = "")
	{
		// Each factory sets only one of IsMethod or IsProperty; the blank constructor leaves both
		// false.
		MonitoredArgs arg = new MonitoredArgs();
		arg.IsMethod = true;
		arg.MemberName = member;
		arg.Extra = extra;
		return arg;
	}

    /// <summary>
    /// Create a MonitoredArgs object representing a property.
    /// </summary>
    public static MonitoredArgs PropertyArgs(string member, string extra = "")
	{
		MonitoredArgs arg = new MonitoredArgs();
		arg.IsProperty = true;
		arg.MemberName = member;
		arg.Extra = extra;
		return arg;
	}
}
