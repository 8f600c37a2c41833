' Sort order, ascending 0 or descending 1, and data types, with XTYPE_DEFAULT 0 and the others
' numbered 1 to 13.
Namespace XArrayDBObject
Public Enum XORDER
   XORDER_ASCEND
   XORDER_DESCEND
End Enum

Public Enum XTYPE
   XTYPE_DEFAULT = 0
   XTYPE_BOOLEAN
   XTYPE_BYTE
   XTYPE_CURRENCY
   XTYPE_DATE
   XTYPE_DOUBLE
   XTYPE_INTEGER
   XTYPE_LONG
   XTYPE_SINGLE
   XTYPE_STRING
   XTYPE_STRINGCASESENSITIVE
   XTYPE_NUMBER
   XTYPE_SYMBOL
   XTYPE_SYMBOLCASESENSITIVE
End Enum
End Namespace
