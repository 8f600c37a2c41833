/*
 * Wraps a StringBuilder so it can be used like a string: implicit conversions go to and from
 * string, and ToString returns the buffered text.
 */
using System;
using System.Text;

namespace MigrationSupport
{
	public class AutoStringBuilder
	{
		public StringBuilder Buffer
		{
			get { return m_buffer; }
		}

		private StringBuilder m_buffer = new StringBuilder();

		public static implicit operator string(AutoStringBuilder op)
		{
			return op.ToString();
		}

		public static implicit operator AutoStringBuilder(string str)
		{
			var sb = new AutoStringBuilder();
			sb.Buffer.Append(str);
			return sb;
		}

		/// <summary>
		/// Appends to the left operand's own buffer and returns that same object, so a += b grows a
		/// in place. op_Concatenate is the name Visual Basic uses for its &amp; operator.
		/// </summary>
		public static AutoStringBuilder operator +(AutoStringBuilder op1, string op2)
		{
			op1.Buffer.Append(op2);
			return op1;
		}

		public static AutoStringBuilder op_Concatenate(AutoStringBuilder op1, string op2)
		{
			op1.Buffer.Append(op2);
			return op1;
		}

		public override string ToString()
		{
			return Buffer.ToString();
		}
	}
}
