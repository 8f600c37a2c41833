' Adds two entry points to the view model. The first runs a keyword-decomposition search over
' cached basic unit price detail rows. If no row is found, it retries with most keywords cleared,
' narrows the rows, formats them, and writes the text, timing and notes into the settings
' dictionaries. The second loads a dataset and opens a search window modally. Both log any
' exception to the event and file logs, show a message box and return False.
Option Strict Off
Imports System.Data.SqlClient
Imports DORVEVIA.Kiniri.Global_Variable
Imports System.Xaml
Imports DORVEVIA.Kaisyu
Imports DORVEVIA.Kiniri.Kinirikanri_Name
Imports DORVEVIA.Kaisyu.Kaisyu_Name
Imports DORVEVIA.Kaisyu.KaisyuMeisai_Name
Imports DORVEVIA.Kiniri.Kiniripara_Name
Imports FenleTra
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports DORVEVIA.Kiniri.Kiniridep_Name
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports System.Windows

Partial Public Class Kiniri_ViewModel
    Implements IDisposable


    ''' <summary>
    ''' The same dataset is filled by T114_Yomikomi and then handed to the search window.
    ''' </summary>
    Public _dsHyoujyun As DataSet_Hyoujyun
    Private _str発注者 As String


    Public Function Yobidashi_施工P一覧階層() As Boolean
        Try

            Dim time As System.Diagnostics.Stopwatch
            time = New System.Diagnostics.Stopwatch
            time.Start()
            Dim 処理内容 As String = ""

            ' These settings are written before any search; blank search-mode and
            ' candidate-decision entries replace earlier values.
            skDic.ValueSet(_dic設定, "対象データ", "基礎単価")
            skDic.ValueSet(_dic設定, "検索方法", "キーワード分解")

            skDic.ValueSet(_dic設定, "検索モード", "")
            skDic.ValueSet(_dic設定, "候補決定方法", "")


            Dim ViewModel_マスター検索_基礎単価 As New ViewModel_マスター検索_基礎単価
            Dim 検索キーワード = New Row_Select_検索キーワード

            Dim 歩掛年月 As String = dic設定("歩掛年月")

            Dim 処理名 As String = "自動再検索_キーワード分解モード"


            Dim 候補_コード = ""

            検索キーワード.検索モード = dic設定("検索モード")
            Dim str階層 As String = ""
            Dim パラメータセンタ設定_優先順 As String = dic設定("パラメータセンタ設定_優先順")
            Dim dic As New Dictionary(Of String, Object)
            ' Decodes the serialized priority settings into dic. The nested lookup below returns
            ' "" when either key is absent.
            skDic.dicserializeReverce(0, dic, パラメータセンタ設定_優先順)

            検索キーワード.マスター区分 = "D"

            str階層 = skDic.ValueGet(skDic.ValueGet(dic, "基礎単価機能設定", ""), "県単価階層優先順", "")

            skDic.ValueSet(dic設定, "階層", skData.KeywordHenkanToKey(str階層))

            ' A hierarchy string without "優先" widens the search range to include low-priority
            ' rows.
            If str階層.Contains("優先") = False Then
                skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")

            End If
            Dim 検索対象全体 = New List(Of 検索対象)
            Dim 検索対象_最適化 = New List(Of 検索対象)
            検索キーワード.階層 = str階層
            Dim Select_Viewmodel_基礎単価 As New DORVEVIA.Select.Select_ViewModel_Data_基礎単価
            Select_Viewmodel_基礎単価.getItemsSource_Meisai_テキスト対応版()
            検索対象全体 = TryCast(Application.Current.Properties("T116_基礎単価_明細"), List(Of 検索対象))
            Dim dic階層 = TryCast(Application.Current.Properties("T116_基礎単価_明細_dic階層"), Dictionary(Of Integer, String))


            If IsNothing(検索対象全体) Then
                検索対象_最適化 = New List(Of 検索対象)
            Else

                検索対象_最適化 = 検索対象全体.ToList
            End If


            Dim 検索結果_KensakuTaisyoMeisai_Model As New List(Of KensakuTaisyoMeisai_Model)

            Dim 使用キーワード As String = ""
            検索キーワード.歩掛年月日 = 歩掛年月

            検索キーワード.コード = _A004
            検索キーワード.名称_規格 = _A011 & " " & _A012
            検索キーワード.規格 = _A012
            検索キーワード.単位 = _A014
            ' A blank code skips the search, so the result stays empty and the fallback search
            ' always runs.
            If String.IsNullOrWhiteSpace(検索キーワード.コード) = False Then
                検索キーワード.最大検索結果件数 = 0
                検索キーワード.検索モード = ""
                検索結果_KensakuTaisyoMeisai_Model = ViewModel_マスター検索_基礎単価.検索エンジンMain_検索実行_Tortebex(検索キーワード, 歩掛年月, 処理名, 候補_コード, 検索対象_最適化, dic設定, dic階層)
            End If

            Dim bl見つかっている As Boolean = False

            ' A row counts as found when L001 is above -1. For example, if every row has -1, the
            ' fallback runs.
            For Each row As KensakuTaisyoMeisai_Model In 検索結果_KensakuTaisyoMeisai_Model
                If row.L001 > -1 Then
                    bl見つかっている = True
                    Exit For
                End If
            Next

            If bl見つかっている = False Then
                ' The fallback keeps only the code, clears the hierarchy, name, spec and unit,
                ' switches mode to 検索_2, and uses the widest range.
                skDic.ValueSet(dic設定, "モード", "検索_2")
                skDic.ValueSet(dic設定, "階層", "")
                検索キーワード.階層 = ""
                検索キーワード.名称_規格 = ""
                検索キーワード.規格 = ""
                検索キーワード.単位 = ""
                skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")


                検索結果_KensakuTaisyoMeisai_Model = ViewModel_マスター検索_基礎単価.検索エンジンMain_検索実行_Tortebex(検索キーワード, 歩掛年月, 処理名, 候補_コード, 検索対象_最適化, dic設定, dic階層)


            End If

            ' The recorded keyword is stored under 使用ｷｰﾜｰﾄﾞ(基礎単価) in the processing text.
            If String.IsNullOrWhiteSpace(使用キーワード) = False Then
                使用キーワード = 使用キーワード & " "
            End If
            使用キーワード = 使用キーワード & 候補_コード
            処理内容 = skData.PrmSet(処理内容, "使用ｷｰﾜｰﾄﾞ(基礎単価)=" & 使用キーワード)


            '作業日当の行を候補に残す。
            Dim listKensakuTaisyoMeisai_Model_shigoto As New List(Of KensakuTaisyoMeisai_Model)


            ' For each row, A001 takes A010, and the row's hierarchy and L001 are appended to 予備2.
            ' Only rows with L001 above 0 are kept.
            For Each row As KensakuTaisyoMeisai_Model In 検索結果_KensakuTaisyoMeisai_Model
                row.A001 = row.A010
                row.予備2 &= ";階層=" & skData.PrmGet(row.M900, "階層")
                row.予備2 &= ";L001=" & row.L001
                If row.L001 > 0 Then
                    listKensakuTaisyoMeisai_Model_shigoto.Add(row)
                End If
            Next

            ' If no row scores above 0, the whole result is kept. For example, rows scoring 0 and
            ' -1 all pass through.
            If listKensakuTaisyoMeisai_Model_shigoto.Count > 0 Then
                検索結果_KensakuTaisyoMeisai_Model = listKensakuTaisyoMeisai_Model_shigoto
            End If

            ' Sets automatic-build mode and single-detail display before the rows are turned into
            ' text.
            skDic.ValueSet(_dic設定, "モード", "自動積み上げ")
            skDic.ValueSet(_dic設定, "複数明細表示", "0")
            Dim 施工P一覧階層 = ViewModel_Kensaku1.lstTankahyoItiran_Hyoji_To_文字列(処理内容, _dic設定, 検索結果_KensakuTaisyoMeisai_Model)

            time.Stop()

            ' Keeps three decimals: 1.23456 s becomes 1234.56, then Int gives 1234, then dividing
            ' by 1000 gives 1.234.
            Dim em As String = Int(time.Elapsed.TotalSeconds * 1000) / 1000.ToString

            処理内容 = skData.PrmSet(処理内容, "時間=" & em & "秒")
            skDic.ValueSet(_dic設定, "施工P一覧階層", 施工P一覧階層)

            ' The full processing text stays internal; only its 注意 part is exposed to the user.
            skDic.ValueSet(_dic設定, "処理内容社内", 処理内容)
            skDic.ValueSet(_dic設定, "処理内容ユーザー", skData.PrmGet(処理内容, "注意"))


            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventIdentifier.Sample)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventIdentifier.Sample)
            ' The stack trace is shown, and False tells the caller the search failed.
            MessageBox.Show(ex.StackTrace)
            Return False
        End Try
    End Function


    Public Function Yobidashi_Kensaku_Vew() As Boolean

        Try

            Dim DBKoushin As String = Global_Variable.CS_Hyoujyun
            Dim ViewModelKensaku As New Kiniri_ViewModel_Kensaku


            Dim DBm = New DataManager_Hyoujyun(DBKoushin)

            ' A data manager built from the CS_Hyoujyun connection string fills _dsHyoujyun before
            ' the window opens.
            ViewModelKensaku.T114_Yomikomi(_dsHyoujyun, DBm)
            Dim w As New Kensaku_View
            w._dsHyoujyun = _dsHyoujyun
            w._str発注者 = _dic設定("発注者")
            ' ShowDialog blocks until the window closes.
            w.ShowDialog()

            Return True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventIdentifier.Sample)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventIdentifier.Sample)
            MessageBox.Show(ex.Message)
            Return False
        End Try

    End Function

End Class
