' Option sets for a text entry control: alignment, appearance, border, edit mode and format
' inclusion, each numbered from 0.
Namespace imText6
''' <summary>
''' Center is 2, after Right 1.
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

Public Enum imEditModeConst
    imInsert
    imOverwrite
    imInsertFixed
    imOverwriteFixed
End Enum

Public Enum imFormatModeConst
    imIncludeFormat
    imExcludeFormat
End Enum
End Namespace
