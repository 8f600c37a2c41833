/*
 * A non-IL entry in an instruction list that marks where a try, catch or finally block opens or
 * closes. ToString renders it as brace text instead of an opcode line.
 */
using MigrationSupport.ILInjection.Classes.Emit;

namespace MigrationSupport.Utilities.ILInjection
{
    internal class ErrorHandlingInstruction : ILInstruction
    {
        private ErrorHandlingType errorHandlingType;

        public ErrorHandlingInstruction()
        {
            // Marks the entry as not real IL so that IsILCode can tell it apart from opcodes.
            IsILCode = false;
        }

        public ErrorHandlingType ErrorHandlingType
        {
            get { return errorHandlingType; }
            internal set { errorHandlingType = value; }
        }

        public override string ToString()
        {
            switch (ErrorHandlingType)
            {
                case ErrorHandlingType.Try:
                    return "try {";
                case ErrorHandlingType.Catch:
                    return "catch () {";
                case ErrorHandlingType.Finally:
                    return "finally {";
                case ErrorHandlingType.EndTry:
                    return "} //end Try";
                case ErrorHandlingType.EndCatch:
                    return "} //end catch";
                default:
                    // Any other ErrorHandlingType renders as an empty string.
                    return "";
            }
        }
    }
}
