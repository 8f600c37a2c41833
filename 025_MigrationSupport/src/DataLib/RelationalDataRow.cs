/*
 * Pairs a parent DataRow with a child DataRow through plain get/set properties with no checks, and
 * is marked serializable.
 */
using System;
using System.Data;

namespace MigrationSupport.DataLib
{
    [Serializable()]
    public class RelationalDataRow
    {
        System.Data.DataRow pvtParent;
        System.Data.DataRow pvtChild;

        public System.Data.DataRow Parent
        {
            get { return pvtParent; }
            set { pvtParent = value; }
        }

        public System.Data.DataRow Child
        {
            get { return pvtChild; }
            set { pvtChild = value; }
        }
    }
}
