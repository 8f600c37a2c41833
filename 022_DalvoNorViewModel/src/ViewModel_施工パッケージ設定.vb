' View model for 施工パッケージ settings. GetList施工パッケージ設定テンプレート builds the catalogue of SetteiTemplate
' definitions, the 設定レベル filter caches a subset, and GetList施工パッケージ設定 merges that subset with a
' stored dictionary or its serialized text into Row_Settei_Base rows held in an observable
' collection. The template cache must exist, through Creat施工パッケージ設定テンプレートCollection or
' Getパラメータ設定項目名称ID一覧, before a Load施工パッケージ設定 call, or no rows are produced. Saving turns rows back
' into a dictionary with _ver and _環境設定ver keys, normally merged into the loaded one.
' GetConvertedLoadValue and GetConvertedSaveValue convert values on both paths, and Kensaku
' searches the rows.
Imports System.ComponentModel
Imports System.Windows

Imports FenleTra
Imports FenleTra.WPF.Collections
Imports DalvoNor.Model

''' <summary>
''' Holds two parallel sets of state: templates (definitions with choices, defaults and
''' descriptions) and rows (current values). Rows are tied to templates only through 名称_ID, and
''' lookups such as Get施工パッケージ設定テンプレート and Get設定 take the first match, so a second entry with the
''' same ID is never reached by them.
''' </summary>
Public Class ViewModel_施工パッケージ設定
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Raised through OnPropertyChanged only for 施工パッケージ設定Collection, 施工パッケージ設定説明 and
    ''' Current施工パッケージ設定; setting other properties such as 設定レベル or IsReadOnly raises nothing.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared application state read from Application.Current.Properties("variable") in the
    ''' constructor. It can be Nothing, and the branches on program kind and mode check for that
    ''' first; Get設定初期値 may replace a missing one with a new instance that then stays on this
    ''' object.
    ''' </summary>
    Protected Global_Variable As Global_Variable

    ''' <summary>
    ''' Log for errors caught on the save, conversion and update paths. It comes from the shared
    ''' "filelog" application property, or is created locally when that property holds no log.
    ''' </summary>
    Protected myFilelog As FenleTra.Common.SkLog.SKFileLog

    Protected Sub OnPropertyChanged(PropertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(PropertyName))
    End Sub

    ''' <summary>
    ''' Refreshed from the matching template's 説明 by the Current施工パッケージ設定 setter and by
    ''' 施工パッケージ設定グループ説明Update; set to an empty string when no template matches.
    ''' </summary>
    Protected _施工パッケージ設定説明 As String						'選択した施工パッケージ設定名称のリスト表示行の説明テンプレートを記憶する

    ''' <summary>
    ''' Selected row; changed through the Current施工パッケージ設定 property so that its description and
    ''' initial value are looked up at the same time.
    ''' </summary>
    Protected _Current施工パッケージ設定 As Row_Settei_Base

    Protected WithEvents _施工パッケージ設定Collection As ItemPropertyChangedObservableCollection(Of Row_Settei_Base)

    ''' <summary>
    ''' Filtered by 設定レベル and cached. GetList施工パッケージ設定, the count methods and Get設定初期値 read it;
    ''' Creat施工パッケージ設定テンプレートCollection rebuilds it, and Getパラメータ設定項目名称ID一覧 builds it only when it is
    ''' still Nothing.
    ''' </summary>
    Protected _lst施工パッケージ設定テンプレート As List(Of SetteiTemplate)					'リストアップした対象となる施工パッケージ設定テンプレートを保持する

    ''' <summary>
    ''' Unfiltered catalogue from the most recent GetList施工パッケージ設定テンプレート call, kept beside the
    ''' level-filtered list.
    ''' </summary>
    Protected _lst施工パッケージ設定テンプレートAll As List(Of SetteiTemplate)					'リストアップした対象となる施工パッケージ設定テンプレートを保持する

    ''' <summary>
    ''' Observable wrapper over the filtered template list, searched by Get施工パッケージ設定テンプレート. It stays
    ''' Nothing until Creat施工パッケージ設定テンプレートCollection runs, so description lookups find nothing
    ''' before then.
    ''' </summary>
    Protected WithEvents _施工パッケージ設定テンプレートCollection As ItemPropertyChangedObservableCollection(Of SetteiTemplate)

    ''' <summary>
    ''' Creates an empty collection on first read so a binding never receives Nothing; each
    ''' Load施工パッケージ設定 overload later replaces the instance and raises a change notification for this
    ''' property name.
    ''' </summary>
    Public ReadOnly Property 施工パッケージ設定Collection As ItemPropertyChangedObservableCollection(Of Row_Settei_Base)
        Get
            If _施工パッケージ設定Collection Is Nothing Then
                _施工パッケージ設定Collection = New ItemPropertyChangedObservableCollection(Of Row_Settei_Base)
            End If
            Return _施工パッケージ設定Collection
        End Get
    End Property

    ''' <summary>
    ''' Same lazy creation as the row collection; Creat施工パッケージ設定テンプレートCollection replaces the
    ''' instance without raising a property change, so a view bound earlier keeps the old, cleared
    ''' instance.
    ''' </summary>
    Public ReadOnly Property 施工パッケージ設定テンプレートCollection As ItemPropertyChangedObservableCollection(Of SetteiTemplate)
        Get
            If _施工パッケージ設定テンプレートCollection Is Nothing Then
                _施工パッケージ設定テンプレートCollection = New ItemPropertyChangedObservableCollection(Of SetteiTemplate)
            End If
            Return _施工パッケージ設定テンプレートCollection
        End Get
    End Property

    Public ReadOnly Property 施工パッケージ設定説明 As String
        Get
            Return _施工パッケージ設定説明
        End Get
    End Property
    ''' <summary>
    ''' Selecting a row also derives its description and initial value from the template with the
    ''' same 名称_ID. Without a template collection or without a match both become empty strings;
    ''' selecting Nothing resets only the initial value. Only 施工パッケージ設定説明 is notified here;
    ''' SetCurrent施工パッケージ設定 adds the notification for the row itself.
    ''' </summary>
    Public Property Current施工パッケージ設定 As Row_Settei_Base
        Get
            Return _Current施工パッケージ設定
        End Get
        Set(value As Row_Settei_Base)
            _Current施工パッケージ設定 = value
            If _Current施工パッケージ設定 Is Nothing Then
                _Current設定初期値 = Nothing
            Else
                Dim temp As SetteiTemplate = Get施工パッケージ設定テンプレート(_Current施工パッケージ設定.名称_ID)
                If temp Is Nothing Then
                    _施工パッケージ設定説明 = ""
                    _Current設定初期値 = ""
                Else
                    _施工パッケージ設定説明 = temp.説明
                    _Current設定初期値 = temp.初期値
                End If
            End If
            OnPropertyChanged("施工パッケージ設定説明")
        End Set
    End Property
    ''' <summary>
    ''' Backing value for Current施工パッケージ設定初期値; only the Current施工パッケージ設定 setter writes it.
    ''' </summary>
    Protected _Current設定初期値 As String
    ''' <summary>
    ''' Gives an empty string instead of Nothing when no row is selected or no initial value is
    ''' known. No change notification is raised for this property, so a bound view reads it again
    ''' only when something else refreshes it.
    ''' </summary>
    Public ReadOnly Property Current施工パッケージ設定初期値 As String
        Get
            If _Current施工パッケージ設定 Is Nothing OrElse _Current設定初期値 Is Nothing Then Return ""
            Return _Current設定初期値
        End Get
    End Property
    Private _IsReadOnly As Boolean
    Public Property IsReadOnly As Boolean
        Get
            Return _IsReadOnly
        End Get
        Set(value As Boolean)
            _IsReadOnly = value
        End Set
    End Property
    ''' <summary>
    ''' Set to 施工パッケージ設定 by the constructor. GetConvertedLoadValue, GetConvertedSaveValue and
    ''' Kensaku branch on this text, so a derived class that assigns another group name changes how
    ''' values are converted and which rows Kensaku can search.
    ''' </summary>
    Protected _設定グループ名 As String
    Public ReadOnly Property 設定グループ名 As String
        Get
            Return _設定グループ名
        End Get
    End Property

    'システム設定 , 発注者設定 , 経費区分設定 , 施工パッケージ設定 , 明細設定（施工Pの選択極にならない）
    Private _設定レベル As String
    ''' <summary>
    ''' Chooses which bit of each template's 設定レベル the filter tests. It is read when the filtered
    ''' template list is built, so a later change has no effect until Creat施工パッケージ設定テンプレートCollection
    ''' rebuilds that list; the constructor starts it at 設計書.
    ''' </summary>
    Public Property 設定レベル As String
        'システム, 明細, 設計書, 発注者, 経費区分
        Get
            Return _設定レベル
        End Get
        Set(value As String)
            _設定レベル = value
        End Set
    End Property

    Private _設定項目ComboItemリスト As Dictionary(Of String, Object)
    Public Property 設定項目ComboItemリスト As Dictionary(Of String, Object)
        Get
            Return _設定項目ComboItemリスト
        End Get
        Set(value As Dictionary(Of String, Object))
            _設定項目ComboItemリスト = value
        End Set
    End Property

    ''' <summary>
    ''' IDs left out of Kensaku results when ProMode is off; compared with each row's 名称_ID by exact
    ''' text.
    ''' </summary>
    Protected _非表示設定項目リスト As List(Of String)
    Public Property 非表示設定項目リスト As List(Of String)
        Get
            Return _非表示設定項目リスト
        End Get
        Set(value As List(Of String))
            _非表示設定項目リスト = value
        End Set
    End Property

    ''' <summary>
    ''' Creates the list on first use and ignores an ID that is already present, so repeated calls
    ''' keep one entry per ID.
    ''' </summary>
    Public Sub Add非表示設定項目キーID(str非表示設定項目ID As String)
        If _非表示設定項目リスト Is Nothing Then
            _非表示設定項目リスト = New List(Of String)
            _非表示設定項目リスト.Clear()
        End If
        If Not _非表示設定項目リスト.Contains(str非表示設定項目ID) Then _非表示設定項目リスト.Add(str非表示設定項目ID)
    End Sub

    ''' <summary>
    ''' Empties the list but keeps the instance; does nothing if the list was never created.
    ''' </summary>
    Public Sub Clear表示設定項目キー()
        If _非表示設定項目リスト IsNot Nothing Then _非表示設定項目リスト.Clear()
    End Sub

    ''' <summary>
    ''' Raised by every Load施工パッケージ設定 overload after the row collection is replaced and after the
    ''' property change for 施工パッケージ設定Collection.
    ''' </summary>
    Public Event 施工パッケージ設定CollectionChanged(ByVal sender As Object, ByVal e As EventArgs)


    ''' <summary>
    ''' Takes the shared Global_Variable and log from application properties. Without a shared log
    ''' it creates its own, using the path from Global_Variable.GetLogFilePath and shift_jis text
    ''' encoding.
    ''' </summary>
    Public Sub New()
        Me.Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

        myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
        If myFilelog Is Nothing Then
            myFilelog = New FenleTra.Common.SkLog.SKFileLog
            With myFilelog
                .strLogFile = DalvoNor.Model.Global_Variable.GetLogFilePath()
                .textEncoding = System.Text.Encoding.GetEncoding("shift_jis")
            End With
        End If
        ' These two values steer later filtering, conversion and search, so they are fixed here
        ' before any template list can be built.
        _設定グループ名 = "施工パッケージ設定"
        設定レベル = "設計書"
    End Sub

    ''' <summary>
    ''' Reads each template's 設定レベル as a bit mask: 0 passes every level, otherwise the bit for the
    ''' current level must be set (システム 1, 設計書 2, 明細 4, 発注者 8, 経費区分 16). For example a template
    ''' level of 6 passes for 設計書 (6 And 2 = 2) and 明細 (6 And 4 = 4) but not for 発注者 (6 And 8 = 0).
    ''' An unrecognised 設定レベル returns the input list instance itself, not a filtered copy.
    ''' </summary>
    Protected Function Getパラメータセンタ設定テンプレートFor設定レベル(lst施工パッケージ設定テンプレート As List(Of SetteiTemplate)) As List(Of SetteiTemplate)
        Dim lst As List(Of SetteiTemplate)
        Select Case 設定レベル
            Case "システム"
                lst = lst施工パッケージ設定テンプレート.Where(Function(a) CInt(a.設定レベル) = 0 OrElse (CInt(a.設定レベル) And 1) = 1).ToList
            Case "明細"
                lst = lst施工パッケージ設定テンプレート.Where(Function(a) CInt(a.設定レベル) = 0 OrElse (CInt(a.設定レベル) And 4) = 4).ToList
            Case "設計書"
                lst = lst施工パッケージ設定テンプレート.Where(Function(a) CInt(a.設定レベル) = 0 OrElse (CInt(a.設定レベル) And 2) = 2).ToList
            Case "発注者"
                lst = lst施工パッケージ設定テンプレート.Where(Function(a) CInt(a.設定レベル) = 0 OrElse (CInt(a.設定レベル) And 8) = 8).ToList
            Case "経費区分"
                lst = lst施工パッケージ設定テンプレート.Where(Function(a) CInt(a.設定レベル) = 0 OrElse (CInt(a.設定レベル) And 16) = 16).ToList
            Case Else
                lst = lst施工パッケージ設定テンプレート
        End Select
        Return lst
    End Function

    ''' <summary>
    ''' Builds and caches the filtered template list only when none exists; later calls reuse the
    ''' cache even after 設定レベル changes.
    ''' </summary>
    Public Function Getパラメータ設定項目名称ID一覧() As String()
        Dim lst As List(Of SetteiTemplate)
        If _lst施工パッケージ設定テンプレート Is Nothing Then
            _lst施工パッケージ設定テンプレート = Getパラメータセンタ設定テンプレートFor設定レベル(GetList施工パッケージ設定テンプレート())
            lst = _lst施工パッケージ設定テンプレート
        Else
            lst = _lst施工パッケージ設定テンプレート
        End If
        ' Group headers, templates without a 設定Type and blank IDs are dropped, and Distinct
        ' collapses repeated IDs into one entry.
        Return lst.Where(Function(a) a.設定Type IsNot Nothing AndAlso a.設定Type <> "group" AndAlso Not String.IsNullOrWhiteSpace(a.名称_ID)).Select(Function(a) a.名称_ID).Distinct.ToArray
    End Function

    ''' <summary>
    ''' Returns Nothing for a blank ID or before any rows are loaded; otherwise the first row whose
    ''' 名称_ID equals the given text, or Nothing.
    ''' </summary>
    Public Function Get設定(ByVal str設定ID As String) As Row_Settei_Base
        If _施工パッケージ設定Collection Is Nothing OrElse String.IsNullOrWhiteSpace(str設定ID) Then Return Nothing
        Return _施工パッケージ設定Collection.Where(Function(a) a.名称_ID = str設定ID).FirstOrDefault
    End Function

    ''' <summary>
    ''' Exact text match on 名称_ID within the template collection. Returns Nothing before
    ''' Creat施工パッケージ設定テンプレートCollection has run or for a blank ID; exceptions reach the caller
    ''' unchanged.
    ''' </summary>
    Public Function Get施工パッケージ設定テンプレート(ByVal 対象名称ID As String) As SetteiTemplate
        Try
            If _施工パッケージ設定テンプレートCollection Is Nothing Then Return Nothing
            If String.IsNullOrWhiteSpace(対象名称ID) Then Return Nothing
            Return _施工パッケージ設定テンプレートCollection.Where(Function(a) a.名称_ID = 対象名称ID).FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>'施工パッケージ設定一覧と全体の設定項目を合わせて返す</summary>
    ''' <returns></returns>
    Protected Overridable Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
        Dim lst As New List(Of SetteiTemplate)
        ' True for the four estimate program kinds, which get different defaults in several items
        ' below. It stays False when Global_Variable is Nothing, so a caller without application
        ' state gets the non-estimate defaults.
        Dim is教材 As Boolean
        If Global_Variable IsNot Nothing Then
            Select Case Global_Variable.Program_Kubu
                Case HK_PROGRAM_KUBUN.EKIHON_ESTIMATE, HK_PROGRAM_KUBUN.SEKKEI_SYOUNIN_ESTIMATE, HK_PROGRAM_KUBUN.SEKKEI_IRAI_ESTIMATE, HK_PROGRAM_KUBUN.TEIKYOU_ESTIMATE
                    is教材 = True
                Case Else
                    is教材 = False
            End Select
        End If


        '■■機能使用設定■■------------------------------------------------------------------------------------------------
        lst.Add(New SetteiTemplate With {.名称_ID = "機能使用設定", .名称 = "機能使用設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                        .説明 = "施工パッケージの機能を使用するかどうかを設定します。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示})

        ' Checkbox items carry both a text default (False) and 初期値Data 0. Because 初期値Data is
        ' present, GetList施工パッケージ設定 passes 0 to Set設定値 for a new row, and Get設定初期値 returns the
        ' 初期値Data in preference to the text.
        lst.Add(New SetteiTemplate With {.名称_ID = "発注明細による明細自動チェック及び自動置換機能使用フラグ", .名称 = "発注明細による明細自動チェック及び自動置換機能を使用する",
                        .設定Type = "checkbox", .設定値Item = "使用しない[item]使用する", .初期値 = "False", .初期値Data = 0,
                        .説明 = "設計書自動読込みされた明細でチェックするかどうかを設定する。" & vbCrLf &
                                    "対象単価表の明細が発注図書にあることが必要。発注図書にない時は何もしない",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "条件自動設定機能使用フラグ", .名称 = "設計書読込時に条件自動設定機能を使用する",
                        .設定Type = "checkbox", .設定値Item = "使用しない[item]使用する", .初期値 = "False", .初期値Data = 0,
                        .説明 = "設計書自動読込時に条件自動設定機能を使用するかどうかを設定する。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "自動積算権限優先フラグ", .名称 = "条件自動設定機能に自動積算の権限を優先する",
                        .設定Type = "checkbox", .設定値Item = "権限を優先しない[item]権限を優先する", .初期値 = "False", .初期値Data = 0,
                        .説明 = "「設計書自動読込時に条件自動設定機能を使用する」を有効にするのに自動積算の権限を連携するかどうかを設定する。" & vbCrLf &
                                "チェックがない場合、自動積算の権限に関係なく「設計書読込時に条件自動設定機能を使用する」にチェックがあれば、条件自動設定機能が有効になります。" & vbCrLf &
                                "チェックがある場合、自動積算の権限があり、且つ「設計書読込時に条件自動設定機能を使用する」にチェックがあれば、条件自動設定機能が有効になります。" &
                                "自動積算の権限がない時は条件自動設定機能が無効になります。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "子単価表自動詳細機能使用フラグ", .名称 = "子単価表自動詳細機能を使用する",
                        .設定Type = "checkbox", .設定値Item = "使用しない[item]使用する", .初期値 = "False", .初期値Data = 0,
                        .説明 = "子単価表自動詳細機能を使用するかどうかを設定する。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' This combobox has no 初期値Data, so a new row takes 初期値 directly. It sets 設定レベル explicitly,
        ' which the level filter tests bitwise; templates that don't set it keep the
        ' SetteiTemplate default for that property.
        lst.Add(New SetteiTemplate With {.名称_ID = "ＩＣＴ活用機能使用フラグ", .名称 = "ＩＣＴ活用機能の使用方法の指定",
                        .設定Type = "combobox", .設定値Item = "使用しない[item]単価表ごとに指定[item]全て使用する", .初期値 = "単価表ごとに指定",
                        .説明 = "ＩＣＴ活用（情報化施工）に対応した計算を行います。「単価表ごとに指定」の時は、ＩＣＴ活用対象の単価表の時、ＩＣＴ活用を有効にするチェックボックスが表示されるのでチェックしてください。「全て使用する」の場合は、チェックは自動的に付、外すことはできません。" & vbCrLf &
                                "情報化施工➡ＩＣＴ活用に移行しています。すでに情報化施工で計上されているときは、再作成するまで情報化施工での計算となります。新規計上は全てＩＣＴ活用2016年11月版の計算となります。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示, .設定レベル = ROW_SETTEIBASE_設定レベル.明細})

        ' teiban1 and teiban2 are scratch values reused by many items below, first as checkbox
        ' defaults chosen by is教材 and later for other defaults and even description text. A value
        ' set in one block can be read by items further on: teiban2 from the 賃料 block feeds the
        ' 初期値Data of the two 損率補正 items, and teiban2 from the 補正列 block feeds the ★ parameter
        ' item.
        Dim teiban1, teiban2 As String
        If is教材 Then
            teiban1 = "False"
            teiban2 = 0
        Else
            teiban1 = "True"
            teiban2 = 1
        End If
        ' Estimate kinds start with this checkbox off (False / 0), every other kind with it on
        ' (True / 1).
        lst.Add(New SetteiTemplate With {.名称_ID = "歩車道境界ブロック等基準単位変更フラグ", .名称 = "歩車道境界ブロック等基準単位変更機能を使用する",
                        .設定Type = "checkbox", .設定値Item = "使用しない[item]使用する", .初期値 = teiban1, .初期値Data = teiban2,
                        .説明 = "歩車道境界ブロック等基準単位変更機能を使用するかどうかを設定します。" & vbCrLf &
                                    "「使用する」にすると、歩車道境界ブロックで各種を選択した場合にｍ換算します。" & vbCrLf &
                                    "重要：対応する発注者別基準単価をプログラムに登録しておく必要があります。登録がないと「発注者別基準単価を登録するか、施工パッケージパラメータセンタの「歩車道境界ブロック等基準単位変更機能」使用しないにしてください」とメッセージが表示されます。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})

        ' ParameterStringBuilder items keep a bracketed field layout as their 初期値; several records
        ' are joined with |, as the 条件選択名変更 item shows. GetList施工パッケージ設定 gives these items a plain
        ' Row_Settei_Base.
        lst.Add(New SetteiTemplate With {.名称_ID = "算定単位を1から1000に変換する機能使用フラグ", .名称 = "算定単位を1から1000に変換する機能を使用する" & vbCrLf & "（散在塵芥収集、散在塵芥処理）",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][単位][開始年月日][終了年月日][備考]", .初期値Data = 0,
                        .説明 = "現在、対象の施工パッケージは「運搬（散在塵芥処理）」（B3K00007-320711-00）「散在塵芥収集」(B3K00007-320710-00)などで、基準の単位あたりを1000倍している場合に指定します。" & _
                                "単位項目は" & ChrW(&H3000) & "千m2" & ChrW(&H3000) & "や" & ChrW(&H3000) & "1000m2" & ChrW(&H3000) & "と登録します。" & _
                                "初期値:単価表[コード][単位]",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "構成比から条件を特定する機能使用フラグ", .名称 = "構成比から条件を特定する機能を使用する",
                        .設定Type = "checkbox", .設定値Item = "使用しない[item]使用する", .初期値 = "False", .初期値Data = 0,
                        .説明 = "機械･労務･材料･市場単価の構成比から、条件の組み合わせを特定する機能です。発注図書にこれらの情報が含まれるときに有効な機能です。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' Estimate kinds default to 使用しない; other kinds to 1県単価及び損料は開かない, which is one of the
        ' listed choices.
        If is教材 Then
            teiban1 = "使用しない"
        Else
            teiban1 = "１県単価及び損料は開かない"
        End If
        lst.Add(New SetteiTemplate With {.名称_ID = "単価一覧自動表示機能使用フラグ", .名称 = "単価一覧自動表示方法の指定",
                       .設定Type = "combobox", .設定値Item = "使用しない[item]置換対象が単価表の時表示する[item]使用する[item]無条件で開く[item]１県単価及び損料は開かない[item]１登録単価及び損料は開かない[item]損料は開かない[item]設定しない", .初期値 = teiban1,
                       .説明 = "単価一覧リスト（単価一覧コンボリスト表示機能使用フラグが有効な時はコンボボックス、無効の時は別ウィンドウのリスト画面）を自動で開く機能。" & vbCrLf &
                                    "使用する:リストが1明細または★が1明細の時は開かない。" & vbCrLf &
                                    "無条件に開く:一覧の設定が有った時必ず開く。",
                       .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})


        lst.Add(New SetteiTemplate With {.名称_ID = "単価一覧に見積単価の表示フラグ", .名称 = "単価一覧コンボリストに見積単価表示する",
                       .設定Type = "combobox", .設定値Item = "表示する[item]表示しない", .初期値 = "表示しない",
                       .説明 = "選択条件列や詳細設定列に表示する基礎単価の一覧に見積単価を含めるかどうか指定します。",
                       .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})

        lst.Add(New SetteiTemplate With {.名称_ID = "単価一覧コンボリスト県コード表示追加機能使用フラグ", .名称 = "単価一覧コンボリスト県コード表示追加機能を使用する",
                       .設定Type = "combobox", .設定値Item = "使用する[item]使用しない", .初期値 = "使用しない",
                       .説明 = "選択条件列や詳細設定列に表示する基礎単価の一覧で、県コードなど振られているときはそのコードを表示します。",
                       .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' ユーザー編集不可 is set on the template only; GetList施工パッケージ設定 copies 名称, 分類, 表示区分, 表示プログラム区分,
        ' 説明 and DataVersion to the row but not this edit mode.
        lst.Add(New SetteiTemplate With {.名称_ID = "タイヤ損耗費選択機能使用フラグ", .名称 = "タイヤ損耗費選択用一覧を表示する単価表指定",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][備考]",
                        .説明 = "タイヤ損耗費の一覧を表示する単価表をコードで指定します。" & vbCrLf &
                                "※先頭の4文字はバージョンにより異なりますが比較するときは取り除いて比較します。 「B3K00001-210110-00」の時「B3K20001-210110-00」も対象になります。" & vbCrLf &
                                "登録例" & ChrW(&H3000) & "B3K00001-210110-00,B3K00002-227010-00,B3K00007-320710-00,B3K00007-320720-00,B3K00007-320730-00,B3K00007-321420-00,B3K00008-330030-00,B3K00010-410330-00,B3K00012-430020-00,B3K00013-440510-00",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        ' Editable combobox: the listed choices are suggestions. On load only plain combobox items
        ' get an unknown stored value appended to 設定値Item, so a typed value here stays out of the
        ' choice list.
        lst.Add(New SetteiTemplate With {.名称_ID = "検索時の基礎単価階層指定機能使用フラグ", .名称 = "検索時の基礎単価階層指定機能の指定",
                        .設定Type = "editablecombobox", .設定値Item = "設定しない[item]有効にしない[item]広島県[item]広島市 広島県[item]広島市[item]神奈川県 発注者親階層[item]横浜市役所 発注者親階層[item]川崎市 発注者親階層[item]岡山県[item]長崎県" & _
                                "[item]佐賀県[item]大分県[item]大阪府", .初期値 = "",
                        .説明 = "システムはHKでの検索を先に行い、検索結果が得られなかったときこの指定を利用します。" & vbCrLf &
                                "検索対象の階層名を指定します。複数の階層を検索する場合は、「広島市" & ChrW(&H3000) & "広島県」のように登録します。" & vbCrLf &
                                "「横浜市役所:道路」のように、1階層目に続けて2階層目を記述すると、2階層目以降も指定できます。区切りは「：」を使います。" & vbCrLf &
                                "左の階層名から順に検索します。階層名は部分一致で検索します。" & vbCrLf &
                                "「広島」を登録すると、「広島市」「広島県」ともに対象になります。指定の階層に登録されていないときは、全ての階層を対象に検索します。" & vbCrLf &
                                "「発注者親階層」は指定の階層に見つからなかったとき最初に指定された階層keyワードが含まれる階層のルートにジャンプします。" & vbCrLf &
                                "「発注者親階層_広島県」のように後ろに「_広島県」を付けておくと、左端（先頭）の発注者の階層ではなくここで指定された発注者の階層に飛びます。この機能は、2階層目以降には対応しません。注意してください。" & vbCrLf &
                                "重要:親階層にジャンプした場合2階層目以降は前回の選択状態で表示されます。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "支給品計算方法関する機能使用フラグ", .名称 = "支給品計算方法の指定",
                        .設定Type = "combobox", .設定値Item = "国総研基準書準拠[item]神奈川県仕様", .初期値 = "国総研基準書準拠",
                        .説明 = "国総研基準書準拠：国総研より公表されている資料に準拠した計算" & vbCrLf &
                               "神奈川県仕様：基準書に基づき計算した支給品の単価を切り上げて小数止め。積算単価は有効桁3桁未満のとき小数位を切り上げて整数止め。神奈川県及び横浜市など",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})


        lst.Add(New SetteiTemplate With {.名称_ID = "規格にキーワードを計上する機能使用フラグ", .名称 = "規格にキーワードを計上する方法の指定",
                        .設定Type = "combobox", .設定値Item = "設定しない[item]「なし」も計上", .初期値 = "",
                        .説明 = "「夜間補正=なし」の時も規格に追加する。「空白」の時は、ありの時だけ表示",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' Both branches assign the same default, so this item does not vary with is教材.
        If is教材 Then
            teiban1 = "全て使用する"
        Else
            teiban1 = "全て使用する"
        End If
        lst.Add(New SetteiTemplate With {.名称_ID = "材料の条件コンボリスト追加機能使用フラグ", .名称 = "不足条件の表示方法の指定",
                        .設定Type = "combobox", .設定値Item = "使用しない[item]アスコン・生コン・砕石のみ使用する[item]全て使用する", .初期値 = teiban1,
                        .説明 = "材料の条件コンボへの追加リストが登録されている時、これを利用することができます",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        If is教材 Then
            teiban1 = "False"
            teiban2 = 0
        Else
            teiban1 = "True"
            teiban2 = 1
        End If
        lst.Add(New SetteiTemplate With {.名称_ID = "単価一覧コンボリスト表示機能使用フラグ", .名称 = "単価一覧をコンボリストで表示する",
                        .設定Type = "checkbox", .設定値Item = "使用しない[item]使用する", .初期値 = teiban1, .初期値Data = teiban2,
                        .説明 = "条件とは関係なく表示されている機械や材料の一覧を別ウィンドウではなくコンボリストに表示する機能。" & _
                                "画面の遷移がなくなり、マウス移動量が少なくなるとともに、階層表示、コード指定、各種（単価手入力）の機能が利用できます",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        ' The default is four records joined with |. The template's DataVersion is copied by
        ' GetList施工パッケージ設定 into each row's 初期値DataVersion, where CompareDataVersion can weigh it
        ' during Updateパラメータセンタ設定値AllByDataVersion.
        lst.Add(New SetteiTemplate With {.名称_ID = "条件選択名変更一覧機能使用フラグ", .名称 = "条件選択名変更時の再計算対応一覧",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード]B3K00011-CDW422510-00" & "[変更前]両面©180/240×300×600[変更後]両面(C)180/240×300×600[開始年月日][終了年月日]" & "|" &
                                                                                           "単価表[コード]B3K00011-CDW422510-00[変更前]片面再生©180/210×300×600[変更後]片面再生(C)180/210×300×600[開始年月日][終了年月日]" & "|" &
                                                                                           "単価表[コード]B3K00011-CD422510-00[変更前]両面©180/240×300×600[変更後]両面(C)180/240×300×600[開始年月日][終了年月日]" & "|" &
                                                                                           "単価表[コード]B3K00011-CD422510-00[変更前]片面再生©180/210×300×600[変更後]片面再生(C)180/210×300×600[開始年月日][終了年月日]", .DataVersion = "20171024",
                        .説明 = "条件名の変更を行ったが、再作成にしたくないときに使用します。[コード]は、「B3K?」を含む全文字列で照合します。「標準以外」を「小規模(標準以外)」に変更したときの例は以下の通りです。" & vbCrLf &
                                "例" & ChrW(&H3000) & "単価表[コード]B3K00001-210100-00[変更前]標準以外[変更後]小規模(標準以外)[開始年月日][終了年月日]" & vbCrLf &
                                "適用開始・終了年月日を登録します。空白の時は、すべての期間で有効となります。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        ' Estimate kinds default to 有効にする, other kinds to 設定しない.
        If is教材 Then
            teiban1 = "有効にする"
        Else
            teiban1 = "設定しない"
        End If
        lst.Add(New SetteiTemplate With {.名称_ID = "登録単価一覧機能使用フラグ", .名称 = "登録単価一覧機能",
                        .設定Type = "combobox", .設定値Item = "設定しない[item]有効にしない[item]有効にする", .初期値 = teiban1,
                        .説明 = "自動読み込みした設計書に登録単が存在する時、「明細」タブの下に登録単価の一覧を表示します。" & vbCrLf &
                                "一覧は、該当の単価表に紐づけられたもの、もしくは全登録単価を切り替えて表示できます。" & vbCrLf &
                                "置き換えは一覧の明細をダブルクリックまたは、「登録単価へ置換」ボタンで実行します。元に戻するときは、条件を再選します。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "治山労務選択機能使用フラグ", .名称 = "治山普通作業員山林砂防工選択機能対象一覧",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][備考]",
                        .説明 = "治山林道の工種で山林砂防工が適用される工事の時、労務の選択（普通作業員・山林砂防工）を表示する単価表を指定します。" & vbCrLf &
                                "[コード]は、登録は「B3K?」を含むコードで行いますが判定は「B3K?」を除くそれ以降の文字列で行います。" & vbCrLf &
                                "例[単価表[コード]B3K00001-210100-00[開始年月日][終了年月日]" & vbCrLf &
                                "適用開始・終了年月日を登録します。空白の時は、すべての期間で有効となります。" & vbCrLf &
                                "この指定は、設計書が治山の場合のみ使用してください。また、関東での指定は有効ですが、中国地方は、山林砂防工の単価が存在しないことから、使用例はないものと思われます。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        ' Empty 初期値 and no 初期値Data: a new row starts blank, and Updateパラメータセンタ設定値AllByDataVersion
        ' clears a stored value for this item whenever its version comparison triggers, because
        ' Get設定初期値 returns an empty string.
        lst.Add(New SetteiTemplate With {.名称_ID = "条件学習機能使用フラグ", .名称 = "条件学習機能の使用",
                        .設定Type = "combobox", .設定値Item = "設定しない[item]有効にしない[item]有効にする", .初期値 = "",
                        .説明 = "施工パッケージで選択した条件を学習し、次に、新規に同じ施工パッケージを計上した時、前回の条件で確定します。" & vbCrLf &
                                "自動読込された発注図書の条件がある場合、この機能は無効となります。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        '■■補正自動設定■■------------------------------------------------------------------------------------------------
        lst.Add(New SetteiTemplate With {.名称_ID = "補正自動設定", .名称 = "補正自動設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                        .説明 = "施工パッケージの特定の明細の補正を自動的に設定するかを設定します。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示})


        ' タイヤ損耗費引継 and Setタイヤ損耗費引継ぎ find this row by this exact 名称_ID, so renaming it breaks both.
        lst.Add(New SetteiTemplate With {.名称_ID = "タイヤ損耗費自動設定機能使用フラグ", .名称 = "タイヤ損耗費自動設定機能を有効にする",
                        .設定Type = "checkbox", .設定値Item = "有効にしない[item]有効にする", .初期値 = "False", .初期値Data = 0,
                        .説明 = "タイヤ損耗費の機能を有効にするかを設定する。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示, .設定レベル = ROW_SETTEIBASE_設定レベル.明細})

        ' The single-line If picks 有効にしない for estimate kinds and otherwise アスコン and 生コン joined by
        ' an ideographic space, which equals one of the listed choices.
        If is教材 Then teiban1 = "有効にしない" Else teiban1 = "アスコン" & ChrW(&H3000) & "生コン" '後で更新したいとき、再登録しようとするとエラーになるので、登録のみの項目以外では、改行して設定する
        lst.Add(New SetteiTemplate With {.名称_ID = "夜間割増自動設定機能使用フラグ", .名称 = "夜間割増自動設定機能",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]アスコン[item]生コン[item]アスコン" & ChrW(&H3000) & "生コン[item]強制" & ChrW(&H3000) & "アスコン[item]強制" & ChrW(&H3000) & "生コン[item]" _
                            & "強制" & ChrW(&H3000) & "アスコン" & ChrW(&H3000) & "生コン", .初期値 = teiban1,
                        .説明 = "単価表の夜間労務割増指定を明細のｱｽﾌｧﾙﾄ、生ｺﾝにも適用するかを設定する。" & vbCrLf &
                                "割増単価が未登録の場合は設定を自動的に外す。" &
                                "このパラメータはプログラム中では「夜間労務割増自動設定機能使用フラグ」として動作している。" & vbCrLf &
                                "2017/12/22：強制のキーワードがないときは、適用基準単価の指定が「神奈川県」「神奈川県ARI」「横浜市」「川崎市」のときは、処理の対象になりません。処理の対象にするときは「強制」を含んだ指定を使用してください。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.実行プログラム区分参照0013})
        ' Same pattern as the 夜間 item with 砕石 added; the non-estimate default equals the
        ' three-material choice in the list.
        If is教材 Then teiban1 = "有効にしない" Else teiban1 = "アスコン" & ChrW(&H3000) & "生コン" & ChrW(&H3000) & "砕石"
        lst.Add(New SetteiTemplate With {.名称_ID = "小型車割増自動設定機能使用フラグ", .名称 = "小型車割増自動設定機能",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]アスコン[item]生コン[item]砕石[item]アスコン" & ChrW(&H3000) & "生コン[item]アスコン" & ChrW(&H3000) & "砕石[item]生コン" & ChrW(&H3000) & "砕石" & "[item]アスコン" & ChrW(&H3000) & "生コン" & ChrW(&H3000) & "砕石" _
                         & "[item]強制" & ChrW(&H3000) & "アスコン" & "[item]強制" & ChrW(&H3000) & "生コン" & "[item]強制" & ChrW(&H3000) & "砕石" & "[item]強制" & ChrW(&H3000) & "アスコン" & ChrW(&H3000) & "生コン" & "[item]強制" & ChrW(&H3000) & "アスコン" & ChrW(&H3000) & "砕石" & "[item]強制" & ChrW(&H3000) & "生コン" & ChrW(&H3000) & "砕石" & "[item]強制" & ChrW(&H3000) & "アスコン" & ChrW(&H3000) & "生コン" & ChrW(&H3000) & "砕石",
                        .初期値 = teiban1,
                        .説明 = "小型車割増の自動設定をするかを設定する。ただし割増単価が未登録の時は自動的に外す。" & vbCrLf &
                                "2017/12/22：強制のキーワードがないときは、適用基準単価の指定が「神奈川県」「神奈川県ARI」「横浜市」「川崎市」のときは、処理の対象になりません。処理の対象にするときは「強制」を含んだ指定を使用してください。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.実行プログラム区分参照0013})


        lst.Add(New SetteiTemplate With {.名称_ID = "冬季割増自動設定機能使用フラグ", .名称 = "冬季割増自動設定機能",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]生コン", .初期値 = "有効にしない",
                        .説明 = "冬季割増の自動設定をするかを設定する。ただし割増単価が未登録の時は自動的に外す",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "山岳割増自動設定機能使用フラグ", .名称 = "山岳割増自動設定機能",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]生コン", .初期値 = "有効にしない",
                        .説明 = "山岳割増の自動設定をするかを設定する。ただし割増単価が未登録の時は自動的に外す",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "生ｺﾝｸﾘｰﾄ割増自動設定機能使用フラグ", .名称 = "生ｺﾝｸﾘｰﾄ割増自動設定機能",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]生コン割増挿入[item]生コン小型車割増(実数入力)_生コンその他割増(実数入力)", .初期値 = "有効にしない",
                        .説明 = "「生コン割増挿入」は佐賀県に対応。コンクリート規格に続けて補正条件を表示。上記、夜間割増、小型車割増とセットで使用します。" & vbCrLf &
                                        "「生コン小型車割増(実数入力)_生コンその他割増(実数入力)」は、神奈川県の生コンクリート割増しに対応。上記の割増しとの併用はできません。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        ' The teiban2 value set here becomes 初期値Data of the two 損率補正 items that follow.
        If is教材 Then
            teiban1 = "False"
            teiban2 = 0
        Else
            teiban1 = "True"
            teiban2 = 1
        End If
        lst.Add(New SetteiTemplate With {.名称_ID = "賃料補正自動設定機能使用フラグ", .名称 = "賃料補正自動設定機能を有効にする",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]有効にする[item]有効にする" & ChrW(&H3000) & "初期値を指定", .初期値 = "有効にしない",
                        .説明 = "明細プロパティで設定した賃料補正を自動的に、施工パッケージ明細の賃料に適用するかを設定する。" & vbCrLf &
                                "「有効にする" & ChrW(&H3000) & "初期値を指定」を選択したときは、賃料は「標準」を、賃料長期補正は、「(長期割引)する」が初期値となります。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})
        lst.Add(New SetteiTemplate With {.名称_ID = "損率補正対象単価表", .名称 = "損率補正対象単価表",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][指定条件][開始年月日][終了年月日][備考]", .初期値Data = teiban2,
                        .説明 = "明細プロパティで設定した損率補正を自動的に、施工パッケージ明細の損率に適用するかを設定します。「指定条件」は、損率補正を表示する条件を記述します。設定例ではコルゲートパイプの単価表で「設置･撤去」の条件の時のみ表示されるよう指定しています。" & vbCrLf &
                                "設定例：単価表[コード]B3K30002-222770-00[指定条件][開始年月日][終了年月日][備考]暗渠排水管|単価表[コード]B3K20002-222890-00[指定条件]据付･撤去[開始年月日][終了年月日][備考]コルゲートパイプ",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})


        lst.Add(New SetteiTemplate With {.名称_ID = "損率補正対象基礎単価コード", .名称 = "損率補正対象基礎単価コード",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "基礎単価先頭一致[コード][分類][開始年月日][終了年月日][備考]", .初期値Data = teiban2,
                        .説明 = "明細プロパティで設定した損率補正を自動的設定する基礎単価のコードを登録します。備考欄には禁止文字以外は自由に記入できます。" & vbCrLf &
                                     "コードは先頭一致で判断します。暗渠排水管は｢D0191703｣コルゲート管は［D0191903］のように指定します。分類は[ポリ・塩ビ管][ヒューム管][ケーブル用クレーン木材][ケーブル用クレーン木材]から選択します。" &
                                     "月指定不明            :3ヶ月未満=;6ヶ月未満=;12ヶ月未満=" & vbCrLf &
                                     "ポリ・塩ビ管          :3ヶ月未満=0.2;6ヶ月未満=0.3;12ヶ月未満=0.45" & vbCrLf &
                                     "コルゲ－トパイプ      3ヶ月未満=0.1;6ヶ月未満=0.2;12ヶ月未満=" & vbCrLf &
                                     "ヒューム管            :3ヶ月未満=0.3;6ヶ月未満=0.5;12ヶ月未満=0.6" & vbCrLf &
                                     "ケーブル用クレーン木材:3ヶ月未満=0.2;6ヶ月未満=0.3;12ヶ月未満=0.45" & vbCrLf &
                                     "鋼材                  :3ヶ月未満=0.2;6ヶ月未満=0.3;12ヶ月未満=0.45" & vbCrLf &
                                     "設定例 管種指定：基礎単価先頭一致[コード]D0191903 [分類]コルゲートパイプ[開始年月日][終了年月日][備考]コルゲートパイプ" & _
                                     "|基礎単価先頭一致[コード]D0191703 [分類]ポリ・塩ビ管[開始年月日][終了年月日][備考]暗渠排水管" & vbCrLf &
                                     "設定例 率指定　：基礎単価先頭一致[コード]D0191903 [分類]率指定　1ヶ月未満@0.3:3ヶ月未満@0.45:3ヶ月以上@0.5[開始年月日][終了年月日][備考]率指定　大分県",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        ' 表示プログラム区分 lists program kinds separated by commas. Kensaku wraps both sides in commas,
        ' so kind 3 matches only the entry 3 and not 13.
        lst.Add(New SetteiTemplate With {.名称_ID = "施工量補正自動設定機能使用フラグ", .名称 = "施工量補正自動設定機能を有効にする",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]大都市[item]その他地域", .初期値 = "有効にしない",
                        .説明 = "基本情報　明細プロパティで設定した施工量補正を自動的に、施工パッケージ施工量補正に適用するかを設定する。2015年度より大都市とその他地域で対象となる単価表が違う",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示, .表示プログラム区分 = "0,13,17,3,9,15,19", .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.全員編集可})


        ' The 大都市 and その他地域 items share the record layout and edit mode; only the name and the
        ' sample code list in the description differ.
        lst.Add(New SetteiTemplate With {.名称_ID = "施工量補正指定単価表大都市", .名称 = "施工量補正指定単価表大都市",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][備考]",
                        .説明 = "施工量補正(大都市)を適用する単価表をコードで指定します。指定しない場合は基準書通りの設定となります。" & vbCrLf &
                                  "※先頭の4文字はバージョンにより異なりますが比較するときは取り除いて比較します。 「B3K00002-222710-00」の時「B3K20002-222710-00」も対象になります。" & vbCrLf &
                                  "登録例　2015年度10月時点での対象単価表（表示された編集画面に入力します）" & vbCrLf &
                                  "B3K00002-222710-00,B3K00002-222770-00,B3K00002-222790-00,B3K00002-222800-00,B3K00002-222830-00,B3K00002-222840-00,B3K00002-222890-00,B3K00002-222950-00,B3K00010-410030-00,B3K00010-410031-00,B3K00010-410040-00,B3K00010-410041-00,B3K00010-410240-00,B3K00010-410241-00,B3K00010-410250-00,B3K00010-410251-00,B3K00010-410260-00,B3K00010-410261-00,B3K00010-410510-00,B3K00010-410660-00,B3K00011-422510-00,B3K00011-422540-00,B3K00012-430010-00,B3K00012-430310-00,B3K00012-430510-00,B3K00013-440500-00,B3K00012-430020-00",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.実行プログラム区分参照0013})

        lst.Add(New SetteiTemplate With {.名称_ID = "施工量補正指定単価表その他地域", .名称 = "施工量補正指定単価表その他地域",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][備考]",
                        .説明 = "施工量補正(その他地域)を適用する単価表をコードで指定します。指定しない場合は基準書通りの設定となります。" & vbCrLf &
                                    "※先頭の4文字はバージョンにより異なりますが比較するときは取り除いて比較します。 「B3K00002-222710-00」の時「B3K20002-222710-00」も対象になります。" & vbCrLf &
                                  "登録例　2015年度10月時点での対象単価表（表示された編集画面に入力します）" & vbCrLf &
                                  "B3K00002-222710-00,B3K00002-222770-00,B3K00002-222790-00,B3K00002-222800-00,B3K00002-222830-00,B3K00002-222840-00,B3K00002-222890-00,B3K00002-222950-00,B3K00010-410030-00,B3K00010-410031-00,B3K00010-410040-00,B3K00010-410041-00,B3K00010-410240-00,B3K00010-410241-00,B3K00010-410250-00,B3K00010-410251-00,B3K00010-410260-00,B3K00010-410261-00,B3K00010-410510-00,B3K00010-410660-00,B3K00011-422510-00,B3K00011-422540-00",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.実行プログラム区分参照0013})

        lst.Add(New SetteiTemplate With {.名称_ID = "鉄筋工補正自動設定機能使用フラグ", .名称 = "鉄筋工補正自動設定機能を有効にする",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]有効にする", .初期値 = "有効にしない",
                        .説明 = "明細に、鉄筋工の市場単価があるとき、この明細にかかる補正の設定を有効にする。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "締固め密度補正自動設定機能使用フラグ", .名称 = "締固め密度補正自動設定機能を有効にする",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]締固め密度補正", .初期値 = "有効にしない",
                        .説明 = "東京都の条件選択リストに表示される締固め密度の補正を適用するかを設定する。2015年度より東京都で実施",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "瀝青材散布量補正自動設定機能使用フラグ", .名称 = "瀝青材散布量補正自動設定機能を有効にする",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]瀝青材散布量補正", .初期値 = "有効にしない",
                        .説明 = "東京都の条件選択リストに表示される締固め密度の補正を適用するかを設定する。2015年度より東京都で実施",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "賃料長期補正自動設定機能使用フラグ", .名称 = "長期割引単価区分(賃料機械)",
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]有効にする[item]設定しない", .初期値 = "有効にしない",
                        .説明 = "「有効にする」のとき賃料機械の、長期割り増しを行うかどうかの条件を追加します。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "豪雪補正自動設定機能使用フラグ", .名称 = "豪雪補正自動設定機能(機械損料)", '平成30年追加
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]有効にする[item]設定しない", .初期値 = "有効にしない",
                        .説明 = "「有効にする」のとき機械損料の豪雪補正対象の機械に豪雪補正のかかった損料単価を指定する条件を追加します。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "１日未満補正自動設定機能使用フラグ", .名称 = "１日未満補正", '平成30年追加
                        .設定Type = "combobox", .設定値Item = "有効にしない[item]有効にする[item]有効にする_条件確定[item]有効にする_条件未確定[item]設定しない", .初期値 = "有効にしない",
                        .説明 = "この補正（費用の内訳）は、変更設計の時のみかかる補正です。条件「１日未満補正」を追加して、全ての費用、機械費、労務費のみ」「材料費のみ」を選択できるようにします。" & vbCrLf &
                        "通常は使用されません。" & vbCrLf &
                        "「有効にする」のとき、施工Pの条件選択タブに、「１日未満補正」のチェックボックスが表示されます。初期値はオフです。" & vbCrLf &
                        "「有効にする_条件確定」のとき、施工Pの条件選択タブに、「１日未満補正」のチェックボックスを表示せずに該当する単価表の時条件を追加します。条件は、全て対象自動的に選択されます。" & vbCrLf &
                        "「有効にする_条件未確定」のとき、施工Pの条件選択タブに、「１日未満補正」のチェックボックスを表示せずに該当する単価表の時条件を追加します。条件は、コンボリストが開きます。",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})

        ' text item with 初期値Data "" and a non-empty 初期値, so GetList施工パッケージ設定 takes the branch that
        ' assigns 初期値 directly and a new row starts with 費用の内訳.
        lst.Add(New SetteiTemplate With {.名称_ID = "１日未満補正解除指定機能使用フラグ", .名称 = "１日未満補正解除", '平成30年追加
                        .設定Type = "text", .設定値Item = "", .初期値 = "費用の内訳", .初期値Data = "",
                        .説明 = "１日未満補正（費用の内訳）の機能を有効にするとしている場合でも、発注図書に指定のキーワードが含まれていないときは、この機能を無効にします。" & vbCrLf &
                                      "発注図書から読み込まず、直接入力した単価表の時は、この機能は無効になります",
                        .分類１ = "補正自動設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})

        lst.Add(New SetteiTemplate With {.名称_ID = "補正引継設定", .名称 = "補正引継設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                         .説明 = "施工パッケージの特定の明細の補正に対し上位階層の設定を引継ぐかを設定します。",
                         .分類１ = "補正引継設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "夜間割増引継フラグ", .名称 = "夜間割増引継の指定",
                        .設定Type = "combobox", .設定値Item = "引継しない[item]引継する[item]新規計上時のみ引継", .初期値 = "引継しない",
                        .説明 = "上位階層の夜間割増の設定を引継ぐかどうかを設定する。" & vbCrLf &
                                "「新規計上時のみ引継」では、新規計上時に初期値として引継ぎをしますが、変更できます。再計算でも引継ぎが更新されることはありません。",
                        .分類１ = "補正引継設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "施工量補正引継フラグ", .名称 = "施工量補正引継フラグ",
                        .設定Type = "combobox", .設定値Item = "引継しない[item]引継する[item]新規計上時のみ引継", .初期値 = "引継しない",
                        .説明 = "上位階層の施工量補正の設定を引継ぐかどうかを設定する。" & vbCrLf &
                                "「新規計上時のみ引継」では、新規計上時に初期値として引継ぎをしますが、変更できます。再計算でも引継ぎが更新されることはありません。",
                        .分類１ = "補正引継設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        ' 設定値Item starts with [item], so the first choice after splitting is an empty string.
        lst.Add(New SetteiTemplate With {.名称_ID = "施工量補正選択リスト", .名称 = "施工量補正選択リスト",
                        .設定Type = "editablecombobox", .設定値Item = "[item]補正:0.8[item]補正:0.8" & ChrW(&H3000) & "補正:0.6", .初期値 = "",
                        .説明 = "「施工量補正自動設定機能を有効にする」の指定が「大都市」または「地方都市」となっている時有効です。" & vbCrLf &
                                "空白の場合は、システムの初期値" & ChrW(&H3000) & "「標準:1" & ChrW(&H3000) & "補正:0.8" & ChrW(&H3000) & "実数入力」が採用されます。" & vbCrLf &
                                "「標準:1」と「実数入力」は固定です。登録は補正:##" & ChrW(&H3000) & "の部分を登録してください。" & vbCrLf &
                                "複数指定するときは、空白で区切ってください。",
                        .分類１ = "補正引継設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})

        lst.Add(New SetteiTemplate With {.名称_ID = "補正初期値設定", .名称 = "補正初期値設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                        .説明 = "施工パッケージの特定の明細の補正に対し上位階層の設定を引継がない場合の初期値を設定します。",
                         .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示})
        ' These initial-value items all have an empty default, so new rows start blank and
        ' Get設定初期値 returns an empty string for them.
        lst.Add(New SetteiTemplate With {.名称_ID = "ｱｽﾌｧﾙﾄ夜間割増初期値", .名称 = "ｱｽﾌｧﾙﾄ夜間割増の初期値",
                        .設定Type = "combobox", .設定値Item = "あり[item]なし[item]設定しない", .初期値 = "",
                        .説明 = "アスコン夜間割増の初期値を設定する",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "生ｺﾝ夜間割増初期値", .名称 = "生ｺﾝ夜間割増の初期値",
                        .設定Type = "combobox", .設定値Item = "あり[item]なし[item]設定しない", .初期値 = "",
                        .説明 = "生コン夜間割増の初期値を設定する",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "ｱｽﾌｧﾙﾄ小型車割増初期値", .名称 = "ｱｽﾌｧﾙﾄ小型車割増の初期値",
                        .設定Type = "combobox", .設定値Item = "あり[item]なし[item]設定しない", .初期値 = "",
                        .説明 = "アスコン小型車割増の初期値を設定する",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "生ｺﾝ小型車割増初期値", .名称 = "生ｺﾝ小型車割増の初期値",
                        .設定Type = "combobox", .設定値Item = "あり[item]なし[item]設定しない", .初期値 = "",
                        .説明 = "生コン小型車割増の初期値を設定する",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "砕石小型車割増初期値", .名称 = "砕石小型車割増の初期値",
                        .設定Type = "combobox", .設定値Item = "あり[item]なし[item]設定しない", .初期値 = "",
                        .説明 = "砕石小型車割増の初期値を設定する",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "生ｺﾝ冬季割増初期値", .名称 = "生ｺﾝ冬季割増の初期値",
                        .設定Type = "combobox", .設定値Item = "あり[item]なし[item]設定しない", .初期値 = "",
                        .説明 = "生コン冬季割増の初期値を設定する",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "生ｺﾝ冬山岳増初期値", .名称 = "生ｺﾝ山岳割増の初期値",
                        .設定Type = "combobox", .設定値Item = "あり[item]なし[item]設定しない", .初期値 = "",
                        .説明 = "生コン山岳割増の初期値を設定する",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        ' Editable, so values other than 1 and 0.8 can be typed; the default 1 is given as text.
        lst.Add(New SetteiTemplate With {.名称_ID = "施工量補正初期値", .名称 = "施工量補正の初期値",
                        .設定Type = "editablecombobox", .設定値Item = "1[item]0.8[item]設定しない", .初期値 = "1",
                        .説明 = "大都市における施工量補正の初期値を設定する。コンボリストにない数値も直接入力可能です。",
                        .分類１ = "補正初期値設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        '============================================================================================================
        '全体の設定項目
        '============================================================================================================
        lst.Add(New SetteiTemplate With {.名称_ID = "計算処理設定", .名称 = "計算処理設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                          .説明 = "施工パッケージの計算式での設定をします。",
                          .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示})
        ' Built in a variable because its type and choices depend on mode and program kind. Its
        ' stored value is also the one that GetConvertedSaveValue and GetConvertedLoadValue
        ' rewrite with an EH prefix in the estimate kinds.
        Dim set1 As New SetteiTemplate With {.名称_ID = "適用基準単価", .名称 = "適用基準単価",
                        .設定Type = "editablecombobox", .設定値Item = "設定しない[item]神奈川県[item]神奈川県ARIC[item]横浜市[item]川崎市[item]広島県[item]広島市[item]呉市[item]三原市[item]佐賀県" &
                                "[item]長崎県[item]岡山県[item]岡山市[item]建設物価調査会[item]建設物価調査会_機械編[item]東京都[item]大阪府[item]枚方市", .初期値 = "",
                        .説明 = "施工パッケージの基準単価が独自に設定されている発注者の場合に選択します。設定がない場合、国交省の基準単価に準拠します。",
                        .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用}
        ' GENERAL mode allows free text; any other mode, or no Global_Variable, restricts input to
        ' the listed choices.
        If Me.Global_Variable IsNot Nothing AndAlso Me.Global_Variable.Program_Mode = PROGRAM_MODE.GENERAL Then
            set1.設定Type = "editablecombobox"
        Else
            set1.設定Type = "combobox"
        End If
        ' Estimate kinds override both settings above: two choices only, and editable whatever the
        ' mode.
        If is教材 Then
            set1.設定値Item = "設定しない" & "[item]東京都"
            set1.設定Type = "editablecombobox"
        End If
        lst.Add(set1)

        ' Choices and description of the rounding item depend on program kind. The non-estimate
        ' list has one more option (広島市) and a matching description line; without Global_Variable
        ' the non-estimate text is used.
        Dim item端数計算ブロックFor施工パッケージ As String
        If Global_Variable IsNot Nothing Then
            Select Case Me.Global_Variable.Program_Kubu
                Case HK_PROGRAM_KUBUN.EKIHON_ESTIMATE,
                        HK_PROGRAM_KUBUN.SEKKEI_SYOUNIN_ESTIMATE,
                        HK_PROGRAM_KUBUN.SEKKEI_IRAI_ESTIMATE,
                        HK_PROGRAM_KUBUN.TEIKYOU_ESTIMATE
                    item端数計算ブロックFor施工パッケージ = "小数5位止め6位四捨五入[item]小数6位止め7位切り上げ[item]川崎市[item]設定しない"
                    teiban1 = "施工パッケージの単価や構成比の計算式内での端数処理を設定します。" & vbCrLf &
                            "小数5位止め6位四捨五入　：演算過程においてブロック単位で小数6位を四捨五入する端数処理をします。" & vbCrLf &
                            "小数6位止め7位切り上げ　：演算過程においてブロック単位で小数7位を切り上げする端数処理をします。" & vbCrLf &
                            "川崎市　：川崎市の施工パッケージ型積算方式における演算過程の端数処理方法に準拠する。" & vbCrLf &
                            "設定しない　：演算過程においてブロック単位での端数処理はしません。"
                Case Else
                    item端数計算ブロックFor施工パッケージ = "小数5位止め6位四捨五入[item]小数6位止め7位切り上げ[item]川崎市[item]広島市[item]設定しない"
                    teiban1 = "施工パッケージの単価や構成比の計算式内での端数処理を設定します。" & vbCrLf &
                            "小数5位止め6位四捨五入　：演算過程においてブロック単位で小数6位を四捨五入する端数処理をします。" & vbCrLf &
                            "小数6位止め7位切り上げ　：演算過程においてブロック単位で小数7位を切り上げする端数処理をします。" & vbCrLf &
                            "川崎市　：川崎市の施工パッケージ型積算方式における演算過程の端数処理方法に準拠する。" & vbCrLf &
                            "広島市　：K1 K2 などの項目と K の項目計算で小数位6桁以降を切り捨てます。" & vbCrLf &
                            "設定しない：演算過程においてブロック単位での端数処理はしません。"
            End Select
        Else
            item端数計算ブロックFor施工パッケージ = "小数5位止め6位四捨五入[item]小数6位止め7位切り上げ[item]川崎市[item]広島市[item]設定しない"
            teiban1 = "施工パッケージの単価や構成比の計算式内での端数処理を設定します。" & vbCrLf &
                            "小数5位止め6位四捨五入　：演算過程においてブロック単位で小数6位を四捨五入する端数処理をします。" & vbCrLf &
                            "小数6位止め7位切り上げ　：演算過程においてブロック単位で小数7位を切り上げする端数処理をします。" & vbCrLf &
                            "川崎市　：川崎市の施工パッケージ型積算方式における演算過程の端数処理方法に準拠する。" & vbCrLf &
                            "広島市　：K1 K2 などの項目と K の項目計算で小数位6桁以降を切り捨てます。" & vbCrLf &
                            "設定しない　：演算過程においてブロック単位での端数処理はしません。"
        End If

        lst.Add(New SetteiTemplate With {.名称_ID = "施工パッケージ計算ブロック端数処理", .名称 = "計算ブロック端数処理",
                        .設定Type = "combobox", .設定値Item = item端数計算ブロックFor施工パッケージ, .初期値 = "",
                        .説明 = teiban1,
                        .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})

        ' teiban1 now holds description text for the next item; it is reassigned before each of
        ' the following rounding items.
        teiban1 = "広島県で歩掛が平成30年10月以降の舗装系の施工パッケージ（上層路盤や下層路盤、表層など）において、締固め密度、ロス率や仕上がり厚などで補正して求めた路盤材やアスファルトの積算地区単価の端数処理を設定します。" & vbCrLf &
              "対応可能な端数処理の設定値" & vbCrLf &
              "　小数3位切り捨て　：小数3位を切り捨てします" & vbCrLf &
              "　小数1位四捨五入　：小数1位を四捨五入します" & vbCrLf &
              "　設定なし（空欄）　：小数1位を切り捨てします。（既定値）" & vbCrLf &
              "設定例：単価表[コード][開始年月日][終了年月日]2019/09/30[設定値]小数3位切り捨て[備考]|単価表[コード][開始年月日]2019/10/01[終了年月日][設定値]小数1位四捨五入[備考]" & vbCrLf &
              "　　（歩掛年月が2018/10/1～2019/09/30までは小数3位切り捨て、2019/10/01以降は小数1位四捨五入で端数処理します。）"
        lst.Add(New SetteiTemplate With {.名称_ID = "路盤材端数処理", .名称 = "路盤材端数処理",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][設定値][備考]",
                        .説明 = teiban1,
                        .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        teiban1 = "広島県で歩掛が平成30年10月以降の舗装系の施工パッケージ（上層路盤や下層路盤、表層など）において、締固め密度、ロス率や仕上がり厚などで補正して求めた路盤材やアスファルトの積算基準単価（東京単価）の端数処理を設定します。" & vbCrLf &
              "対応可能な端数処理の設定値" & vbCrLf &
              "　小数3位切り捨て　：小数3位を切り捨てします" & vbCrLf &
              "　小数1位四捨五入　：小数1位を四捨五入します" & vbCrLf &
              "　小数1位切り捨て　：小数1位を切り捨てします" & vbCrLf &
              "　設定なし（空欄）　：広島県の歩掛年月毎の既定値の設定になります。2019年4月以降は小数3位切り捨て、2020年4月以降は小数1位切り捨て。" & vbCrLf &
              "設定例：単価表[コード][開始年月日][終了年月日]2019/09/30[設定値]小数3位切り捨て[備考]|単価表[コード][開始年月日]2019/10/01[終了年月日][設定値]小数1位四捨五入[備考]" & vbCrLf &
              "　　（歩掛年月が2018/10/1～2019/09/30までは小数3位切り捨て、2019/10/01以降は小数1位四捨五入で端数処理します。）"
        lst.Add(New SetteiTemplate With {.名称_ID = "路盤材基準単価端数処理", .名称 = "路盤材基準単価端数処理",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][設定値][備考]",
                        .説明 = teiban1,
                        .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        teiban1 = "広島県で暗渠排水管において、パイプの損率補正があり、単価が単価計算式で算出されるなど場合に単価計算式による単価計算後の端数処理を設定します。" & vbCrLf &
              "対応可能な端数処理の設定値" & vbCrLf &
              "　小数3位切り捨て　：小数3位を切り捨てします" & vbCrLf &
              "　小数1位四捨五入　：小数1位を四捨五入します" & vbCrLf &
              "　小数1位切り捨て　：小数1位を切り捨てします" & vbCrLf &
              "　設定なし（空欄）　：端数処理はしない" & vbCrLf &
              "設定例：単価表[コード]B3K00002-222770-00[開始年月日]2019/10/01[終了年月日][設定値]小数1位四捨五入[備考]暗渠排水管" & vbCrLf &
              "　　（暗渠排水管のポリ・塩ビ管【単価表コード:B3K00002-222770-00】において歩掛年月が2018/10/1～2020/09/30までは端数処理なし、2019/10/01以降は小数1位切り捨てで端数処理します。）"
        lst.Add(New SetteiTemplate With {.名称_ID = "計算単価端数処理", .名称 = "計算単価端数処理",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][設定値][備考]",
                        .説明 = teiban1,
                        .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        teiban1 = "鉄筋コンクリート台付管において、個当りの長さの実数入力をして　個当りの単価をｍ当りの単価に換算する等の（1/実数入力)　の計算後の端数処理を設定します。" & vbCrLf &
              "鉄筋コンクリート台付管において未設定の時、" & vbCrLf &
              "適用基準単価が神奈川県、横浜市の場合は小数4位四捨五入で端数処理し、" & vbCrLf &
              "適用基準単価が神奈川県ARIC及び川崎市の場合、従来通り端数処理はしません。（No29499）" & vbCrLf &
              "設定例：単価表[コード]B3K00002-222850-00[開始年月日][終了年月日][設定値]小数4位四捨五入[備考]鉄筋コンクリート台付管"
        lst.Add(New SetteiTemplate With {.名称_ID = "実数入力換算端数処理", .名称 = "実数入力換算端数処理",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][設定値][備考]",
                        .説明 = teiban1,
                        .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' Builds the rounding choices from two arrays: 設定しない, then every digit/method pair, then
        ' 処理しない.
        Dim items賃料補正単価端数処理, explain賃料補正単価端数処理 As String
        explain賃料補正単価端数処理 = "条件の賃料補正で「標準以外」か「実数入力」を選択した場合、賃料補正後の単価の端数処理を設定します。" & vbCrLf &
                     "「標準」を選択した場合は、この設定による端数処理は行われません。"
        Dim chars賃料補正単価端数処理 As New System.Text.StringBuilder
        ' The generated list below replaces this value before it reaches the template.
        items賃料補正単価端数処理 = "設定しない[item]有効3桁四捨五入[item]有効3桁切り上げ[item]有効3桁切り捨て[item]有効4桁四捨五入[item]有効2桁四捨五入[item]処理しない"
        chars賃料補正単価端数処理.Clear()
        chars賃料補正単価端数処理.Append("設定しない")
        Dim items1() As String = {"有効3桁", "有効4桁", "小数4位", "小数3位", "小数2位", "小数1位", "十円未満", "百円未満"}
        Dim items2() As String = {"四捨五入", "切り上げ", "切り捨て"}
        ' Nested loops give 8 × 3 = 24 combined entries such as 有効3桁四捨五入 or 百円未満切り捨て, so the
        ' finished list has 26 choices counting 設定しない and 処理しない.
        For Each item1 As String In items1
            For Each item2 As String In items2
                chars賃料補正単価端数処理.Append("[item]")
                chars賃料補正単価端数処理.Append(item1)
                chars賃料補正単価端数処理.Append(item2)
            Next
        Next
        chars賃料補正単価端数処理.Append("[item]")
        chars賃料補正単価端数処理.Append("処理しない")

        items賃料補正単価端数処理 = chars賃料補正単価端数処理.ToString
        chars賃料補正単価端数処理.Clear()
        lst.Add(New SetteiTemplate With {.名称_ID = "賃料補正単価端数処理", .名称 = "賃料補正単価端数処理",
                        .設定Type = "combobox", .設定値Item = items賃料補正単価端数処理, .初期値 = "",
                        .説明 = explain賃料補正単価端数処理,
                        .分類１ = "計算処理設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "表示設定", .名称 = "表示設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                         .説明 = "施工パッケージの表示の設定をします。",
                          .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示})

        ' 表示区分 here is 実行プログラム区分積算専用. With that bit, Kensaku hides the item in the four estimate
        ' kinds and when Global_Variable is Nothing.
        lst.Add(New SetteiTemplate With {.名称_ID = "その他行等非表示機能使用フラグ", .名称 = "その他行等を表示しない",
                        .設定Type = "checkbox", .設定値Item = "表示する[item]表示しない", .初期値 = "False", .初期値Data = 0,
                        .説明 = "「その他機械」「その他労務」などの明細を非表示にするかどうかを設定します。" & vbCrLf &
                                    "「使用する」にすると、「その他機械」「その他労務」などの明細が非表示となります。" &
                                    "このとき、積算単価0円行も非表示になります。(No21408で仕様追加)",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.実行プログラム区分積算専用, .設定レベル = ROW_SETTEIBASE_設定レベル.明細
        })

        ' Sets teiban1 and teiban2 for the 補正列 checkbox and the ★ parameter item below; the 参考数量
        ' combobox between them uses its own literal default.
        If is教材 Then
            teiban1 = "False"
            teiban2 = 0
        Else
            teiban1 = "True"
            teiban2 = 1
        End If
        lst.Add(New SetteiTemplate With {.名称_ID = "明細の参考数量算方法選択使用フラグ", .名称 = "明細の参考数量計算方法選択",
                        .設定Type = "combobox", .設定値Item = "その他行の金額を機労材に案分しない[item]その他行を非表示にするときのみ案分する[item]その他行の金額を機労材に案分する", .初期値 = "その他行の金額を機労材に案分しない",
                        .説明 = "明細の参考数量を計算する方法を選択します。" & vbCrLf &
                                "その他行の金額を機労材に案分するを選択すると、その他行を表示しないモードを選択しているとき、明細の合計金額と施工パッケージの積算金額が一致しないので注意してください。" & vbCrLf &
                                "※「その他行の金額を機労材に案分する」の時でも、諸雑費行に金額があるときは、明細の合計が積算金額に諸雑費行分一致しません。（その他行を表示しないとき）" & vbCrLf &
                                "※「その他行の金額を機労材に案分しない」の時、明細数量は基本情報の計算設定に端数処理によって丸められます。",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "単価表明細補正列表示", .名称 = "単価表明細補正列を表示する",
                       .設定Type = "checkbox", .設定値Item = "表示しない[item]表示する", .初期値 = teiban1, .初期値Data = teiban2,
                       .説明 = "単価表の明細の補正列を表示するかどうかを設定する。",
                       .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.未使用})

        lst.Add(New SetteiTemplate With {.名称_ID = "選択リストに★を表示機能使用フラグ", .名称 = "選択リストに★を表示する",
                        .設定Type = "combobox", .設定値Item = "表示する[item]表示する_発注者コード[item]表示しない", .初期値 = "表示する",
                        .説明 = "選択リスト（選択列　詳細列）の★印の表示を設定します。" & vbCrLf &
                                  "表示する            ：①M900の「採用単価名」に「土木」のキーワードがある。②規格に発注者名が含まれている。" & vbCrLf &
                                  "表示する_発注者コード:「表示する」うち、発注者コードがかぶさっていない場合は、★を付けません。" & vbCrLf &
                                  "選択リスト（選択列　詳細列）の★印の表示を設定します。発注者の階層にある単価が上位に表示される仕様はそのままです。★だけが非表示になります。" & vbCrLf &
                                  "※★は上記の要件で表示しますが、これ以外にも、発注図書の明細と照合するなどして、★の表示、非表示をコントロールするなど上記のルール以外で動作することがあります。",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})
        lst.Add(New SetteiTemplate With {.名称_ID = "指定の基準コードの時選択リストに★を表示しない機能使用フラグ", .名称 = "指定の基準コードの時選択リストに★を表示しない",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "基礎単価先頭一致[コード][開始年月日][終了年月日][備考]", .初期値Data = teiban2,
                        .説明 = "★がつくルールは、①M900の「採用単価名」に「土木」のキーワードがある。②規格に発注者名が含まれている。" & vbCrLf &
                                  "選択リスト（選択列　詳細列）に対象であっても★印を表示しない基準コードを指定します。暗渠排水管など、材料の特定ができない時に指定します。備考欄には禁止文字以外は自由に記入できます。" & vbCrLf &
                                  "コードは先頭一致で判断します。暗渠排水管は｢D019190310｣コルゲート管は［D0191703］のように指定します。" & vbCrLf &
                                  "備考欄には禁止文字以外は自由に記入できます。" & vbCrLf &
                                  "設定例:基礎単価先頭一致[コード]D019190310[開始年月日][終了年月日][備考]暗渠排水管|基礎単価先頭一致[コード]D0191703[開始年月日][終了年月日][備考]コルゲートパイプ",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "発注図書の明細表示機能使用フラグ", .名称 = "発注図書の明細表示機能を使用する",
                        .設定Type = "combobox", .設定値Item = "使用する[item]使用する_明細チェック[item]使用しない", .初期値 = "使用しない",
                        .説明 = "使用する：発注図書の「発注図書の明細表示」を表示します。" & vbCrLf &
                                  "発注図書の明細情報の項目は、発注図書の読み込み定義に依存します。" & vbCrLf &
                                  "具体的には、pdf明細一覧に登録された項目が対象になります。これまでに項目名の時は、" & vbCrLf &
                                  "プログラム側での表示幅の指定が必要になるので注意してください。" & vbCrLf &
                                  "【注意】明細が単価表であった場合の下位の明細の表示には対応していません。" & vbCrLf &
                                  "使用する_明細チェック：発注図書に明細があり、発注図書の明細と土木マスターの明細を照合した結果違算の可能性があるときに「使用する」モードにス切り替えます",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' number type: GetList施工パッケージ設定 gives it a plain Row_Settei_Base, and the limits written
        ' in 設定値Item (minimum 0, null allowed) are not checked in this class.
        lst.Add(New SetteiTemplate With {.名称_ID = "明細コード列初期幅", .名称 = "明細のコード列初期幅",
                        .設定Type = "number", .設定値Item = "最小値=0;NULL許可=する;", .初期値 = "",
                        .説明 = "施工パッケージの明細のコード列の表示幅の初期値を設定します。" & vbCrLf &
                                "既定は空白です（列幅変更しない）。" & vbCrLf &
                                "0 ⇒ 既に表示している場合にコード列の表示幅を0にします。" & vbCrLf &
                                "0より大きな数値 ⇒ コード列の表示幅が0の場合に指定の値にします。" & vbCrLf &
                                "空白 ⇒ コード列の表示幅を変更しません。",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "条件リスト改行", .名称 = "条件リスト改行",
                        .設定Type = "combobox", .設定値Item = "使用する[item]使用しない", .初期値 = "使用しない",
                        .説明 = "施工パッケージの、条件選択列及びの詳細列が、材料名＋規格のとき、2段表示をします。",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.全員編集可, .設定レベル = ROW_SETTEIBASE_設定レベル.設計書})

        lst.Add(New SetteiTemplate With {.名称_ID = "施工パッケージパラメータバージョン", .名称 = "施工パッケージパラメータバージョン",
                        .設定Type = "text", .設定値Item = "", .初期値 = "",
                        .説明 = "施工パッケージパラメータセンターのバージョンを登録します。バージョンはシステムのバージョン番号を使用します。" & vbCrLf &
                                "システムの発行と関係なくパラメータセンターの設定を更新する場合は、システムバージョンの後ろに" & ChrW(&H3000) & "_1" & ChrW(&H3000) & "のように連番を振ってください。" &
                                "バージョン変更の理由などは、バージョン番号の後に空白を入れて自由に記入してください。" & vbCrLf &
                                "例 ⇒ 2015.108.6_1" & ChrW(&H3000) & "「必要に応じて説明を書きます」",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        If is教材 Then
            teiban1 = "False"
            teiban2 = 0
        Else
            teiban1 = "True"
            teiban2 = 1
        End If
        ' 初期値Data is a non-empty string here, so a new row receives it through Set設定値 rather than
        ' through 初期値; both hold the same text.
        lst.Add(New SetteiTemplate With {.名称_ID = "明細ユーザー集計区分機能使用フラグ", .名称 = "明細ユーザー集計区分機能を表示する",
                        .設定Type = "combobox", .設定値Item = "表示しない[item]表示する", .初期値 = "表示しない", .初期値Data = "表示しない",
                        .説明 = "明細に任意に「処分費」等の集計フラグを設定することができるようになります",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "経費率対象設定機能使用フラグ", .名称 = "経費率対象設定機能を表示する",
                        .設定Type = "combobox", .設定値Item = "表示しない[item]表示する", .初期値 = "表示しない", .初期値Data = "表示しない",
                        .説明 = "明細に任意に共通仮設費、現場管理費、一般管理費率額の対象ににするかどうかを設定することができるようになります",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        lst.Add(New SetteiTemplate With {.名称_ID = "管理費区分設定機能使用フラグ", .名称 = "管理費区分設定機能を表示する",
                        .設定Type = "combobox", .設定値Item = "表示しない[item]表示する", .初期値 = "表示しない", .初期値Data = "表示しない",
                        .説明 = "明細に任意に管理費区分を設定することができるようになります",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.仮数入力})

        ' teiban3 carries the DataVersion, which differs by kind together with the default record
        ' string.
        Dim teiban3 As String = ""
        If is教材 Then
            teiban1 = "条件コンボリスト[フォントサイズ]13[行の高さ]24[適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]|条件グリッド[フォントサイズ]13[行の高さ]27[適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]|発注者条件[フォントサイズ]13[行の高さ][適用製品区分]EH[適用基準単価][開始年月日][終了年月日][備考]"
            teiban3 = "20180405"
        Else
            teiban1 = "条件コンボリスト[フォントサイズ][行の高さ][適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]|条件グリッド[フォントサイズ][行の高さ][適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]|発注者条件[フォントサイズ][行の高さ][適用製品区分][適用基準単価][開始年月日][終了年月日][備考]"
            teiban3 = "20170710"
        End If
        lst.Add(New SetteiTemplate With {.名称_ID = "フォントサイズ変更機能使用フラグ", .名称 = "フォントサイズ",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .DataVersion = teiban3, .初期値 = teiban1,
                        .説明 = "対象項目のフォントサイズを指定します。" & vbCrLf &
                                "行の高さ：現在は、フォントサイズの変更に連動しています。グリッドは、フォントサイズ＋１６　コンボリストはフォントサイズ＋１１が行の高さが指定に採用施れます。" & vbCrLf &
                                "※適用製品区分　適用基準単価　を指定する場合は、それぞれに全て設定するか、全て設定しないかのどちらかになります。部分的な指定は、できませんので注意してください。",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "フォントサイズ選択メニューフラグ", .名称 = "フォントサイズ選択メニュー",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .DataVersion = "20180514",
                        .初期値 = "条件タブ[メニュータイプ]グリッド[適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]" & _
                                  "|発注者条件[メニュータイプ]グリッド[適用製品区分]EH[適用基準単価][開始年月日][終了年月日][備考]" & _
                                  "|単価表_表題[メニュータイプ]グリッド[適用製品区分][適用基準単価][開始年月日][終了年月日][備考]" & _
                                  "|単価表_明細[メニュータイプ]グリッド[適用製品区分][適用基準単価][開始年月日][終了年月日][備考]" & _
                                  "|単価表_登録単価[メニュータイプ]グリッド[適用製品区分][適用基準単価][開始年月日][終了年月日][備考]",
                        .説明 = "No20872　対象項目のフォントサイズ選択のメニューのタイプを指定します。" & vbCrLf &
                                 "施工Pのパラメータセンターには「フォントサイズ選択メニュー」「フォントサイズ」2つの設定があります" & vbCrLf &
                                 "条件タブ[メニュータイプ]グリッド[適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]" & vbCrLf &
                                 "※フォントサイズで、グリッドとコンボリスト別々に設定可能なメニューも残しています。両者を発注者で使い分けるケースでは" & vbCrLf &
                                 "以下のように設定します。発注者は、" & ChrW(&H3000) & "スペースで区切って" & ChrW(&H3000) & "複数登録できます。" & vbCrLf &
                                 "条件タブ[メニュータイプ]グリッド[適用製品区分]CT[適用基準単価]神奈川県[開始年月日][終了年月日][備考]|条件タブ[メニュータイプ]グリッド＋コンボリスト[適用製品区分]CT[適用基準単価]広島県" & ChrW(&H3000) & "広島市[開始年月日][終了年月日][備考]" & vbCrLf &
                                 "※適用製品区分　適用基準単価　を指定する場合は、それぞれに全て設定するか、全て設定しないかのどちらかになります。部分的な指定は、できませんので注意してください。",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})


        lst.Add(New SetteiTemplate With {.名称_ID = "条件選択表示幅調整機能", .名称 = "条件選択表示幅調整機能",
                        .設定Type = "combobox", .設定値Item = "使用する[item]使用しない", .初期値 = "使用する", .初期値Data = "使用する",
                        .説明 = "施工パッケージの、条件選択タブの表示の自動調整をします。",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.全表示, .ユーザー編集不可 = ROW_SETTEIBASE_編集モード.全員編集可, .設定レベル = ROW_SETTEIBASE_設定レベル.設計書})

        lst.Add(New SetteiTemplate With {.名称_ID = "規格に表示する値の優先指定", .名称 = "規格に表示する値の優先指定",
                        .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[コード][開始年月日][終了年月日][比較条件][優先値][備考]", .初期値Data = "",
                        .説明 = "規格の値を条件の値から作成する処理において、詳細な指定がある条件項目につきましては、詳細な指定で設定した基礎単価の値を表示するケースがあります。" & vbCrLf &
                                "詳細な指定のある条件項目で、条件の設定の値を表示するか、詳細な指定の基礎単価の値を表示するかを単価表毎に指定できるようにします。" & vbCrLf &
                                "優先値列に下記の設定をしてください。" & vbCrLf &
                                "　条件選択値：条件の設定の値を表示" & vbCrLf &
                                "　詳細指定値：詳細な指定の値を表示" & vbCrLf &
                                "設定例:単価表[コード]B3K00010-410031-00[開始年月日][終了年月日][比較条件][優先値]条件選択値[備考]下層路盤（歩道部）",
                        .分類１ = "表示設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' Its 分類１ is 機能使用設定 although it comes after the 表示設定 items in the list.
        lst.Add(New SetteiTemplate With {.名称_ID = "採用する単価の指定機能使用フラグ", .名称 = "採用する単価の指定をする",
                        .設定Type = "combobox", .設定値Item = "[item]燃料をスタンドにする", .初期値 = "",
                        .説明 = "施工Pの軽油や、ガソリンの単価にスタンドを採用します。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        lst.Add(New SetteiTemplate With {.名称_ID = "被災地補正に対応する機能使用フラグ", .名称 = "被災地補正に対応",
                        .設定Type = "combobox", .設定値Item = "[item]設定しない[item]有効にしない[item]有効にする", .初期値 = "",
                        .説明 = "施工Pで被災地補正に関するフラグがHKに送られてきたとき、被災地補正のあり無を判定して処理をします。" & vbCrLf &
                                "１．自動計上    :「あり」のとき、被災地補正対象の単価表があるときそのコード（B3KH）を返し自動計上できます。" & vbCrLf &
                                "２．置換候補画面:「あり」のとき、被災地補正対象コードを上に、それ以外の時は、通常のコードを上に表示します。" & vbCrLf &
                                "※この設定は、発注図書で被災地補正単価表と通常の単価表のコード名称規格が同じでコード名称規格では 識別できないとき（広島市）で有効です。" & vbCrLf &
                                "  広島県の様に発注者コードが明細にあるときこの設定は無視されます。",
                        .分類１ = "機能使用設定", .表示区分 = ROW_SETTEIBASE_表示モード.自動積算権限時表示})

        ' The previous full list is emptied before being replaced, so a caller still holding the
        ' old reference sees an empty list afterwards.
        If _lst施工パッケージ設定テンプレートAll IsNot Nothing Then
            _lst施工パッケージ設定テンプレートAll.Clear()
            _lst施工パッケージ設定テンプレートAll = Nothing
        End If
        ' The same instance is returned and kept; a filter call with an unrecognised 設定レベル hands
        ' this very list back.
        _lst施工パッケージ設定テンプレートAll = lst
        Return lst
    End Function

    ''' <summary>
    ''' 施工パッケージ初期化時中間保存されている施工パッケージ設定を読み込む
    ''' </summary>
    ''' <param name="strData">_dic設定を直列化した文字列が設定される</param>
    ''' <remarks>Load_From_Databaseから1度だけ呼ばれる
    ''' _dic設定には中間保存データがセットされ施工パッケージを閉じる時にこの情報を使って結果のデータを作成する</remarks>
    Public Function GetList施工パッケージ設定(ByVal strData As String) As List(Of Row_Settei_Base)
        ' A Nothing string leaves dic empty, so every row falls back to its template default.
        Dim dic As New Dictionary(Of String, Object)
        Dim skdic As New FenleTra.Common.Dictionary
        Try
            If strData IsNot Nothing Then skdic.dicserializeReverce(0, dic, strData)
            ' Kept so a later full save merges into this dictionary; it is set only when parsing
            ' did not throw.
            _dic設定Original = dic
            Return GetList施工パッケージ設定(dic)
        Catch ex As Exception
            ' Any exception gives an empty list instead of propagating, and _dic設定Original keeps
            ' its previous value.
            Return New List(Of Row_Settei_Base)
        Finally
            skdic = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 与えられたディクショナリデータと現在保持しているデータを合わせて返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList施工パッケージ設定(ByVal dic設定 As Dictionary(Of String, Object)) As List(Of Row_Settei_Base)
        Dim s As Row_Settei_Base
        Dim lst As New List(Of Row_Settei_Base)
        Try
            ' Returns an empty list when the filtered template cache was never built; rows are
            ' produced in template order.
            If _lst施工パッケージ設定テンプレート Is Nothing Then Return lst
            For Each st As SetteiTemplate In _lst施工パッケージ設定テンプレート
                Dim strID As String = st.名称_ID

                ' Checkbox rows are Row_Settei_BooleanType with 1 for True and 0 for False,
                ' combobox and editablecombobox rows are Row_Settei_ComboItemType, group headers
                ' produce no row, and any other type is a plain Row_Settei_Base.
                Select Case st.設定Type
                    Case "checkbox"
                        s = New Row_Settei_BooleanType(strID)
                        With DirectCast(s, Row_Settei_BooleanType)
                            .TrueValue = 1
                            .FalseValue = 0
                        End With
                    Case "combobox", "editablecombobox"
                        s = New Row_Settei_ComboItemType(strID)
                    Case "group"
                        Continue For
                    Case Else
                        '未入力（ヌル）
                        s = New Row_Settei_Base(strID)
                End Select

                ' A stored value wins over the template default. It goes through
                ' GetConvertedLoadValue before Set設定値, and the combobox check below changes the
                ' shared template object, so an appended choice persists for later row builds from
                ' the same cache.
                If dic設定.ContainsKey(strID) Then
                    If st.設定Type = "combobox" Then
                        Dim s1e As String = GetConvertedLoadValue(strID, dic設定(strID))
                        ' The "[item]" string is split and the value is matched against single
                        ' items. A stored "有効" is not found in "有効にしない" and is appended.
                        If st.設定値Item IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(s1e) AndAlso Not st.設定値Item.Split({"[item]"}, StringSplitOptions.None).Contains(s1e) Then
                            st.設定値Item = st.設定値Item & "[item]" & s1e
                        End If
                    End If
                    Dim dd As Object = GetConvertedLoadValue(strID, dic設定(strID))
                    s.Set設定値(dd)
                    ' Version keys sit beside each value as ID_ver and ID_環境設定ver; a missing key
                    ' sets an empty version rather than keeping an older one.
                    If dic設定.ContainsKey(strID & "_ver") Then
                        s.DataVersion = dic設定(strID & "_ver")
                    Else
                        s.DataVersion = ""
                    End If
                    If dic設定.ContainsKey(strID & "_環境設定ver") Then
                        s.環境設定DataVersion = dic設定(strID & "_環境設定ver")
                    Else
                        s.環境設定DataVersion = ""
                    End If
                Else
                    ' Default for a new row: with no 初期値Data the text 初期値 is used; an empty
                    ' 初期値Data with a non-empty 初期値 also uses the text; otherwise 初期値Data goes to
                    ' Set設定値, as with checkbox items whose 初期値Data is 0 or 1.
                    If st.初期値Data Is Nothing Then
                        s.設定値 = st.初期値
                    ElseIf st.初期値Data = "" AndAlso Not String.IsNullOrEmpty(st.初期値) Then
                        s.設定値 = st.初期値
                    Else
                        s.Set設定値(st.初期値Data)
                    End If
                End If
                ' Display metadata is copied after the value, and 初期値DataVersion receives the
                ' template's DataVersion for later comparison by CompareDataVersion.
                s.名称 = st.名称
                s.分類１ = st.分類１
                s.分類２ = st.分類２
                s.分類３ = st.分類３
                s.表示区分 = st.表示区分
                s.表示プログラム区分 = st.表示プログラム区分
                s.説明 = st.説明
                s.初期値DataVersion = st.DataVersion
                lst.Add(s)
            Next
        Catch ex As Exception
            ' An error stops the loop and shows the message, and the rows built so far are still
            ' returned.
            MessageBox.Show(ex.Message)
        End Try

        Return lst
    End Function

    ''' <summary>
    ''' 与えられたディクショナリデータと現在保持しているデータを合わせて返す
    ''' </summary>
    ''' <param name="strPrm">パラメータセンター(テンプレート)文字列　nothingでは困る</param>
    ''' <param name="strKey">キーワード</param>
    ''' <returns>_施工パッケージ設定テンプレート(Lst施工パッケージ設定テンプレート)のディクショナリデータに変換し、キーワードに該当するデータを返す</returns>
    ''' <remarks>登録単価一覧機能使用フラグなどの専用プロパティから読まれるというより自由な文字列データの呼び出し</remarks>
    Public Function Getパラメータセンタ設定Sub設定(ByVal strPrm As String, ByVal strKey As String) As String
        ' Parses strPrm, looks up strKey and returns the entry as text. A Nothing strPrm, a failed
        ' parse, a missing key or a Nothing value all give an empty string.
        Dim dic As New Dictionary(Of String, Object)
        Dim skdic As New FenleTra.Common.Dictionary
        Dim l As String = ""
        Try
            If strPrm IsNot Nothing Then
                If skdic.dicserializeReverce(0, dic, strPrm) Then
                    If dic.ContainsKey(strKey) AndAlso dic(strKey) IsNot Nothing Then
                        ' A nested dictionary is serialized back into a string; a failed
                        ' serialization raises ArgumentException, which is rethrown to the caller.
                        ' Any other value is converted to String.
                        If TypeOf (dic(strKey)) Is Dictionary(Of String, Object) Then
                            If Not skdic.dicserialize(0, DirectCast(dic(strKey), Dictionary(Of String, Object)), l) Then
                                Throw New ArgumentException(strKey & "のdicserializeエラー[Getパラメータセンタ設定Sub設定]")
                            End If
                        Else
                            l = dic(strKey)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            skdic = Nothing         ' NoClear
        End Try
        Return l
    End Function
    ''' Getパラメータセンタ設定Sub設定とは異なり取得するデータは文字列のようにシングルラインデータでなくてはいけない
    ''' <summary>
    ''' 既存dicとの結合保存への再変換
    ''' </summary>
    ''' <param name="strPrm">元データ</param>
    ''' <param name="strKey">キー値</param>
    ''' <param name="strData">結合するデータ(元データのキー値に対応した値)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Setパラメータセンタ設定Sub設定(ByVal strPrm As String, ByVal strKey As String, ByVal strData As String) As String
        ' Replaces or adds strKey in the dictionary parsed from strPrm, then serializes the
        ' result.
        Dim dic As New Dictionary(Of String, Object)
        Dim skdic As New FenleTra.Common.Dictionary
        Dim l As String = ""
        Try
            Dim dic2 As Dictionary(Of String, Object) = Nothing
            ' strData is parsed into a nested dictionary stored under the key; a Nothing strData
            ' stores an empty string instead.
            If strData IsNot Nothing Then
                dic2 = New Dictionary(Of String, Object)
                skdic.dicserializeReverce(0, dic2, strData)
            End If

            ' If strPrm is Nothing or cannot be parsed, the result starts from an empty
            ' dictionary, so only strKey survives.
            If strPrm Is Nothing OrElse Not skdic.dicserializeReverce(0, dic, strPrm) Then
                dic.Clear()
            End If

            If dic.ContainsKey(strKey) Then
                If dic2 Is Nothing Then
                    dic(strKey) = ""
                Else
                    dic(strKey) = dic2
                End If
            Else
                If dic2 Is Nothing Then
                    dic.Add(strKey, "")
                Else
                    dic.Add(strKey, dic2)
                End If
            End If
            If Not skdic.dicserialize(0, dic, l) Then Throw New ArgumentException("パラメータセンタ設定のdicserializeエラー[Setパラメータセンタ設定Sub設定]")
        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            ' On any error the message is logged and the original strPrm, or an empty string for
            ' Nothing, is returned unchanged.
            l = If(strPrm, "")
        Finally
            skdic = Nothing         ' NoClear
        End Try
        Return l
    End Function

    ''' <summary>
    ''' Dictionary from the last load. A full save writes into this same object, so keys that no row
    ''' covers are carried through to the saved result.
    ''' </summary>
    Protected _dic設定Original As Dictionary(Of String, Object)

    ''' <summary>
    ''' Returns the default for one item under a given program kind. With an empty filtered cache it
    ''' builds the full, unfiltered catalogue and does not cache it as the filtered list.
    ''' </summary>
    Public Overridable Function Get設定初期値(ByVal str設定項目名 As String, ByVal intProKubu As Integer) As String
        Try
            Dim lst As List(Of SetteiTemplate)
            If _lst施工パッケージ設定テンプレート Is Nothing OrElse _lst施工パッケージ設定テンプレート.Count = 0 Then
                ' A missing Global_Variable is created and given intProKubu so kind-dependent
                ' defaults match that kind; it then stays on this instance.
                If Me.Global_Variable Is Nothing Then
                    Me.Global_Variable = New Global_Variable
                    Me.Global_Variable.Program_Kubu = intProKubu
                End If
                lst = GetList施工パッケージ設定テンプレート()
            Else
                lst = _lst施工パッケージ設定テンプレート
            End If
            Dim stm As SetteiTemplate = lst.FirstOrDefault(Function(a) a.名称_ID = str設定項目名)
            ' An unknown ID, an item hidden for intProKubu or any error gives an empty string.
            If stm Is Nothing Then Return ""
            If Not stm.CheckVisibleByProKubun(intProKubu) Then Return ""
            ' 初期値Data wins when it is not empty; otherwise the text 初期値 is returned.
            If String.IsNullOrEmpty(stm.初期値Data) Then Return stm.初期値
            Return stm.初期値Data
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the filtered template cache and its observable wrapper from a fresh catalogue,
    ''' using the current 設定レベル and Global_Variable. The old wrapper is cleared first and then
    ''' replaced.
    ''' </summary>
    Public Sub Creat施工パッケージ設定テンプレートCollection()
        If _施工パッケージ設定テンプレートCollection IsNot Nothing Then _施工パッケージ設定テンプレートCollection.Clear()
        _lst施工パッケージ設定テンプレート = Getパラメータセンタ設定テンプレートFor設定レベル(GetList施工パッケージ設定テンプレート())
        _施工パッケージ設定テンプレートCollection = New ItemPropertyChangedObservableCollection(Of SetteiTemplate)(_lst施工パッケージ設定テンプレート)

    End Sub

    ''' <summary>
    ''' 施工パッケージ施工量補正(初期化時)
    ''' </summary>
    ''' <param name="dic設定"></param>
    ''' <remarks>メニュー･コマンド設定ボタン実行時呼び出されている</remarks>
    Public Sub Load施工パッケージ設定(dic設定 As Dictionary(Of String, Object))
        ' The given dictionary becomes _dic設定Original by reference, so later full saves write into
        ' it. The old collection is cleared, a new one is built from GetList施工パッケージ設定, and then
        ' the property change and 施工パッケージ設定CollectionChanged are raised in that order.
        If _施工パッケージ設定Collection IsNot Nothing Then _施工パッケージ設定Collection.Clear()
        _dic設定Original = dic設定
        _施工パッケージ設定Collection = New ItemPropertyChangedObservableCollection(Of Row_Settei_Base)(GetList施工パッケージ設定(dic設定))
        OnPropertyChanged("施工パッケージ設定Collection")
        RaiseEvent 施工パッケージ設定CollectionChanged(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' 施工パッケージ設定の説明を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub 施工パッケージ設定グループ説明Update(ByVal strGroupName As String)
        ' Group headers exist only as templates, so this finds the template by the group's 名称_ID
        ' and shows its 説明; an unknown name clears the text.
        Dim temp As SetteiTemplate = Get施工パッケージ設定テンプレート(strGroupName)
        If temp Is Nothing Then
            _施工パッケージ設定説明 = ""
        Else
            _施工パッケージ設定説明 = temp.説明
        End If
        OnPropertyChanged("施工パッケージ設定説明")
    End Sub

    ''' <summary>
    ''' The text is parsed by GetList施工パッケージ設定(String), which also stores the parsed dictionary as
    ''' _dic設定Original; a parse error yields an empty collection.
    ''' </summary>
    Public Sub Load施工パッケージ設定(ByVal str設定 As String)
        If _施工パッケージ設定Collection IsNot Nothing Then _施工パッケージ設定Collection.Clear()
        _施工パッケージ設定Collection = New ItemPropertyChangedObservableCollection(Of Row_Settei_Base)(GetList施工パッケージ設定(str設定))
        OnPropertyChanged("施工パッケージ設定Collection")
        RaiseEvent 施工パッケージ設定CollectionChanged(Me, New EventArgs)
    End Sub
    ''' <summary>
    ''' Same as the string overload, then applies Setタイヤ損耗費引継ぎ before notifying, so listeners see
    ''' the inherited flag already set. If that call throws, no notification or event is raised.
    ''' </summary>
    Public Sub Load施工パッケージ設定(ByVal str設定 As String, blnタイヤ損耗費 As Boolean)
        If _施工パッケージ設定Collection IsNot Nothing Then _施工パッケージ設定Collection.Clear()
        _施工パッケージ設定Collection = New ItemPropertyChangedObservableCollection(Of Row_Settei_Base)(GetList施工パッケージ設定(str設定))
        Setタイヤ損耗費引継ぎ(blnタイヤ損耗費)
        OnPropertyChanged("施工パッケージ設定Collection")
        RaiseEvent 施工パッケージ設定CollectionChanged(Me, New EventArgs)
    End Sub


    ''' <summary>
    ''' Only turns the flag on; False leaves the row untouched. Throws ArgumentException when no
    ''' rows are loaded, and when the flag is True but the row with that 名称_ID is missing.
    ''' </summary>
    Public Sub Setタイヤ損耗費引継ぎ(blnタイヤ損耗費引継ぎ As Boolean)
        Try
            If Me._施工パッケージ設定Collection Is Nothing Then Throw New ArgumentException("施工パッケージ設定が読み込まれていません。")
            If blnタイヤ損耗費引継ぎ Then
                Dim s As Row_Settei_Base
                s = _施工パッケージ設定Collection.FirstOrDefault(Function(a) a.名称_ID = "タイヤ損耗費自動設定機能使用フラグ")
                If s Is Nothing Then Throw New ArgumentException("施工パッケージ設定にタイヤ損耗費引継ぎがありません。")
                If blnタイヤ損耗費引継ぎ Then
                    s.Set設定値(1)
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Compares the row's 設定値 text with True; no rows, no matching row or any other text gives
    ''' False.
    ''' </summary>
    Public ReadOnly Property タイヤ損耗費引継() As Boolean
        Get
            If Me._施工パッケージ設定Collection Is Nothing Then Return False
            Dim s As Row_Settei_Base
            s = _施工パッケージ設定Collection.FirstOrDefault(Function(a) a.名称_ID = "タイヤ損耗費自動設定機能使用フラグ")
            If s Is Nothing Then Return False
            If s.設定値 = "True" Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' For each loaded row whose CompareDataVersion reports a difference, the value is reset to the
    ''' current default from Get設定初期値 for this program kind: an empty default clears the value,
    ''' otherwise the default replaces it. Does nothing without Global_Variable; an error is logged
    ''' and ends the loop early.
    ''' </summary>
    Public Sub Updateパラメータセンタ設定値AllByDataVersion()
        Dim str初期値 As String
        Try
            If Global_Variable Is Nothing Then Exit Sub
            For Each s As Row_Settei_Base In 施工パッケージ設定Collection
                If s.CompareDataVersion() Then
                    str初期値 = Get設定初期値(s.名称_ID, Global_Variable.Program_Kubu)
                    If String.IsNullOrEmpty(str初期値) Then
                        If Not String.IsNullOrEmpty(s.設定値) Then s.設定値 = ""
                    ElseIf String.IsNullOrEmpty(s.設定値) Then
                        s.設定値 = str初期値
                    ElseIf s.設定値 <> str初期値 Then
                        s.設定値 = str初期値
                    End If
                End If
            Next
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Full save: starts from _dic設定Original when present, so stored keys not tied to a loaded row
    ''' are kept.
    ''' </summary>
    Public Function Get施工パッケージ設定値SaveValueToDictionary() As Dictionary(Of String, Object)
        Return Get施工パッケージ設定値Only設定項目SaveValueToDictionary(False)
    End Function

    ''' <summary>
    ''' Serializes the full save dictionary and strips a trailing [Dic] marker; a failed
    ''' serialization returns an empty string.
    ''' </summary>
    Public Function Get施工パッケージ設定値SaveValue() As String
        Dim dic As Dictionary(Of String, Object) = Get施工パッケージ設定値SaveValueToDictionary()
        Dim strData As String
        Dim skdic As New FenleTra.Common.Dictionary
        If skdic.dicserialize(0, dic, strData) Then
            If strData.EndsWith("[Dic]") Then strData = strData.Substring(0, strData.Length - "[Dic]".Length)
        Else
            strData = ""
        End If
        Return strData
    End Function

    ''' <summary>
    ''' Same as Get施工パッケージ設定値SaveValue, but the caller chooses whether to start from an empty
    ''' dictionary and whether version values are saved in every mode.
    ''' </summary>
    Public Function Get施工パッケージ設定値Only設定項目SaveValue(blnOnly適用設定項目 As Boolean, blnDataVersionSave As Boolean) As String
        Dim dic As Dictionary(Of String, Object) = Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, blnDataVersionSave)
        Dim strData As String
        Dim skdic As New FenleTra.Common.Dictionary
        If skdic.dicserialize(0, dic, strData) Then
            If strData.EndsWith("[Dic]") Then strData = strData.Substring(0, strData.Length - "[Dic]".Length)
        Else
            strData = ""
        End If
        Return strData
    End Function


    ''' <summary>
    ''' Older single-flag signature; version saving is off.
    ''' </summary>
    Public Overridable Function Get施工パッケージ設定値Only設定項目SaveValueToDictionary(ByVal blnOnly適用設定項目 As Boolean) As Dictionary(Of String, Object)
        Dim dic As Dictionary(Of String, Object) = Get施工パッケージ設定値Only設定項目SaveValueToDictionary(blnOnly適用設定項目, False)
        Return dic
    End Function
    ''' <summary>
    ''' Builds the save dictionary from the loaded rows, each value converted by
    ''' GetConvertedSaveValue.
    ''' </summary>
    Public Overridable Function Get施工パッケージ設定値Only設定項目SaveValueToDictionary(ByVal blnOnly適用設定項目 As Boolean, blnDataVersionSave As Boolean) As Dictionary(Of String, Object)
        Dim dic As New Dictionary(Of String, Object)
        ' Without blnOnly適用設定項目 the loaded dictionary itself is reused; with it a new dictionary
        ' holds only row values and their version keys.
        If Not blnOnly適用設定項目 AndAlso _dic設定Original IsNot Nothing Then dic = _dic設定Original
        Dim blnCompareSameValue As Boolean
        For Each s1 As Row_Settei_Base In 施工パッケージ設定Collection
            Dim dataVersionValue As String
            blnCompareSameValue = False
            If dic.ContainsKey(s1.名称_ID) Then
                ' Compares the row's converted value as a string with the entry already stored,
                ' before that entry is overwritten; a match marks the value as unchanged.
                If Object.Equals(CStr(s1.GetConverted設定値), dic(s1.名称_ID)) Then blnCompareSameValue = True
                dic(s1.名称_ID) = GetConvertedSaveValue(s1.名称_ID, s1.GetConverted設定値)
            Else
                dic.Add(s1.名称_ID, GetConvertedSaveValue(s1.名称_ID, s1.GetConverted設定値))
            End If

            '2017.106.1 DataVersionの保存は、発注者、パラメータバージョンの異なる次の施工パッケージに設定値を引き継ぐためのもの
            'blnDataVersionSave　すべてのモードでDataVersion値を保存するモード（自動積算のモードのみ）
            Dim dataversionValuekey As String = s1.名称_ID & "_ver"
            Dim env_dataversionValuekey As String = s1.名称_ID & "_環境設定ver"
            ' The version saved depends on mode: none without Global_Variable,
            ' GetDataVersionSaveValue in GENERAL mode, and otherwise GetDataVersionSaveValue only
            ' for items shown in this kind (全表示, or the 積算俯瞰用 bit for estimate kinds and the 積算専用
            ' bit for other kinds); other items keep their existing DataVersion.
            If Global_Variable Is Nothing Then
                dataVersionValue = ""
            ElseIf Global_Variable.Program_Mode = PROGRAM_MODE.GENERAL Then
                dataVersionValue = s1.GetDataVersionSaveValue(blnDataVersionSave)
            Else
                Select Case Global_Variable.Program_Kubu
                    Case HK_PROGRAM_KUBUN.EKIHON_ESTIMATE,
                        HK_PROGRAM_KUBUN.SEKKEI_SYOUNIN_ESTIMATE,
                        HK_PROGRAM_KUBUN.SEKKEI_IRAI_ESTIMATE,    '　設定値
                        HK_PROGRAM_KUBUN.TEIKYOU_ESTIMATE
                        If (s1.表示区分 = ROW_SETTEIBASE_表示モード.全表示) OrElse ((CInt(s1.表示区分) And ROW_SETTEIBASE_表示モード.実行プログラム区分積算俯瞰用) = ROW_SETTEIBASE_表示モード.実行プログラム区分積算俯瞰用) Then
                            dataVersionValue = s1.GetDataVersionSaveValue(blnDataVersionSave)
                        Else
                            If String.IsNullOrWhiteSpace(s1.DataVersion) Then
                                dataVersionValue = ""
                            Else
                                dataVersionValue = s1.DataVersion
                            End If
                        End If
                    Case Else
                        If (s1.表示区分 = ROW_SETTEIBASE_表示モード.全表示) OrElse ((CInt(s1.表示区分) And ROW_SETTEIBASE_表示モード.実行プログラム区分積算専用) = ROW_SETTEIBASE_表示モード.実行プログラム区分積算専用) Then
                            dataVersionValue = s1.GetDataVersionSaveValue(blnDataVersionSave)
                        Else
                            If String.IsNullOrWhiteSpace(s1.DataVersion) Then
                                dataVersionValue = ""
                            Else
                                dataVersionValue = s1.DataVersion
                            End If
                        End If
                End Select
            End If

            ' An existing version key is updated only when the value changed. A new key is added
            ' only for a non-empty version and only when the value did not already match, so
            ' unchanged values gain no version entry.
            If dic.ContainsKey(dataversionValuekey) Then
                If Not blnCompareSameValue Then
                    dic(dataversionValuekey) = dataVersionValue
                End If
            Else
                If blnCompareSameValue AndAlso Not String.IsNullOrWhiteSpace(dataVersionValue) Then dataVersionValue = ""
                If Not String.IsNullOrWhiteSpace(dataVersionValue) Then dic.Add(dataversionValuekey, dataVersionValue)
            End If


            ' The environment version is written whenever the row has one, whether or not its
            ' value changed.
            If Not String.IsNullOrWhiteSpace(s1.環境設定DataVersion) Then
                If dic.ContainsKey(env_dataversionValuekey) Then
                    dic(env_dataversionValuekey) = s1.環境設定DataVersion
                Else
                    dic.Add(env_dataversionValuekey, s1.環境設定DataVersion)
                End If
            End If
        Next

        ' These two keys are dropped from every saved dictionary, including one carried over from
        ' _dic設定Original.
        If dic.ContainsKey("施工パッケージ設定") Then dic.Remove("施工パッケージ設定")
        If dic.ContainsKey("積み上げ条件自動設定") Then dic.Remove("積み上げ条件自動設定")
        Return dic
    End Function

    ''' <summary>
    ''' Keyword converter, created on first use and shared by the load and save conversions.
    ''' </summary>
    Private skStrData As FenleTra.Common.ObraNex.DalviLin

    ''' <summary>
    ''' Load direction of the conversion. Nothing becomes an empty string, and string values go
    ''' through KeywordHenkanToKey. Errors are logged and the value as it stood is returned.
    ''' </summary>
    Protected Overridable Function GetConvertedLoadValue(ByVal 名称ID As String, ByVal OriginalValue As Object) As String
        Try
            If OriginalValue Is Nothing Then Return ""
            If Me._設定グループ名 IsNot Nothing AndAlso _設定グループ名 = "施工パッケージ設定" Then
                If skStrData Is Nothing Then skStrData = New FenleTra.Common.ObraNex.DalviLin
                If TypeOf (OriginalValue) Is String Then OriginalValue = skStrData.KeywordHenkanToKey(OriginalValue)
                Select Case 名称ID
                    Case "適用基準単価"
                        ' For 適用基準単価 in the four estimate kinds a leading EH is removed from the
                        ' trimmed text, so a stored EH東京都 becomes 東京都; text without the prefix is
                        ' returned untrimmed.
                        If IsProgramKubunEH() Then
                            Dim value1 As String
                            If TypeOf (OriginalValue) Is String Then
                                value1 = OriginalValue
                                value1 = value1.Trim
                            Else
                                value1 = OriginalValue.ToString.Trim
                            End If
                            If value1.StartsWith("EH") Then
                                Return value1.Substring("EH".Length)
                            Else
                                Return OriginalValue
                            End If
                        Else
                            Return OriginalValue
                        End If
                    Case Else
                        Return OriginalValue
                End Select
            Else
                If skStrData Is Nothing Then skStrData = New FenleTra.Common.ObraNex.DalviLin
                If TypeOf (OriginalValue) Is String Then OriginalValue = skStrData.KeywordHenkanToKey(OriginalValue)
                Return OriginalValue
            End If
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.Message, EventLogEntryType.Error, 1132)
            Return OriginalValue
        End Try
    End Function

    ''' <summary>
    ''' Save direction, mirroring GetConvertedLoadValue: string values go through
    ''' KeywordHenkanToWord, and Nothing becomes an empty string.
    ''' </summary>
    Protected Overridable Function GetConvertedSaveValue(ByVal 名称ID As String, ByVal OriginalValue As Object) As Object
        Try
            If OriginalValue Is Nothing Then Return ""
            If Me._設定グループ名 IsNot Nothing AndAlso _設定グループ名 = "施工パッケージ設定" Then
                If skStrData Is Nothing Then skStrData = New FenleTra.Common.ObraNex.DalviLin
                Select Case 名称ID
                    Case "適用基準単価"
                        ' In the estimate kinds the trimmed text gets an EH prefix unless it
                        ' already has one, so 東京都 is saved as EH東京都 and reloads as 東京都.
                        If IsProgramKubunEH() Then
                            Dim value1 As String
                            If TypeOf (OriginalValue) Is String Then
                                OriginalValue = skStrData.KeywordHenkanToWord(OriginalValue)
                                value1 = OriginalValue
                                value1 = value1.Trim
                            Else
                                value1 = OriginalValue.ToString.Trim
                            End If
                            ' A blank value is saved as its trimmed text without a prefix, so an
                            ' empty choice never becomes a bare EH.
                            If String.IsNullOrWhiteSpace(value1) Then
                                Return value1
                            Else
                                If value1.StartsWith("EH") Then
                                    Return OriginalValue
                                Else
                                    Return "EH" & value1
                                End If
                            End If
                        Else
                            If TypeOf (OriginalValue) Is String Then
                                OriginalValue = skStrData.KeywordHenkanToWord(OriginalValue)
                            End If
                            Return OriginalValue
                        End If
                    Case Else
                        If TypeOf (OriginalValue) Is String Then
                            OriginalValue = skStrData.KeywordHenkanToWord(OriginalValue)
                        End If
                        Return OriginalValue
                End Select
            Else
                ' Outside the 施工パッケージ設定 group every value, string or not, is passed to
                ' KeywordHenkanToWord.
                If skStrData Is Nothing Then skStrData = New FenleTra.Common.ObraNex.DalviLin
                OriginalValue = skStrData.KeywordHenkanToWord(OriginalValue)
                Return OriginalValue
            End If
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.Message, EventLogEntryType.Error, 1132)
            Return OriginalValue
        End Try
    End Function
    ''' <summary>
    ''' True only for the four estimate kinds, the same set that turns on is教材 in the template
    ''' builder; False without Global_Variable.
    ''' </summary>
    Protected Function IsProgramKubunEH() As Boolean
        If Me.Global_Variable IsNot Nothing Then
            Select Case Me.Global_Variable.Program_Kubu
                Case HK_PROGRAM_KUBUN.EKIHON_ESTIMATE,
                        HK_PROGRAM_KUBUN.SEKKEI_SYOUNIN_ESTIMATE,
                        HK_PROGRAM_KUBUN.SEKKEI_IRAI_ESTIMATE,
                        HK_PROGRAM_KUBUN.TEIKYOU_ESTIMATE
                    Return True
                Case Else
                    Return False
            End Select
        End If
        Return False
    End Function

    ''' <summary>
    ''' Counts distinct setting IDs in the filtered cache, leaving out group headers; 0 before the
    ''' cache is built.
    ''' </summary>
    Public Function Get表示設定CountFor設定レベル() As Integer
        If _lst施工パッケージ設定テンプレート Is Nothing Then Return 0
        Dim items = _lst施工パッケージ設定テンプレート.Where(Function(a) a.設定Type IsNot Nothing AndAlso a.設定Type <> "group" AndAlso Not String.IsNullOrWhiteSpace(a.名称_ID)).Select(Function(a) a.名称_ID).Distinct
        Return items.Count

    End Function
    ''' <summary>
    ''' Same count, limited to templates that CheckVisibleByProKubun accepts for the given kind.
    ''' </summary>
    Public Function Get表示設定CountFor設定レベル(ByVal intProKubun As Integer) As Integer
        If _lst施工パッケージ設定テンプレート Is Nothing Then Return 0
        Dim items = _lst施工パッケージ設定テンプレート.Where(Function(a) a.設定Type IsNot Nothing AndAlso a.設定Type <> "group" AndAlso Not String.IsNullOrWhiteSpace(a.名称_ID) AndAlso a.CheckVisibleByProKubun(intProKubun)).Select(Function(a) a.名称_ID).Distinct
        Return items.Count
    End Function
    Public Function Get表示設定CountFor設定レベル(ByVal intProKubun As Integer, ByVal intMode As Integer) As Integer
        If _lst施工パッケージ設定テンプレート Is Nothing Then Return 0
        ' Mode 2 adds a 表示区分 test: estimate kinds count 全表示 items and those with the 積算俯瞰用 bit;
        ' other kinds also accept the 積算専用 bit or bit value 2.
        If intMode = 2 Then
            Select Case intProKubun
                Case HK_PROGRAM_KUBUN.EKIHON_ESTIMATE,
                    HK_PROGRAM_KUBUN.SEKKEI_SYOUNIN_ESTIMATE,
                    HK_PROGRAM_KUBUN.SEKKEI_IRAI_ESTIMATE, '設定値
                    HK_PROGRAM_KUBUN.TEIKYOU_ESTIMATE
                    Dim items = _lst施工パッケージ設定テンプレート.Where(Function(a) a.設定Type IsNot Nothing AndAlso a.設定Type <> "group" AndAlso Not String.IsNullOrWhiteSpace(a.名称_ID) AndAlso (a.表示区分 = ROW_SETTEIBASE_表示モード.全表示 OrElse (CInt(a.表示区分) And ROW_SETTEIBASE_表示モード.実行プログラム区分積算俯瞰用) = ROW_SETTEIBASE_表示モード.実行プログラム区分積算俯瞰用) AndAlso a.CheckVisibleByProKubun(intProKubun)).Select(Function(a) a.名称_ID).Distinct
                    Return items.Count
                Case Else
                    Dim items = _lst施工パッケージ設定テンプレート.Where(Function(a) a.設定Type IsNot Nothing AndAlso a.設定Type <> "group" AndAlso Not String.IsNullOrWhiteSpace(a.名称_ID) AndAlso (a.表示区分 = ROW_SETTEIBASE_表示モード.全表示 OrElse (CInt(a.表示区分) And 2) = 2 OrElse (CInt(a.表示区分) And ROW_SETTEIBASE_表示モード.実行プログラム区分積算専用) = ROW_SETTEIBASE_表示モード.実行プログラム区分積算専用) AndAlso a.CheckVisibleByProKubun(intProKubun)).Select(Function(a) a.名称_ID).Distinct
                    Return items.Count
            End Select
        End If

        ' Any intMode other than 2 ignores intProKubun and returns the unfiltered count.
        Dim items2 = _lst施工パッケージ設定テンプレート.Where(Function(a) a.設定Type IsNot Nothing AndAlso a.設定Type <> "group" AndAlso Not String.IsNullOrWhiteSpace(a.名称_ID)).Select(Function(a) a.名称_ID).Distinct
        Return items2.Count
    End Function

    ''' <summary>
    ''' Use this rather than the property setter when the view must also be told that the selected
    ''' row changed.
    ''' </summary>
    Public Sub SetCurrent施工パッケージ設定(item As Row_Settei_Base)
        Current施工パッケージ設定 = item
        OnPropertyChanged("Current施工パッケージ設定")
    End Sub

    ''' <summary>
    ''' Returns True when at least one loaded row matches the keyword and puts the matches in
    ''' KensakuItems; on no match or on error KensakuItems keeps what the caller passed.
    ''' </summary>
    Public Overloads Function Kensaku(ByVal strKensakuKeyword As String, ByVal ProMode As Boolean, ByRef KensakuItems As List(Of Row_Settei_Base)) As Boolean
        Dim ret As List(Of Row_Settei_Base)
        Dim blnRet As Boolean
        Try
            blnRet = False
            ' A blank keyword or an empty collection gives False at once.
            If String.IsNullOrWhiteSpace(strKensakuKeyword) Then Return False
            If _施工パッケージ設定Collection Is Nothing OrElse _施工パッケージ設定Collection.Count = 0 Then Return False
            Dim intProKubun As String
            ' Without ProMode only the 施工パッケージ設定 and 直工機能設定 groups are searchable, and the
            ' visibility filters below apply; ProMode skips all of them.
            If Not ProMode Then
                Select Case 設定グループ名
                    Case "施工パッケージ設定", "直工機能設定"
                    Case Else
                        Return False
                End Select
            End If

            For Each setteiItem As Row_Settei_Base In _施工パッケージ設定Collection

                If Not ProMode Then
                    If 非表示設定項目リスト IsNot Nothing AndAlso 非表示設定項目リスト.Count > 0 Then
                        If 非表示設定項目リスト.Contains(setteiItem.名称_ID) Then Continue For
                    End If

                    ' The current kind, or 0 without Global_Variable, is wrapped in commas and
                    ' looked for in the comma-wrapped list. With 0,13,17,3,9,15,19, kind 13 looks
                    ' for ,13, and finds it, so the row stays; kind 1 looks for ,1, and fails, so
                    ' the row is skipped. A list containing a hyphen reverses this and a match
                    ' excludes the row.
                    If Not String.IsNullOrWhiteSpace(setteiItem.表示プログラム区分) Then
                        If Me.Global_Variable IsNot Nothing Then
                            intProKubun = "," & Me.Global_Variable.Program_Kubu & ","
                        Else
                            intProKubun = ",0,"
                        End If
                        If setteiItem.表示プログラム区分.Contains("-") Then
                            '除外指定である
                            If ("," & setteiItem.表示プログラム区分.Trim & ",").Contains(intProKubun) Then Continue For
                        Else
                            If Not ("," & setteiItem.表示プログラム区分.Trim & ",").Contains(intProKubun) Then Continue For
                        End If
                    End If

                    ' 全表示 always passes. With the 積算専用 bit the row is hidden for the estimate
                    ' kinds or without Global_Variable; otherwise it passes only when it has the
                    ' 積算俯瞰用 bit and the kind is an estimate kind.
                    If setteiItem.表示区分 <> ROW_SETTEIBASE_表示モード.全表示 Then
                        If (CInt(setteiItem.表示区分) And ROW_SETTEIBASE_表示モード.実行プログラム区分積算専用) = ROW_SETTEIBASE_表示モード.実行プログラム区分積算専用 Then
                            If Me.Global_Variable Is Nothing Then
                                Continue For
                            End If
                            Select Case Global_Variable.Program_Kubu
                                Case HK_PROGRAM_KUBUN.EKIHON_ESTIMATE,
                                        HK_PROGRAM_KUBUN.SEKKEI_SYOUNIN_ESTIMATE,
                                        HK_PROGRAM_KUBUN.SEKKEI_IRAI_ESTIMATE,
                                        HK_PROGRAM_KUBUN.TEIKYOU_ESTIMATE
                                    Continue For
                            End Select
                        Else
                            If (CInt(setteiItem.表示区分) And ROW_SETTEIBASE_表示モード.実行プログラム区分積算俯瞰用) <> ROW_SETTEIBASE_表示モード.実行プログラム区分積算俯瞰用 OrElse Me.Global_Variable Is Nothing Then
                                Continue For
                            End If
                            Select Case Global_Variable.Program_Kubu
                                Case HK_PROGRAM_KUBUN.EKIHON_ESTIMATE,
                                        HK_PROGRAM_KUBUN.SEKKEI_SYOUNIN_ESTIMATE,
                                        HK_PROGRAM_KUBUN.SEKKEI_IRAI_ESTIMATE,
                                        HK_PROGRAM_KUBUN.TEIKYOU_ESTIMATE
                                Case Else
                                    Continue For
                            End Select
                        End If
                    End If
                End If
                If CheckSetteiForKeyword(strKensakuKeyword, setteiItem) Then
                    If ret Is Nothing Then
                        ret = New List(Of Row_Settei_Base)
                        ret.Clear()
                    End If
                    ret.Add(setteiItem)
                    blnRet = True
                End If
            Next
            If blnRet Then
                KensakuItems = ret
            End If
        Catch ex As Exception
            blnRet = False
        End Try
        Return blnRet
    End Function

    ''' <summary>
    ''' An exact match of the whole keyword with 名称 or 名称_ID succeeds at once. Otherwise the keyword
    ''' is split on half-width and full-width spaces and the row matches if any one word occurs in
    ''' 名称 or 説明; for example 夜間 補正 matches a 名称 containing 夜間 even if 補正 appears nowhere. 名称_ID is
    ''' not searched word by word.
    ''' </summary>
    Private Function CheckSetteiForKeyword(ByVal strKensakuKeyword As String, ByVal settei As Row_Settei_Base) As Boolean
        Try
            If settei.名称 = strKensakuKeyword OrElse settei.名称_ID = strKensakuKeyword Then
                Return True
            Else
                Dim strs() As String = strKensakuKeyword.Split({" ", "　"}, StringSplitOptions.RemoveEmptyEntries)
                Dim blnRet As Boolean = False
                For Each strWord As String In strs
                    If Not String.IsNullOrWhiteSpace(settei.名称) AndAlso settei.名称.Contains(strWord) Then
                        blnRet = True
                    ElseIf Not String.IsNullOrWhiteSpace(settei.説明) AndAlso settei.説明.Contains(strWord) Then
                        blnRet = True
                    End If
                Next
                Return blnRet
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
