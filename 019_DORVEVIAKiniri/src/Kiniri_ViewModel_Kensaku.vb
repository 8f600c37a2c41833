' Supplies search support for a price-list screen: fields pull the shared logs, culture, globals
' and data sets from the WPF application's Properties bag when an instance is created. One method
' fills a standard price table through a data manager. Another builds a comma-separated keyword
' list for a given ordering party. A third joins name, spec and keyword text into one query and
' hands it with the row list to ViewModel_Kensaku for filtering.
Imports System.Globalization
Imports System.Runtime.Remoting.Contexts
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports FenleTra.Common.SkLog
Imports System.Windows

Public Class Kiniri_ViewModel_Kensaku
    ''' <summary>
    ''' Windowsイベントログ
    ''' </summary>
    Private myEventlog As SKEventLog = TryCast(System.Windows.Application.Current.Properties("eventlog"), SKEventLog)
    Private myFilelog As SKFileLog = TryCast(System.Windows.Application.Current.Properties("filelog"), SKFileLog)
    Private Global_Variable As Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Global_Variable)
    Private Global_CultureInfo As CultureInfo = TryCast(System.Windows.Application.Current.Properties("ci"), CultureInfo)

    ''' <summary>
    ''' The data sets are taken by reference from the application properties, so changes made
    ''' through these fields are visible to other code holding the same objects.
    ''' </summary>
    Private _dsSys As DataSet_Sys = TryCast(System.Windows.Application.Current.Properties("dataset_sys"), DataSet_Sys)
    Private _dsSekkeisyo As DataSet_Sekkeisyo = TryCast(System.Windows.Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
    Private _dsSagyo As DataSet_Sagyo = TryCast(System.Windows.Application.Current.Properties("dataset_sagyo"), DataSet_Sagyo)
    Private _dsHyoujyun As DataSet_Hyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
    Private _dsUser As DataSet_User = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DataSet_User)
    Private _dsGakusyu As DataSet_Gakusyu = TryCast(System.Windows.Application.Current.Properties("dataset_gakusyu"), DataSet_Gakusyu)
    Private _dsSonota As DataSet_Sonota = TryCast(System.Windows.Application.Current.Properties("dataset_sonota"), DataSet_Sonota)
    ''' <summary>
    ''' 定型の標準単価データベースから全件読込返す
    ''' </summary>
    Public Function T114_Yomikomi(ByVal dsHyoujyun1 As DataSet_Hyoujyun, ByRef DataManager_Hyoujyun1 As DataManager_Hyoujyun) As Boolean
        ' Always returns True. A failing fill surfaces as an exception, never as False.
        DataManager_Hyoujyun1.T114_Fill(dsHyoujyun1)
        Return True
    End Function


    ''' <summary>
    ''' Only "広島市" produces keywords. Each entry carries a numeric prefix from 1 to 4 and an
    ''' underscore.
    ''' </summary>
    Public Function Set_検索キーワード(strHacyusya As String) As String

        Dim dicルート As New Dictionary(Of String, String)

        Dim strRet = ""

        Select Case strHacyusya
            Case "広島市"

                strRet += "1_発生土,"
                strRet += "1_コンクリート塊,"
                strRet += "1_アスファルト・コンクリート塊,"
                strRet += "1_建設発生木材,"
                strRet += "1_建設汚泥,"
                strRet += "1_廃プラスチック,"
                strRet += "1_紙くず処分費,"
                strRet += "1_ガラス陶磁器くず,"
                strRet += "1_廃石膏ボード,"
                strRet += "1_がれき類,"
                strRet += "1_アスベスト混入モルタル,"
                strRet += "1_不良土,"
                strRet += "2_広島市東区,"
                strRet += "2_広島市南区,"
                strRet += "2_広島市西区,"
                strRet += "2_広島市安佐南区,"
                strRet += "2_広島市安佐北区,"
                strRet += "2_佐伯区,"
                strRet += "2_安芸高田市,"
                strRet += "2_安芸郡海田,"
                strRet += "2_安芸郡熊野,"
                strRet += "2_呉市,"
                strRet += "2_廿日市市,"
                strRet += "2_山県郡,"
                strRet += "2_竹原市,"
                strRet += "2_東広島市,"
                strRet += "3_無筋,"
                strRet += "3_有筋,"
                strRet += "4_昼間,"
                ' The last entry has no trailing comma, so splitting on commas yields no empty
                ' final item.
                strRet += "4_夜間"

            ' These cases, like any unmatched value or Nothing, return the empty string.
            Case "広島県"
            Case "岡山県"
            Case "岡山市"
        End Select
        Return strRet
    End Function

    Public Function Get_Itiran(str名称 As String, str規格 As String, str単位 As String, strキーワード As String, ByRef lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model)) As List(Of KensakuTaisyoMeisai_Model)
        Try

            Dim vm As New ViewModel_Kensaku
            ' Parts are joined with single spaces even when empty, e.g. name "A", spec "" and
            ' keyword "B" give "A  B".
            Dim strKensaku = str名称 & " " & str規格 & " " & strキーワード

            Dim lst2 As New List(Of KensakuTaisyoMeisai_Model)
            Return vm.TextChec_andKensaku(lstTankahyoItiran, strKensaku)

        Catch ex As Exception
            ' On any failure the message is logged as a warning with id 1 to both logs and shown
            ' to the user, and Nothing is returned, so callers must handle a Nothing result.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            Return Nothing
        End Try
    End Function
End Class
