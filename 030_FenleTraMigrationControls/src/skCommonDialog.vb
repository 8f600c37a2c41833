' Wraps the Windows Forms open, save, font, color and print dialogs behind one component whose
' properties and bit-flag enums follow the older common dialog control's model. Callers set
' properties such as FileName, Filter, Flags, Font and Color, then call a Show method. That method
' builds a fresh dialog and copies the stored values into it; for open, save, color and print it
' also applies the mapped Flags bits. It shows the dialog, copies results back into the fields on
' OK, and disposes the dialog in Finally. Cancellation is reported through the Err object: each
' Show method clears Err first and, when CancelError is True, sets Err.Number to cdlCancel on a
' non-OK result, which ShowDialog turns into a numeric code.
Imports FenleTra.Migration.Controls.skCommonDialog.FileOpenConstants
Imports FenleTra.Migration.Controls.skCommonDialog.FontsConstants
Imports FenleTra.Migration.Controls.skCommonDialog.ColorConstants
Imports FenleTra.Migration.Controls.skCommonDialog.PrinterConstants

''' <summary>
''' No dialog outlives a single call, because every Show method disposes the dialog it created in
''' its Finally block. Property values held in the private fields are what carry state from one call
''' to the next.
''' </summary>
Public Class skCommonDialog
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' These stay Nothing except while a Show method runs, and each SetFlags routine returns at
    ''' once when its dialog is Nothing.
    ''' </summary>
    Private _openDialog As OpenFileDialog
    Private _saveDialog As SaveFileDialog
    Private _fontDialog As FontDialog
    Private _colorDiag As ColorDialog

    Private _printdialog As PrintDialog

    Private _helpFile As String
    Private _helpCommand As Short
    Private _helpKey As String

    ''' <summary>
    ''' Bit values are combined with Or into Flags, and SetFlagsForColorDialog tests each one
    ''' separately with And. So cdlCCFullOpen and cdlCCPreventFullOpen can both be set, and each
    ''' then drives its own dialog property.
    ''' </summary>
    Public Enum ColorConstants
        cdlCCRGBInit = 1
        cdlCCFullOpen = 2
        cdlCCPreventFullOpen = 4
        cdlCCHelpButton = 8
    End Enum

    ''' <summary>
    ''' Bit values for Flags that SetFlagsForOpenFileDialog and SetFlagsForSaveFileDialog test one
    ''' at a time with And. Bits those routines never test have no effect on the dialogs.
    ''' </summary>
    Public Enum FileOpenConstants
        cdlOFNReadOnly = 1
        cdlOFNOverwritePrompt = 2
        cdlOFNHideReadOnly = 4
        cdlOFNNoChangeDir = 8
        cdlOFNHelpButton = 16
        cdlOFNNoValidate = 256
        cdlOFNAllowMultiselect = 512
        cdlOFNExtensionDifferent = 1024
        cdlOFNPathMustExist = 2048
        cdlOFNFileMustExist = 4096
        cdlOFNCreatePrompt = 8192
        cdlOFNShareAware = 16384
        cdlOFNNoReadOnlyReturn = 32768
        cdlOFNNoLongNames = 262144 'File open/save dlg. box
        cdlOFNExplorer = 524288 'File open/save dlg. box
        cdlOFNNoDereferenceLinks = 1048576 'File open/save dlg. box
        cdlOFNLongNames = 2097152
    End Enum

    ''' <summary>
    ''' cdlHelpIndex and cdlHelpContents share the value 3, and cdlHelpSetIndex and
    ''' cdlHelpSetContents share 5, so converting such a number back to a member name cannot tell
    ''' the pair apart.
    ''' </summary>
    Public Enum HelpConstants
        cdlHelpContext = 1
        cdlHelpQuit = 2
        cdlHelpIndex = 3
        cdlHelpContents = 3
        cdlHelpHelpOnHelp = 4
        cdlHelpSetIndex = 5
        cdlHelpSetContents = 5
        cdlHelpContextPopup = 8
        cdlHelpForceFile = 9
        cdlHelpKey = 257
        cdlHelpCommandHelp = 258
        cdlHelpPartialKey = 261
    End Enum

    ''' <summary>
    ''' cdlCFBoth equals cdlCFScreenFonts Or cdlCFPrinterFonts (1 Or 2 = 3).
    ''' </summary>
    Public Enum FontsConstants
        cdlCFScreenFonts = 1
        cdlCFPrinterFonts = 2
        cdlCFBoth = 3
        cdlCFHelpButton = 4
        cdlCFEffects = 256
        cdlCFApply = 512
        cdlCFANSIOnly = 1024
        cdlCFNoVectorFonts = 2048
        cdlCFNoSimulations = 4096
        cdlCFLimitSize = 8192
        cdlCFFixedPitchOnly = 16384
        cdlCFWYSIWYG = 32768
        cdlCFForceFontExist = 65536
        cdlCFScalableOnly = 131072
        cdlCFTTOnly = 262144
        cdlCFNoFaceSel = 524288
        cdlCFNoStyleSel = 1048576
        cdlCFNoSizeSel = 2097152
    End Enum

    ''' <summary>
    ''' cdlPDAllPages is 0, so it adds no bit to Flags, and an And test against it always yields 0.
    ''' </summary>
    Public Enum PrinterConstants
        cdlPDAllPages = &H0
        cdlPDCollate = &H10
        cdlPDDisablePrintToFile = &H80000
        cdlPDHidePrintToFile = &H100000
        cdlPDNoPageNums = &H8
        cdlPDNoSelection = &H4
        cdlPDNoWarning = &H80
        cdlPDPageNums = &H2
        cdlPDPrintSetup = &H40
        cdlPDPrintToFile = &H20
        cdlPDReturnDC = &H100
        cdlPDReturnDefault = &H400
        cdlPDReturnIC = &H200
        cdlPDSelection = &H1
        cdlPDHelpButton = &H800
        cdlPDUseDevModeCopies = &H40000
    End Enum

    Public Enum PrinterOrientationConstants
        cdlPortrait = 1
        cdlLandscape = 2
    End Enum
    ''' <summary>
    ''' Within this class only cdlCancel is ever assigned, to Err.Number by the Show methods when
    ''' CancelError is True.
    ''' </summary>
    Public Enum ErrorConstants
        cdlInvalidPropertyValue = 380
        cdlGetNotSupported = 394
        cdlSetNotSupported = 383
        cdlAlloc = 32752
        cdlCancel = 32755
        cdlDialogFailure = -32768
        cdlFindResFailure = 32761
        cdlHelp = 32751
        cdlInitialization = 32765
        cdlLoadResFailure = 32760
        cdlLoadStrFailure = 32762
        cdlLockResFailure = 32759
        cdlMemAllocFailure = 32758
        cdlMemLockFailure = 32757
        cdlNoFonts = 24574
        cdlBufferTooSmall = 20476
        cdlInvalidFileName = 20477
        cdlSubclassFailure = 20478
        cdlCreateICFailure = 28661
        cdlDndmMismatch = 28662
        cdlGetDevModeFail = 28666
        cdlInitFailure = 28665
        cdlLoadDrvFailure = 28667
        cdlNoDefaultPrn = 28663
        cdlNoDevices = 28664
        cdlParseFailure = 28669
        cdlPrinterCodes = 28671
        cdlPrinterNotFound = 28660
        cdlRetDefFailure = 28668
        cdlSetupFailure = 28670
        cdlNoTemplate = 32764
        cdlNoInstance = 32763
        cdlInvalidSafeModeProcCall = 680

    End Enum

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' After a multi-select ShowOpen that picks more than one file, this holds the directory
    ''' followed by the file names, each name preceded by a null character, rather than a single
    ''' path.
    ''' </summary>
    Private _filename As String = ""
    Public Property FileName() As String
        Get
            Return _filename
        End Get
        Set(ByVal Value As String)
            _filename = Value
        End Set
    End Property

    Private _filter As String = ""
    Public Property Filter() As String
        Get
            Return _filter
        End Get
        Set(ByVal Value As String)
            ' Trailing pipe characters are stripped because the dialog's Filter must end on a
            ' pattern. For example, "Text|*.txt||" is stored as "Text|*.txt". Nothing is stored
            ' unchanged.
            If Value IsNot Nothing Then
                If Value.EndsWith("|") Then
                    _filter = Value.TrimEnd("|"c)
                    Return
                End If
            End If
            _filter = Value
        End Set
    End Property

    ''' <summary>
    ''' The field is Integer but is exposed as Short. Since it can only be set through a Short, the
    ''' CShort in the getter never overflows.
    ''' </summary>
    Private _filterIndex As Integer = 0
    Public Property FilterIndex() As Short
        Get
            Return CShort(_filterIndex)
        End Get
        Set(ByVal Value As Short)
            _filterIndex = Value
        End Set
    End Property

    Private _defaultExt As String = ""
    Public Property DefaultExt() As String
        Get
            Return _defaultExt
        End Get
        Set(ByVal Value As String)
            _defaultExt = Value
        End Set
    End Property

    ''' <summary>
    ''' ShowOpen and ShowSave pass this on only when it is non-blank and names an existing
    ''' directory; otherwise the dialog keeps its own starting folder.
    ''' </summary>
    Private _initialDir As String = Nothing
    Public Property InitialDirectory() As String
        Get
            Return _initialDir
        End Get
        Set(ByVal Value As String)
            _initialDir = Value
        End Set
    End Property
    ''' <summary>
    ''' Alias that reads and writes InitialDirectory, so both names share one field.
    ''' </summary>
    Public Property InitDir() As String
        Get
            Return InitialDirectory
        End Get
        Set(ByVal Value As String)
            InitialDirectory = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled by ShowOpen and ShowSave with the name-only part of the chosen path.
    ''' </summary>
    Private _fileTitle As String = ""
    Public Property FileTitle() As String
        Get
            Return _fileTitle
        End Get
        Set(ByVal Value As String)
            _fileTitle = Value
        End Set
    End Property

    Private _flags As Integer
    Public Property Flags() As Integer
        Get
            Return _flags
        End Get
        Set(ByVal Value As Integer)
            ' The stored bits are pushed to an open dialog only if one already exists. Between
            ' calls none exists, so the bits mainly take effect when a Show method builds its
            ' dialog and runs its own SetFlags routine.
            _flags = Value
            SetFlagsForOpenFileDialog()
        End Set
    End Property

    ''' <summary>
    ''' Each bit is checked in turn, and later checks can override earlier ones, so the order of
    ''' these blocks decides the final dialog settings.
    ''' </summary>
    Private Sub SetFlagsForSaveFileDialog()
        If _saveDialog Is Nothing Then Return
        With _saveDialog
            Dim x As Integer

            x = _flags And cdlOFNFileMustExist
            If x = cdlOFNFileMustExist Then
                .CheckFileExists = True
            Else
                .CheckFileExists = False
            End If
            x = _flags And cdlOFNPathMustExist
            If x = cdlOFNPathMustExist Then
                .CheckPathExists = True
                .ValidateNames = True

            Else
                .CheckPathExists = False
            End If
            x = _flags And cdlOFNOverwritePrompt
            If x = cdlOFNOverwritePrompt Then
                .OverwritePrompt = True
            Else
                .OverwritePrompt = False
            End If
            ' Create-prompt forces file and path checks and name validation on, overriding
            ' whatever the must-exist branches above set.
            x = _flags And cdlOFNCreatePrompt
            If x = cdlOFNCreatePrompt Then
                .CreatePrompt = True
                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True
            Else
                .CreatePrompt = False
            End If
            ' Tested after the path and create-prompt branches, so it switches ValidateNames off
            ' even when they switched it on. For example, with Flags = 8192 Or 256, CreatePrompt
            ' and CheckFileExists end up True but ValidateNames ends up False.
            x = _flags And cdlOFNNoValidate
            If x = cdlOFNNoValidate Then
                .ValidateNames = False

            End If
            x = _flags And cdlOFNHelpButton
            If x = cdlOFNHelpButton Then
                .ShowHelp = True
            Else
                .ShowHelp = False
            End If
            ' This only ever clears DereferenceLinks. Because each dialog is newly created, a
            ' clear bit leaves the dialog's default in place.
            x = _flags And cdlOFNNoDereferenceLinks
            If x = cdlOFNNoDereferenceLinks Then
                .DereferenceLinks = False
            End If
        End With
    End Sub


    ''' <summary>
    ''' Maps Flags bits onto the open dialog. As in the save routine, later blocks can override
    ''' earlier ones.
    ''' </summary>
    Private Sub SetFlagsForOpenFileDialog()
        If _openDialog Is Nothing Then Return
        With _openDialog
            Dim x As Integer

            x = _flags And cdlOFNAllowMultiselect
            If x = cdlOFNAllowMultiselect Then
                .Multiselect = True
            Else
                .Multiselect = False
            End If
            x = _flags And cdlOFNFileMustExist
            If x = cdlOFNFileMustExist Then
                .CheckFileExists = True
            Else
                .CheckFileExists = False
            End If
            x = _flags And cdlOFNPathMustExist
            If x = cdlOFNPathMustExist Then
                .CheckPathExists = True
                .ValidateNames = True
            Else
                .CheckPathExists = False
            End If

            x = _flags And cdlOFNReadOnly
            ' The read-only bit both shows the check box and ticks it; without the bit, only the
            ' tick is cleared and ShowReadOnly keeps its current value.
            If x = cdlOFNReadOnly Then .ShowReadOnly = True : .ReadOnlyChecked = True Else .ReadOnlyChecked = False
            ' Checked after the read-only bit, so it hides the box even when that bit asked to
            ' show it. For example, Flags = 5 (1 Or 4) leaves ReadOnlyChecked True but
            ' ShowReadOnly False.
            x = _flags And cdlOFNHideReadOnly
            If x = cdlOFNHideReadOnly Then .ShowReadOnly = False

            x = _flags And cdlOFNNoValidate
            If x = cdlOFNNoValidate Then
                .ValidateNames = False

            End If
            x = _flags And cdlOFNHelpButton
            If x = cdlOFNHelpButton Then
                .ShowHelp = True
            Else
                .ShowHelp = False
            End If
            x = _flags And cdlOFNNoDereferenceLinks
            If x = cdlOFNNoDereferenceLinks Then
                .DereferenceLinks = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Gives the style, name and size setters a font to copy from when none has been set yet: a
    ''' default 9-point font, matching the 9 that the FontSize getter reports when no font exists.
    ''' </summary>
    Private Sub checkfontinstance()
        If _font Is Nothing Then
            _font = New Font("Microsoft Sans Serif", 9)
        End If
    End Sub
    Public Property FontName() As String
        Get
            If _font Is Nothing Then Return Nothing
            Return _font.Name
        End Get
        Set(ByVal Value As String)
            Try
                checkfontinstance()
                Dim f As Font = _font
                ' Returning early when the name already matches avoids creating and disposing a
                ' font for nothing.
                If _font.Name = Value Then
                    Return
                End If
                ' The new font keeps the current size and style, and only then is the old instance
                ' disposed. That old instance may be a Font object the caller assigned through the
                ' Font property.
                _font = New Font(Value, _font.Size, _font.Style)
                f.Dispose()
            Catch ex As Exception
                Throw
            End Try
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property FontBold() As Boolean
        Get
            If _font Is Nothing Then Return False
            Return _font.Bold
        End Get
        Set(ByVal Value As Boolean)
            checkfontinstance()
            If _font.Bold = Value Then
                Return
            End If
            ' Each change builds a new Font from the old one and disposes the old one, because a
            ' Font's style cannot be altered in place.
            Dim f As Font = _font
            If Value Then
                _font = New Font(f, f.Style Or FontStyle.Bold)
            Else
                ' Xor clears Bold here because the early return above guarantees the Bold bit is
                ' currently set. For example, Bold Or Italic Xor Bold gives Italic.
                _font = New Font(f, f.Style Xor FontStyle.Bold)
            End If
            f.Dispose()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property FontItalic() As Boolean
        Get
            If _font Is Nothing Then Return False
            Return _font.Italic
        End Get
        Set(ByVal Value As Boolean)
            checkfontinstance()
            If _font.Italic = Value Then
                Return
            End If
            ' Same replace-then-dispose pattern as FontBold. Xor is only reached when Italic is
            ' already set, so it removes that bit.
            Dim f As Font = _font
            If Value Then
                _font = New Font(f, f.Style Or FontStyle.Italic)
            Else
                _font = New Font(f, f.Style Xor FontStyle.Italic)
            End If
            f.Dispose()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property FontStrikeThru() As Boolean
        Get
            If _font Is Nothing Then Return False
            Return _font.Strikeout
        End Get
        Set(ByVal Value As Boolean)
            checkfontinstance()
            If _font.Strikeout = Value Then
                Return
            End If
            ' Same pattern as FontBold, applied to the Strikeout bit.
            Dim f As Font = _font
            If Value Then
                _font = New Font(f, f.Style Or FontStyle.Strikeout)
            Else
                _font = New Font(f, f.Style Xor FontStyle.Strikeout)
            End If
            f.Dispose()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property FontUnderLine() As Boolean
        Get
            If _font Is Nothing Then Return False
            Return _font.Underline
        End Get
        Set(ByVal Value As Boolean)
            checkfontinstance()
            If _font.Underline = Value Then
                Return
            End If
            ' Same pattern as FontBold, applied to the Underline bit.
            Dim f As Font = _font
            If Value Then
                _font = New Font(f, f.Style Or FontStyle.Underline)
            Else
                _font = New Font(f, f.Style Xor FontStyle.Underline)
            End If
            f.Dispose()
        End Set
    End Property

    Public Property FontSize() As Single
        Get
            If _font Is Nothing Then Return 9
            Return _font.Size
        End Get
        Set(ByVal Value As Single)
            Try
                ' Zero or negative sizes are ignored silently, so the current font stays in place.
                If Value <= 0 Then Return
                checkfontinstance()
                Dim f As Font = _font
                If _font.Size = Value Then
                    Return
                End If
                ' The name and style are carried over from the old font before it is disposed.
                _font = New Font(f.Name, Value, f.Style)
                f.Dispose()
            Catch ex As Exception
                Throw
            End Try
        End Set
    End Property
    Private _font As Font
    Public Property Font() As System.Drawing.Font
        Get
            Return _font
        End Get
        Set(ByVal Value As Font)
            ' The value is stored as given. Because _font already equals Value at this point, the
            ' FontSize and FontName setters find matching values and return early without creating
            ' another Font.
            _font = Value
            If Value Is Nothing Then
            Else
                FontSize = Value.Size

                FontName = Value.Name
            End If

        End Set
    End Property

    Private Sub SetFlagsForFontDialog()
        If _fontDialog Is Nothing Then Return
        With _fontDialog
            If _flags And cdlCFFixedPitchOnly <> 0 Then
                .FixedPitchOnly = True
            Else
                .FixedPitchOnly = False
            End If
            If _flags And cdlCFForceFontExist <> 0 Then
                .FontMustExist = True
            Else
                .FontMustExist = False
            End If
            If _flags And cdlCFHelpButton <> 0 Then
                .ShowHelp = True
            Else
                .ShowHelp = False
            End If
            If _flags And cdlCFNoSimulations <> 0 Then
                .AllowSimulations = False
            Else
                .AllowSimulations = True
            End If
            If _flags And cdlCFApply <> 0 Then
                .ShowApply = True
            Else
                .ShowApply = False
            End If
            If _flags And cdlCFEffects <> 0 Then
                .ShowEffects = True
            Else
                .ShowEffects = False
            End If

            If _flags And cdlCFANSIOnly <> 0 Then
                .ScriptsOnly = False
            Else
                .ScriptsOnly = True
            End If
            If _flags And cdlCFNoVectorFonts <> 0 Then
                .AllowVectorFonts = False
            Else
                .AllowVectorFonts = True
            End If
        End With
    End Sub

    'Printer Props
    Private _copies As Integer = 1
    Public Property Copies() As Integer
        Get
            Return _copies
        End Get
        Set(ByVal Value As Integer)
            _copies = Value
        End Set
    End Property

    ''' <summary>
    ''' A value of 0 means "not set". ShowPrinter copies FromPage and ToPage to the printer settings
    ''' only when they are positive.
    ''' </summary>
    Private _frompage As Integer = 0

    Private _topage As Integer = 0
    Private _orientation As Integer

    ''' <summary>
    ''' Like the page fields, these are copied to MinimumPage and MaximumPage only when positive.
    ''' </summary>
    Private _min As Integer
    Private _max As Integer
    Private _printerdefault As Boolean

    Public Property PronterDefault() As Boolean
        Get
            Return _printerdefault
        End Get
        Set(ByVal Value As Boolean)
            _printerdefault = Value
        End Set
    End Property
    Public Property Max() As Integer
        Get
            Return _max
        End Get
        Set(ByVal Value As Integer)
            _max = Value
        End Set
    End Property
    Public Property Min() As Integer
        Get

            Return _min
        End Get
        Set(ByVal Value As Integer)
            _min = Value
        End Set
    End Property
    Public Property FromPage() As Integer
        Get

            Return _frompage
        End Get
        Set(ByVal Value As Integer)
            _frompage = Value
        End Set
    End Property
    Public Property ToPage() As Integer
        Get

            Return _topage
        End Get
        Set(ByVal Value As Integer)
            _topage = Value
        End Set
    End Property

    ''' <summary>
    ''' Alias that reads and writes DialogTitle, so both names share one field.
    ''' </summary>
    Public Property Title() As String
        Get
            Return DialogTitle
        End Get
        Set(ByVal Value As String)
            DialogTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True, so a cancelled dialog leaves cdlCancel in Err.Number unless the caller
    ''' turns this off.
    ''' </summary>
    Private _cancelError As Boolean = True
    Public Property CancelError() As Boolean
        Get
            Return _cancelError
        End Get
        Set(ByVal Value As Boolean)
            _cancelError = Value
        End Set
    End Property

    Private _dialogTitle As String = ""
    Public Property DialogTitle() As String
        Get
            Return _dialogTitle
        End Get
        Set(ByVal Value As String)
            _dialogTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' Read and written by ShowColor. ShowFont only reads it, and passes it to the font dialog only
    ''' when it is not Color.Empty.
    ''' </summary>
    Private _color As System.Drawing.Color

    ''' <summary>
    ''' Converts through the Win32 COLORREF layout, 0x00BBGGRR. For example, pure red reads as
    ''' &amp;HFF (255) and pure blue as &amp;HFF0000.
    ''' </summary>
    Public Property ColorVB6() As Integer
        Get
            Return System.Drawing.ColorTranslator.ToWin32(_color)
        End Get
        Set(ByVal Value As Integer)
            _color = System.Drawing.ColorTranslator.FromWin32(Value)
        End Set
    End Property

    ''' <summary>
    ''' Turns a COLORREF into an ARGB integer with full alpha. For example, &amp;HFF (red) becomes
    ''' &amp;HFFFF0000, which is -65536 as a signed Integer.
    ''' </summary>
    Private Function ConvertARGBFromRGB(ByVal intRGB As Integer) As Integer
        Return ColorTranslator.FromWin32(intRGB).ToArgb()
    End Function

    ''' <summary>
    ''' The inverse of ConvertARGBFromRGB. The alpha byte is dropped, so &amp;HFFFF0000 gives
    ''' &amp;HFF.
    ''' </summary>
    Private Function ConvertRGBFromARGB(ByVal intARGB As Integer) As Integer
        Return ColorTranslator.ToWin32(Color.FromArgb(intARGB))
    End Function

    Public Property Color() As System.Drawing.Color
        Get

            Return _color
        End Get
        Set(ByVal Value As System.Drawing.Color)
            _color = Value
        End Set
    End Property

    ''' <summary>
    ''' Any exception while applying the bits is caught and discarded, and the dialog is shown with
    ''' whatever settings were applied before it.
    ''' </summary>
    Private Sub SetFlagsForColorDialog()
        Try
            If _colorDiag Is Nothing Then Return

            With _colorDiag
                Dim x As Integer

                x = _flags And cdlCCFullOpen
                If x = cdlCCFullOpen Then
                    .FullOpen = True
                Else
                    .FullOpen = False
                End If
                x = _flags And cdlCCHelpButton
                If x = cdlCCHelpButton Then
                    .ShowHelp = True
                Else
                    .ShowHelp = False
                End If
                x = _flags And cdlCCPreventFullOpen
                If x = cdlCCPreventFullOpen Then
                    .AllowFullOpen = False
                Else
                    .AllowFullOpen = True
                End If
                ' This bit is recorded in _initRGB rather than on the dialog, because ShowColor
                ' reads it to decide whether to seed the color and custom colors.
                x = _flags And cdlCCRGBInit
                If x = cdlCCRGBInit Then
                    _initRGB = True
                Else
                    _initRGB = False
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private _initRGB As Boolean
    ''' <summary>
    ''' Keeps the dialog's custom colors between calls, since the dialog itself is disposed after
    ''' each one.
    ''' </summary>
    Private _customuColors() As Integer
    Public Sub ShowColor()
        Try
            Err.Clear()
            ' The dialog is always Nothing here after the previous call's Finally, so the flags
            ' are re-read from Flags on every call.
            If _colorDiag Is Nothing Then
                _colorDiag = New ColorDialog()
                SetFlagsForColorDialog()
            End If
            With _colorDiag
                .Color = _color
                ' Without the RGB-init bit, the Color.Empty assignment below replaces the _color
                ' just set, so the dialog opens without the stored color selected.
                If _initRGB Then
                    ' A fixed palette is used until a previous call has saved custom colors.
                    If _customuColors Is Nothing OrElse _customuColors.Length = 0 Then
                        .CustomColors = New Integer() {0, 8388608, 32768, 8421376, 128, 8388736, 32896, &HC0C0C0, 8421504, &HFF0000, &HFF00, &HFFFF00, &HFF, &HFF00FF, &HFFFF, &HFFFFFF}
                    Else
                        .CustomColors = _customuColors
                    End If
                Else
                    .Color = Color.Empty
                End If
            End With
            ' Only OK updates _color. Any other result keeps the old color and, if CancelError is
            ' True, records cdlCancel.
            If _colorDiag.ShowDialog() = DialogResult.OK Then
                _color = _colorDiag.Color
            ElseIf _cancelError Then
                Err.Number = ErrorConstants.cdlCancel
            End If
            ' Saved whether or not the user pressed OK, so custom colors edited in a cancelled
            ' dialog are still kept.
            _customuColors = _colorDiag.CustomColors
        Catch ex As Exception
            Throw

        Finally
            If _colorDiag IsNot Nothing Then
                _colorDiag.Dispose()
                _colorDiag = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs ShowOpen and maps Err.Number: cdlCancel returns 2, 0 returns 1, and any other number
    ''' returns 3. With CancelError False, a cancel leaves Err.Number at 0 and also returns 1.
    ''' </summary>
    Public Function ShowDialog() As Integer
        ShowOpen()
        If Err.Number = ErrorConstants.cdlCancel Then
            Return 2
        ElseIf Err.Number = 0 Then
            Return 1
        Else
            Return 3
        End If
    End Function
    Public Sub ShowOpen()
        Try
            Err.Clear()
            ' Dialogs are disposed in Finally, so a new one is built and flagged on every call.
            If _openDialog Is Nothing Then
                _openDialog = New OpenFileDialog()
                SetFlagsForOpenFileDialog()
            End If
            With _openDialog
                If Not String.IsNullOrWhiteSpace(_initialDir) Then
                    If System.IO.Directory.Exists(_initialDir) Then
                        .InitialDirectory = _initialDir
                    End If
                End If
                ' VB names are case-insensitive, so _fileName and _filename are the same field.
                .FileName = _fileName
                .Title = _dialogTitle
                .DefaultExt = _defaultExt
                .Filter = _filter
                .FilterIndex = _filterIndex
            End With
            If _openDialog.ShowDialog() = DialogResult.OK Then
                If _openDialog.Multiselect Then
                    ' For more than one pick, the result is the folder followed by each safe name,
                    ' with a null before each. For example, picking a.txt and b.txt in C:\docs
                    ' gives "C:\docs" & ChrW(0) & "a.txt" & ChrW(0) & "b.txt".
                    If _openDialog.FileNames.Length > 1 Then
                        Dim s As String = System.IO.Path.GetDirectoryName(_openDialog.FileName)
                        _fileName = s

                        For Each file As String In _openDialog.SafeFileNames
                            _filename += ChrW(0)
                            _filename += file
                        Next
                    Else
                        _fileName = _openDialog.FileName
                    End If
                Else
                    _fileName = _openDialog.FileName
                End If
                ' Taken from the dialog's FileName, so after a multi-select it names only the
                ' first selected file.
                _fileTitle = System.IO.Path.GetFileName(_openDialog.FileName)

            ElseIf _cancelError Then
                Err.Number = ErrorConstants.cdlCancel
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Both file dialogs are disposed here, so a save dialog left from any earlier call is
            ' cleared as well.
            If _openDialog IsNot Nothing Then
                _openDialog.Dispose()
                _openDialog = Nothing
            End If
            If _saveDialog IsNot Nothing Then
                _saveDialog.Dispose()
                _saveDialog = Nothing
            End If

        End Try
    End Sub

    Public Sub ShowSave()
        Try
            Err.Clear()
            If _saveDialog Is Nothing Then
                _saveDialog = New SaveFileDialog()
            End If
            ' Called outside the creation block, so the save flags are applied on every call.
            SetFlagsForSaveFileDialog()
            With _saveDialog
                If Not String.IsNullOrWhiteSpace(_initialDir) Then
                    If System.IO.Directory.Exists(_initialDir) Then
                        .InitialDirectory = _initialDir
                    End If
                End If
                .FileName = _fileName
                .Title = _dialogTitle
                .DefaultExt = _defaultExt
                .Filter = _filter
                .FilterIndex = _filterIndex
            End With
            If _saveDialog.ShowDialog() = DialogResult.OK Then
                _fileName = _saveDialog.FileName
                _fileTitle = System.IO.Path.GetFileName(_saveDialog.FileName)
            ElseIf _cancelError Then
                Err.Number = ErrorConstants.cdlCancel
            End If
        Catch ex As Exception
            Throw
        Finally
            If _saveDialog IsNot Nothing Then
                _saveDialog.Dispose()
                _saveDialog = Nothing
            End If
            If _openDialog IsNot Nothing Then
                _openDialog.Dispose()
                _openDialog = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Flags are not applied to this dialog, and effects are always hidden, whatever bits Flags
    ''' holds.
    ''' </summary>
    Public Sub ShowFont()
        Try
            Err.Clear()
            If _fontDialog Is Nothing Then
                _fontDialog = New FontDialog()
            End If

            With _fontDialog
                ' _font may still be Nothing if no font property has been set, in which case the
                ' dialog starts from its own default.
                .Font = _font
                .ShowEffects = False 'Strike out underline etc.. dont show the effects
            End With

            ' Color.Empty serves as "no color chosen", so the dialog's color is left alone in that
            ' case.
            If Not _color = Color.Empty Then
                _fontDialog.Color = _color
            End If

            If _fontDialog.ShowDialog() = DialogResult.OK Then
                ' _font is replaced by the dialog's Font object, and the previous instance is not
                ' disposed here.
                _font = _fontDialog.Font

            ElseIf _cancelError Then
                Err.Number = ErrorConstants.cdlCancel
            End If
        Catch ex As Exception
            Throw
        Finally
            If _fontDialog IsNot Nothing Then
                _fontDialog.Dispose()
                _fontDialog = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any exception while applying the bits is caught and discarded, just as in
    ''' SetFlagsForColorDialog.
    ''' </summary>
    Private Sub SetFlagsForPrinterDialog()
        Try
            If _printdialog Is Nothing Then Return
            With _printdialog
                Dim x As Integer

                ' Both cdlPDPageNums and cdlPDNoSelection only ever clear AllowPrintToFile. When
                ' neither is set, the new dialog's default stays in place.
                x = _flags And cdlPDPageNums
                If x <> 0 Then
                    .AllowPrintToFile = False
                End If
                x = _flags And cdlPDNoSelection
                If x <> 0 Then
                    .AllowPrintToFile = False
                End If

                x = _flags And cdlPDPrintToFile
                If x <> 0 Then
                    .PrintToFile = True
                Else
                    .PrintToFile = False
                End If
                x = _flags And cdlPDHelpButton
                If x <> 0 Then
                    .ShowHelp = True
                Else
                    .ShowHelp = False
                End If
                x = _flags And cdlPDNoPageNums
                If x <> 0 Then
                    .AllowSomePages = False
                Else
                    .AllowSomePages = True
                End If
                ' The collate bit controls AllowSelection: when set, the selection option is
                ' turned off.
                x = _flags And cdlPDCollate
                If x <> 0 Then
                    .AllowSelection = False
                Else
                    .AllowSelection = True
                End If

            End With

        Catch ex As Exception
        End Try
    End Sub

    Public Sub ShowPrinter()
        Try
            Err.Clear()
            If _printdialog Is Nothing Then
                _printdialog = New PrintDialog()
            End If
            SetFlagsForPrinterDialog()

            ' Only positive values are copied, so fields still at 0 leave the printer settings'
            ' own page limits and range untouched.
            With _printdialog.PrinterSettings
                If _max > 0 Then
                    .MaximumPage = _max
                End If
                If _min > 0 Then
                    .MinimumPage = _min
                End If

                If _topage > 0 Then
                    .ToPage = _topage
                End If
                If _frompage > 0 Then
                    .FromPage = _frompage
                End If
            End With

            ' Set after SetFlagsForPrinterDialog, so this overrides cdlPDHelpButton and the help
            ' button never appears.
            _printdialog.ShowHelp = False

            ' On OK nothing is read back, so the page fields keep the values the caller set rather
            ' than what the user chose.
            If _printdialog.ShowDialog() = DialogResult.OK Then

            ElseIf _cancelError Then
                Err.Number = ErrorConstants.cdlCancel
            End If

        Catch ex As Exception
            Throw
        Finally
            If _printdialog IsNot Nothing Then
                _printdialog.Dispose()
                _printdialog = Nothing
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Runs when the base component is disposed. It releases nothing itself, since each Show method
    ''' already disposes its dialog in Finally.
    ''' </summary>
    Private Sub SKCommonDialog_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

    End Sub

End Class
