''' <summary>
''' The mouse pointer over the VideoSoft controls, as FenleTraVsOcxLib holds it for its own
''' (FenleTraVsOcxLib builds on this library, so it cannot lend its copy).
''' </summary>
Public Enum MousePointerSettings
    mpDefault = 0
    mpArrow = 1
    mpCross = 2
    mpIBeam = 3
    mpIcon = 4
    mpSize = 5
    mpSizeNESW = 6
    mpSizeNS = 7
    mpSizeNWSE = 8
    mpSizeEW = 9
    mpUpArrow = 10
    mpHourglass = 11
    mpNoDrop = 12
    mpArrowHourGlass = 13
    mpArrowQuestion = 14
    mpSizeAll = 15
    mpCustom = 99
End Enum
