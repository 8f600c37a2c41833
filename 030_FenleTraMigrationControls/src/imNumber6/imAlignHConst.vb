' Option sets for a number entry control: alignment, appearance, borders, spin button side, clear
' action, clipboard, dropdown position, edit mode, mouse pointer, arrow-key moves, drag and drop,
' and visibility. Members without a value count up from 0. These types are separate from the date
' control's same-named enums.
Namespace imNumber6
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

    ''' <summary>
    ''' imZero is 0, so an unset variable holds imZero, not imNull.
    ''' </summary>
    Public Enum imClearActionConst
        imZero
        imNull
    End Enum

    Public Enum imClipModeConst
        imIncludeLiterals
        imExcludeLiterals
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
        ''' imCustom jumps to 99, leaving 16 to 98 unnamed.
        ''' </summary>
        imCustom = 99
    End Enum

    ''' <summary>
    ''' imMoveOnLRKeyBoth 3 is the Or of Left 1 and Right 2.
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
    Public Enum imVisibleConst
        imNotShown
        imShowAlways
        imShowOnFocus
    End Enum
End Namespace
