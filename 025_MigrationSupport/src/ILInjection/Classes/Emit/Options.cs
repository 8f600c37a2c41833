/*
 * Settings for the emit code, defaulting ResumeNext to SimpleTryCatch; the Exceptions list is
 * created once per instance and handed out by reference, so entries callers add accumulate there.
 */
using System;
using System.Collections.Generic;

namespace MigrationSupport.ILInjection.Classes.Emit
{
    public class Options
    {
        public ResumeNextLevel ResumeNext { get; set; }
        public bool LogExceptions { get; set; }
        public Action<string> LogAction { get; set; }
        public Action<ILInstruction, string> LogInstructionAction { get; set; }
        public Action<Exception> ExceptionAction { get; set; }
        public List<Exception> Exceptions
        {
            get { return _exc; }
        }

        private List<Exception> _exc = new List<Exception>();

        public Options()
        {
            ResumeNext = ResumeNextLevel.SimpleTryCatch;
        }

        /// <summary>
        /// Does nothing when no LogAction is set.
        /// </summary>
        internal void Log(string msg)
        {
            if (LogAction != null)
                LogAction(msg);
        }
    }
}
