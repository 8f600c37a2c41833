' Abstract base for view models that read and write property data as string-keyed dictionaries.
' Its constructor shares the Global_Variable and loggers stored in Application.Current.Properties
' and creates new ones when they are absent, so none is Nothing afterwards. A newly created file
' log writes to Global_Variable.GetLogFilePath in Shift_JIS.
Imports La = DalvoNor.Model
Imports System.Windows

Public MustInherit Class ViewModel_PropertyData_Base

    Protected Global_Variable As Global.DalvoNor.Model.Global_Variable
    Protected myEventlog As FenleTra.Common.SkLog.SKEventLog
    Protected myFilelog As FenleTra.Common.SkLog.SKFileLog

    ''' <summary>
    ''' dicProperty is ByRef here, unlike in UpdatePropertyData, so an implementation may replace
    ''' the caller's dictionary rather than only fill it.
    ''' </summary>
    Public MustOverride Function GetPropertyData(dicPrm As Dictionary(Of String, Object), ByRef dicProperty As Dictionary(Of String, Object)) As Boolean

    Public MustOverride Function UpdatePropertyData(dicPrm As Dictionary(Of String, Object), dicProperty As Dictionary(Of String, Object)) As Boolean


    Public Sub New()
        Global_Variable = TryCast(Application.Current.Properties("variable"), Global.DalvoNor.Model.Global_Variable)
        myEventlog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)

        If Global_Variable Is Nothing Then Global_Variable = New Global.DalvoNor.Model.Global_Variable
        If myEventlog Is Nothing Then myEventlog = New FenleTra.Common.SkLog.SKEventLog
        If myFilelog Is Nothing Then
            myFilelog = New FenleTra.Common.SkLog.SKFileLog
            With myFilelog
                .strLogFile = Global.DalvoNor.Model.Global_Variable.GetLogFilePath
                .textEncoding = System.Text.Encoding.GetEncoding("shift_jis")
            End With
        End If
    End Sub


End Class
