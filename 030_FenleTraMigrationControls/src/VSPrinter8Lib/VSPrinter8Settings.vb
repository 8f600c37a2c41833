Namespace VSPrinter8Lib
''' <summary>Paper sizes, with the Windows paper numbers.</summary>
Public Enum PaperSizeSettings
    pprLetter = 1
    pprLegal = 5
    pprA3 = 8
    pprA4 = 9
    pprA5 = 11
    pprB4 = 12
    pprB5 = 13
End Enum

''' <summary>Which dialog PrintDialog shows.</summary>
Public Enum PrintDialogSettings
    pdPrint = 0
    pdPageSetup = 1
End Enum

End Namespace
