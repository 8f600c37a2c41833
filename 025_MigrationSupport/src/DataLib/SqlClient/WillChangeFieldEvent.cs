/*
 * Argument holders for the five recordset change events, each carrying the affected recordset and
 * a status, and for the completion events also an error. Only the two field events have
 * constructors; the record and recordset events are filled by setting their public fields.
 */
using System;

namespace MigrationSupport.DataLib.SqlClient
{
    public class WillChangeFieldEvent
    {
        public Int32 cFields;
        public Object fields;
        public EventStatusEnum adStatus;
        public Recordset pRecordset;
        /// <summary>
        /// adStatus is taken by ref, but only its value is copied into the field, so later changes
        /// to the field do not reach the caller's variable.
        /// </summary>
        public WillChangeFieldEvent(int cFields, object fields, ref EventStatusEnum adStatus, Recordset pRecordset)
        {
            this.cFields = cFields;
            this.fields = fields;
            this.adStatus = adStatus;
            this.pRecordset = pRecordset;
        }
    }

    public class FieldChangeCompleteEvent
    {
        public Int32 cFields;
        public Object fields;
        public Error pError;
        public EventStatusEnum adStatus;
        public Recordset pRecordset;

        public FieldChangeCompleteEvent(
            int cFields,
            object fields,
            Error pError,
            EventStatusEnum adStatus,
            Recordset pRecordset)
        {
            this.cFields = cFields;
            this.fields = fields;
            this.pError = pError;
            this.adStatus = adStatus;
            this.pRecordset = pRecordset;
        }
    }

    public class WillChangeRecordEvent
    {
        public EventReasonEnum adReason;
        public Int32 cRecords;
        public EventStatusEnum adStatus;
        public Recordset pRecordset;
    }

    public class RecordChangeCompleteEvent
    {
        public EventReasonEnum adReason;
        public Int32 cRecords;
        public Error pError;
        public EventStatusEnum adStatus;
        public Recordset pRecordset;
    }

    public class RecordsetChangeCompleteEvent
    {
        public EventReasonEnum adReason;
        public Error pError;
        public EventStatusEnum adStatus;
        public Recordset pRecordset;
    }
}
