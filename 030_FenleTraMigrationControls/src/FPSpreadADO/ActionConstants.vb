Namespace FPSpreadADO
''' <summary>
''' The VB6 Spread's Action codes, with its numbers, so numbers stored by converted code keep their
''' meaning.
''' </summary>
Public Enum ActionConstants
   ActionActiveCell = 0
   ActionGotoCell = 1
   ActionSelectBlock = 2
   ActionClear = 3
   ActionDeleteCol = 4
   ActionDeleteRow = 5
   ActionInsertCol = 6
   ActionInsertRow = 7
   ActionRecalc = 11
   ActionClearText = 12
   ActionPrint = 13
   ActionDeselectBlock = 14
   ActionSetCellBorder = 16
   ActionMoveRange = 20
   ActionSort = 25
   ActionComboClear = 26
   ActionSelModeClear = 29
   ActionVModeRefresh = 30
   ActionSmartPrint = 32
End Enum
End Namespace
