' Holds one settings view model per setting group and converts between them and the serialized
' parameter-center text, with all group view models kept in one cache keyed by group name. A load
' parses the text, picks the group list for the current 設定レベル, builds each group through
' GetViewModel_施工パッケージ設定 and caches it with AddViewModel, while the lazy ViewModel_ properties
' fill any gap on first access. The save methods walk the same level-dependent list, merge each
' cached group's values back into the parsed dictionary and serialize it. The priority methods
' resolve one effective value per item across the 設定_ level strings, and KeyWordKensaku pages
' through search hits across groups. A load has to run before saving, searching or SetReadOnly,
' since those read the cache for the level's groups.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Windows
Imports DalvoNor.Model.DalvoNor_Classes

Public Class ViewModel_パラメータセンタ設定一覧
    Implements INotifyPropertyChanged
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called only from ViewModelReflesh in this class, so bindings are told to re-read just the
    ''' two properties named there.
    ''' </summary>
    Protected Sub OnPropertyChanged(ByVal PropertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(PropertyName))
    End Sub

    ''' <summary>
    ''' The constant's value, not its identifier, is the key used both in the serialized settings
    ''' and in the view-model cache; for example KOMOKUSYURUI_基礎単価検索機能設定 is stored as 検索機能設定 and
    ''' KOMOKUSYURUI_自動読込機能設定 as 自動読込設定. Changing a value means data saved under the old text is no
    ''' longer found by these lookups.
    ''' </summary>
    Public Const KOMOKUSYURUI_施工パッケージ設定 As String = "施工パッケージ設定"
    Public Const KOMOKUSYURUI_積み上げ条件自動設定 As String = "積み上げ条件自動設定"
    Public Const KOMOKUSYURUI_設計書明細自動判定 As String = "設計書明細自動判定設定"
    Public Const KOMOKUSYURUI_自動計上設定 As String = "自動計上設定"
    Public Const KOMOKUSYURUI_基礎単価検索機能設定 As String = "検索機能設定"
    Public Const KOMOKUSYURUI_設計書比較設定 As String = "設計書比較設定"

    Public Const KOMOKUSYURUI_直工機能設定 As String = "直工機能設定"
    Public Const KOMOKUSYURUI_内訳表機能設定 As String = "内訳表機能設定"
    Public Const KOMOKUSYURUI_単価表機能設定 As String = "単価表機能設定"
    Public Const KOMOKUSYURUI_基礎単価機能設定 As String = "基礎単価機能設定"
    Public Const KOMOKUSYURUI_損料単価機能設定 As String = "損料単価機能設定"
    Public Const KOMOKUSYURUI_経費機能設定 As String = "経費機能設定"
    Public Const KOMOKUSYURUI_印刷等出力機能設定 As String = "印刷等出力機能設定"
    Public Const KOMOKUSYURUI_基本入力設定 As String = "基本入力設定"

    Public Const KOMOKUSYURUI_自動読込機能設定 As String = "自動読込設定"
    Public Const KOMOKUSYURUI_明細プロパティ As String = "明細プロパティ"
    Public Const KOMOKUSYURUI_テーブルパラメータ As String = "テーブルパラメータ"
    ''' <summary>
    ''' Has the same value as the literal "システム" used in the system group list, in
    ''' GetViewModel_施工パッケージ設定 and in the ViewModel_システム property, so either spelling reaches the
    ''' same cache entry.
    ''' </summary>
    Public Const KOMOKUSYURUI_システム As String = "システム"
    '----------------------------------------------------------
    '設定レベルの定数
    '----------------------------------------------------------
    Public Const SETTEI_TYPE_設計書 As String = "設計書"
    ''' <summary>
    ''' These level names select a group list in 設定グループ名一覧_設定レベル別; only システム, 明細, 発注者 and 経費区分 have
    ''' their own list, while 積算, 設計書 and any other text get the default list. The prefixed forms
    ''' such as 設定_積算 are mapped onto these values in Exists設定グループ名For設定レベル別.
    ''' </summary>
    Public Const SETTEI_TYPE_システム As String = "システム"
    Public Const SETTEI_TYPE_明細 As String = "明細"
    Public Const SETTEI_TYPE_積算 As String = "積算"
    Public Const SETTEI_TYPE_発注者 As String = "発注者"
    Public Const SETTEI_TYPE_経費区分 As String = "経費区分"

    ''' <summary>
    ''' Cache of each group's view model keyed by the group-name value; all subtypes are stored
    ''' under the base type and each lazy property converts its entry back on return, so a key has
    ''' to hold the matching subtype. It stays Nothing until the first AddViewModel call.
    ''' </summary>
    Private _dicViewModel_施工パッケージ設定 As Dictionary(Of String, ViewModel_施工パッケージ設定)
    ''' <summary>
    ''' Parsed dictionary from the last load. The save methods take this same object (not a copy) as
    ''' their starting point and overwrite group entries in place, so top-level keys they do not
    ''' touch survive into the saved text.
    ''' </summary>
    Protected _dic設定Original As Dictionary(Of String, Object)
    ''' <summary>
    ''' Copy of the text handed to the last load; after an old-format migration it holds an empty
    ''' string, because the nested load overwrites it.
    ''' </summary>
    Protected _str設定Original As String
    Protected myFilelog As FenleTra.Common.SkLog.SKFileLog
    Protected _Global_Variable As Model.Global_Variable
    ''' <summary>
    ''' Per-level group lists filled in the constructor. str設定項目 is the 14-group default list used
    ''' by the plain load and by any level without its own list; str設定項目_All has 16 groups and
    ''' drives the ParameterStringBuilder resolution, and it lacks 明細プロパティ and システム.
    ''' </summary>
    Private str設定項目 As String()
    Private str設定項目_システム As String()
    Private str設定項目_明細 As String()
    Private str設定項目_発注者 As String()
    Private str設定項目_経費区分 As String()
    Private str設定項目_All As String()
    ''' <summary>
    ''' Current setting level; it selects the group list for saving, searching and bulk updates and
    ''' is copied into each newly built group view model when it is not empty. Only
    ''' Loadパラメータセンタ設定_設定レベル別 sets it, turning Nothing into an empty string.
    ''' </summary>
    Private _str設定レベル As String
    ''' <summary>
    ''' Reads the shared log and global variable first, then fixes the level lists. The list
    ''' properties and functions hand out these array fields themselves, so a caller that writes
    ''' into a returned array changes the groups used by every later load and save.
    ''' </summary>
    Public Sub New()
        ' TryCast leaves the field Nothing when the application has no such entry or it holds
        ' another type.
        myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
        _Global_Variable = TryCast(Application.Current.Properties("variable"), Model.Global_Variable)
        str設定項目 = {KOMOKUSYURUI_直工機能設定, KOMOKUSYURUI_単価表機能設定, KOMOKUSYURUI_基礎単価機能設定, KOMOKUSYURUI_施工パッケージ設定, KOMOKUSYURUI_基礎単価検索機能設定, KOMOKUSYURUI_経費機能設定,
                       KOMOKUSYURUI_積み上げ条件自動設定, KOMOKUSYURUI_自動計上設定, KOMOKUSYURUI_設計書明細自動判定, KOMOKUSYURUI_設計書比較設定, KOMOKUSYURUI_印刷等出力機能設定, KOMOKUSYURUI_基本入力設定, KOMOKUSYURUI_自動読込機能設定, KOMOKUSYURUI_テーブルパラメータ}

        ' The system list has 11 groups and ends with the literal "システム" group, which has its own
        ' view model type; it includes 施工パッケージ設定 and 損料単価機能設定 but not 経費機能設定.
        str設定項目_システム = {KOMOKUSYURUI_施工パッケージ設定,
                       KOMOKUSYURUI_直工機能設定, KOMOKUSYURUI_単価表機能設定, KOMOKUSYURUI_基礎単価機能設定, KOMOKUSYURUI_基礎単価検索機能設定, KOMOKUSYURUI_自動計上設定,
                       KOMOKUSYURUI_設計書比較設定, KOMOKUSYURUI_印刷等出力機能設定, KOMOKUSYURUI_損料単価機能設定, KOMOKUSYURUI_テーブルパラメータ, "システム"}
        ' The 明細 and 経費区分 levels each have a single group, so a save at those levels rewrites only
        ' that one entry of the stored dictionary.
        str設定項目_明細 = {KOMOKUSYURUI_明細プロパティ}

        ' The 発注者 list has 12 groups; besides ALL it is the only list with 内訳表機能設定, and it leaves
        ' out 施工パッケージ設定.
        str設定項目_発注者 = {KOMOKUSYURUI_基本入力設定,
                       KOMOKUSYURUI_直工機能設定, KOMOKUSYURUI_単価表機能設定, KOMOKUSYURUI_基礎単価機能設定, KOMOKUSYURUI_基礎単価検索機能設定, KOMOKUSYURUI_経費機能設定,
                       KOMOKUSYURUI_自動計上設定, KOMOKUSYURUI_印刷等出力機能設定, KOMOKUSYURUI_損料単価機能設定, KOMOKUSYURUI_自動読込機能設定, KOMOKUSYURUI_内訳表機能設定, KOMOKUSYURUI_テーブルパラメータ}

        str設定項目_経費区分 = {KOMOKUSYURUI_直工機能設定}


        ' ALL is the default list plus 損料単価機能設定 and 内訳表機能設定.
        str設定項目_All = {KOMOKUSYURUI_直工機能設定, KOMOKUSYURUI_単価表機能設定, KOMOKUSYURUI_基礎単価機能設定, KOMOKUSYURUI_施工パッケージ設定, KOMOKUSYURUI_基礎単価検索機能設定, KOMOKUSYURUI_経費機能設定,
                       KOMOKUSYURUI_積み上げ条件自動設定, KOMOKUSYURUI_自動計上設定, KOMOKUSYURUI_設計書明細自動判定, KOMOKUSYURUI_設計書比較設定, KOMOKUSYURUI_印刷等出力機能設定, KOMOKUSYURUI_基本入力設定, KOMOKUSYURUI_損料単価機能設定, KOMOKUSYURUI_自動読込機能設定, KOMOKUSYURUI_内訳表機能設定, KOMOKUSYURUI_テーブルパラメータ}
    End Sub

    ''' <summary>
    ''' パラメータセンタ設定にある項目を取得
    ''' </summary>
    ReadOnly Property 設定グループ名一覧 As String()
        Get
            Return str設定項目
        End Get
    End Property

    ''' <summary>
    ''' パラメータセンタ設定にある項目を取得
    ''' </summary>
    ReadOnly Property 設定グループ名一覧_ALL As String()
        Get
            Return str設定項目_All
        End Get
    End Property

    ''' <summary>
    ''' Exact-match mapping of a bare level name to its list; prefixed forms like 設定_システム are not
    ''' recognised here and, like Nothing or 積算, get the default list. Example: 経費区分 gives {直工機能設定},
    ''' while 設定_経費区分 gives the 14-group default list.
    ''' </summary>
    Public Function 設定グループ名一覧_設定レベル別(ByVal 設定レベル As String) As String()
        Select Case 設定レベル
            Case SETTEI_TYPE_システム
                Return str設定項目_システム
            Case SETTEI_TYPE_明細
                Return str設定項目_明細
            Case SETTEI_TYPE_発注者
                Return str設定項目_発注者
            Case SETTEI_TYPE_経費区分
                Return str設定項目_経費区分
            Case Else
                Return str設定項目

        End Select
    End Function

    ''' <summary>
    ''' 設定レベル別グループが存在しているか？
    ''' </summary>
    ''' <param name="設定レベル"></param>
    ''' <param name="設定タイプ"></param>
    ''' <returns>存在している場合はTrueを返します</returns>
    Public Function Exists設定グループ名For設定レベル別(ByVal 設定レベル As String, ByVal 設定タイプ As String) As Boolean
        Dim str設定レベル As String
        Try
            ' Turns the prefixed level form into the bare name before the list lookup; unknown
            ' text is passed on unchanged. 設定_表題 returns False at once, so no group is ever
            ' present at the title level.
            Select Case 設定レベル
                Case "設定_システム"
                    str設定レベル = SETTEI_TYPE_システム
                Case "設定_積算"
                    str設定レベル = SETTEI_TYPE_積算
                Case "設定_発注者"
                    str設定レベル = SETTEI_TYPE_発注者
                Case "設定_明細"
                    str設定レベル = SETTEI_TYPE_明細
                Case "設定_経費区分"
                    str設定レベル = SETTEI_TYPE_経費区分
                Case "設定_設計書"
                    str設定レベル = SETTEI_TYPE_設計書
                Case "設定_表題"
                    Return False
                Case Else
                    str設定レベル = 設定レベル
            End Select

            ' Linear comparison over the level's list. Example: (設定_発注者, 経費機能設定) maps to 発注者,
            ' whose list holds that group, so True; (設定_システム, 経費機能設定) gives False because the
            ' system list lacks it.
            For Each key As String In 設定グループ名一覧_設定レベル別(str設定レベル)
                If key = 設定タイプ Then
                    Return True
                End If
            Next
        Catch ex As Exception
        Finally
            str設定レベル = Nothing
        End Try
        ' Reached when no entry matched or when the empty Catch swallowed an exception.
        Return False
    End Function

    ''' <summary>
    ''' 設定レベル名称（設定_積算 → 積算）に直します。
    ''' </summary>
    ''' <param name="設定レベル表示"></param>
    ''' <returns></returns>
    Public Function Get設定表示レベル_設定グループ別(ByVal 設定レベル表示 As String, ByVal 設定グループ As String) As String
        ' Only four levels are tested, each by substring match on the display text, so 経費区分 and
        ' 設計書 are never reported. Example: display "設定_システム,設定_発注者" with group 直工機能設定 collects
        ' "システム," and "発注者,", skips 積算 because the text lacks it, and Trim drops the trailing
        ' comma to give "システム,発注者".
        Dim ret As String
        Try
            ret = ""
            ' Blank input in either argument gives an empty string.
            If String.IsNullOrWhiteSpace(設定レベル表示) OrElse String.IsNullOrWhiteSpace(設定グループ) Then
                Return ret
            End If
            For Each key As String In {SETTEI_TYPE_システム, SETTEI_TYPE_明細, SETTEI_TYPE_積算, SETTEI_TYPE_発注者}
                If 設定レベル表示.Contains(key) Then
                    ' 積算 falls to the default list, so a group counts as set at 積算 whenever it is
                    ' one of the 14 default groups.
                    If 設定グループ名一覧_設定レベル別(key).Contains(設定グループ) Then
                        ret &= key & ","
                    End If
                End If
            Next
            Return ret.Trim(","c)
        Catch ex As Exception
            ret = ""
        End Try
    End Function

    ''' <summary>
    ''' 設定レベルの優先順位を ＞ で括って返します
    ''' </summary>
    ''' <param name="設定グループ">例 設定_明細</param>
    ''' <param name="設定名称_ID">例 "摘要名自動設定"</param>
    ''' <returns>名称化された優先順位文字列</returns>
    Public Function Get設定レベル優先順ToString(ByVal 設定グループ As String, ByVal 設定名称_ID As String) As String
        Try
            If String.IsNullOrWhiteSpace(設定グループ) OrElse String.IsNullOrWhiteSpace(設定名称_ID) Then
                Return ""
            End If
            ' The text follows Get設定レベル優先順 with the 設定_ prefix cut off and full-width ＞ between
            ' names. Example: group 直工機能設定 with item 自動リンク機能 yields "システム ＞ 明細 ＞ 表題 ＞ 積算 ＞ 発注者";
            ' any other item of that group yields "明細 ＞ 表題 ＞ 積算 ＞ 発注者 ＞ システム".
            Dim priorities() As String = Get設定レベル優先順(設定グループ, 設定名称_ID)
            Dim result As String = ""
            If priorities IsNot Nothing Then
                For Each level As String In priorities
                    ' Blank entries are skipped so no empty segment or doubled separator appears.
                    If Not String.IsNullOrWhiteSpace(level) Then
                        Dim displayName As String
                        If level.StartsWith("設定_") Then
                            displayName = level.Substring("設定_".Length)
                        Else
                            displayName = level
                        End If
                        If String.IsNullOrEmpty(result) Then
                            result = displayName
                        Else
                            result &= " ＞ " & displayName
                        End If
                    End If
                Next
            End If
            Return result
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Lazy accessor pattern shared by every ViewModel_ property: return the cached entry when the
    ''' key exists, otherwise build a new instance, copy the current level into it when set, create
    ''' its template collection and cache it. The new instance receives no stored values, so these
    ''' properties return loaded data only for groups a load placed in the cache.
    ''' </summary>
    Public ReadOnly Property ViewModel_施工パッケージ設定 As ViewModel_施工パッケージ設定
        Get
            ' Only key presence is tested, so a Nothing cached after GetViewModel_施工パッケージ設定 failed
            ' is returned as Nothing and not rebuilt.
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_施工パッケージ設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_施工パッケージ設定)
            End If
            Dim data As New ViewModel_施工パッケージ設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_施工パッケージ設定, data)
            Return data
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for the 積み上げ条件自動設定 subtype; this and ViewModel_施工パッケージ設定 are the only two
    ''' properties ViewModelReflesh announces.
    ''' </summary>
    Public ReadOnly Property ViewModel_積み上げ条件自動設定 As ViewModel_積み上げ条件自動設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_積み上げ条件自動設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_積み上げ条件自動設定)
            End If
            Dim data As New ViewModel_積み上げ条件自動設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_積み上げ条件自動設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_自動計上設定 As ViewModel_自動計上設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_自動計上設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_自動計上設定)
            End If
            Dim data As New ViewModel_自動計上設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_自動計上設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_設計書明細自動判定設定 As ViewModel_設計書明細自動判定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_設計書明細自動判定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_設計書明細自動判定)
            End If
            Dim data As New ViewModel_設計書明細自動判定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_設計書明細自動判定, data)
            Return data
        End Get
    End Property

    ''' <summary>
    ''' The subtype comes from the パラメータセンタ namespace while its cache key is the text 検索機能設定.
    ''' </summary>
    Public ReadOnly Property ViewModel_基礎単価検索設定 As パラメータセンタ.ViewModel_基礎単価検索設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_基礎単価検索機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_基礎単価検索機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_基礎単価検索設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_基礎単価検索機能設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_設計書比較設定 As パラメータセンタ.ViewModel_設計書比較設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_設計書比較設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_設計書比較設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_設計書比較設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_設計書比較設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_直工機能設定 As パラメータセンタ.ViewModel_直工機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_直工機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_直工機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_直工機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_直工機能設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_単価表機能設定 As パラメータセンタ.ViewModel_単価表機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_単価表機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_単価表機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_単価表機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_単価表機能設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_基礎単価機能設定 As パラメータセンタ.ViewModel_基礎単価機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_基礎単価機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_基礎単価機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_基礎単価機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_基礎単価機能設定, data)
            Return data
        End Get
    End Property


    ''' <summary>
    ''' 損料単価機能設定 is absent from the default list, so after a load at a level whose list lacks it
    ''' this property builds an instance without stored values on first access.
    ''' </summary>
    Public ReadOnly Property ViewModel_損料単価機能設定 As パラメータセンタ.ViewModel_損料単価機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_損料単価機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_損料単価機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_損料単価機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_損料単価機能設定, data)
            Return data
        End Get
    End Property

    ''' <summary>
    ''' Only a load at the 明細 level caches 明細プロパティ; after any other load it comes from this lazy
    ''' path.
    ''' </summary>
    Public ReadOnly Property ViewModel_明細プロパティ As パラメータセンタ.ViewModel_明細プロパティ
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_明細プロパティ) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_明細プロパティ)
            End If
            Dim data As New パラメータセンタ.ViewModel_明細プロパティ
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_明細プロパティ, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_経費機能設定 As パラメータセンタ.ViewModel_経費機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_経費機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_経費機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_経費機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_経費機能設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_印刷等出力機能設定 As パラメータセンタ.ViewModel_印刷等出力機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_印刷等出力機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_印刷等出力機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_印刷等出力機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_印刷等出力機能設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_基本入力設定 As パラメータセンタ.ViewModel_基本入力設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_基本入力設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_基本入力設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_基本入力設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_基本入力設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_自動読込設定 As パラメータセンタ.ViewModel_設計書自動読込機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_自動読込機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_自動読込機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_設計書自動読込機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_自動読込機能設定, data)
            Return data
        End Get
    End Property

    ''' <summary>
    ''' Only the 発注者 list holds 内訳表機能設定 among the level lists, so other loads leave this group to
    ''' the lazy path.
    ''' </summary>
    Public ReadOnly Property ViewModel_内訳表機能設定 As パラメータセンタ.ViewModel_内訳表機能設定
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_内訳表機能設定) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_内訳表機能設定)
            End If
            Dim data As New パラメータセンタ.ViewModel_内訳表機能設定
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_内訳表機能設定, data)
            Return data
        End Get
    End Property

    Public ReadOnly Property ViewModel_テーブルパラメータ As パラメータセンタ.ViewModel_テーブルパラメータ
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey(KOMOKUSYURUI_テーブルパラメータ) Then
                Return _dicViewModel_施工パッケージ設定(KOMOKUSYURUI_テーブルパラメータ)
            End If
            Dim data As New パラメータセンタ.ViewModel_テーブルパラメータ
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel(KOMOKUSYURUI_テーブルパラメータ, data)
            Return data
        End Get
    End Property

    ''' <summary>
    ''' Keyed by the literal "システム", equal to KOMOKUSYURUI_システム; a load caches it only at the システム
    ''' level.
    ''' </summary>
    Public ReadOnly Property ViewModel_システム As パラメータセンタ.ViewModel_システム
        Get
            If _dicViewModel_施工パッケージ設定 IsNot Nothing AndAlso _dicViewModel_施工パッケージ設定.ContainsKey("システム") Then
                Return _dicViewModel_施工パッケージ設定("システム")
            End If
            Dim data As New パラメータセンタ.ViewModel_システム
            If Not String.IsNullOrEmpty(_str設定レベル) Then
                data.設定レベル = _str設定レベル
            End If
            data.Creat施工パッケージ設定テンプレートCollection()
            AddViewModel("システム", data)
            Return data
        End Get
    End Property

    ''' <summary>
    ''' Applies the flag to each cached non-Nothing view model; groups not yet cached are untouched,
    ''' and a later lazy access creates them without this flag applied. The dictionary is Nothing
    ''' before the first AddViewModel, so the loop needs a prior load or property access.
    ''' </summary>
    Public Sub SetReadOnly(IsReadOnly As Boolean)
        For Each item As KeyValuePair(Of String, ViewModel_施工パッケージ設定) In _dicViewModel_施工パッケージ設定
            If item.Value IsNot Nothing Then
                item.Value.IsReadOnly = IsReadOnly
            End If
        Next
    End Sub

    ''' <summary>
    ''' パラメータセンタ設定の設定キーの設定値を返します
    ''' </summary>
    ''' <param name="strPrm">パラメータセンタ設定</param>
    ''' <param name="strKey">取り出すキー</param>
    ''' <returns></returns>
    Public Function Getパラメータセンタ設定Sub設定(ByVal strPrm As String, ByVal strKey As String) As String
        ' Returns one group entry of the whole serialized settings as text: a nested dictionary is
        ' serialized again, any other value is returned as is, converted to String. A Nothing
        ' input, a False result from dicserializeReverce, a missing key or a Nothing value all
        ' give an empty string.
        Dim prmDic As New Dictionary(Of String, Object)
        Dim sk As New FenleTra.Common.Dictionary
        Dim ret As String = ""
        Try
            If strPrm Is Nothing OrElse Not sk.dicserializeReverce(0, prmDic, strPrm) Then
            Else
                If prmDic.ContainsKey(strKey) AndAlso prmDic(strKey) IsNot Nothing Then
                    If TypeOf prmDic(strKey) Is Dictionary(Of String, Object) Then
                        ' A failed re-serialization of the nested entry raises ArgumentException,
                        ' which the Catch passes on to the caller.
                        If Not sk.dicserialize(0, prmDic(strKey), ret) Then
                            Throw New System.ArgumentException(strKey & "のdicserializeエラー" & "[Getパラメータセンタ設定Sub設定]")
                        End If
                    Else
                        ret = prmDic(strKey)
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            sk = Nothing
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' パラメータセンタ設定の設定キーを設定データに更新します
    ''' </summary>
    ''' <param name="strPrm">パラメータセンタ設定</param>
    ''' <param name="strKey">更新するキー</param>
    ''' <param name="strData">セットするデータ</param>
    ''' <returns></returns>
    Public Function Setパラメータセンタ設定Sub設定(ByVal strPrm As String, ByVal strKey As String, ByVal strData As String) As String
        ' Replaces or adds one group entry in the whole serialized settings and returns the new
        ' text. strData is turned into a fresh dictionary without checking dicserializeReverce's
        ' result; a Nothing strData stores an empty string under the key.
        Dim prmDic As New Dictionary(Of String, Object)
        Dim sk As New FenleTra.Common.Dictionary
        Dim ret As String = ""
        Dim dicData As Dictionary(Of String, Object)
        Try
            If strData Is Nothing Then
            Else
                dicData = New Dictionary(Of String, Object)
                sk.dicserializeReverce(0, dicData, strData)
            End If
            ' Settings text that is Nothing or rejected starts from an empty dictionary, so the
            ' result then holds only strKey.
            If strPrm Is Nothing OrElse Not sk.dicserializeReverce(0, prmDic, strPrm) Then
                prmDic.Clear()
            End If
            If prmDic.ContainsKey(strKey) Then
                If dicData Is Nothing Then
                    prmDic(strKey) = ""
                Else
                    prmDic(strKey) = dicData
                End If
            Else
                If dicData Is Nothing Then
                    prmDic.Add(strKey, "")
                Else
                    prmDic.Add(strKey, dicData)
                End If
            End If
            If Not sk.dicserialize(0, prmDic, ret) Then
                Throw New System.ArgumentException("パラメータセンタ設定のdicserializeエラー" & "[Setパラメータセンタ設定Sub設定]")
            End If
        Catch ex As Exception
            ' On any failure the error is logged and the original strPrm, or an empty string for
            ' Nothing, is returned, so the caller keeps its unchanged text.
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            ret = If(strPrm, "")
        Finally
            sk = Nothing
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Parses the whole settings text and rebuilds the cached view models for the default group
    ''' list. strData must not be Nothing: String.Copy throws ArgumentNullException on Nothing, and
    ''' the Catch rethrows it.
    ''' </summary>
    Public Sub Loadパラメータセンタ設定(ByVal strData As String)
        _dic設定Original = Nothing
        Dim Dic As New Dictionary(Of String, Object)
        Dim sk As New FenleTra.Common.Dictionary
        Dim OldType設定 As Boolean = False
        Try
            If strData Is Nothing Then
            Else
                sk.dicserializeReverce(0, Dic, strData)
            End If
            '旧Typeの設定項目が存在しているか？
            If Not String.IsNullOrEmpty(strData) AndAlso Dic.Count > 1 Then
                If Not Dic.ContainsKey(KOMOKUSYURUI_施工パッケージ設定) Then
                    If Dic.ContainsKey("適用基準単価") Then
                        OldType設定 = True
                    End If
                Else
                    If Dic.ContainsKey("適用基準単価") Then
                        OldType設定 = True
                    End If
                End If
            End If

            _str設定Original = String.Copy(strData)
            If OldType設定 Then
                '旧Typeの設定がある場合はViewModel_施工パッケージ設定にある内容を移行する
                _dic設定Original = Nothing
                ' Migration order: the nested call with an empty string first rebuilds each
                ' default group with empty values and resets _str設定Original to "" and
                ' _dic設定Original to an empty dictionary; then the whole old text is fed to the
                ' 施工パッケージ設定 group, and last the 積み上げ条件自動設定 sub-dictionary is pulled out and
                ' reloaded as its own text.
                Loadパラメータセンタ設定("")
                Me.ViewModel_施工パッケージ設定.Load施工パッケージ設定(strData)
                Dim strPrm As String = ""
                Dim PrmDic As New Dictionary(Of String, Object)
                ' Get設定値 with 全て hands back the whole group dictionary, which is serialized so
                ' Load施工パッケージ設定 receives text; if the group is missing or serialization fails,
                ' that group keeps its empty values.
                If Get設定値(strData, KOMOKUSYURUI_積み上げ条件自動設定, "全て", PrmDic, New Dictionary(Of String, Object)) Then
                    If sk.dicserialize(0, PrmDic, strPrm) Then
                        Me.ViewModel_積み上げ条件自動設定.Load施工パッケージ設定(strPrm)
                    End If
                End If


            Else
                ' New-format text: the parsed dictionary is kept for saving and each default group
                ' is rebuilt from its own sub-entry; a group that fails to build is cached as
                ' Nothing.
                _dic設定Original = Dic
                For Each item As String In str設定項目
                    Dim data As ViewModel_施工パッケージ設定 = GetViewModel_施工パッケージ設定(strData, item)
                    AddViewModel(item, data)
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            sk = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' パラメータセンタ設定の「システム」「明細」を読み込む
    ''' </summary>
    ''' <param name="strData">パラメータセンタのデータ</param>
    ''' <param name="設定レベル">[システム]　</param>
    ''' <remarks></remarks>
    Public Overridable Sub Loadパラメータセンタ設定_設定レベル別(ByVal strData As String, ByVal 設定レベル As String)

        ' The level is stored before loading so GetViewModel_施工パッケージ設定 and later saves see it.
        ' Only the four levels with their own list load that list; any other value, including 全て,
        ' 積算 or an empty string, runs the plain load over the default list while _str設定レベル keeps
        ' the given text.
        If 設定レベル Is Nothing Then
            _str設定レベル = ""
        Else
            _str設定レベル = 設定レベル
        End If
        Select Case 設定レベル
            Case SETTEI_TYPE_システム, SETTEI_TYPE_明細, SETTEI_TYPE_発注者, SETTEI_TYPE_経費区分
                _dic設定Original = Nothing
                Dim Dic As New Dictionary(Of String, Object)
                Dim sk As New FenleTra.Common.Dictionary
                ' Blank text is not parsed: Nothing becomes an empty string so String.Copy
                ' succeeds, and the dictionary stays empty. This path does not look for the old
                ' format.
                If String.IsNullOrWhiteSpace(strData) Then
                    If strData Is Nothing Then strData = ""
                Else
                    sk.dicserializeReverce(0, Dic, strData)
                End If

                _str設定Original = String.Copy(strData)
                _dic設定Original = Dic


                ' Each group reads its entry from strData, so the text is parsed again once per
                ' group.
                For Each item As String In 設定グループ名一覧_設定レベル別(設定レベル)
                    Dim data As ViewModel_施工パッケージ設定 = GetViewModel_施工パッケージ設定(strData, item)
                    AddViewModel(item, data)
                Next
            Case Else
                Loadパラメータセンタ設定(strData)
        End Select
    End Sub

    ''' <summary>
    ''' Builds an uncached view model for one group from the whole settings text: the group's text
    ''' is extracted first, the subtype is chosen by exact group name, the current level is copied
    ''' in, templates are created, then the stored text is loaded. The caller decides whether to
    ''' cache the result with AddViewModel.
    ''' </summary>
    Public Function GetViewModel_施工パッケージ設定(ByVal strData As String, ByVal strKomoku As String) As ViewModel_施工パッケージ設定
        Dim strPrm As String
        Dim WorkPrm As ViewModel_施工パッケージ設定
        Try


            strPrm = Getパラメータセンタ設定Sub設定(strData, strKomoku)
            Select Case strKomoku
                Case KOMOKUSYURUI_施工パッケージ設定
                    WorkPrm = New ViewModel_施工パッケージ設定
                Case KOMOKUSYURUI_積み上げ条件自動設定
                    WorkPrm = New ViewModel_積み上げ条件自動設定
                Case KOMOKUSYURUI_設計書明細自動判定
                    WorkPrm = New ViewModel_設計書明細自動判定
                Case KOMOKUSYURUI_自動計上設定
                    WorkPrm = New ViewModel_自動計上設定
                Case KOMOKUSYURUI_基礎単価検索機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_基礎単価検索設定
                Case KOMOKUSYURUI_設計書比較設定
                    WorkPrm = New パラメータセンタ.ViewModel_設計書比較設定

                Case KOMOKUSYURUI_直工機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_直工機能設定
                Case KOMOKUSYURUI_単価表機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_単価表機能設定
                Case KOMOKUSYURUI_基礎単価機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_基礎単価機能設定
                Case KOMOKUSYURUI_経費機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_経費機能設定
                Case KOMOKUSYURUI_明細プロパティ
                    WorkPrm = New パラメータセンタ.ViewModel_明細プロパティ

                Case KOMOKUSYURUI_印刷等出力機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_印刷等出力機能設定
                Case KOMOKUSYURUI_基本入力設定
                    WorkPrm = New パラメータセンタ.ViewModel_基本入力設定

                Case KOMOKUSYURUI_損料単価機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_損料単価機能設定
                Case KOMOKUSYURUI_自動読込機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_設計書自動読込機能設定
                Case KOMOKUSYURUI_内訳表機能設定
                    WorkPrm = New パラメータセンタ.ViewModel_内訳表機能設定
                Case KOMOKUSYURUI_テーブルパラメータ
                    WorkPrm = New パラメータセンタ.ViewModel_テーブルパラメータ

                Case "システム"
                    WorkPrm = New パラメータセンタ.ViewModel_システム

                ' Unknown group names throw here and end in the Catch, which logs and returns
                ' Nothing.
                Case Else
                    Throw New System.ArgumentException(strKomoku & "は未対応のパラメータセンタです。[GetViewModel_施工パッケージ設定]")
            End Select

            If Not String.IsNullOrEmpty(_str設定レベル) Then
                WorkPrm.設定レベル = _str設定レベル
            End If
            ' The template collection is created before Load施工パッケージ設定 receives the stored text,
            ' the same creation step the lazy properties perform.
            WorkPrm.Creat施工パッケージ設定テンプレートCollection()
            WorkPrm.Load施工パッケージ設定(strPrm)
        Catch ex As Exception
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return Nothing
        End Try
        Return WorkPrm
    End Function

    ''' <summary>
    ''' Creates the cache on first use and overwrites an existing key, so a reload replaces earlier
    ''' instances; bindings holding an old instance learn of the change only through
    ''' ViewModelReflesh, and only for its two properties.
    ''' </summary>
    Public Sub AddViewModel(ByVal strKomoku As String, ByVal vm設定 As ViewModel_施工パッケージ設定)
        If _dicViewModel_施工パッケージ設定 Is Nothing Then
            _dicViewModel_施工パッケージ設定 = New Dictionary(Of String, ViewModel_施工パッケージ設定)
        End If
        If _dicViewModel_施工パッケージ設定.ContainsKey(strKomoku) Then
            _dicViewModel_施工パッケージ設定(strKomoku) = vm設定
        Else
            _dicViewModel_施工パッケージ設定.Add(strKomoku, vm設定)
        End If
    End Sub

    ''' <summary>
    ''' Announces only the two groups that the old-format migration reloads; bindings to other
    ''' groups are not refreshed by this call.
    ''' </summary>
    Public Sub ViewModelReflesh()
        OnPropertyChanged("ViewModel_施工パッケージ設定")
        OnPropertyChanged("ViewModel_積み上げ条件自動設定")
    End Sub

    ''' <summary>
    ''' Merges each group of the current level into _dic設定Original (the same object, not a copy) and
    ''' returns it. Each group has to be cached: the indexer throws KeyNotFoundException for a
    ''' missing key and a cached Nothing fails on the method call. Example: at level 明細 only the
    ''' 明細プロパティ entry is replaced and all other top-level keys keep their loaded values.
    ''' </summary>
    Public Function Get施工パッケージ設定値SaveValueToDictionary() As Dictionary(Of String, Object)
        Dim sPrm As New Dictionary(Of String, Object)

        If _dic設定Original IsNot Nothing Then
            sPrm = _dic設定Original
        End If
        For Each komoku As String In 設定グループ名一覧_設定レベル別(_str設定レベル)
            If sPrm.ContainsKey(komoku) Then
                sPrm(komoku) = _dicViewModel_施工パッケージ設定(komoku).Get施工パッケージ設定値SaveValueToDictionary()
            Else
                sPrm.Add(komoku, _dicViewModel_施工パッケージ設定(komoku).Get施工パッケージ設定値SaveValueToDictionary())
            End If
        Next
        Return sPrm
    End Function

    ''' <summary>
    ''' Overload that passes False for blnDataVersionSave.
    ''' </summary>
    Public Overridable Function Get施工パッケージ設定値Only設定項目SaveValueToDictionary(ByVal blnOnly適用設定項目 As Boolean) As Dictionary(Of String, Object)
        Return Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, False)
    End Function

    ''' <summary>
    ''' With blnOnly適用設定項目 True the result starts from an empty dictionary and holds only this
    ''' level's groups; with False it writes into _dic設定Original like the plain save. Both flags go
    ''' unchanged to each group's own method.
    ''' </summary>
    Public Overridable Function Get施工パッケージ設定値Only設定項目SaveValueToDictionary(ByVal blnOnly適用設定項目 As Boolean, ByVal blnDataVersionSave As Boolean) As Dictionary(Of String, Object)
        Dim sPrm As New Dictionary(Of String, Object)

        If Not blnOnly適用設定項目 AndAlso _dic設定Original IsNot Nothing Then
            sPrm = _dic設定Original
        End If

        For Each komoku As String In 設定グループ名一覧_設定レベル別(_str設定レベル)
            If sPrm.ContainsKey(komoku) Then
                sPrm(komoku) = _dicViewModel_施工パッケージ設定(komoku).Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, blnDataVersionSave)
            Else
                ' The Try only rethrows, so a duplicate key or missing group reaches the caller
                ' unchanged.
                Try
                    sPrm.Add(komoku, _dicViewModel_施工パッケージ設定(komoku).Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, blnDataVersionSave))
                Catch ex As Exception
                    Throw
                End Try

            End If
        Next
        Return sPrm
    End Function


    ''' <summary>
    ''' Uses the same merge steps as the two-flag Only設定項目 overload; as a separate Overridable
    ''' member, a derived class can change the save used by Get施工パッケージ設定値For設定レベル別SaveValue without
    ''' affecting the other.
    ''' </summary>
    Public Overridable Function Get施工パッケージ設定値Only設定項目For設定レベル別SaveValueToDictionary(ByVal blnOnly適用設定項目 As Boolean, ByVal blnDataVersionSave As Boolean) As Dictionary(Of String, Object)
        Dim sPrm As New Dictionary(Of String, Object)

        If Not blnOnly適用設定項目 AndAlso _dic設定Original IsNot Nothing Then
            sPrm = _dic設定Original
        End If

        For Each komoku As String In 設定グループ名一覧_設定レベル別(_str設定レベル)
            If sPrm.ContainsKey(komoku) Then
                sPrm(komoku) = _dicViewModel_施工パッケージ設定(komoku).Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, blnDataVersionSave)
            Else
                Try
                    sPrm.Add(komoku, _dicViewModel_施工パッケージ設定(komoku).Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, blnDataVersionSave))
                Catch ex As Exception
                    Throw
                End Try

            End If
        Next
        Return sPrm
    End Function

    Public Function Get施工パッケージ設定値SaveValue() As String
        Dim sPrm As Dictionary(Of String, Object) = Get施工パッケージ設定値SaveValueToDictionary()

        Dim sk As New FenleTra.Common.Dictionary
        Dim ret As String
        ' If dicserialize returns False an empty string is returned.
        If Not sk.dicserialize(0, sPrm, ret) Then
            ret = ""
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Changes one item value, found by group and item ID, in the cached view models so it appears
    ''' in the next save. Blank arguments, a group that yields Nothing or an unknown item ID raise
    ''' an exception that is logged and rethrown; an unknown group name is already rejected inside
    ''' Get各ViewModel施工パッケージ設定.
    ''' </summary>
    Public Function Updateパラメータセンタ設定値(ByVal 設定種類 As String, ByVal 設定項目ID As String, ByVal New設定値 As String) As Boolean
        Dim blnRet As Boolean = False
        Try
            If String.IsNullOrWhiteSpace(設定種類) Then Throw New Exception("設定種類が指定されていません。")
            If String.IsNullOrWhiteSpace(設定項目ID) Then Throw New Exception("設定項目が指定されていません。")
            ' Get各ViewModel施工パッケージ設定 creates the group lazily when no load cached it, so the
            ' update may land on a new instance without stored values.
            Dim vm As ViewModel_施工パッケージ設定 = Get各ViewModel施工パッケージ設定(設定種類)
            If vm Is Nothing Then
                Throw New Exception(String.Format("設定種類：{0}は設定レベル：{1}において有効ではありません。", 設定種類, _str設定レベル))
            End If
            Dim colSetteiBase As Model.Row_Settei_Base = vm.Get設定(設定項目ID)
            If colSetteiBase Is Nothing Then
                Throw New Exception(String.Format("設定項目：{0}は設定レベル：{2}の設定種類：{1}に存在しません。", 設定項目ID, 設定種類, _str設定レベル))
            End If
            colSetteiBase.設定値 = New設定値
            ' When the row's CompareDataVersion reports True, its DataVersion is reset to
            ' 初期値DataVersion after the new value is set.
            If colSetteiBase.CompareDataVersion Then
                colSetteiBase.DataVersion = colSetteiBase.初期値DataVersion
            End If
            blnRet = True

            Return blnRet
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Throw
        End Try
    End Function


    ''' <summary>
    ''' すべての設定値をDataVersionに合わせて更新する
    ''' </summary>
    Public Overridable Sub Updateパラメータセンタ設定値AllByDataVersion()
        ' Forwards to each group of the current level; the first exception is logged and
        ' swallowed, so groups after the failing one are left unchanged and the caller is not
        ' told.
        Try
            For Each komoku As String In 設定グループ名一覧_設定レベル別(_str設定レベル)
                _dicViewModel_施工パッケージ設定(komoku).Updateパラメータセンタ設定値AllByDataVersion()
            Next
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
        End Try
    End Sub

    Public Function Get施工パッケージ設定値Only設定項目SaveValue(ByVal blnOnly適用設定項目 As Boolean) As String
        ' Overload that passes False for blnDataVersionSave.
        Return Get施工パッケージ設定値Only設定項目SaveValue(blnOnly適用設定項目, False)
    End Function

    ''' <summary>
    ''' Serializing counterpart of the Only設定項目 dictionary method; a False result from dicserialize
    ''' gives an empty string.
    ''' </summary>
    Public Function Get施工パッケージ設定値Only設定項目SaveValue(ByVal blnOnly適用設定項目 As Boolean, ByVal blnDataVersionSave As Boolean) As String
        Dim sPrm As Dictionary(Of String, Object) = Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, blnDataVersionSave)

        Dim sk As New FenleTra.Common.Dictionary
        Dim ret As String
        If Not sk.dicserialize(0, sPrm, ret) Then
            ret = ""
        End If

        Return ret
    End Function

    Public Function Get施工パッケージ設定値For設定レベル別SaveValue() As String
        ' Both flags are False, so the result is _dic設定Original with this level's groups replaced;
        ' Getパラメータセンタ設定値優先_システム代理店 passes this text on with dicPrm.
        Dim sPrm As Dictionary(Of String, Object) = Get施工パッケージ設定値Only設定項目For設定レベル別SaveValueToDictionary(False, False)

        Dim sk As New FenleTra.Common.Dictionary
        Dim ret As String
        If Not sk.dicserialize(0, sPrm, ret) Then
            ret = ""
        End If

        Return ret
    End Function

    ''' <summary>
    ''' パラメータセンタ設定が読み込まれいるデータから設定値を取得
    ''' </summary>
    ''' <param name="str種類">パラメータセンタの種類</param>
    ''' <param name="str設定項目">「全て」または設定キー</param>
    ''' <param name="設定値Value">パラメータセンタの設定値</param>
    ''' <param name="DefaultValue">設定値がない時に返す初期値</param>
    ''' <returns></returns>
    Public Function Get設定値FromLoadedData(ByVal str種類 As String, ByVal str設定項目 As String, ByRef 設定値Value As Object, ByVal DefaultValue As Object) As Boolean
        Try
            ' A load of blank text leaves _dic設定Original empty, and so does an old-format
            ' migration; in those cases this logs, sets the default and returns False.
            If _dic設定Original Is Nothing OrElse _dic設定Original.Count = 0 Then
                Throw New ArgumentException("「パラメータセンタ設定」の値が読み込まれていません。")
            End If

            Return Get設定値(_dic設定Original, str種類, str設定項目, 設定値Value, DefaultValue)
        Catch ex As Exception
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            設定値Value = DefaultValue
            Return False
        End Try

    End Function

    ''' <summary>
    ''' パラメータセンタ設定から設定値を取得
    ''' </summary>
    Public Function Get設定値(ByVal Dataパラメータセンタ設定 As String, ByVal str種類 As String, ByVal str設定項目 As String, ByRef 設定値Value As Object, ByVal DefaultValue As Object) As Boolean
        Try
            ' Parses the given settings text and delegates to the dictionary overload; blank or
            ' rejected text logs an error, sets 設定値Value to DefaultValue and returns False.
            If String.IsNullOrWhiteSpace(Dataパラメータセンタ設定) Then
                Throw New ArgumentException("「パラメータセンタ設定」の値がありません。")
            End If
            Dim sk As New FenleTra.Common.Dictionary
            Dim prmDic As New Dictionary(Of String, Object)
            If sk.dicserializeReverce(0, prmDic, Dataパラメータセンタ設定) Then
                Return Get設定値(prmDic, str種類, str設定項目, 設定値Value, DefaultValue)
            End If

            Throw New ArgumentException("「パラメータセンタ設定」の文字列の形式ではありません。")
        Catch ex As Exception
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            設定値Value = DefaultValue
            Return False
        End Try

    End Function

    ''' <summary>
    ''' パラメータセンタ設定から設定値を取得
    ''' </summary>
    Private Function Get設定値(ByVal dic設定 As Dictionary(Of String, Object), ByVal str種類 As String, ByVal str設定項目 As String, ByRef 設定値Value As Object, ByVal DefaultValue As Object) As Boolean
        Try
            ' Return rule: True only when the group exists as a nested dictionary and either
            ' str設定項目 is 全て, giving the whole group dictionary, or the item key exists, giving its
            ' value. Any other case, including a missing group, a missing item or a group stored
            ' as plain text, sets 設定値Value to DefaultValue and returns False; the
            ' ArgumentExceptions thrown here are caught by this method's own Catch and never leave
            ' it.
            If dic設定 Is Nothing OrElse dic設定.Count = 0 Then
                Throw New ArgumentException("「パラメータセンタ設定」のデータが存在しません。")
            End If
            If dic設定.ContainsKey(str種類) Then
                If dic設定(str種類) Is Nothing Then
                    '項目が存在しているが設定がない場合は[Nothing]なので初期値を返す。
                    設定値Value = DefaultValue
                    Return False

                ElseIf TypeOf dic設定(str種類) Is Dictionary(Of String, Object) Then
                    Dim prmDic As Dictionary(Of String, Object) = CType(dic設定(str種類), Dictionary(Of String, Object))

                    ' 全て is tested before the item lookup, so an item actually named 全て cannot be
                    ' read on its own.
                    If str設定項目 = "全て" Then
                        設定値Value = dic設定(str種類)
                        Return True
                    End If
                    If prmDic.ContainsKey(str設定項目) Then
                        設定値Value = prmDic(str設定項目)
                        Return True
                    Else
                        Throw New ArgumentException("パラメータセンタ設定の設定群「" & str種類 & "」に設定項目「" & str設定項目 & "」が存在しません。")

                    End If
                Else
                    Throw New ArgumentException("パラメータセンタ設定の設定群「" & str種類 & "」はパラメータセンタ設定の型（Dictionary(Of String, Object)）ではありません。")
                End If
            Else
                設定値Value = DefaultValue
                Throw New ArgumentException("パラメータセンタ設定に設定群「" & str種類 & "」が存在しません。")
            End If
        Catch ex As Exception
            設定値Value = DefaultValue
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Maps the two values of 条件自動設定機能使用フラグ in 施工パッケージ設定: 使用する becomes 有効にする and 使用しない becomes
    ''' 有効にしない. Every other path returns Nothing; unmatched values, item names or groups show a
    ''' message box naming them, while 直工機能設定 and an empty item name return Nothing without one.
    ''' </summary>
    Public Function getパラメータセンタ設定値(strグループ名 As String, str項目名 As String, str値 As String) As String
        Select Case strグループ名
            Case KOMOKUSYURUI_施工パッケージ設定
                Select Case str項目名
                    Case "条件自動設定機能使用フラグ"
                        Select Case str値
                            Case "使用する"
                                Return "有効にする"
                            Case "使用しない"
                                Return "有効にしない"
                            Case Else
                                MessageBox.Show("未設定の値です。⇒" & strグループ名 & ":" & str項目名 & ":" & str値)
                        End Select
                    Case ""
                    Case Else
                        MessageBox.Show("未設定の項目名です。⇒" & strグループ名 & ":" & str項目名)
                End Select
            Case KOMOKUSYURUI_直工機能設定
            Case Else
                MessageBox.Show("未設定のグループ名です。⇒" & strグループ名)
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' パラメータセンタの設定で優先を返します
    ''' </summary>
    ''' <param name="dicPrm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Getパラメータセンタ設定値優先(ByVal dicPrm As Dictionary(Of String, Object)) As String
        Try
            Dim ret As String = ""
            Dim str種類 As String
            Dim str項目名 As String

            ' Resolves one effective value for one item from the level strings in dicPrm, which
            ' needs 種類 and 設定項目名, any of the 設定_ keys and optionally ProKubu. Levels are tried in
            ' priority order, the first non-blank value wins, and the result then passes the
            ' default check, which can fill in one 直工機能設定 item.
            If dicPrm.ContainsKey("種類") Then
                str種類 = CType(dicPrm("種類"), String)
            Else
                Throw New ArgumentException("パラメータにキー「種類」が存在しません。")
            End If
            If dicPrm.ContainsKey("設定項目名") Then
                str項目名 = CType(dicPrm("設定項目名"), String)
            Else
                Throw New ArgumentException("パラメータにキー「設定項目名」が存在しません。")
            End If

            '2019/04/19 種類と項目ごとで優先順位を指定できるように機能追加
            Dim str優先項目() As String 'VB.NET版の処理対象項目の順番
            ' The order is built locally and distinguishes only 直工機能設定; the 単価表機能設定 and 検索機能設定
            ' exceptions of Get設定レベル優先順 do not apply here. Example: 直工機能設定 with 自動リンク機能 tries
            ' 設定_システム first, any other item tries 設定_明細 first.
            Select Case str種類
                Case KOMOKUSYURUI_直工機能設定
                    Select Case str項目名
                        Case "自動リンク機能",
                             "標準単価表リンク解除機能",
                             "リンク先明細指定機能",
                             "リンク明細確認・解除機能",
                             "コピー貼付時リンク機能",
                             "選択クリア時リンク機能",
                        "設計書自動読み込み後、自動でコピー・リンク先の指定を確認する機能"
                            str優先項目 = {"設定_システム", "設定_明細", "設定_表題", "設定_積算", "設定_発注者"}
                        Case Else
                            str優先項目 = {"設定_明細", "設定_表題", "設定_積算", "設定_発注者", "設定_システム"}
                    End Select

                Case Else
                    str優先項目 = {"設定_明細", "設定_表題", "設定_積算", "設定_発注者", "設定_システム"}
            End Select
            Dim sk As New FenleTra.Common.ObraNex.DalviLin

            ret = ""
            '優先項目の順に値を取得していく
            For Each key As String In str優先項目
                If dicPrm.ContainsKey(key) Then

                    ' The value is looked up by Get_dicserializeValue with this level's text,
                    ' group and item. A blank 金額小計 falls back to the item 小計 of the same level,
                    ' and the literal 単価表[コード][変更前][変更後][開始年月日][終了年月日] for 条件選択名変更一覧機能使用フラグ counts
                    ' as unset, so the next level is tried.
                    ret = sk.Get_dicserializeValue(CType(dicPrm(key), String), str種類, str項目名)
                    Select Case str項目名
                        Case "金額小計"
                            If String.IsNullOrWhiteSpace(ret) Then
                                ret = sk.Get_dicserializeValue(CType(dicPrm(key), String), str種類, "小計")
                            End If
                        Case "条件選択名変更一覧機能使用フラグ"
                            If ret = "単価表[コード][変更前][変更後][開始年月日][終了年月日]" Then
                                ret = ""
                            End If
                    End Select
                    ' KeywordHenkanToKey runs before the blank test, so whether the walk stops
                    ' depends on its output.
                    ret = sk.KeywordHenkanToKey(ret)
                Else
                    'キーが重複している場合の動作を考慮して
                    ret = ""
                End If
                '値が存在していれば抜ける
                If Not String.IsNullOrWhiteSpace(ret) Then
                    Exit For
                End If
            Next
            Dim intProKubu As Integer
            ' ProKubu is optional; a missing or non-integer value becomes 0 before the default
            ' check.
            If dicPrm.ContainsKey("ProKubu") Then
                If Not Integer.TryParse(CType(dicPrm("ProKubu"), String), intProKubu) Then
                    intProKubu = 0
                End If
            Else
                intProKubu = 0
            End If
            ret = Getパラメータセンタ設定値with初期値チェック(str種類, str項目名, intProKubu, ret)

            Return ret
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same level walk as Getパラメータセンタ設定値優先, but the order comes from Get設定レベル優先順, and version and
    ''' ParameterStringBuilder handling come from the item's template. It first reloads this
    ''' instance with empty data at level 全て, which replaces the cached default groups and
    ''' _dic設定Original and leaves _str設定レベル at 全て, so any loaded data or edits held by this instance
    ''' are discarded.
    ''' </summary>
    Public Function Getパラメータセンタ設定値優先ForParameterStringBuilder(ByVal dicPrm As Dictionary(Of String, Object)) As String
        Try
            Dim ret As String = ""
            Dim str種類 As String
            Dim str項目名 As String
            Dim wData As Model.SetteiTemplate
            Dim sver = ""

            If dicPrm.ContainsKey("種類") Then
                str種類 = CType(dicPrm("種類"), String)
            Else
                Throw New ArgumentException("パラメータにキー「種類」が存在しません。")
            End If
            If dicPrm.ContainsKey("設定項目名") Then
                str項目名 = CType(dicPrm("設定項目名"), String)
            Else
                Throw New ArgumentException("パラメータにキー「設定項目名」が存在しません。")
            End If

            Loadパラメータセンタ設定_設定レベル別("", "全て")
            Dim str優先項目 = Get設定レベル優先順(str種類, str項目名)
            ' An unknown group throws inside Get各ViewModel施工パッケージ設定 and is logged and rethrown; an
            ' unknown item leaves wData Nothing, which skips the version and
            ' ParameterStringBuilder checks.
            Dim ViewModel = Get各ViewModel施工パッケージ設定(str種類)
            If ViewModel IsNot Nothing AndAlso ViewModel.施工パッケージ設定テンプレートCollection IsNot Nothing Then
                wData = ViewModel.施工パッケージ設定テンプレートCollection.Where(Function(a As Model.SetteiTemplate) a.名称_ID = str項目名).FirstOrDefault
            Else
                wData = Nothing
            End If

            Dim sk As New FenleTra.Common.ObraNex.DalviLin

            ret = ""
            '優先項目の順に値を取得していく
            For Each key As String In str優先項目
                If dicPrm.ContainsKey(key) Then

                    ret = sk.Get_dicserializeValue(CType(dicPrm(key), String), str種類, str項目名)
                    ' The stored version comes from the sibling key <item>_ver in the same level
                    ' text and goes with the level name to GetDataVersionChecked設定値, whose result
                    ' replaces the raw value.
                    sver = sk.Get_dicserializeValue(CType(dicPrm(key), String), str種類, str項目名 & "_ver")
                    If wData IsNot Nothing Then
                        ret = wData.GetDataVersionChecked設定値(key, ret, sver)
                    End If


                    ' Select Case True takes the first matching branch: the 小計 fallback only when
                    ' 金額小計 is blank, the literal test for 条件選択名変更一覧機能使用フラグ, otherwise the
                    ' ParameterStringBuilder rules.
                    Select Case True
                        Case str項目名 = "金額小計" AndAlso String.IsNullOrWhiteSpace(ret)
                            ret = sk.Get_dicserializeValue(CType(dicPrm(key), String), str種類, "小計")
                        Case str項目名 = "条件選択名変更一覧機能使用フラグ"
                            If ret = "単価表[コード][変更前][変更後][開始年月日][終了年月日]" Then
                                ret = ""
                            End If
                        Case Else
                            If wData IsNot Nothing Then
                                Select Case wData.設定Type
                                    Case "ParameterStringBuilder"
                                        ' For a ParameterStringBuilder item a level value counts
                                        ' as unset when the template has no 初期値, when it equals
                                        ' 初期値, or when no attribute carries a value, so the walk
                                        ' moves on to the next level.
                                        If String.IsNullOrWhiteSpace(wData.初期値) Then
                                            '初期値の設定がない場合
                                            ret = ""
                                        ElseIf wData.初期値 = ret Then
                                            '初期値と同じ場合
                                            ret = ""
                                        ElseIf CheckParameterStringBuilder設定値無効判定(ret) Then
                                            '属性が入っていない
                                            ret = ""
                                        End If
                                End Select
                            End If
                    End Select
                    ret = sk.KeywordHenkanToKey(ret)
                Else
                    'キーが重複している場合の動作を考慮して
                    ret = ""
                End If
                '値が存在していれば抜ける
                If Not String.IsNullOrWhiteSpace(ret) Then
                    Exit For
                End If
            Next
            Dim intProKubu As Integer
            If dicPrm.ContainsKey("ProKubu") Then
                If Not Integer.TryParse(CType(dicPrm("ProKubu"), String), intProKubu) Then
                    intProKubu = 0
                End If
            Else
                intProKubu = 0
            End If
            ret = Getパラメータセンタ設定値with初期値チェック(str種類, str項目名, intProKubu, ret)
            ' When every level was unset, a ParameterStringBuilder item falls back to its template
            ' 初期値; this runs after the default check, whose non-blank result takes precedence.
            If String.IsNullOrWhiteSpace(ret) Then
                If wData IsNot Nothing Then
                    Select Case wData.設定Type
                        Case "ParameterStringBuilder"
                            If Not String.IsNullOrWhiteSpace(wData.初期値) Then
                                ret = wData.初期値
                            End If
                    End Select
                End If
            End If

            Return ret
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.ToString, EventLogEntryType.Error, 0)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' True (the value carries no data) only for a single segment, text without |, whose attributes
    ''' other than -項目名- all have blank values. Blank input and text containing | give False; for
    ''' example "a|b" returns False without looking at attributes.
    ''' </summary>
    Private Function CheckParameterStringBuilder設定値無効判定(ByVal str設定値 As String) As Boolean
        Dim blnRet As Boolean = False
        Try
            If Not String.IsNullOrWhiteSpace(str設定値) Then
                Dim str() As String = Split(str設定値, "|")
                If str.Length = 1 Then
                    Dim sk As New FenleTra.Common.ObraNex.DalviLin
                    Dim attributes() As String = sk.ParameterCenter属性名配列(str(0))
                    Dim values As String()
                    Dim k As String
                    Dim v As String
                    values = sk.ParameterCenter値取出(str(0), attributes)
                    For Each Value In values
                        ' Each entry from ParameterCenter値取出 is split on a tab into name and
                        ' value; the -項目名- entry is ignored and the first non-blank value ends the
                        ' check with False.
                        k = Value.Split(vbTab)(0)
                        v = Value.Split(vbTab)(1)
                        If k <> "-項目名-" Then
                            If Not String.IsNullOrWhiteSpace(v) Then
                                Return False
                            End If
                        End If
                    Next
                    Return True

                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
        Return blnRet
    End Function

    ''' <summary>
    ''' Resolves each template item of all 16 groups in one pass and writes results into dicPrm:
    ''' under each group name a ;-joined list of item=value, under Dic_&lt;group&gt; that group's
    ''' serialized dictionary, and under Dicパラメータセンタ設定 all groups serialized. Each item also yields
    ''' a PropertyCenter row with the value per level and the winner when lstPropertyCenter is not
    ''' Nothing. dicPrm must not already hold those Dic_ keys, because Add throws on a duplicate.
    ''' </summary>
    Public Function Getパラメータセンタ設定値優先_AllForParameterStringBuilder(ByRef dicPrm As Dictionary(Of String, Object), ByRef lstPropertyCenter As List(Of PropertyCenter)) As Boolean
        Dim dicPrmKomoku As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        Dim prm As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        Dim sk As New FenleTra.Common.ObraNex.DalviLin

        Dim dicType As New FenleTra.Common.Dictionary

        Dim dicパラメータセンタ設定Sub新 As Dictionary(Of String, Dictionary(Of String, Object))
        Dim dic種類 As Dictionary(Of String, Object)
        Dim ret As String
        Dim wstr As String
        Dim strSaveValue As String


        Try

            Dim wstr設定値 As String
            Dim wstrSaveValue As String

            Dim intProKubu As Integer
            ' ProKubu is parsed once for all items; a missing or non-integer value becomes 0.
            If dicPrm.ContainsKey("ProKubu") Then
                If Not Integer.TryParse(CType(dicPrm("ProKubu"), String), intProKubu) Then
                    intProKubu = 0
                End If
            Else
                intProKubu = 0
            End If

            ' Each level string present in dicPrm is parsed once into a dictionary of group
            ' dictionaries, so the item loop below reads dictionaries instead of text. If none of
            ' the five keys is present this dictionary stays Nothing, and the first group that
            ' passes the level check throws on it; the error is logged and rethrown.
            For Each str種類 As String In {"設定_システム", "設定_明細", "設定_表題", "設定_積算", "設定_発注者"}
                If dicPrm.ContainsKey(str種類) Then
                    dic種類 = New Dictionary(Of String, Object)
                    dic種類.Clear()
                    dicType.dicserializeReverce(0, dic種類, CType(dicPrm(str種類), String))
                    If dicパラメータセンタ設定Sub新 Is Nothing Then
                        dicパラメータセンタ設定Sub新 = New Dictionary(Of String, Dictionary(Of String, Object))
                        dicパラメータセンタ設定Sub新.Clear()
                    End If
                    dicパラメータセンタ設定Sub新.Add(str種類, dic種類)

                End If
            Next

            ' A separate helper instance supplies the templates, so this instance's cache is
            ' untouched; its constructor reads the shared log and global variable like any other.
            Dim vmpackage As ViewModel_パラメータセンタ設定一覧
            If vmpackage Is Nothing Then
                vmpackage = New ViewModel_パラメータセンタ設定一覧
            End If
            '施工パッケージ設定データ利用のためロード
            vmpackage.Loadパラメータセンタ設定_設定レベル別("", "全て")
            '項目ごとに優先順位で値を取得する。
            Dim strs() As String
            For Each strType As String In vmpackage.設定グループ名一覧_ALL

                ' GetViewModel_施工パッケージ設定 with empty text builds a fresh uncached instance per
                ' group only to read its template collection; group-type templates are skipped
                ' below.
                Dim wcol = vmpackage.GetViewModel_施工パッケージ設定("", strType).施工パッケージ設定テンプレートCollection

                For Each Wtemp As Model.SetteiTemplate In wcol
                    If Wtemp.設定Type <> "group" Then

                        Dim strKomoku = Wtemp.名称_ID

                        '種類の優先順位を取得する。
                        Dim wPropertyCenter As PropertyCenter
                        Try
                            strs = vmpackage.Get設定レベル優先順(strType, Wtemp.名称_ID)
                        Catch ex As Exception
                            If myFilelog IsNot Nothing Then
                                myFilelog.Append("strType=" & strType & " :wtemp.名称_ID=" & Wtemp.名称_ID, EventLogEntryType.Error, 0)
                            End If
                        End Try
                        ret = ""
                        wstr設定値 = ""
                        wPropertyCenter = New PropertyCenter With {.種類 = strType, .設定項目 = strKomoku,
                            .システム = "", .明細 = "", .表題 = "", .積算 = "", .発注者 = ""}

                        For Each wstr In strs
                            wstrSaveValue = ""
                            ' A level counts only if the group is in that level's list. 設定_表題
                            ' never is, and 設定_明細 admits only 明細プロパティ, which is not among the 16
                            ' groups walked here, so the 明細 and 表題 columns stay empty unless the
                            ' default check supplies a value.
                            If Not Exists設定グループ名For設定レベル別(wstr, strType) Then
                                ret = ""

                            Else
                                ' A level key missing from dicPrm leaves that level empty.
                                If dicパラメータセンタ設定Sub新.ContainsKey(wstr) Then
                                    If dicパラメータセンタ設定Sub新(wstr) IsNot Nothing AndAlso TypeOf dicパラメータセンタ設定Sub新(wstr) Is Dictionary(Of String, Object) Then
                                        dic種類 = dicパラメータセンタ設定Sub新(wstr)
                                    Else
                                        dic種類 = Nothing
                                    End If

                                    If dic種類 Is Nothing Then
                                        ret = ""
                                    ElseIf dic種類.ContainsKey(strType) Then
                                        If dic種類(strType) IsNot Nothing AndAlso TypeOf dic種類(strType) Is Dictionary(Of String, Object) Then
                                            prm = CType(dic種類(strType), Dictionary(Of String, Object))
                                        Else
                                            prm = Nothing
                                        End If
                                        If prm Is Nothing Then
                                            ret = ""
                                        ElseIf prm.ContainsKey(strKomoku) Then
                                            ' The item value is taken as text, with Nothing turned
                                            ' into an empty string.
                                            ret = CType(prm(strKomoku), String)
                                            If ret Is Nothing Then ret = ""
                                            If prm.ContainsKey(strKomoku & "_ver") Then
                                                wstrSaveValue = prm(strKomoku & "_ver")
                                            Else
                                                wstrSaveValue = ""
                                            End If
                                        Else
                                            ret = ""
                                        End If
                                    Else
                                        ret = ""
                                    End If
                                    '選択中のDataVersionに合致する値を取得する
                                    ret = Wtemp.GetDataVersionChecked設定値(wstr, ret, wstrSaveValue)
                                Else
                                    ret = ""
                                End If

                                Select Case Wtemp.設定Type
                                    Case "ParameterStringBuilder"
                                        ' A value equal to a non-blank 初期値, or one whose
                                        ' attributes are all blank, is treated as unset at this
                                        ' level.
                                        If Not String.IsNullOrWhiteSpace(Wtemp.初期値) AndAlso ret = Wtemp.初期値 Then
                                            '初期値と同じ場合
                                            ret = ""
                                        ElseIf CheckParameterStringBuilder設定値無効判定(ret) Then
                                            '属性が入っていない
                                            ret = ""
                                        End If
                                End Select

                            End If

                            ret = Getパラメータセンタ設定値with初期値チェック(strType, strKomoku, intProKubu, ret)
                            Select Case wstr
                                Case "設定_システム"
                                    ' Level restriction: when the template declares levels (not
                                    ' None) and the Sistem flag is absent, a system value is
                                    ' discarded and also blanked in prm. Example: a template with
                                    ' only Hattyusha set keeps its 発注者 value but loses any システム or
                                    ' 積算 value.
                                    If Not String.IsNullOrWhiteSpace(ret) AndAlso Wtemp.設定レベル <> Model.Row_SetteiBase_設定レベル.None AndAlso (Wtemp.設定レベル And Model.Row_SetteiBase_設定レベル.Sistem) <> Model.Row_SetteiBase_設定レベル.Sistem Then
                                        ret = ""
                                        If prm IsNot Nothing AndAlso prm.ContainsKey(strKomoku) Then
                                            prm(strKomoku) = ""
                                        End If
                                    End If
                                    wPropertyCenter.システム = ret
                                Case "設定_明細"
                                    wPropertyCenter.明細 = ret
                                Case "設定_表題"
                                    wPropertyCenter.表題 = ret
                                Case "設定_積算"
                                    If Not String.IsNullOrWhiteSpace(ret) AndAlso Wtemp.設定レベル <> Model.Row_SetteiBase_設定レベル.None AndAlso (Wtemp.設定レベル And Model.Row_SetteiBase_設定レベル.Sekisan) <> Model.Row_SetteiBase_設定レベル.Sekisan Then
                                        ret = ""
                                        If prm IsNot Nothing AndAlso prm.ContainsKey(strKomoku) Then
                                            prm(strKomoku) = ""
                                        End If
                                    End If
                                    wPropertyCenter.積算 = ret
                                Case "設定_発注者"
                                    If Not String.IsNullOrWhiteSpace(ret) AndAlso Wtemp.設定レベル <> Model.Row_SetteiBase_設定レベル.None AndAlso (Wtemp.設定レベル And Model.Row_SetteiBase_設定レベル.Hattyusha) <> Model.Row_SetteiBase_設定レベル.Hattyusha Then
                                        ret = ""
                                        If prm IsNot Nothing AndAlso prm.ContainsKey(strKomoku) Then
                                            prm(strKomoku) = ""
                                        End If
                                    End If
                                    wPropertyCenter.発注者 = ret
                            End Select
                            ' The first non-blank value in priority order becomes the result, but
                            ' the loop continues so every level column of the row is filled.
                            If String.IsNullOrEmpty(wstr設定値) AndAlso Not String.IsNullOrWhiteSpace(ret) Then
                                wstr設定値 = ret
                            End If
                        Next
                        Select Case Wtemp.設定Type
                            Case "ParameterStringBuilder"
                                ' With no level value at all, a ParameterStringBuilder item falls
                                ' back to its template 初期値.
                                If String.IsNullOrWhiteSpace(wstr設定値) AndAlso Not String.IsNullOrWhiteSpace(Wtemp.初期値) Then
                                    wstr設定値 = Wtemp.初期値
                                End If
                        End Select


                        ' Only the first occurrence of an item within a group goes into
                        ' dicPrmKomoku, while the ;-joined text and the PropertyCenter list
                        ' receive every occurrence.
                        If dicPrmKomoku.ContainsKey(strType) Then
                            If Not dicPrmKomoku(strType).ContainsKey(strKomoku) Then
                                dicPrmKomoku(strType).Add(strKomoku, wstr設定値)
                            End If

                        Else
                            Dim WorkPrm As New Dictionary(Of String, Object)
                            WorkPrm.Clear()
                            WorkPrm.Add(strKomoku, wstr設定値)
                            dicPrmKomoku.Add(strType, WorkPrm)
                        End If
                        If Not dicPrm.ContainsKey(strType) Then
                            dicPrm.Add(strType, strKomoku & "=" & wstr設定値)
                        Else
                            dicPrm(strType) &= ";" & strKomoku & "=" & wstr設定値
                        End If
                        wPropertyCenter.優先 = wstr設定値
                        ' 優先順位 keeps the priority order joined with the [,] separator.
                        wPropertyCenter.優先順位 = Join(strs, "[,]")
                        lstPropertyCenter?.Add(wPropertyCenter)
                    End If
                Next

                strSaveValue = ""
                If dicPrmKomoku.ContainsKey(strType) Then
                    dicType.dicserialize(0, dicPrmKomoku(strType), strSaveValue)
                End If
                ' An empty string is stored when the group had no non-group templates.
                dicPrm.Add("Dic_" & strType, strSaveValue)
            Next
            strSaveValue = ""
            If dicPrmKomoku IsNot Nothing Then
                dicType.dicserialize(0, dicPrmKomoku, strSaveValue)
                dicPrm.Add("Dicパラメータセンタ設定", strSaveValue)
            End If
            Return True
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.ToString, EventLogEntryType.Error, 0)
            Throw
        Finally
            If dicPrmKomoku IsNot Nothing Then
                dicPrmKomoku.Clear()
                dicPrmKomoku = Nothing
            End If
            If dicパラメータセンタ設定Sub新 IsNot Nothing Then
                dicパラメータセンタ設定Sub新.Clear()
                dicパラメータセンタ設定Sub新 = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Copies values from the 設定_代理店 text onto the system-level settings: for each system-group
    ''' item whose &lt;item&gt;_環境設定ver is set there and matches the row's 環境設定DataVersion through
    ''' CompareDataVersion, value and version are copied, and the rebuilt text is passed to ValueSet
    ''' with dicPrm and the key 設定値. Returns True only when at least one item was copied. dicPrm
    ''' must hold 設定_代理店, because the group lookup below indexes it directly.
    ''' </summary>
    Public Function Getパラメータセンタ設定値優先_システム代理店(ByRef dicPrm As Dictionary(Of String, Object)) As Boolean
        Dim sk As New FenleTra.Common.Dictionary
        Dim sksk As New FenleTra.Common.ObraNex.DalviLin
        Dim str発注者 As String

        Dim vm As ViewModel_施工パッケージ設定
        Dim cols As ObservableCollection(Of Model.SetteiTemplate)
        Dim str設定項目Value As String
        Dim blnSave標準リンクFlg As Boolean
        Dim dicパラメータセンタ設定Sub新 As Dictionary(Of String, Dictionary(Of String, Object))
        Dim vmpackage As ViewModel_パラメータセンタ設定一覧
        Dim strSaveValue As String
        Dim row As Model.Row_Settei_Base
        Dim strデータバージョン As String
        ' This local shadows the field of the same name; it stays Nothing unless the application
        ' already holds a Global_Variable, and Finally relies on that to decide whether to remove
        ' a temporary entry.
        Dim _Global_Variable As Model.Global_Variable = Nothing
        Dim blnNewVariable = False
        Try

            blnSave標準リンクFlg = False
            If Application.Current.Properties.Contains("variable") Then
                _Global_Variable = TryCast(Application.Current.Properties("variable"), Model.Global_Variable)
            Else
                blnNewVariable = True
            End If
            If IsNothing(_Global_Variable) Then
                Dim intProKubu As Integer = -1
                If dicPrm.ContainsKey("ProKubu") Then
                    If Integer.TryParse(dicPrm("ProKubu"), intProKubu) Then
                    Else
                        intProKubu = -1
                    End If
                End If
                Dim str特殊 As String = Nothing
                If dicPrm.ContainsKey("特殊") Then
                    str特殊 = dicPrm("特殊")
                End If
                ' A temporary Global_Variable is registered only when both ProKubu (0 or more) and
                ' 特殊 are supplied; this happens before the helper instance is constructed, so its
                ' constructor picks up the temporary entry.
                If intProKubu > -1 AndAlso Not IsNothing(str特殊) Then

                    Dim wvar = New Model.Global_Variable
                    wvar.Program_Kubu = intProKubu
                    wvar.Registry_INI_特殊 = str特殊
                    If blnNewVariable Then
                        Application.Current.Properties.Add("variable", wvar)
                    Else
                        Application.Current.Properties("variable") = wvar
                    End If
                End If
            End If

            ' Whatever the variable name suggests, the text loaded below comes from 設定_システム, or is
            ' empty when that key is missing.
            If dicPrm.ContainsKey("設定_システム") Then
                str発注者 = CType(dicPrm("設定_システム"), String)
            Else
                str発注者 = ""
            End If
            'パラメータセンタ設定Subを新しい方式に切り替え
            For Each str種類 As String In {"設定_代理店"}
                If dicPrm.ContainsKey(str種類) Then
                    Dim dic種類 As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
                    dic種類.Clear()
                    sk.dicserializeReverce(0, dic種類, CType(dicPrm(str種類), String))
                    If dicパラメータセンタ設定Sub新 Is Nothing Then
                        dicパラメータセンタ設定Sub新 = New Dictionary(Of String, Dictionary(Of String, Object))
                        dicパラメータセンタ設定Sub新.Clear()
                    End If
                    dicパラメータセンタ設定Sub新.Add(str種類, dic種類)

                End If
            Next
            If vmpackage Is Nothing Then
                vmpackage = New ViewModel_パラメータセンタ設定一覧
            End If
            '施工パッケージ設定データ利用のためロード
            vmpackage.Loadパラメータセンタ設定_設定レベル別(str発注者, "")
            For Each key As String In vmpackage.設定グループ名一覧_設定レベル別("システム")
                vm = vmpackage.Get各ViewModel施工パッケージ設定(key)
                cols = vm.施工パッケージ設定テンプレートCollection
                For Each wtemp As Model.SetteiTemplate In cols
                    If wtemp.設定Type <> "group" Then

                        Dim strKomoku = wtemp.名称_ID
                        str設定項目Value = ""
                        'バージョン情報を取得
                        If Not Get設定値(dicパラメータセンタ設定Sub新("設定_代理店"), key, strKomoku & "_環境設定ver", strデータバージョン, "") Then
                            strデータバージョン = ""
                        End If

                        If Not String.IsNullOrWhiteSpace(strデータバージョン) Then
                            row = vm.Get設定(strKomoku)
                            strSaveValue = row.環境設定DataVersion
                            'ユーザー設定のバージョンと設定されたバージョンが一致する場合
                            If wtemp.CompareDataVersion(strSaveValue, strデータバージョン) Then
                                If Not Get設定値(dicパラメータセンタ設定Sub新("設定_代理店"), key, strKomoku, str設定項目Value, "") Then
                                    str設定項目Value = ""
                                End If
                                'バージョン情報の値と設定されている値を同時に更新する
                                row.設定値 = str設定項目Value
                                row.環境設定DataVersion = strデータバージョン
                                blnSave標準リンクFlg = True
                            End If
                        End If

                    End If
                Next


            Next
            If blnSave標準リンクFlg Then
                ' The save uses the level given to the load, empty here, so the default-list
                ' groups are merged into the parsed 設定_システム dictionary.
                strSaveValue = vmpackage.Get施工パッケージ設定値For設定レベル別SaveValue
                sk.ValueSet(dicPrm, "設定値", strSaveValue)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Cleans up only when no Global_Variable existed at the start: the temporary entry is
            ' removed if the key was absent, or set to Nothing if the key held Nothing or another
            ' type.
            If IsNothing(_Global_Variable) Then
                If blnNewVariable Then
                    Application.Current.Properties.Remove("variable")
                Else
                    Application.Current.Properties("variable") = Nothing
                End If
            End If

        End Try
    End Function

    ''' <summary>
    '''パラメータセンタの設定で優先を返します
    ''' </summary>
    ''' <param name="dicPrm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Getパラメータセンタ設定値優先_All(ByRef dicPrm As Dictionary(Of String, Object), ByRef lstPropertyCenter As List(Of PropertyCenter)) As Boolean
        ' Driven by the stored data rather than templates: each group/item pair found in any of
        ' the five level strings is resolved once in the order from Get設定レベル優先順, and its trail is
        ' built with PrmSet from level=value pairs plus 優先 and 優先順位. Results go into dicPrm as the
        ' ;-joined group text and Dic_<group>, and into lstPropertyCenter, which must not be
        ' Nothing here.
        Dim str項目名 As String
        Dim str設定項目Value As String
        Dim dicPrmKomoku As New Dictionary(Of String, Object)
        Dim dicパラメータセンタ設定 As New Dictionary(Of String, Object)
        Dim sk As New FenleTra.Common.ObraNex.DalviLin
        Dim dicType As New FenleTra.Common.Dictionary
        Dim intProKubu As Integer
        Dim strSaveValue = ""

        Try
            For Each str種類 As String In {"設定_システム", "設定_明細", "設定_表題", "設定_積算", "設定_発注者"}
                If dicPrm.ContainsKey(str種類) Then
                    Dim dic種類 As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
                    dicType.dicserializeReverce(0, dic種類, CType(dicPrm(str種類), String))
                    For Each kvp In dic種類
                        str項目名 = kvp.Key
                        Dim dic項目 As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
                        ' Only group entries holding a non-string value are walked; a group stored
                        ' as plain text is skipped.
                        If Not IsNothing(kvp.Value) AndAlso kvp.Value.GetType.ToString <> "System.String" Then
                            dic項目 = kvp.Value
                            For Each kvp2 In dic項目
                                str設定項目Value = kvp2.Key
                                ' A pair already seen at an earlier level is skipped, so each pair
                                ' is resolved once, with levels read in its own priority order
                                ' rather than the order in which it was found.
                                If dicPrmKomoku.ContainsKey(str項目名) Then
                                    If dicPrmKomoku(str項目名).ContainsKey(str設定項目Value) Then
                                        Continue For
                                    End If
                                End If
                                If Not dicPrmKomoku.ContainsKey(str項目名) Then
                                    dicPrmKomoku.Add(str項目名, New Dictionary(Of String, Object))
                                    dicパラメータセンタ設定.Add(str項目名, New Dictionary(Of String, Object))
                                End If

                                dicPrmKomoku(str項目名).Add(str設定項目Value, "")

                                Dim strs() As String = Get設定レベル優先順(str項目名, str設定項目Value)

                                Dim ret As String
                                Dim wstr As String

                                ret = ""
                                Dim wstr設定値 As String
                                '優先項目の順に値を取得していく
                                For Each wstr In strs
                                    If dicPrm.ContainsKey(wstr) Then
                                        ret = sk.Get_dicserializeValue(CType(dicPrm(wstr), String), str項目名, str設定項目Value)

                                        Select Case str設定項目Value
                                            Case "金額小計"
                                                If String.IsNullOrWhiteSpace(ret) Then
                                                    ret = sk.Get_dicserializeValue(CType(dicPrm(wstr), String), str項目名, "小計")
                                                End If
                                            Case "条件選択名変更一覧機能使用フラグ"
                                                If ret = "単価表[コード][変更前][変更後][開始年月日][終了年月日]" Then
                                                    ret = ""
                                                End If
                                        End Select
                                    Else
                                        'キーが重複している場合の動作を考慮して
                                        ret = ""
                                    End If

                                    wstr設定値 = dicPrmKomoku(str項目名)(str設定項目Value)
                                    ' Each level tried is added to the trail, including blank ones
                                    ' before the first hit; levels after the hit are not recorded.
                                    wstr設定値 = sk.PrmSet(wstr設定値, wstr & "=" & ret)
                                    dicPrmKomoku(str項目名)(str設定項目Value) = wstr設定値

                                    If Not String.IsNullOrWhiteSpace(ret) Then
                                        Exit For
                                    End If
                                Next
                                If dicPrm.ContainsKey("ProKubu") Then
                                    If Not Integer.TryParse(CType(dicPrm("ProKubu"), String), intProKubu) Then
                                        intProKubu = 0
                                    End If
                                Else
                                    intProKubu = 0
                                End If
                                ret = Getパラメータセンタ設定値with初期値チェック(str項目名, str設定項目Value, intProKubu, ret)

                                wstr設定値 = dicPrmKomoku(str項目名)(str設定項目Value)
                                wstr設定値 = sk.PrmSet(wstr設定値, "優先=" & ret)
                                wstr設定値 = sk.PrmSet(wstr設定値, "優先順位=" & Join(strs, "[,]"))
                                dicPrmKomoku(str項目名)(str設定項目Value) = wstr設定値


                                ' The value after the default check is what Dic_<group> later
                                ' serializes.
                                dicパラメータセンタ設定(str項目名)(str設定項目Value) = ret
                            Next
                        End If

                    Next

                End If
            Next
            Dim wPropertyCenter As PropertyCenter

            For Each item In dicPrmKomoku
                If item.Value.GetType.ToString <> "System.String" Then
                    strSaveValue = ""
                    dicType.dicserialize(0, dicパラメータセンタ設定(item.Key), strSaveValue)
                    ' Dic_<group> is added once per group, so a dicPrm that already holds that key
                    ' makes Add throw, and the Catch rethrows.
                    dicPrm.Add("Dic_" & item.Key, strSaveValue)
                    For Each itemValue In item.Value
                        wPropertyCenter = New PropertyCenter
                        wPropertyCenter.種類 = item.Key
                        wPropertyCenter.設定項目 = itemValue.Key
                        wPropertyCenter.優先 = sk.PrmGet(itemValue.Value, "優先")
                        wPropertyCenter.システム = sk.PrmGet(itemValue.Value, "システム")
                        wPropertyCenter.発注者 = sk.PrmGet(itemValue.Value, "発注者")
                        wPropertyCenter.積算 = sk.PrmGet(itemValue.Value, "積算")
                        wPropertyCenter.表題 = sk.PrmGet(itemValue.Value, "表題")
                        wPropertyCenter.明細 = sk.PrmGet(itemValue.Value, "明細")
                        wPropertyCenter.優先順位 = sk.PrmGet(itemValue.Value, "優先順位")
                        lstPropertyCenter.Add(wPropertyCenter)
                        If Not dicPrm.ContainsKey(item.Key) Then
                            dicPrm.Add(wPropertyCenter.種類, wPropertyCenter.設定項目 & "=" & wPropertyCenter.優先)
                        Else
                            dicPrm(wPropertyCenter.種類) &= ";" & wPropertyCenter.設定項目 & "=" & wPropertyCenter.優先
                        End If
                    Next
                End If

            Next

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Supplies a default only when the value is Nothing or empty and the pair is 直工機能設定 /
    ''' 明細ユーザー集計区分_率掛け_規定値 (item name trimmed); a whitespace-only value is kept because the test
    ''' uses IsNullOrEmpty. Any error is logged through the application's filelog entry and the
    ''' input value is returned.
    ''' </summary>
    Private Function Getパラメータセンタ設定値with初期値チェック(ByVal str種類 As String, ByVal str項目名 As String, ByVal intProKubu As Integer, ByVal str設定値 As String) As String
        Try
            If String.IsNullOrWhiteSpace(str種類) OrElse String.IsNullOrWhiteSpace(str項目名) Then Return str設定値

            Dim chk As Boolean = False
            '設定値が存在しない場合にデフォルト値が是であるものを追加する
            If String.IsNullOrEmpty(str設定値) Then
                Select Case str種類
                    Case KOMOKUSYURUI_直工機能設定
                        Select Case str項目名.Trim
                            Case "明細ユーザー集計区分_率掛け_規定値"
                                chk = True
                            Case Else
                        End Select
                    Case Else
                End Select

                If chk Then
                    Return Getパラメータセンタ初期値(str種類, str項目名.Trim, intProKubu)
                End If
            End If
            Return str設定値
        Catch ex As Exception
            Dim _filelog As FenleTra.Common.SkLog.SKFileLog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
            If Not _filelog Is Nothing Then
                _filelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            End If
        End Try
        Return str設定値
    End Function

    ''' <summary>
    ''' Asks a fresh ViewModel_直工機能設定 for the item's default at the given ProKubu; other groups, a
    ''' Nothing result and any exception all give an empty string.
    ''' </summary>
    Private Function Getパラメータセンタ初期値(ByVal str種類 As String, ByVal str項目名 As String, ByVal intProKubu As Integer) As String
        Try
            Dim str As String
            Select Case str種類
                Case KOMOKUSYURUI_直工機能設定
                    Dim 設定 As New パラメータセンタ.ViewModel_直工機能設定
                    str = 設定.Get設定初期値(str項目名, intProKubu)
                    If str Is Nothing Then str = ""
                    Return str
                Case Else

            End Select

            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the level set by the last Loadパラメータセンタ設定_設定レベル別, or Nothing before any such load.
    ''' </summary>
    Public Function Get設定レベル() As String
        Return _str設定レベル
    End Function

    ''' <summary>
    ''' パラメータセンタの優先順位を取得します。
    ''' </summary>
    ''' <param name="str種類"></param>
    ''' <param name="str設定項目"></param>
    ''' <returns></returns>
    Public Function Get設定レベル優先順(ByVal str種類 As String, ByVal str設定項目 As String) As String()
        ' Two orders exist: the default puts 設定_明細 first and 設定_システム last, while the listed items
        ' of 直工機能設定, 単価表機能設定 and the 検索機能設定 group move 設定_システム to the front. Example: (単価表機能設定,
        ' 明細直接編集機能) starts with 設定_システム; any other 単価表機能設定 item starts with 設定_明細. Each call
        ' returns a new array.
        Try
            Select Case str種類
                Case KOMOKUSYURUI_直工機能設定
                    Select Case str設定項目
                        Case "自動リンク機能",
                             "標準単価表リンク解除機能",
                             "リンク先明細指定機能",
                             "リンク明細確認・解除機能",
                             "コピー貼付時リンク機能",
                             "選択クリア時リンク機能",
                        "設計書自動読み込み後、自動でコピー・リンク先の指定を確認する機能"
                            Return {"設定_システム", "設定_明細", "設定_表題", "設定_積算", "設定_発注者"}
                        Case Else
                            Return {"設定_明細", "設定_表題", "設定_積算", "設定_発注者", "設定_システム"}
                    End Select

                Case KOMOKUSYURUI_単価表機能設定
                    Select Case str設定項目
                        Case "明細直接編集機能"
                            Return {"設定_システム", "設定_明細", "設定_表題", "設定_積算", "設定_発注者"}

                        Case Else
                            Return {"設定_明細", "設定_表題", "設定_積算", "設定_発注者", "設定_システム"}
                    End Select

                Case KOMOKUSYURUI_基礎単価検索機能設定
                    Select Case str設定項目
                        Case "全設計書からの過去データ検索機能",
                             "新検索機能の使用"
                            Return {"設定_システム", "設定_明細", "設定_表題", "設定_積算", "設定_発注者"}

                        Case Else
                            Return {"設定_明細", "設定_表題", "設定_積算", "設定_発注者", "設定_システム"}
                    End Select
                Case Else
                    Return {"設定_明細", "設定_表題", "設定_積算", "設定_発注者", "設定_システム"}
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Routes each group name to its lazy property, so a group not cached yet is created and cached
    ''' without stored values; unknown names throw ArgumentException.
    ''' </summary>
    Public Function Get各ViewModel施工パッケージ設定(ByVal str種類 As String) As ViewModel_施工パッケージ設定

        Try
            Dim ViewModel As ViewModel_施工パッケージ設定
            Select Case str種類
                Case KOMOKUSYURUI_施工パッケージ設定
                    ViewModel = Me.ViewModel_施工パッケージ設定
                Case KOMOKUSYURUI_積み上げ条件自動設定
                    ViewModel = Me.ViewModel_積み上げ条件自動設定
                Case KOMOKUSYURUI_設計書明細自動判定
                    ViewModel = Me.ViewModel_設計書明細自動判定設定
                Case KOMOKUSYURUI_自動計上設定
                    ViewModel = Me.ViewModel_自動計上設定
                Case KOMOKUSYURUI_基礎単価検索機能設定
                    ViewModel = Me.ViewModel_基礎単価検索設定
                Case KOMOKUSYURUI_設計書比較設定
                    ViewModel = Me.ViewModel_設計書比較設定

                Case KOMOKUSYURUI_直工機能設定
                    ViewModel = Me.ViewModel_直工機能設定
                Case KOMOKUSYURUI_単価表機能設定
                    ViewModel = Me.ViewModel_単価表機能設定
                Case KOMOKUSYURUI_基礎単価機能設定
                    ViewModel = Me.ViewModel_基礎単価機能設定
                Case KOMOKUSYURUI_経費機能設定
                    ViewModel = Me.ViewModel_経費機能設定
                Case KOMOKUSYURUI_明細プロパティ
                    ViewModel = Me.ViewModel_明細プロパティ

                Case KOMOKUSYURUI_印刷等出力機能設定
                    ViewModel = Me.ViewModel_印刷等出力機能設定
                Case KOMOKUSYURUI_基本入力設定
                    ViewModel = Me.ViewModel_基本入力設定

                Case KOMOKUSYURUI_損料単価機能設定
                    ViewModel = Me.ViewModel_損料単価機能設定
                Case KOMOKUSYURUI_自動読込機能設定
                    ViewModel = Me.ViewModel_自動読込設定
                Case KOMOKUSYURUI_内訳表機能設定
                    ViewModel = Me.ViewModel_内訳表機能設定
                Case KOMOKUSYURUI_テーブルパラメータ
                    ViewModel = Me.ViewModel_テーブルパラメータ

                Case "システム"
                    ViewModel = Me.ViewModel_システム

                Case Else
                    Throw New System.ArgumentException(str種類 & "は未対応のパラメータセンタです。[Get各ViewModel施工パッケージ設定]")
            End Select
            Return ViewModel
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Search state kept between KeyWordKensaku calls: the next hit index, the running hit total
    ''' after each group, and the list of all hits. KensakuClear resets all three.
    ''' </summary>
    Private _KensakuRow As Integer
    Private _dicKensakuCount As Dictionary(Of String, Integer)
    Private _lstItemAll As List(Of Model.Row_Settei_Base)

    ''' <summary>
    ''' Steps through hits one per call. The first call after KensakuClear runs Kensaku on each
    ''' group of the current level and caches the hits; later calls ignore strKeyword and ProMode
    ''' and page through that cache, so a new keyword needs KensakuClear first.
    ''' </summary>
    Public Function KeyWordKensaku(ByVal strKeyword As String, ByVal ProMode As Boolean,
                                   ByRef ResultType As String, ByRef ResultItem As Model.Row_Settei_Base,
                                   ByRef strErrorMessage As String) As Boolean
        Try
            Dim WorkItem As ViewModel_施工パッケージ設定
            Dim lstItem As List(Of Model.Row_Settei_Base)
            Dim rowoffset As Integer = _KensakuRow
            Dim idxKensaku As Integer
            Dim tmpResultType As String

            If _lstItemAll Is Nothing Then
                idxKensaku = 0
                _lstItemAll = New List(Of Model.Row_Settei_Base)
                If _dicKensakuCount Is Nothing Then _dicKensakuCount = New Dictionary(Of String, Integer)
                _dicKensakuCount.Clear()

                tmpResultType = Nothing
                For Each strType As String In 設定グループ名一覧_設定レベル別(_str設定レベル)
                    WorkItem = Get各ViewModel施工パッケージ設定(strType)
                    lstItem = Nothing
                    If Not WorkItem Is Nothing AndAlso WorkItem.Kensaku(strKeyword, ProMode, lstItem) Then
                        If tmpResultType Is Nothing Then tmpResultType = strType
                        ' _dicKensakuCount records the running total after every group, hits or
                        ' not. Example: hits A=2, B=0, C=3 give A:2, B:2, C:5.
                        If Not lstItem Is Nothing Then idxKensaku += lstItem.Count
                        _lstItemAll.AddRange(lstItem)
                    End If

                    If _dicKensakuCount.ContainsKey(strType) Then
                        _dicKensakuCount(strType) = idxKensaku
                    Else
                        _dicKensakuCount.Add(strType, idxKensaku)
                    End If
                Next
            End If

            tmpResultType = Nothing
            ' The owning group is the first whose running total exceeds the current index: with
            ' A:2, B:2, C:5 visited in that order and index 3, A and B fail, so ResultType is C
            ' and the item returned is hit 3.
            For Each item As KeyValuePair(Of String, Integer) In _dicKensakuCount
                If item.Value > rowoffset Then
                    tmpResultType = item.Key
                    Exit For
                End If
            Next
            lstItem = _lstItemAll
            ResultType = tmpResultType
            If lstItem Is Nothing OrElse lstItem.Count = 0 Then
                strErrorMessage = "該当の項目は見つかりませんでした。"
                Return False
            End If

            ' Past the last hit the index goes back to 0 and False is returned, so the next call
            ' starts over at the first hit of the same cached list.
            If lstItem.Count <= rowoffset Then
                strErrorMessage = "検索で見つかった最終項目です。"
                _KensakuRow = 0
                Return False
            End If
            If tmpResultType Is Nothing Then
                strErrorMessage = "該当の項目は見つかりませんでした。"
                Return False
            End If
            WorkItem = Get各ViewModel施工パッケージ設定(tmpResultType)
            If WorkItem Is Nothing Then
                strErrorMessage = "該当の項目は見つかりませんでした。"
                Return False
            End If

            ' The index advances only when a hit is returned.
            ResultItem = lstItem(rowoffset)

            rowoffset += 1
            _KensakuRow = rowoffset
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Needed before searching for another keyword or after a level change, because KeyWordKensaku
    ''' rebuilds its hit list only when _lstItemAll is Nothing.
    ''' </summary>
    Public Sub KensakuClear()
        _KensakuRow = 0
        If _dicKensakuCount IsNot Nothing Then
            _dicKensakuCount.Clear()
        End If
        If _lstItemAll IsNot Nothing Then
            _lstItemAll.Clear()
            _lstItemAll = Nothing
        End If
    End Sub
End Class
