' Collects the option sets for a spreadsheet grid control: appearance, borders, cell types,
' clipboard, selection, printing, page preview, scrolling, sorting and editing. Members without a
' value count up from 0, or from one more than the previous explicit value. Several enums are bit
' sets whose members are powers of two and whose named totals are the Or of all bits. The others
' are plain sequences that must be compared as whole values.
Namespace FPSpreadADO
Public Enum ActiveCellHighlightStyleConstants
   ActiveCellHighlightStyleOff
   ActiveCellHighlightStyleNormal
End Enum

Public Enum AppearanceConstants
   AppearanceFlat
   Appearance3D
   Appearance3DWithBorder
End Enum

Public Enum BackColorStyleConstants
   BackColorStyleOverGrid
   BackColorStyleUnderGrid
   BackColorStyleOverHorzGridOnly
   BackColorStyleOverVertGridOnly
End Enum

Public Enum BeforeEditModeActionConstants
   BeforeEditModeKeyboard
   BeforeEditModeMouse
   BeforeEditModeCode
End Enum

Public Enum BorderStyleConstants
   BorderStyleNone
   BorderStyleFixedSingle
End Enum

''' <summary>
''' ButtonDrawModeAlways is 0, so it holds no bit; the other members are single bits 1 to 16 and can
''' be tested with And.
''' </summary>
Public Enum ButtonDrawModeConstants
   ButtonDrawModeAlways = 0
   ButtonDrawModeCurrentCell = 1
   ButtonDrawModeCurrentColumn = 2
   ButtonDrawModeCurrentRow = 4
   ButtonDrawModeAlwaysButton = 8
   ButtonDrawModeAlwaysCombo = 16
End Enum

''' <summary>
''' Each side is its own bit and no member is 0, so a zero value names no side.
''' </summary>
Public Enum CellBorderIndexConstants
   CellBorderIndexLeft = 1
   CellBorderIndexRight = 2
   CellBorderIndexTop = 4
   CellBorderIndexBottom = 8
   CellBorderIndexOutline = 16
End Enum

Public Enum CellBorderStyleConstants
   CellBorderStyleDefault
   CellBorderStyleSolid
   CellBorderStyleDash
   CellBorderStyleDot
   CellBorderStyleDashDot
   CellBorderStyleDashDotDot
   CellBorderStyleBlank
   ''' <summary>
   ''' Numbering jumps from 6 to 11 here, so the Fine styles take 11 to 15 and 7 to 10 are unnamed.
   ''' </summary>
   CellBorderStyleFineSolid = 11
   CellBorderStyleFineDash
   CellBorderStyleFineDot
   CellBorderStyleFineDashDot
   CellBorderStyleFineDashDotDot
End Enum

''' <summary>
''' CellTypePic (4) and CellTypePicture (9) are separate values.
''' </summary>
Public Enum CellTypeConstants
   CellTypeDate
   CellTypeEdit
   CellTypeFloat
   CellTypeInteger
   CellTypePic
   CellTypeStaticText
   CellTypeTime
   CellTypeButton
   CellTypeComboBox
   CellTypePicture
   CellTypeCheckBox
   CellTypeOwnerDrawn
   CellTypeCurrency
   CellTypeNumber
   CellTypePercent
   CellTypeScientific
End Enum

Public Enum ClipboardOptionsConstants
   ClipboardOptionsNoHeaders
   ''' <summary>
   ''' CopyPasteAllHeaders is 15 = 1 Or 2 Or 4 Or 8, every copy and paste header bit at once.
   ''' </summary>
   ClipboardOptionsCopyRowHeaders = 1
   ClipboardOptionsPasteRowHeaders = 2
   ClipboardOptionsCopyColumnHeaders = 4
   ClipboardOptionsPasteColumnHeaders = 8
   ClipboardOptionsCopyPasteAllHeaders = 15
End Enum

Public Enum GetCellSpanConstants
   GetCellSpanNo
   GetCellSpanYes
   GetCellSpanAnchor
End Enum

Public Enum HeaderDisplayConstants
   DispBlank
   DispNumbers
   DispLetters
End Enum

Public Enum MergeConstants
   MergeNone
   MergeAlways
   MergeRestricted
End Enum

Public Enum OperationModeConstants
   OperationModeNormal
   OperationModeRead
   OperationModeRow
   OperationModeSingle
   OperationModeMulti
   OperationModeExtended
End Enum

Public Enum PVGrayAreaMarginTypeConstants
   GrayAreaMarginTypeScaled
   GrayAreaMarginTypeActual
End Enum

Public Enum PVPageViewTypeConstants
   PageViewTypeWholePage
   PageViewTypeNormalSize
   PageViewTypePercentage
   PageViewTypePageWidth
   PageViewTypePageHeight
   PageViewTypeMultiplePages
End Enum

Public Enum PVScrollBarConstants
   ScrollBarShow
   ScrollBarAuto
   ScrollBarHide
End Enum

Public Enum PVZoomStateConstants
   ZoomStateIndeterminate
   ZoomStateIn
   ZoomStateOut
   ZoomStateSwitch
End Enum

Public Enum PrintOrientationConstants
   PrintOrientationDefault
   PrintOrientationPortrait
   PrintOrientationLandscape
End Enum

Public Enum PrintPageOrderConstants
   PageOrderAuto
   PageOrderDownThenOver
   PageOrderOverThenDown
End Enum

Public Enum PrintTypeConstants
   PrintTypeAll
   PrintTypeCellRange
   PrintTypeCurrentPage
   PrintTypePageRange
End Enum

''' <summary>
''' Vertical is 1 and Horizontal 2 here, the reverse of ScrollBarsConstants below, so the two enums
''' cannot be converted by value.
''' </summary>
Public Enum ScrollBarTrackConstants
   ScrollBarTrackOff
   ScrollBarTrackVertical
   ScrollBarTrackHorizontal
   ScrollBarTrackBoth
End Enum

''' <summary>
''' Both is 3 = Horizontal Or Vertical.
''' </summary>
Public Enum ScrollBarsConstants
   ScrollBarsNone
   ScrollBarsHorizontal
   ScrollBarsVertical
   ScrollBarsBoth
End Enum

Public Enum SelectBlockOptionsConstants
   SelectBlockOptionsNone
   ''' <summary>
   ''' SelectBlockOptionsAll is 15, the Or of the four single bits.
   ''' </summary>
   SelectBlockOptionsColumns = 1
   SelectBlockOptionsRows = 2
   SelectBlockOptionsBlocks = 4
   SelectBlockOptionsSheet = 8
   SelectBlockOptionsAll = 15
End Enum

Public Enum SortByConstants
   SortByRow
   SortByCol
End Enum

Public Enum SortKeyOrderConstants
   SortKeyOrderNone
   SortKeyOrderAscending
   SortKeyOrderDescending
End Enum

Public Enum TextTipConstants
   TextTipOff
   TextTipFixed
   TextTipFloating
   TextTipFixedFocusOnly
   TextTipFloatingFocusOnly
End Enum

Public Enum TypeButtonTypeConstants
   TypeButtonTypeNormal
   TypeButtonTypeTwoState
End Enum

''' <summary>
''' Lower case is 0, so an unset value means lower case, not none.
''' </summary>
Public Enum TypeEditCharCaseConstants
   TypeEditCharCaseSetLower
   TypeEditCharCaseSetNone
   TypeEditCharCaseSetUpper
End Enum

Public Enum TypeEditCharSetConstants
   TypeEditCharSetASCII
   TypeEditCharSetAlpha
   TypeEditCharSetAlphanumeric
   TypeEditCharSetNumeric
   TypeEditCharSetKanjiOnly
   TypeEditCharSetKanjiOnlyIME
   TypeEditCharSetAllIME
End Enum

''' <summary>
''' Right is 1 and Center 2, so Center is not the middle value; TypeVAlignConstants follows the same
''' order.
''' </summary>
Public Enum TypeHAlignConstants
   TypeHAlignLeft
   TypeHAlignRight
   TypeHAlignCenter
End Enum

Public Enum TypeVAlignConstants
   TypeVAlignTop
   TypeVAlignBottom
   TypeVAlignCenter
End Enum

Public Enum UnitTypeConstants
   UnitTypeNormal
   UnitTypeVGABase
   UnitTypeTwips
End Enum

Public Enum UserResizeConstants
   UserResizeNone
   UserResizeColumns
   UserResizeRows
   UserResizeBoth
End Enum
End Namespace
