' Viewport options: flat 0 or 3D 1, border none 0 or single 1.
Namespace VSViewPort8Lib
Public Enum AppearanceSettings
   apFlat = 0
   ap3D = 1
End Enum

Public Enum BorderStyleSettings
   bsNone = 0
   bsSingle = 1
End Enum
End Namespace
