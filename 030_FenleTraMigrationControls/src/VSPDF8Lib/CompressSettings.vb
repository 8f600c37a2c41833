' PDF compression choices; vspfdCompressAll 3 equals Text 1 Or Pics 2.
Namespace VSPDF8Lib
Public Enum CompressSettings
   vspfdCompressNone = 0
   vspfdCompressText = 1
   vspfdCompressPics = 2
   vspfdCompressAll = 3
End Enum
End Namespace
