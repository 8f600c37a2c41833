''' <summary>
''' Defines seven public string constants, five equal to their lowercased names and two abbreviated,
''' letting code use these fixed values by name.
''' </summary>
Public Class Global_Const_ApplicationCurrentProperties
  Public Const VARIABLE As String = "variable"
  Public Const EVENTLOG As String = "eventlog"
  Public Const FILELOG As String = "filelog"
  Public Const MESSAGELOG As String = "messagelog"
  Public Const PROTECT As String = "protect"
  Public Const JAPANESECALENDER As String = "jc"
  Public Const CULTUREINFO As String = "ci"
End Class
