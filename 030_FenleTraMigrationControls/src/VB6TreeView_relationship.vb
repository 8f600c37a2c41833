''' <summary>
''' Node placement relative to another node, fixed at 0 to 4.
''' </summary>
Public Enum VB6TreeView_relationship
   tvwFirst = 0
   tvwLast = 1
   tvwNext = 2
   tvwPrevious = 3
   tvwChild = 4
End Enum
