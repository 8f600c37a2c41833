' Option sets for a date entry control: alignment, appearance, borders, spin button side, century
' handling, clipboard, cursor field, data binding, dropdown position, edit mode, highlighting,
' input method, months, mouse pointer, arrow-key moves, drag and drop, literal display, tab
' action, validation and visibility. Members without a value count up from 0. These types live in
' their own namespace, so they are distinct from the same-named enums of the number and text
' controls even where names and values match.
Namespace imDate6
''' <summary>
''' Right is 1 and Center 2, so Center is not the middle value; the vertical enum below keeps the
''' same order.
''' </summary>
Public Enum imAlignHConst
        imAlignHLeft
        imAlignHRight
        imAlignHCenter
    End Enum

    Public Enum imAlignVConst
        imAlignVTop
        imAlignVBottom
        imAlignVCenter
    End Enum

    Public Enum imAppearanceConst
        imFlat
        im3D
    End Enum

    Public Enum imBorderStyleConst
        imNoBorder
        imFixedSingle
    End Enum

    Public Enum imBtnPositioningConst
        imSpinOnLeft
        imSpinOnRight
    End Enum

    Public Enum imCenturyModeConst
        imDateWindow
        imCurrentCentury
        imSystemCentury
    End Enum

    Public Enum imClipModeConst
        imIncludeLiterals
        imExcludeLiterals
    End Enum

    Public Enum imCursorPositionConst
        imCurPosDefault
        imCurPosEra
        imCurPosYear
        imCurPosMonth
        imCurPosDay
    End Enum

    Public Enum imDataPropertyConst
        imValueProperty
        imNumberProperty
    End Enum

    Public Enum imDropPosConst
        imDropPosInside
        imDropPosOutside
    End Enum

    Public Enum imEditModeConst
        imInsert
        imOverwrite
        imInsertFixed
        imOverwriteFixed
    End Enum

    Public Enum imHighlightTextConst
        imHighlightNone
        imHighlightField
        imHighlightAll
    End Enum

    Public Enum imIMEModeConst
        imIMEDefault
        imIMEOn
        imIMEOff
        imIMEDisable
        imIMEHiragana
        imIMEKatakanaDBCS
        imIMEKatakanaSBCS
        imIMEAlphaDBCS
        imIMEAlphaSBCS
    End Enum
    ''' <summary>
    ''' Starting at 1 makes imJanuary 1 through imDecember 12, and leaves 0, the default of an unset
    ''' variable, unnamed.
    ''' </summary>
    Public Enum imMonthConst
        imJanuary = 1
        imFebruary
        imMarch
        imApril
        imMay
        imJune
        imJuly
        imAugust
        imSeptember
        imOctober
        imNovember
        imDecember
    End Enum

    Public Enum imMousePointerConst
        imDefault
        imArrow
        imCross
        imIBeam
        imIcon
        imSize
        imSizeNESW
        imSizeNS
        imSizeNWSE
        imSizeEW
        imUpArrow
        imHourglass
        imNoDrop
        imArrowHourglass
        imArrowQuestion
        imSizeAll
        ''' <summary>
        ''' Pointers run 0 to 15, then jump to 99, so 16 to 98 are unnamed.
        ''' </summary>
        imCustom = 99
    End Enum

    ''' <summary>
    ''' imMoveOnLRKeyBoth is 3, the Or of Left 1 and Right 2.
    ''' </summary>
    Public Enum imMoveOnLRKeyConst
        imMoveOnLRKeyNone
        imMoveOnLRKeyLeft
        imMoveOnLRKeyRight
        imMoveOnLRKeyBoth
    End Enum

    Public Enum imOLEDragModeConst
        imOLEDragManual
        imOLEDragAutomatic
    End Enum

    Public Enum imOLEDropModeConst
        imOLEDropNone
        imOLEDropManual
        imOLEDropAutomatic
    End Enum

    Public Enum imShowLiteralsConst
        imShowLiteralsAlways
        imShowLiteralsPostDisp
        imShowLiteralsPreDisp
    End Enum

    Public Enum imTabActionConst
        imTabControl
        imTabField
    End Enum

    ''' <summary>
    ''' The default value 0 is imValidateDateEx, not imValidateDateNone.
    ''' </summary>
    Public Enum imValidateDateConst
        imValidateDateEx
        imValidateDate
        imValidateDateNone
    End Enum

    Public Enum imVisibleConst
        imNotShown
        imShowAlways
        imShowOnFocus
    End Enum
End Namespace
