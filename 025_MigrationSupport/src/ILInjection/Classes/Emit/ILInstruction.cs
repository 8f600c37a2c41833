/*
 * Holds one IL instruction (its opcode, decoded operand, raw operand bytes and byte offset) and
 * renders it as disassembly-style text. GetCode builds the line from an optional offset label, the
 * opcode name and an operand formatted by operand type. ToString and Line are thin views over
 * GetCode. A static DetailedDebugInfo switch adds opcode metadata to every rendered line, and a
 * shared Empty instance is created once in the static constructor. Subclasses can clear IsILCode
 * to mark entries that are not real opcodes.
 */
using System;
using System.Reflection;
using System.Reflection.Emit;
using MigrationSupport.Utilities.ILInjection;

namespace MigrationSupport.ILInjection.Classes.Emit
{
    public class ILInstruction
    {
        private OpCode code;
        private object operand;
        private byte[] operandData;
        private int offset;
        private static ILInstruction _empty;
        private static bool m_DetailedDebugInfo;
        private bool isILCode;

        /// <summary>
        /// Copies the instruction's content but not isILCode, so the target keeps its own IL or
        /// non-IL marking.
        /// </summary>
        internal void Copy(ILInstruction fromIL)
        {
            code = fromIL.code;
            operand = fromIL.operand;
            operandData = fromIL.operandData;
            offset = fromIL.offset;
        }

        /// <summary>
        /// Static, so turning it on changes the output of every instruction at once.
        /// </summary>
        public static bool DetailedDebugInfo
        {
            get
            {
                return m_DetailedDebugInfo;
            }
            set
            {
                m_DetailedDebugInfo = value;
            }
        }

        static ILInstruction()
        {
            // One instance is shared by all callers of Empty; its setters are public, so changing
            // it changes it everywhere.
            _empty = new ILInstruction();
        }

        public bool IsILCode
        {
            get
            {
                return isILCode;
            }
            internal set
            {
                isILCode = value;
            }
        }

        public OpCode OpCode
        {
            get
            {
                return code;
            }
            set
            {
                code = value;
            }
        }

        public object Operand
        {
            get
            {
                return operand;
            }
            set
            {
                operand = value;
            }
        }

        public byte[] OperandData
        {
            get
            {
                return operandData;
            }
            set
            {
                operandData = value;
            }
        }

        public int Offset
        {
            get
            {
                return offset;
            }
            set
            {
                offset = value;
            }
        }

        public string GetCode(bool includeOffset = true)
        {
            string Result = "";

            if (includeOffset)
            {
                Result += "IL_" + GetExpandedOffset(offset) + ": ";
            }

            Result += code;

            // A null operand skips the operand text entirely, whatever the opcode's operand type.
            if (operand != null)
            {
                switch (code.OperandType)
                {

                    case OperandType.InlineBrTarget:
                    case OperandType.ShortInlineBrTarget:
                        // Branch operands must be boxed int values, or the cast throws; they are
                        // shown as expanded offsets in the same form as the label.
                        Result += " " + GetExpandedOffset((int)operand);
                        break;

                    case OperandType.InlineField:
                        FieldInfo field = (FieldInfo)operand;
                        Result += " " + Globals.ProcessSpecialTypes(field.FieldType.ToString()) + " " + Globals.ProcessSpecialTypes(field.ReflectedType.ToString()) + "::" + field.Name;
                        break;

                    case OperandType.InlineI:
                    case OperandType.InlineI8:
                    case OperandType.InlineR:
                    case OperandType.ShortInlineI:
                    case OperandType.ShortInlineR:
                        Result += operand.ToString();
                        break;

                    case OperandType.InlineMethod:
                        // InlineMethod operands may be constructors or methods; constructors
                        // always print a void return, and both end in empty parentheses without
                        // parameter types.
                        if (operand is ConstructorInfo)
                        {
                            ConstructorInfo inf = (ConstructorInfo)operand;
                            Result += " ";
                            if (!inf.IsStatic) { Result += "instance "; }
                            Result += "void " + Globals.ProcessSpecialTypes(inf.ReflectedType.ToString()) + "::" + inf.Name + "()";
                        }
                        else
                        {
                            MethodInfo inf = (MethodInfo)operand;
                            Result += " ";
                            if (!inf.IsStatic) { Result += "instance "; }
                            Result += Globals.ProcessSpecialTypes(inf.ReturnType.ToString()) + " " + Globals.ProcessSpecialTypes(inf.ReflectedType.ToString()) + "::" + inf.Name + "()";
                        }

                        break;

                    case OperandType.InlineString:
                        // A CRLF string is written in escaped form so the rendered line does not
                        // break.
                        if (operand.ToString() == "\r\n")
                        {
                            Result += " \"\\r\\n\"";
                        }
                        else
                        {
                            Result += " \"" + operand.ToString() + "\"";
                        }
                        break;

                    case OperandType.InlineTok:
                        // Only Type tokens are resolved to their full name; field or method tokens
                        // print not supported.
                        if (operand is Type)
                        {
                            Result += ((Type)operand).FullName;
                        }
                        else
                        {
                            Result += "not supported";
                        }
                        break;

                    case OperandType.InlineType:
                        Result += " " + Globals.ProcessSpecialTypes(operand.ToString());
                        break;

                    case OperandType.ShortInlineVar:
                        Result += operand.ToString();
                        break;

                    default:
                        Result += "not supported";
                        break;
                }
            }

            if (DetailedDebugInfo)
            {
                Result += " -         " + code.OpCodeType + " " + code.OperandType + " " + code.FlowControl;
            }

            // Eight leading spaces indent every rendered line.
            string TheString = "        " + Result;

            return TheString;
        }

        private string GetExpandedOffset(long offset)
        {
            // Example: offset 26 gives hex 1A, padded to 001A, then " (0026)" in decimal, so the
            // label reads IL_001A (0026): . Offsets above FFFF simply grow past four hex digits.
            string s = offset.ToString("X");

            while (s.Length < 4)
                s = "0" + s;

            return s + string.Format(" ({0:0000})", offset);
        }

        public ILInstruction()
        {
            // Plain instructions count as real IL by default; ErrorHandlingInstruction turns this
            // off.
            isILCode = true;
        }

        public override string ToString()
        {
            return GetCode();
        }

        public string Line
        {
            get
            {
                // Omits the offset label and trims the indent, so the result is just the opcode
                // and operand text.
                return GetCode(false).Trim();
            }
        }

        public static ILInstruction Empty
        {
            get
            {
                return _empty;
            }
        }
    }
}
