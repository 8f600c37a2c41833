' Declares serializable enumerations in the imText6 namespace that name option values for left and
' right key movement, scroll bar mode and visibility, OLE drag and drop, mouse pointers and IME
' settings. The file holds only these value sets and no code that acts on them.
#Region " Option Statements "

Option Strict On
Option Explicit On

#End Region

#Region " Imports Statements "

Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports Microsoft.VisualBasic

#End Region

#Region " imText6 "

Namespace imText6

#Region " imMoveOnLRKeyConst "

    ''' <summary>
    ''' Values are set explicitly so that None is zero and Both (3) equals Left (1) combined with
    ''' Right (2) by bitwise Or.
    ''' </summary>
    <Serializable()> _
    Public Enum imMoveOnLRKeyConst
        imMoveOnLRKeyNone = 0
        imMoveOnLRKeyLeft = 1
        imMoveOnLRKeyRight = 2
        imMoveOnLRKeyBoth = 3
    End Enum

#End Region

#Region " imScrollBarModeConst "

    ''' <summary>
    ''' With no explicit values, members number from zero in declaration order, so Fixed is 0 and
    ''' Automatic is 1; reordering members changes each member's number.
    ''' </summary>
    <Serializable()> _
    Public Enum imScrollBarModeConst
        imSBModeFixed
        imSBModeAutomatic
    End Enum

#End Region

#Region " imScrollBarsConst "

    <Serializable()> _
    Public Enum imScrollBarsConst
        imScrollBarsNone
        imScrollBarsHorizontal
        imScrollBarsVertical
        imScrollBarsBoth
    End Enum

#End Region

#Region " imOLEDragModeConst "

    <Serializable()> _
    Public Enum imOLEDragModeConst
        imOLEDragManual
        imOLEDragAutomatic
    End Enum

#End Region

#Region " imOLEDropModeConst "

    <Serializable()> _
    Public Enum imOLEDropModeConst
        imOLEDropNone
        imOLEDropManual
        imOLEDropAutomatic
    End Enum

#End Region

#Region " imMousePointerConst "

    <Serializable()> _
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
        ''' The members above count up from zero, imDefault 0 through imSizeAll 15, while imCustom
        ''' jumps to 99, so 16 to 98 have no name.
        ''' </summary>
        imCustom = 99
    End Enum

#End Region

#Region " imIME..."

    <Serializable()> _
    Public Enum imIMEStatusConst
        imIMENormal
        imIMENonConvert
    End Enum

    ''' <summary>
    ''' Numbered from zero in declaration order, from imIMEDefault 0 through imIMEAlphaSBCS 8.
    ''' </summary>
    <Serializable()> _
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

#End Region

End Namespace

#End Region
