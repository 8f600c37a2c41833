' Mail attachment kinds, numbered 0 to 2 in declaration order.
Namespace MSMAPI
Public Enum AttachTypeConstants
   mapData
   mapEOLE
   mapSOLE
End Enum
End Namespace
