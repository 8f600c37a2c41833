' Grid options: alignment Left 0, Right 1, Center 2, General 3; fetch styles 0 to 2.
Namespace TrueDBGrid
Public Enum AlignmentConstants
   dbgLeft
   dbgRight
   dbgCenter
   dbgGeneral
End Enum

Public Enum FetchCellStyleConstants
   dbgFetchCellStyleNone
   dbgFetchCellStyleColumn = 1
   dbgFetchCellStyleAddNewColumn = 2
End Enum

End Namespace
