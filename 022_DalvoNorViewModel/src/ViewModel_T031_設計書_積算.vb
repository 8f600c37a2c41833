' Holds the estimate (積算) rows of one design document and turns edits on those rows into calls on
' subclass hooks. It also copies calculation-setting and expense-category master data into a row.
' A subclass supplies all data access: Fill_And_SetInstance runs its Fill_DataSet and then
' SetInstance_from_DataSet and makes the first row active, 積算Change switches the active row and
' asks the subclass to reload, and 複数設計書チェック copies or deletes per-estimate records for estimate
' IDs 1 through 積算No最大値. Property changes from the three watched collections all arrive in
' ItemPropertyChanged, which builds display text or parses code-replacement settings before
' calling the matching abstract method. The master-copy methods read a standard or a user master
' row, chosen by the master's HyoujyunUser flag, and merge its M900 parameter string into the
' row's through SetT031_M900_計算設定.
Imports System.Collections.Specialized
Imports System.Windows
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.WPF
Imports FenleTra.WPF.Collections
Imports DalvoNor.Model

''' <summary>
''' Callers must use a concrete subclass. Every data read and write and every reaction to a property
''' change goes through its overrides, so this class has no database access of its own except the
''' master lookups in SetT031_設計書_積算From計算設定マスタ.
''' </summary>
Public MustInherit Class ViewModel_T031_設計書_積算
    Implements IDisposable

    ''' <summary>
    ''' These three fields are read once, when an instance is constructed, from the application-wide
    ''' property bag. TryCast leaves a field Nothing when the key is missing or holds another type,
    ''' and Application.Current must already exist or construction fails. In this class the two logs
    ''' are used only by the warning path of SetT031_設計書_積算From計算設定マスタ, and Global_Variable supplies
    ''' the connection strings for the master data managers.
    ''' </summary>
    Protected myEventlog As SKEventLog = TryCast(Application.Current.Properties("eventlog"), SKEventLog)
    Protected myFilelog As SKFileLog = TryCast(Application.Current.Properties("filelog"), SKFileLog)
    Protected Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

    Private _設計書No As String

    Private _積算ID As Integer
    Protected Property 積算ID As Integer
        Get
            Return _積算ID
        End Get
        Set(value As Integer)
            _積算ID = value
        End Set
    End Property

    ''' <summary>
    ''' WithEvents is needed so the Handles clauses of ItemPropertyChanged and the
    ''' CollectionChangedEnded handler attach to this collection; assigning a new collection to the
    ''' field moves those handlers to the new instance. Rows are identified by T031_L001_積算ID, which
    ''' 積算Change and 複数設計書チェック treat as the estimate number.
    ''' </summary>
    Public WithEvents lstT031_設計書_積算 As New ItemPropertyChangedObservableCollection(Of Row_T031_設計書_積算)

    Public Property 設計書No As String
        Get
            Return _設計書No
        End Get
        Set(value As String)
            _設計書No = value
        End Set
    End Property

    ''' <summary>
    ''' The row currently being edited. Fill_And_SetInstance sets it to the first row and 積算Change
    ''' moves it to the row with the requested ID. It is a plain field, so assigning it raises no
    ''' change notification.
    ''' </summary>
    Public activeT031_設計書_積算 As Row_T031_設計書_積算

    ''' <summary>
    ''' Both multi-document collections hold the same row type and feed the same ItemPropertyChanged
    ''' handler, so an edit in them calls exactly the same hooks as an edit in lstT031_設計書_積算.
    ''' </summary>
    Public WithEvents lstT031_複数設計書_表題 As New ItemPropertyChangedObservableCollection(Of Row_T031_設計書_積算)

    ''' <summary>
    ''' get複数設計書_明細 searches this list, reading two single digits out of each row's six-character
    ''' T031_L001_積算ID.
    ''' </summary>
    Public WithEvents lstT031_複数設計書_明細 As New ItemPropertyChangedObservableCollection(Of Row_T031_設計書_積算)

    Public childViewModel_T000_040_設計書_明細 As ViewModel_T000_040_設計書_明細

    ''' <summary>
    ''' Highest estimate number that 複数設計書チェック walks; with the value 3 it visits IDs 1, 2 and 3.
    ''' Subclasses can change it because it is Protected.
    ''' </summary>
    Protected 積算No最大値 As Integer = 3

    ''' <summary>
    ''' Runs the two subclass steps in order and stops at the first failure, so
    ''' SetInstance_from_DataSet never runs on an unfilled data set. On success the first row
    ''' becomes active. First throws InvalidOperationException if SetInstance_from_DataSet left
    ''' lstT031_設計書_積算 empty, so a subclass that returns True must have added at least one row.
    ''' </summary>
    Public Function Fill_And_SetInstance() As Boolean
        If Fill_DataSet() Then

            If SetInstance_from_DataSet() Then

                ' 一番最初でアクティブとする．
                activeT031_設計書_積算 = lstT031_設計書_積算.First

                Return True

            Else

                Return False

            End If
        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Selects the row whose T031_L001_積算ID equals arg積算ID, makes it active and then lets the
    ''' subclass reload its data for that ID. It returns False, leaving the active row unchanged,
    ''' when no row matches. Otherwise it returns True even if 積算DatasetChange reports failure,
    ''' because that result is not examined.
    ''' </summary>
    Public Function 積算Change(arg積算ID As Integer) As Boolean

        ' The LINQ query is deferred, so Count and First each enumerate the collection; with
        ' duplicate IDs the first matching row in list order wins.
        Dim row_sel = From c In lstT031_設計書_積算
                      Where c.T031_L001_積算ID = arg積算ID

        If row_sel.Count > 0 Then
            activeT031_設計書_積算 = row_sel.First

            積算DatasetChange(arg積算ID)
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Brings the per-estimate records in line with the rows present. For each estimate number from
    ''' 1 to 積算No最大値, a missing row causes its records to be deleted, and a row whose
    ''' T031_L001_積算ID_コピー元 is zero or more gets records copied from that source number. For
    ''' example, with rows 1 (コピー元 -1) and 2 (コピー元 1) and the limit 3, it copies 1 to 2 and then
    ''' deletes 3. The copy and delete results are ignored, so the function returns True whenever
    ''' nothing throws.
    ''' </summary>
    Public Function 複数設計書チェック() As Boolean

        For intL001 = 1 To Me.積算No最大値

            Dim row_sel = (From c In lstT031_設計書_積算
                           Where c.T031_L001_積算ID = intL001).FirstOrDefault
            ' No row for this number counts as an absent estimate, so the delete hook is called
            ' for it even when no records exist for that number.
            If row_sel Is Nothing Then


                delete_積算_複数設計書レコード(intL001)

            Else

                ' A negative コピー元 marks a row that is not copied. The value 0 passes this test and
                ' is used as a source number, although the loop itself never visits 0.
                If row_sel.T031_L001_積算ID_コピー元 >= 0 Then


                    ' Arguments are source then destination; for row 2 with コピー元 1 the call is
                    ' copy(1, 2). The row's コピー元 is not reset here, so running 複数設計書チェック again
                    ' repeats the copy.
                    copy_積算_複数設計書レコード(row_sel.T031_L001_積算ID_コピー元, intL001)

                End If

            End If

        Next intL001

        Return True

    End Function

    ''' <summary>
    ''' Looks up a detail row by single digits of its ID, not by the whole value. Only IDs whose
    ''' decimal text is exactly six characters long are considered. int工事ID takes the character at
    ''' index 5 (the last) and is compared with arg積算ID, while int積算ID takes index 4 and is compared
    ''' with arg工事ID. For example, ID 100213 has '1' at index 4 and '3' at index 5, so it is
    ''' returned for arg積算ID 3 and arg工事ID 1. The first match in list order is returned, or Nothing
    ''' when none matches.
    ''' </summary>
    Public Function get複数設計書_明細(arg積算ID As Integer, arg工事ID As Integer) As Row_T031_設計書_積算

        For Each r_複数設計書_明細 In Me.lstT031_複数設計書_明細

            ' The sign counts toward the length, so a negative ID such as -12345 also passes; its
            ' digits at index 4 and 5 are 4 and 5.
            If r_複数設計書_明細.T031_L001_積算ID.ToString.Length = 6 Then

                ' Substring returns a one-character String that is converted implicitly to
                ' Integer; because the text comes from an Integer and the position is past any
                ' sign, it is always a digit.
                Dim int工事ID As Integer = r_複数設計書_明細.T031_L001_積算ID.ToString.Substring(5, 1)
                Dim int積算ID As Integer = r_複数設計書_明細.T031_L001_積算ID.ToString.Substring(4, 1)
                If int工事ID = arg積算ID And int積算ID = arg工事ID Then
                    ' 一致するデータがあればそれを返す
                    Return r_複数設計書_明細
                End If
            End If

        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Subclass hooks. Fill_And_SetInstance calls Fill_DataSet to load data and then
    ''' SetInstance_from_DataSet to fill lstT031_設計書_積算 from it, and 積算Change calls 積算DatasetChange
    ''' after the active estimate changes.
    ''' </summary>
    Protected MustOverride Function Fill_DataSet() As Boolean
    Protected MustOverride Function SetInstance_from_DataSet() As Boolean
    Protected MustOverride Function 積算DatasetChange(arg積算ID As Integer) As Boolean

    Private Sub lstT031_設計書_積算_CollectionChangedEnded(sender As Object, e As NotifyCollectionChangedEventArgs) Handles lstT031_設計書_積算.CollectionChangedEnded

    End Sub

#Region "property_changed: Property_Changed"

    ''' <summary>
    ''' Shared handler for edits in all three collections. It dispatches on the changed property
    ''' name and passes the value, or display text built from it, to the abstract PropertyChange_*
    ''' hooks; property names not listed are ignored. Hooks that take an L001 argument receive the
    ''' edited row's T031_L001_積算ID so the subclass can tell which estimate changed, and the others
    ''' get only the value.
    ''' </summary>
    Private Sub ItemPropertyChanged(sender As Object, args As ItemPropertyChangedEventArgs) _
    Handles lstT031_複数設計書_表題.ItemPropertyChanged, lstT031_複数設計書_明細.ItemPropertyChanged, lstT031_設計書_積算.ItemPropertyChanged

        ' DirectCast holds because every collection wired to this handler is typed
        ' Row_T031_設計書_積算; an item of another type would throw InvalidCastException.
        Dim sel = DirectCast(args.Item, Row_T031_設計書_積算)

        Select Case args.PropertyName
            Case "T031_A010_工事費番号"

#Region "T031_A010_工事費番号"

                ' 工事費番号, 工事費名 and グループ名 are forwarded unchanged together with the row ID.
                PropertyChange_T031_A010_工事費番号(sel.T031_L001_積算ID, sel.T031_A010_工事費番号)
#End Region

            Case "T031_A017_工事費名"

#Region "T031_A017_工事費名"

                PropertyChange_T031_A017_工事費名(sel.T031_L001_積算ID, sel.T031_A017_工事費名)
#End Region

            Case "T031_A030_グループ名"

                PropertyChange_T031_A030グループ名(sel.T031_L001_積算ID, sel.T031_A030_グループ名)

            ' Either half of the pair can change, so both property names rebuild the same text.
            ' The text is empty unless both parts are present. Otherwise it is 'V', the
            ' standard-user flag, a space and the ID, so user '0' and ID '12' give 'V0 12'.
            Case "T031_A035_発注者マスター_階層標準ユーザー", "T031_A035_発注者マスター_階層ID"
#Region "T031_A035_発注者マスター_階層標準ユーザー"

                ' 発注者コード_表示用設定
                Dim str発注者コード_表示用 As String
                If String.IsNullOrEmpty(sel.T031_A035_発注者マスター_階層標準ユーザー) Or
                   String.IsNullOrEmpty(sel.T031_A035_発注者マスター_階層ID) Then

                    str発注者コード_表示用 = ""

                Else

                    str発注者コード_表示用 = "V" + sel.T031_A035_発注者マスター_階層標準ユーザー +
                                       " " + sel.T031_A035_発注者マスター_階層ID

                End If

                PropertyChange_T031_A035_発注者マスター_階層(str発注者コード_表示用)
#End Region

            ' Built the same way as the hierarchy text above, from the A036 pair and also with the
            ' prefix 'V'. The hook receives only the text, not the row ID.
            Case "T031_A036_発注者マスター_標準ユーザー", "T031_A036_発注者マスター_ID"
#Region "T031_A036_発注者マスター_標準ユーザー"

                ' 発注者コード_表示用設定
                Dim str発注者コード_表示用 As String
                If String.IsNullOrEmpty(sel.T031_A036_発注者マスター_標準ユーザー) Or
                  String.IsNullOrEmpty(sel.T031_A036_発注者マスター_ID) Then

                    str発注者コード_表示用 = ""

                Else

                    str発注者コード_表示用 = "V" + sel.T031_A036_発注者マスター_標準ユーザー +
                                       " " + sel.T031_A036_発注者マスター_ID

                End If

                PropertyChange_T031_A036_発注者マスター(str発注者コード_表示用)
#End Region

            ' The unit-price date and district and the 歩掛 date and history reach the subclass
            ' without a row ID, so the hook sees only the new value.
            Case "T031_A037_単価適用日"

                PropertyChange_T031_A037_単価適用日(sel.T031_A037_単価適用日)

            Case "T031_A039_単価地区"

                PropertyChange_T031_A039_単価地区(sel.T031_A039_単価地区)

            Case "T031_D000_歩掛年月日"

                PropertyChange_T031_D000_歩掛年月日(sel.T031_D000_歩掛年月日)

            Case "T031_M025_歩掛年月日_履歴"

                PropertyChange_T031_M025_歩掛年月日_履歴(sel.T031_M025_歩掛年月日_履歴)


            ' Shows the pattern name with one leading space, so 'A' becomes ' A'. The text is
            ' empty when the name is empty or when T031_M900_単価詳細設定_手動更新 is set, so after a manual
            ' price-setting edit the hook receives empty text even though the name is still stored
            ' on the row.
            Case "T031_A015_単価パターン名称"
#Region "T031_A015_単価パターン名称"


                '単価パターン名称

                Dim str単価パターン名称_表示用 As String
                If String.IsNullOrEmpty(sel.T031_A015_単価パターン名称) Then

                    str単価パターン名称_表示用 = ""
                ElseIf sel.T031_M900_単価詳細設定_手動更新 Then

                    str単価パターン名称_表示用 = ""
                Else

                    str単価パターン名称_表示用 = " " + sel.T031_A015_単価パターン名称
                End If

                PropertyChange_T031_A015_単価パターン名(sel.T031_L001_積算ID, str単価パターン名称_表示用)
#End Region

            ' Calculation-setting master text uses the prefix 'W': user '1' and ID '5' give 'W1
            ' 5'. As above, it is empty unless both parts are set.
            Case "T031_A042_計算設定マスター_標準ユーザー", "T031_A042_計算設定マスター_ID"
#Region "計算設定マスター"

                Dim str計算設定マスター_表示用 As String
                If String.IsNullOrEmpty(sel.T031_A042_計算設定マスター_標準ユーザー) Or
                   String.IsNullOrEmpty(sel.T031_A042_計算設定マスター_ID) Then

                    str計算設定マスター_表示用 = ""

                Else

                    str計算設定マスター_表示用 = "W" + sel.T031_A042_計算設定マスター_標準ユーザー +
                                               " " + sel.T031_A042_計算設定マスター_ID

                End If

                PropertyChange_T031_A042_計算設定マスター(sel.T031_L001_積算ID, str計算設定マスター_表示用)

#End Region

            ' Expense-category hierarchy text uses the prefix 'K' and the same both-or-nothing
            ' rule, so user '0' and ID '3' give 'K0 3'.
            Case "T031_A044_経費区分マスター_階層標準ユーザー", "T031_A044_経費区分マスター_階層ID"

                Dim str経費区分マスター_表示用 As String
                If String.IsNullOrEmpty(sel.T031_A044_経費区分マスター_階層標準ユーザー) Or
                       String.IsNullOrEmpty(sel.T031_A044_経費区分マスター_階層ID) Then

                    str経費区分マスター_表示用 = ""

                Else
                    str経費区分マスター_表示用 = "K" + sel.T031_A044_経費区分マスター_階層標準ユーザー +
                                     " " + sel.T031_A044_経費区分マスター_階層ID

                End If

                PropertyChange_T031_A044_経費区分マスター_階層(sel.T031_L001_積算ID, str経費区分マスター_表示用)

            ' The individual expense-category fields are forwarded unchanged, one hook per field.
            ' SetT031_設計書_積算From経費区分マスタ assigns all of them one after another, so when the row
            ' reports each assignment as a change, one master selection produces a series of these
            ' calls.
            Case "T031_A006_経費区分マスター_区分"

                PropertyChange_T031_A006_経費区分マスター_区分(sel.T031_L001_積算ID, sel.T031_A006_経費区分マスター_区分)

            Case "T031_A007_経費区分マスター_標準ユーザー"

                PropertyChange_T031_A007_経費区分マスター_標準ユーザー(sel.T031_L001_積算ID, sel.T031_A007_経費区分マスター_標準ユーザー)

            Case "T031_A008_経費区分マスター_タイプ"

                PropertyChange_T031_A008_経費区分マスター_タイプ(sel.T031_L001_積算ID, sel.T031_A008_経費区分マスター_タイプ)

            Case "T031_A001_経費区分マスター_ID"

                PropertyChange_T031_A001_経費区分マスター_ID(sel.T031_L001_積算ID, sel.T031_A001_経費区分マスター_ID)

            Case "T031_D001_経費区分マスター_対象年月日"

                PropertyChange_T031_D001_経費区分マスター_対象年月日(sel.T031_D001_経費区分マスター_対象年月日)

            Case "T031_D010_経費区分マスター_更新日"

                PropertyChange_T031_D010_経費区分マスター_更新日(sel.T031_D010_経費区分マスター_更新日)

            Case "T031_I050_経費区分マスター_更新番号"

                PropertyChange_T031_I050_経費区分マスター_更新番号(sel.T031_I050_経費区分マスター_更新番号)

            ' The detailed unit-price settings arrive as whole dictionaries keyed by Integer. The
            ' hook gets whatever object the row's getter returns; no copy is made here.
            Case "T031_単価詳細設定_基礎01_20"

                PropertyChange_T031_単価詳細設定_基礎01_20(sel.T031_単価詳細設定_基礎01_20)

            Case "T031_単価詳細設定_損料01_10"

                PropertyChange_T031_単価詳細設定_損料01_10(sel.T031_単価詳細設定_損料01_10)

            ' This hook receives the whole row rather than one value. The M900 case below gets the
            ' row ID and the raw T031_M900_M_予備8 text.
            Case "T031_M035_M_予備7"

                PropertyChange_T031_M035_予備(sel)

            Case "T031_M900_M_予備8"

                PropertyChange_T031_M900(sel.T031_L001_積算ID, sel.T031_M900_M_予備8)

            ' The calculation-setting data hook also receives the whole row, so it can read every
            ' setting the master copy wrote, not a single value.
            Case "T031_M900_計算設定"

#Region "976 「T031_M900_計算設定」が更新された時ﾌﾟﾛﾊﾟﾃｨ値に反映"

                PropertyChange_T031_計算設定データ(sel)

#End Region

            ' Code-replacement settings arrive as one '|'-separated parameter string. It is parsed
            ' first, and then the subclass's T041_コード置き換え_Check result decides whether the parsed
            ' pairs are appended, replace the existing ones, or are left unused.
            Case "T041_コードの置き換え"

                ' Parsing before the state check lets the same list serve both the append and the
                ' replace branch; for any other state the parsed list is simply discarded.
                Dim コードの置き換え_リスト As List(Of コードの置き換え設定) = getListパラメータ_コードの置き換え設定(sel.T041_コードの置き換え)

                ' Only two result strings lead to any action. '計算設定_ID_無し' and any value not
                ' listed leave the stored replacements untouched.
                Select Case T041_コード置き換え_Check()

                    Case "T041無し"
                        ' An empty list appends nothing, so a blank parameter string changes
                        ' nothing while the table has no entries.
                        If コードの置き換え_リスト.Count >= 1 Then

                            'データ追加
                            For i = 0 To コードの置き換え_リスト.Count - 1

                                ' Each pair is inserted with its zero-based list index as the
                                ' sequence number, so two parsed pairs become entries 0 and 1.
                                ' Nothing for the Date parameter becomes the default Date value.
                                ' The master ID passed is the row's T031_A042_計算設定マスター_ID_元, not
                                ' T031_A042_計算設定マスター_ID.
                                T041_コード置き換え_Insert(i, コードの置き換え_リスト(i).置き換え元コード, コードの置き換え_リスト(i).置き換え先コード, sel.T031_A042_計算設定マスター_ID_元, Nothing)
                            Next
                        End If

                    Case "計算設定_ID_無し"

                    Case "全て_計算設定_ID有り"

                        ' Replacement is delete-then-insert: every existing entry is removed
                        ' before the new list is written. An empty parsed list, for example from a
                        ' blank string, clears the entries without writing new ones.
                        If コードの置き換え_リスト.Count >= 1 Then
                            'データ削除
                            T041_コード置き換え_Delete()
                            'データ追加
                            For i = 0 To コードの置き換え_リスト.Count - 1

                                T041_コード置き換え_Insert(i, コードの置き換え_リスト(i).置き換え元コード, コードの置き換え_リスト(i).置き換え先コード, sel.T031_A042_計算設定マスター_ID_元, Nothing)
                            Next

                        Else
                            'データ削除

                            T041_コード置き換え_Delete()

                        End If


                End Select

        End Select

    End Sub

#End Region

#Region "Property_Changed: 実処理"

    ''' <summary>
    ''' Abstract hooks called from ItemPropertyChanged. L001 is the edited row's T031_L001_積算ID, and
    ''' セットする文字 is either the raw value or the display text built by the handler.
    ''' </summary>
    Protected MustOverride Sub PropertyChange_T031_A010_工事費番号(L001 As Integer, セットする文字 As String)
    Protected MustOverride Sub PropertyChange_T031_A017_工事費名(L001 As Integer, セットする文字 As String)
    Protected MustOverride Sub PropertyChange_T031_A030グループ名(L001 As Integer, セットする文字 As String)

    ''' <summary>
    ''' These hooks receive only the value, so an edit of the same property in any watched row
    ''' reaches the subclass in the same way.
    ''' </summary>
    Protected MustOverride Sub PropertyChange_T031_A035_発注者マスター_階層(セットする文字 As String)
    Protected MustOverride Sub PropertyChange_T031_A036_発注者マスター(セットする文字 As String)
    Protected MustOverride Sub PropertyChange_T031_A037_単価適用日(単価適用日 As Integer)
    Protected MustOverride Sub PropertyChange_T031_A039_単価地区(単価地区 As String)
    Protected MustOverride Sub PropertyChange_T031_D000_歩掛年月日(歩掛年月日 As Date)
    Protected MustOverride Sub PropertyChange_T031_M025_歩掛年月日_履歴(歩掛年月日_履歴 As String)

    Protected MustOverride Sub PropertyChange_T031_A042_計算設定マスター(L001 As Integer, セットする文字 As String)
    Protected MustOverride Sub PropertyChange_T031_M900_計算設定マスター_更新日(L001 As Integer, セットする文字 As String)
    ''' <summary>
    ''' Receives the pattern-name display text, which is either empty or starts with one space.
    ''' </summary>
    Protected MustOverride Sub PropertyChange_T031_A015_単価パターン名(L001 As Integer, セットする文字 As String)
    Protected MustOverride Sub PropertyChange_T031_M900_単価パターン_更新日(L001 As Integer, セットする文字 As String)

    ''' <summary>
    ''' The hierarchy hook gets the 'K' display text, while the five hooks below receive the
    ''' individual fields as stored on the row.
    ''' </summary>
    Protected MustOverride Sub PropertyChange_T031_A044_経費区分マスター_階層(L001 As Integer, セットする文字 As String)
    Protected MustOverride Sub PropertyChange_T031_A006_経費区分マスター_区分(L001 As Integer, 経費区分マスター_区分 As String)
    Protected MustOverride Sub PropertyChange_T031_A007_経費区分マスター_標準ユーザー(L001 As Integer, 経費区分マスター_標準ユーザー As String)
    Protected MustOverride Sub PropertyChange_T031_A008_経費区分マスター_タイプ(L001 As Integer, 経費区分マスター_タイプ As String)
    Protected MustOverride Sub PropertyChange_T031_A001_経費区分マスター_ID(L001 As Integer, 経費区分マスター_ID As String)
    Protected MustOverride Sub PropertyChange_T031_D001_経費区分マスター_対象年月日(対象年月日 As Date)
    Protected MustOverride Sub PropertyChange_T031_D010_経費区分マスター_更新日(更新日 As Date)
    Protected MustOverride Sub PropertyChange_T031_I050_経費区分マスター_更新番号(更新番号 As Integer)

    ''' <summary>
    ''' Receives the raw M900 parameter string when T031_M900_M_予備8 changes; that is the property
    ''' SetT031_M900_計算設定 rewrites during a master copy.
    ''' </summary>
    Protected MustOverride Sub PropertyChange_T031_M900(L001 As Integer, セットする文字 As String)
    Protected MustOverride Function getM900() As String

    Protected MustOverride Sub PropertyChange_T031_単価詳細設定_基礎01_20(単価詳細設定_基礎01_20 As Dictionary(Of Integer, String))
    Protected MustOverride Sub PropertyChange_T031_単価詳細設定_損料01_10(単価詳細設定_損料01_10 As Dictionary(Of Integer, String))

    ''' <summary>
    ''' Called when T031_M900_計算設定 changes, with the whole row.
    ''' </summary>
    Protected MustOverride Sub PropertyChange_T031_計算設定データ(activeRow As Row_T031_設計書_積算)
    Protected MustOverride Sub PropertyChange_T031_M035_予備(activeRow As Row_T031_設計書_積算)
    ''' <summary>
    ''' A pair of codes parsed from the replacement parameter string: 置き換え元コード is the code to be
    ''' replaced and 置き換え先コード its replacement. In this class instances are built only by
    ''' getListパラメータ_コードの置き換え設定, which never adds a pair with a blank side.
    ''' </summary>
    Private Class コードの置き換え設定

        Public Sub New()

        End Sub
        Public Sub New(arg置き換え元コード As String, arg置き換え先コード As String)
            Me.置き換え元コード = arg置き換え元コード
            Me.置き換え先コード = arg置き換え先コード
        End Sub

        Private _置き換え元コード As String
        Public Property 置き換え元コード As String
            Get
                Return _置き換え元コード
            End Get
            Set(value As String)
                _置き換え元コード = value
            End Set
        End Property

        Private _置き換え先コード As String
        Public Property 置き換え先コード As String
            Get
                Return _置き換え先コード
            End Get
            Set(value As String)
                _置き換え先コード = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Returns a state string for the replacement table. ItemPropertyChanged acts on 'T041無し' and
    ''' '全て_計算設定_ID有り' and does nothing for any other value.
    ''' </summary>
    Protected MustOverride Function T041_コード置き換え_Check() As String


    Protected MustOverride Sub T041_コード置き換え_Delete()
    ''' <summary>
    ''' 連番 is the zero-based position of the pair in the parsed list.
    ''' </summary>
    Protected MustOverride Sub T041_コード置き換え_Insert(連番 As Integer, 置き換え元 As String, 置き換え先 As String, M900_計算設定マスター_ID As String, M900_計算設定マスター_更新日 As Date)
#End Region

    ''' <summary>
    ''' Parses the replacement parameter string into code pairs, and returns an empty list for blank
    ''' or whitespace input. The string is split at '|' into records. The attribute-name array that
    ''' ParameterCenter属性名配列 returns for record 0 is reused to read every record, including record 0
    ''' itself. A record is kept only when both its 置き換え元コード and 置き換え先コード values are non-blank, so
    ''' two records where one lacks a target code yield a list of one.
    ''' </summary>
    Private Function getListパラメータ_コードの置き換え設定(argコードの置き換え_パラメータ As String) As List(Of コードの置き換え設定)

        Dim ret置き換え_リスト As New List(Of コードの置き換え設定)

        If String.IsNullOrWhiteSpace(argコードの置き換え_パラメータ) Then
            Return ret置き換え_リスト
        End If

        Dim array_置き換え_パラメータ As String()
        ' Split returns at least one element for a non-empty string, so index 0 below exists; a
        ' string with no '|' yields a single record.
        array_置き換え_パラメータ = Split(argコードの置き換え_パラメータ, "|")

        Dim sk_str As New ObraNex.DalviLin
        Dim get_str置き換え_パラメータ_属性名_配列 As String()
        get_str置き換え_パラメータ_属性名_配列 = sk_str.ParameterCenter属性名配列(array_置き換え_パラメータ(0))

        Dim z As Integer
        For z = 0 To array_置き換え_パラメータ.Count - 1

            sk_str.ParameterCenter値取出(array_置き換え_パラメータ(z), get_str置き換え_パラメータ_属性名_配列)

            Dim get_置き換え_パラメータ_置き換え元 As String
            get_置き換え_パラメータ_置き換え元 = sk_str.ParameterCenter値取出(array_置き換え_パラメータ(z), get_str置き換え_パラメータ_属性名_配列, "置き換え元コード")

            Dim get_置き換え_パラメータ_置き換え先 As String
            get_置き換え_パラメータ_置き換え先 = sk_str.ParameterCenter値取出(array_置き換え_パラメータ(z), get_str置き換え_パラメータ_属性名_配列, "置き換え先コード")

            ' And evaluates both tests. A pair with either side blank is dropped without any
            ' report.
            If Not String.IsNullOrWhiteSpace(get_置き換え_パラメータ_置き換え元) And
               Not String.IsNullOrWhiteSpace(get_置き換え_パラメータ_置き換え先) Then
                ' Pairs keep the order of their records, and ItemPropertyChanged inserts them in
                ' that order.
                ret置き換え_リスト.Add(New コードの置き換え設定(get_置き換え_パラメータ_置き換え元, get_置き換え_パラメータ_置き換え先))
            End If


        Next

        Return ret置き換え_リスト

    End Function
    ''' <summary>
    ''' Abstract persistence operations implemented entirely by subclasses. copy_積算_複数設計書レコード and
    ''' delete_積算_複数設計書レコード are driven by 複数設計書チェック with estimate numbers from 1 up to 積算No最大値.
    ''' </summary>
    Public MustOverride Function save_DataSet() As Boolean

    Friend MustOverride Function copy_積算_複数設計書レコード(コピー元積算No As Integer, コピー先積算No As Integer) As Boolean
    Friend MustOverride Function delete_積算_複数設計書レコード(削除積算No As Integer) As Boolean

    Public MustOverride Function insert_複数設計書レコード(追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean

    ''' <summary>
    ''' Four numbered variants of insert_複数設計書レコード, all taking the target L001, the multi-document
    ''' number and the source row.
    ''' </summary>
    Protected MustOverride Function insert_複数設計書レコード_040(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    Protected MustOverride Function insert_複数設計書レコード_000(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    Protected MustOverride Function insert_複数設計書レコード_042(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
    Protected MustOverride Function insert_複数設計書レコード_043(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean

    Public MustOverride Function delete_複数設計書レコード(複数設計書No_以降削除 As Integer) As Boolean

    Public MustOverride Function update_複数設計書レコード(更新_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean

    Public MustOverride Function Update_再計算フラグ(更新対象積算No As Integer) As Boolean

#Region "SetInstance Method"

    ''' <summary>
    ''' Merges the calculation-setting master's M900 parameter string (str計算設定マスタM900) into the
    ''' row's M900 string, which is passed ByRef so the caller sees the result. Each known key is
    ''' read from both strings with PrmGet. Whenever the two values differ and at least one is
    ''' non-empty, the master value is written over the current one, so a key set only on the row is
    ''' set to the master's empty value. 施工パッケージ設定 is handled differently, and パラメータセンタ設定 is rebuilt
    ''' separately at the end.
    ''' </summary>
    Protected Sub SetT031_M900_計算設定(ByRef strM900 As String, str計算設定マスタM900 As String)

        ''(9)「計算設定マスタ」の「M_予備9」に記録されている値を「設計書積算」テーブルの「M_予備8」の

        Dim sk_str As New ObraNex.DalviLin

        ' The key names are collected first and compared in one loop below. A key missing from
        ' this list is never copied from the master, so a new setting in the master string has to
        ' be added here before it reaches the row.
        Dim ary項目名 As New List(Of String)
        ary項目名.AddRange(New String() {
                                                               "施工Ｐ明細丸め桁",
                                                               "施工Ｐ明細端数処理",
                                                               "施工Ｐ表題端数処理",
                                                               "施工Ｐ表題有効桁数"
                              })

        ary項目名.AddRange(New String() {
                                                               "スクラップ費",
                                                               "支給品費",
                                                               "タイヤ損耗費引継",
                                                               "供用日数割増率"
                              })

        ary項目名.Add("端数処理計算対象")

        ary項目名.Add("施工パッケージ設定")

        ary項目名.AddRange(New String() {
                                                               "単価端数処理_一括区分別",
                                                               "基礎単価端数処理_材料費",
                                                               "基礎単価端数処理_労務費",
                                                               "基礎単価端数処理_経費",
                                                               "基礎単価端数処理_損料単価",
                                                               "基礎単価端数処理_市場単価",
                                                               "基礎単価端数処理_実行単価",
                                                               "損料単価端数処理"
                              })

        ary項目名.Add("土木工事標準単価端数処理")

        ary項目名.Add("単価表明細、補正有り端数処理")

        ary項目名.Add("補正単価端数処理")
        ary項目名.Add("補正単価端数処理_賃料")
        ary項目名.Add("諸雑費行までの合計額")
        ary項目名.Add("諸雑費行「率または端数処理」までの合計額")
        ary項目名.Add("単位当り１円未満")
        ary項目名.Add("官貸費")
        ary項目名.Add("標準単価表表題単位当たり後に端数処理")
        ary項目名.Add("資材単価単位換算端数処理")

        ' Each prefix expands into four keys; for example '工事' gives 工事明細丸め桁, 工事明細端数処理, 工事表題端数処理
        ' and 工事表題有効桁数. The names are built by plain concatenation, so they must match the keys in
        ' the parameter strings exactly.
        Dim ary項目頭 As String() = New String() {"工事",
                                                               "種目",
                                                               "科目",
                                                               "中科目",
                                                               "細目",
                                                               "別紙明細",
                                                               "代価表"
                              }

        For z As Integer = 0 To ary項目頭.Length - 1

            ary項目名.Add(ary項目頭(z) + "明細丸め桁")
            ary項目名.Add(ary項目頭(z) + "明細端数処理")
            ary項目名.Add(ary項目頭(z) + "表題端数処理")
            ary項目名.Add(ary項目頭(z) + "表題有効桁数")

        Next

        ' 数量率 and 単価率 each add a 丸め桁 key and an 端数処理 key, such as 数量率丸め桁.
        Dim ary項目頭_数量率単価率 As String() = New String() {"数量率",
                                                               "単価率"
                              }

        For z As Integer = 0 To ary項目頭_数量率単価率.Length - 1

            ary項目名.Add(ary項目頭_数量率単価率(z) + "丸め桁")
            ary項目名.Add(ary項目頭_数量率単価率(z) + "端数処理")

        Next

        ' These four prefixes also add a 丸め桁 key and an 端数処理 key each, for example 細目明細別紙明細丸め桁.
        Dim ary抽出項与値な As String() = New String() {
                               "細目明細別紙明細",
                               "細目明細代価表",
                               "別紙明細明細代価表",
                               "代価表明細代価表"
                              }

        For z As Integer = 0 To ary抽出項与値な.Length - 1

            ary項目名.Add(ary抽出項与値な(z) + "丸め桁")
            ary項目名.Add(ary抽出項与値な(z) + "端数処理")

        Next

        ' Five prefixes each add an 端数処理 key and an 有効桁数 key, for example 細目表題代価表有効桁数.
        Dim ary項目頭_端数処理_有効桁数 As String() = New String() {"細目表題代価表",
                                                                      "代価表表題代価表",
                                                                      "細目表題未設定",
                                                                      "別紙明細表題未設定",
                                                                      "代価表表題未設定"
                                                                     }

        For z As Integer = 0 To ary項目頭_端数処理_有効桁数.Length - 1

            ary項目名.Add(ary項目頭_端数処理_有効桁数(z) + "端数処理")
            ary項目名.Add(ary項目頭_端数処理_有効桁数(z) + "有効桁数")

        Next

        ' These three add only an 端数処理 key each, such as 細目基礎単価損料単価端数処理.
        Dim ary項目末_端数処理 As String() = New String() {
            "細目基礎単価損料単価",
            "別紙明細基礎単価損料単価",
            "代価表基礎単価損料単価"
            }

        For z As Integer = 0 To ary項目末_端数処理.Length - 1

            ary項目名.Add(ary項目末_端数処理(z) + "端数処理")

        Next

        ' Here the suffix carries its own leading underscore, giving keys like
        ' 直工_内訳表_含右大_N階層_明細端数処理. The next block uses the 内訳 form rather than 内訳表 with the suffix
        ' _表題_有効桁数.
        Dim ary項目頭_明細端数処理 As String() = New String() {
            "直工_内訳表_含右大_N階層",
            "直工_内訳表_左大_N階層",
            "共通仮設費_内訳表_含右大_N階層",
            "共通仮設費_内訳表_左大_N階層"
            }

        For z As Integer = 0 To ary項目頭_明細端数処理.Length - 1

            ary項目名.Add(ary項目頭_明細端数処理(z) + "_明細端数処理")

        Next


        Dim ary項目頭_表題有効桁数 As String() = New String() {
            "直工_内訳_含右大_N階層",
            "直工_内訳_左大_N階層",
            "共通仮設費_内訳_含右大_N階層",
            "共通仮設費_内訳_左大_N階層"
            }

        For z As Integer = 0 To ary項目頭_表題有効桁数.Length - 1

            ary項目名.Add(ary項目頭_表題有効桁数(z) + "_表題_有効桁数")

        Next

        ary項目名.AddRange(New String() {
            "複合単価表算定単位当たり",
            "複合単価表表題端数処理",
            "複合単価表表題有効桁数"
            }
            )

        ary項目名.AddRange(New String() {
            "労務費_配管工_補正率",
            "労務費_配管工_補正端数処理"
            }
            )

        ary項目名.AddRange(New String() {
            "内訳_キーワード指定_表題_合計_端数処理_キーワード",
            "内訳_共通仮設費_キーワード指定_表題_合計_端数処理_キーワード"
            }
            )

        ' At this point the list holds 96 key names. The loop edits strM900 in place, so each
        ' later PrmGet on it reads the string as changed by the earlier keys.
        Dim str計算設定マスタM900項目値 As String
        Dim str現在の項目値 As String

        For Each str項目名 In ary項目名

            If Not String.IsNullOrWhiteSpace(str項目名) Then

                str計算設定マスタM900項目値 = sk_str.PrmGet(str計算設定マスタM900, str項目名)
                str現在の項目値 = sk_str.PrmGet(strM900, str項目名)

                ' When both values are empty there is nothing to merge, so the key is left alone.
                If Not String.IsNullOrEmpty(str計算設定マスタM900項目値) OrElse
                   Not String.IsNullOrEmpty(str現在の項目値) Then

                    ' Select Case True runs the first Case whose condition holds. For 施工パッケージ設定
                    ' with a current value, the exact text '施工パッケージ設定=' plus that value is cut out
                    ' of strM900 with String.Replace, which removes every occurrence and leaves
                    ' the characters around it as they are; the master value is not copied. If the
                    ' current value is empty but the master has one, the second Case copies it
                    ' like any other key.
                    Select Case True

                        Case str項目名 = "施工パッケージ設定" AndAlso
                                Not String.IsNullOrEmpty(str現在の項目値)

                            strM900 = strM900.Replace("施工パッケージ設定=" + str現在の項目値, "")

                        ' Example: with master 工事明細丸め桁 '2' and current '0', PrmSet is given
                        ' '工事明細丸め桁=2' and its result replaces strM900. Equal values are skipped.
                        Case str計算設定マスタM900項目値 <> str現在の項目値
                            strM900 = sk_str.PrmSet(strM900, str項目名 + "=" + str計算設定マスタM900項目値)

                    End Select


                End If

            End If
        Next


        ' パラメータセンタ設定 is not in the key list. It is rebuilt here through ViewModel_パラメータセンタ設定一覧 so
        ' that it reflects the master's 施工パッケージ設定 when the master has no パラメータセンタ設定 of its own.
        Dim str計算設定マスタM900施工パッケージ設定値 As String
        Dim str計算設定マスタM900パラメータセンタ設定値 As String
        Dim str現在のM900パラメータセンタ設定値 As String

        ' These reads happen after the key loop, so the current パラメータセンタ設定 is taken from strM900
        ' as edited by that loop.
        str計算設定マスタM900施工パッケージ設定値 = sk_str.PrmGet(str計算設定マスタM900, "施工パッケージ設定")
        str計算設定マスタM900パラメータセンタ設定値 = sk_str.PrmGet(str計算設定マスタM900, "パラメータセンタ設定")
        str現在のM900パラメータセンタ設定値 = sk_str.PrmGet(strM900, "パラメータセンタ設定")

        Dim viewModel_パラメータセンタ設定一覧 As New ViewModel_パラメータセンタ設定一覧

        ' Loads the master's パラメータセンタ設定, possibly empty, into a fresh view model. The If that
        ' follows loads the master's 施工パッケージ設定 into its child view model only when that パラメータセンタ設定
        ' is empty, the 施工パッケージ設定 is not blank and the child exists.
        viewModel_パラメータセンタ設定一覧.Loadパラメータセンタ設定(str計算設定マスタM900パラメータセンタ設定値)

        ' もし「計算設定マスタ」の「パラメータセンタ設定」の項目値が空欄だったら
        If String.IsNullOrEmpty(str計算設定マスタM900パラメータセンタ設定値) AndAlso
            Not String.IsNullOrWhiteSpace(str計算設定マスタM900施工パッケージ設定値) AndAlso
            viewModel_パラメータセンタ設定一覧.ViewModel_施工パッケージ設定 IsNot Nothing Then

            ' もし「計算設定マスタ」の「施工パッケージ設定」の項目値が空欄以外だったら

            ' 一時的に施工パッケージ設定の値をロードして、施工パッケージ設定値を使ってパラメータセンタ設定をつくり、計算設定マスタの値を上書き
            viewModel_パラメータセンタ設定一覧.ViewModel_施工パッケージ設定.Load施工パッケージ設定(str計算設定マスタM900施工パッケージ設定値)

        End If

        ' 施工パッケージ設定値を使ってパラメータセンタ設定をつくる
        ' 現在（保存する前）のM900とその上の「計算設定マスタ」のM900の値に差異がある場合に対応する

        str計算設定マスタM900パラメータセンタ設定値 = viewModel_パラメータセンタ設定一覧.Get施工パッケージ設定値SaveValue

        ' Before this comparison the master value is replaced by Get施工パッケージ設定値SaveValue. The row's
        ' パラメータセンタ設定 is therefore rewritten whenever that saved value differs from the current
        ' one, including when the saved value is empty and the current one is not.
        If str計算設定マスタM900パラメータセンタ設定値 <> str現在のM900パラメータセンタ設定値 Then

            ' 計算設定マスタから上書きした施工パッケージ設定値を使用して、パラメータセンタ設定も上書き
            strM900 = sk_str.PrmSet(strM900, "パラメータセンタ設定" + "=" + str計算設定マスタM900パラメータセンタ設定値)

        End If

    End Sub


    ''' <summary>
    ''' Copies every calculation setting from a standard master row (T131) onto the estimate row;
    ''' the row is passed ByRef but only its properties are set. Reading a null column of a typed
    ''' DataSet throws, so each column is first checked with its IsXxxNull method. A null becomes
    ''' Nothing on the row, which is null for a reference or nullable property and the default value
    ''' for a plain value type. Any exception is rethrown, and the public caller logs it, so a
    ''' failure part-way leaves only the earlier fields copied.
    ''' </summary>
    Protected Overridable Sub SetT031_設計書_積算From標準計算設定マスタ(drT131 As DataSet_Hyoujyun.T131Row, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)

        Try

            ' Every column below follows the same pattern: test the null flag, assign Nothing on
            ' null, otherwise copy the typed value.
            If drT131.IsS010_率掛処理_PercentNull Then
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = Nothing
            Else
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = drT131.S010_率掛処理_Percent
            End If
            If drT131.IsI052_率掛処理区分Null Then
                rowT031_設計書_積算.T031_I052_率掛処理区分 = Nothing
            Else
                rowT031_設計書_積算.T031_I052_率掛処理区分 = drT131.I052_率掛処理区分
            End If
            If drT131.IsS030_率掛処理_材料Null Then
                rowT031_設計書_積算.T031_S030_率掛処理_材料 = Nothing
            Else
                rowT031_設計書_積算.T031_S030_率掛処理_材料 = drT131.S030_率掛処理_材料
            End If
            If drT131.IsS031_率掛処理_労務費Null Then
                rowT031_設計書_積算.T031_S031_率掛処理_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_S031_率掛処理_労務費 = drT131.S031_率掛処理_労務費
            End If
            If drT131.IsS032_率掛処理_経費Null Then
                rowT031_設計書_積算.T031_S032_率掛処理_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_S032_率掛処理_経費 = drT131.S032_率掛処理_経費
            End If
            If drT131.IsS033_率掛処理_損料Null Then
                rowT031_設計書_積算.T031_S033_率掛処理_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_S033_率掛処理_損料 = drT131.S033_率掛処理_損料
            End If
            If drT131.IsS034_率掛処理_市場単価Null Then
                rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = drT131.S034_率掛処理_市場単価
            End If
            If drT131.IsS035_率掛処理_実行単価Null Then
                rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = drT131.S035_率掛処理_実行単価
            End If
            If drT131.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null Then
                rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = Nothing
            Else
                rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = drT131.L010_明細_直工_内訳表_含右大_N階層_階層数
            End If
            If drT131.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = drT131.I010_明細_直工_内訳表_含右大_N階層_丸め桁
            End If
            If drT131.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null Then
                rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = drT131.I011_明細_直工_内訳表_含右大_階層_端数処理
            End If
            If drT131.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = drT131.I015_明細_直工_内訳表_左大_N階層_丸め桁
            End If
            If drT131.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = drT131.I016_明細_直工_内訳表_左大_N階層_端数処理
            End If
            If drT131.IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = drT131.I061_表題_直工_内訳表_含右大_N階層_端数処理
            End If
            rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
            If drT131.IsI062_表題_直工_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = drT131.I062_表題_直工_内訳表_左大_N階層_端数処理
            End If
            If drT131.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null Then
                rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = Nothing
            Else
                ' The column value is narrowed with CShort, which throws OverflowException outside
                ' -32768 to 32767; the user-master copy does the same.
                rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = CShort(drT131.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数)
            End If
            If drT131.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = drT131.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
            End If
            If drT131.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = drT131.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
            End If
            If drT131.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = drT131.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
            End If
            If drT131.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = drT131.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理
            End If
            If drT131.IsI063_表題_共通仮設費_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = drT131.I063_表題_共通仮設費_含右大_N階層_端数処理
            End If
            If drT131.IsI064_表題_共通仮設費_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = drT131.I064_表題_共通仮設費_左大_N階層_端数処理
            End If
            If drT131.IsI030_明細_特別単価表_丸め桁Null Then
                rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = drT131.I030_明細_特別単価表_丸め桁
            End If
            If drT131.IsI031_明細_特別単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = drT131.I031_明細_特別単価表_端数処理
            End If
            If drT131.IsI032_表題_特別単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = drT131.I032_表題_特別単価表_端数処理
            End If
            If drT131.IsI033_表題_特別単価表_有効桁数Null Then
                rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = drT131.I033_表題_特別単価表_有効桁数
            End If
            If drT131.IsI070_単価表_明細数量端数処理強制_単価表Null Then
                rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = Nothing
            Else
                rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = drT131.I070_単価表_明細数量端数処理強制_単価表
            End If
            If drT131.IsI071_単価表_明細数量端数処理強制_機械運転Null Then
                rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = Nothing
            Else
                rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = drT131.I071_単価表_明細数量端数処理強制_機械運転
            End If
            If drT131.IsI072_単価表_明細数量端数処理強制_基礎単価_材料費Null Then
                rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = Nothing
            Else
                rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = drT131.I072_単価表_明細数量端数処理強制_基礎単価_材料費
            End If
            If drT131.IsI073_単価表_明細数量端数処理強制_基礎単価_労務費Null Then
                rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = drT131.I073_単価表_明細数量端数処理強制_基礎単価_労務費
            End If
            If drT131.IsI074_単価表_明細数量端数処理強制_基礎単価_経費Null Then
                rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = drT131.I074_単価表_明細数量端数処理強制_基礎単価_経費
            End If
            If drT131.IsI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null Then
                rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = drT131.I075_単価表_明細数量端数処理強制_基礎単価_損料単価
            End If
            If drT131.IsI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null Then
                rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = drT131.I076_単価表_明細数量端数処理強制_基礎単価_市場単価
            End If
            If drT131.IsI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null Then
                rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = drT131.I077_単価表_明細数量端数処理強制_基礎単価_実行単価
            End If
            If drT131.IsI078_単価表_明細数量端数処理強制_損料単価Null Then
                rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = drT131.I078_単価表_明細数量端数処理強制_損料単価
            End If
            If drT131.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null Then
                rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = Nothing
            Else
                rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = drT131.
                                A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
            End If
            If drT131.IsA021_単価表_明細数量端数処理2_機械運転Null Then
                rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = Nothing
            Else
                rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = drT131.A021_単価表_明細数量端数処理2_機械運転
            End If
            If drT131.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null Then
                rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = Nothing
            Else
                rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = drT131.A022_単価表_明細数量端数処理3_基礎単価_材料費
            End If
            If drT131.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null Then
                rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = Nothing
            Else
                rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = drT131.A023_単価表_明細数量端数処理4_基礎単価_労務
            End If
            If drT131.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null Then
                rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = drT131.A024_単価表_明細数量端数処理5_基礎単価_経費
            End If
            If drT131.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null Then
                rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = drT131.A025_単価表_明細数量端数処理6_基礎単価_損料単価
            End If
            If drT131.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null Then
                rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = drT131.
                                A026_単価表_明細数量端数処理7_基礎単価_市場単価
            End If
            If drT131.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null Then
                rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = drT131.
                                A027_単価表_明細数量端数処理8_基礎単価_実行単価
            End If
            If drT131.IsA028_単価表_明細数量端数処理9_損料単価Null Then
                rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = drT131.A028_単価表_明細数量端数処理9_損料単価
            End If
            If drT131.IsI020_明細_標準単価表_丸め桁Null Then
                rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = drT131.I020_明細_標準単価表_丸め桁
            End If
            If drT131.IsI021_明細_標準単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = drT131.I021_明細_標準単価表_端数処理
            End If
            If drT131.IsI022_表題_標準単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = drT131.I022_表題_標準単価表_端数処理
            End If
            If drT131.IsI023_表題_標準単価表_有効桁数Null Then
                rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = drT131.I023_表題_標準単価表_有効桁数
            End If
            rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
            If drT131.IsI040_明細_機械運転_丸め桁Null Then
                rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = drT131.I040_明細_機械運転_丸め桁
            End If
            If drT131.IsI041_明細_機械運転_端数処理Null Then
                rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = drT131.I041_明細_機械運転_端数処理
            End If
            If drT131.IsI042_表題_機械運転_端数処理Null Then
                rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = drT131.I042_表題_機械運転_端数処理
            End If
            If drT131.IsI043_表題_機械運転_有効桁数Null Then
                rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = drT131.I043_表題_機械運転_有効桁数
            End If
            If drT131.IsA030_機械運転_明細数量端数処理1_損料Null Then
                rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = drT131.
                                A030_機械運転_明細数量端数処理1_損料
            End If
            If drT131.IsA031_機械運転_明細数量端数処理2_燃料Null Then
                rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = Nothing
            Else
                rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = drT131.
                                A031_機械運転_明細数量端数処理2_燃料
            End If
            If drT131.IsA032_機械運転_明細数量端数処理3_損耗費Null Then
                rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = Nothing
            Else
                rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = drT131.
                                A032_機械運転_明細数量端数処理3_損耗費
            End If
            If drT131.IsA033_機械運転_明細数量端数処理4_賃料Null Then
                rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = Nothing
            Else
                rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = drT131.A033_機械運転_明細数量端数処理4_賃料
            End If
            If drT131.IsA034_機械運転_明細数量端数処理5_労務費Null Then
                rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = drT131.A034_機械運転_明細数量端数処理5_労務費
            End If
            If drT131.IsI080_機械運転_明細数量端数処理強制_損料Null Then
                rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = drT131.I080_機械運転_明細数量端数処理強制_損料
            End If
            If drT131.IsI081_機械運転_明細数量端数処理強制_燃料Null Then
                rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = Nothing
            Else
                rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = drT131.I081_機械運転_明細数量端数処理強制_燃料
            End If
            If drT131.IsI082_機械運転_明細数量端数処理強制_損耗費Null Then
                rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = Nothing
            Else
                rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = drT131.
                                I082_機械運転_明細数量端数処理強制_損耗費
            End If
            If drT131.IsI083_機械運転_明細数量端数処理強制_賃料Null Then
                rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = Nothing
            Else
                rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = drT131.
                                I083_機械運転_明細数量端数処理強制_賃料
            End If
            If drT131.IsI084_機械運転_明細数量端数処理強制_労務費Null Then
                rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = drT131.
                                I084_機械運転_明細数量端数処理強制_労務費
            End If
            ' The T131 column I085_I_予備2 feeds T031_I085_諸雑費端数処理_合計金額1円の桁を0円に; the user-master
            ' copy fills the same row property from I085_I_予備9.
            If drT131.IsI085_I_予備2Null Then
                rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = Nothing
            Else
                rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = drT131.
                                I085_I_予備2
            End If
            If drT131.IsM010_基礎単価_賃料地域補正Null Then
                rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = drT131.M010_基礎単価_賃料地域補正
            End If
            If drT131.IsM011_基礎単価_亜熱帯補正Null Then
                rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = drT131.M011_基礎単価_亜熱帯補正
            End If
            If drT131.IsM012_基礎単価_冬期補正Null Then
                rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = drT131.M012_基礎単価_冬期補正
            End If
            If drT131.IsM013_基礎単価_通勤補正Null Then
                rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = drT131.M013_基礎単価_通勤補正
            End If
            If drT131.IsM014_基礎単価_機械賃貸長期割引Null Then
                rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = Nothing
            Else
                rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = drT131.
                                M014_基礎単価_機械賃貸長期割引
            End If
            ' I089_I_予備6 feeds T031_I089_I_予備1 here; the user-master copy reads I089_I_予備13.
            If drT131.IsI089_I_予備6Null Then
                rowT031_設計書_積算.T031_I089_I_予備1 = Nothing
            Else
                rowT031_設計書_積算.T031_I089_I_予備1 = drT131.I089_I_予備6
            End If
            If drT131.IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull Then
                rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = Nothing
            Else
                rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = drT131.
                                I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
            End If
            If drT131.IsM020_損料単価_風浪海域補正Null Then
                rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = drT131.
                                M020_損料単価_風浪海域補正
            End If
            If drT131.IsM021_損料単価_豪雪補正Null Then
                rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = drT131.M021_損料単価_豪雪補正
            End If
            ' M022_M_予備2 feeds T031_M022_損料単価_被災地補正 in both master copies.
            If drT131.IsM022_M_予備2Null Then
                rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = drT131.M022_M_予備2
            End If
            rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
            If drT131.IsS020_労務補正_時間外Null Then
                rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
            Else
                rowT031_設計書_積算.T031_S020_労務補正_時間外 = drT131.S020_労務補正_時間外
            End If
            If drT131.IsS021_労務補正_深夜Null Then
                rowT031_設計書_積算.T031_S021_労務補正_深夜 = Nothing
            Else
                rowT031_設計書_積算.T031_S021_労務補正_深夜 = drT131.S021_労務補正_深夜
            End If
            If drT131.IsS022_労務補正_休日Null Then
                rowT031_設計書_積算.T031_S022_労務補正_休日 = Nothing
            Else
                rowT031_設計書_積算.T031_S022_労務補正_休日 = drT131.S022_労務補正_休日
            End If
            If drT131.IsM033_労務費一括割増Null Then
                rowT031_設計書_積算.T031_M033_労務費一括割増 = Nothing
            Else
                rowT031_設計書_積算.T031_M033_労務費一括割増 = drT131.M033_労務費一括割増
            End If
            rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
            ' A038_A_予備5 feeds T031_A038_労務補正の端数処理 in both master copies.
            If drT131.IsA038_A_予備5Null Then
                rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_A038_労務補正の端数処理 = drT131.A038_A_予備5
            End If
            rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
            If drT131.IsM030_機械運転_港湾船舶供用ランクNull Then
                rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
            Else
                rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = drT131.
                                M030_機械運転_港湾船舶供用ランク
            End If
            rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
            If drT131.IsI060_単価表_歩掛_項目値Null Then
                rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
            Else
                rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = drT131.I060_単価表_歩掛_項目値
            End If
            ' The standard master's A016_予備_子設計書基本情報_事業名称 column feeds
            ' T031_A016_県別仕様区分_子設計書基本情報_事業名称; the user master reads a column named like the row
            ' property.
            If drT131.IsA016_予備_子設計書基本情報_事業名称Null Then
                rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = Nothing
            Else
                rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = drT131.
                                A016_予備_子設計書基本情報_事業名称
            End If

            ' M900 is merged, not copied. SetT031_M900_計算設定 receives the row's T031_M900_M_予備8
            ' ByRef, and because that is a property, VB writes the merged string back through its
            ' setter after the call. A null master string is passed as empty, so every key the row
            ' holds is compared against an empty master value.
            If drT131.IsM900_M_予備9Null Then
                SetT031_M900_計算設定(rowT031_設計書_積算.T031_M900_M_予備8, "")
            Else
                SetT031_M900_計算設定(rowT031_設計書_積算.T031_M900_M_予備8, drT131.M900_M_予備9)
            End If
            ' A018_予備_子設計書基本情報_工事名称2 feeds T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 in both master
            ' copies.
            If drT131.IsA018_予備_子設計書基本情報_工事名称2Null Then
                rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = Nothing
            Else
                rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 =
                                drT131.A018_予備_子設計書基本情報_工事名称2
            End If
            If drT131.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null Then
                rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = Nothing
            Else
                rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = drT131.
                                A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
            End If
            If drT131.IsI066_諸雑費端数処理Null Then
                rowT031_設計書_積算.T031_I066_諸雑費端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I066_諸雑費端数処理 = drT131.I066_諸雑費端数処理
            End If
            ' I056_I_予備2 feeds T031_I056_マイナス金額端数処理 and, next, M031_M_予備6 feeds T031_M031_端数処理_集計,
            ' in both master copies.
            If drT131.IsI056_I_予備2Null Then
                rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = drT131.I056_I_予備2
            End If
            If drT131.IsM031_M_予備6Null Then
                rowT031_設計書_積算.T031_M031_端数処理_集計 = Nothing
            Else
                rowT031_設計書_積算.T031_M031_端数処理_集計 = drT131.M031_M_予備6
            End If
            ' M035_M_予備8 feeds T031_M035_M_予備7. Unlike the other fields, a null becomes an empty
            ' string rather than Nothing. When the row is in a watched collection and reports the
            ' change, it reaches PropertyChange_T031_M035_予備 through ItemPropertyChanged.
            If drT131.IsM035_M_予備8Null Then
                rowT031_設計書_積算.T031_M035_M_予備7 = ""
            Else
                rowT031_設計書_積算.T031_M035_M_予備7 = drT131.M035_M_予備8
            End If

        Catch ex As Exception

            ' Throw without an argument passes the exception on with its stack trace from the
            ' first throw.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Entry point for applying a chosen calculation-setting master. It records the master's ID and
    ''' standard-user flag on the row, then loads the matching master row and copies its settings. A
    ''' flag of '0' selects the standard data set (table T131), and any other value the user data
    ''' set (table T231). Exceptions, including those rethrown by the copy helpers, are logged as
    ''' warnings and not passed on, so the caller cannot tell success from failure.
    ''' </summary>
    Public Overridable Sub SetT031_設計書_積算From計算設定マスタ(計算設定マスタ As Row_KeisanSetteiMaster, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)

        Try

            ' A Nothing master leaves the row untouched; Exit Sub inside the Try simply returns.
            If 計算設定マスタ Is Nothing Then Exit Sub

            Dim intL001 As Integer
            ' The lookup key is the master's 設計書No parsed as an Integer. If it is not a number,
            ' TryParse leaves intL001 at 0 and the lookup uses 0.
            Integer.TryParse(計算設定マスタ.Row_T030_設計書.設計書No, intL001)

            rowT031_設計書_積算.T031_A042_計算設定マスター_ID = 計算設定マスタ.ID
            rowT031_設計書_積算.T031_A042_計算設定マスター_標準ユーザー = 計算設定マスタ.HyoujyunUser

            ' The flag is compared with the string '0', so a flag of Nothing or '' goes to the
            ' user branch.
            If 計算設定マスタ.HyoujyunUser = "0" Then

                Dim cDataManager_Hyoujyun As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
                Dim ds_hyoujyun As DataSet_Hyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)

                ' The shared data set comes from the property bag, and T131 is filled only when it
                ' has no rows, so later calls reuse the rows already loaded. If the key is
                ' missing, ds_hyoujyun is Nothing and the resulting exception is caught and logged
                ' below.
                If ds_hyoujyun.T131.Count = 0 Then
                    cDataManager_Hyoujyun.T131_Fill(ds_hyoujyun)
                End If

                Dim drT131 As DataSet_Hyoujyun.T131Row
                ' The lookup uses intL001 and 0 as keys and supplies the found row through drT131.
                ' When it reports False, nothing beyond the ID and flag is copied.
                If cDataManager_Hyoujyun.GetRow_T131_L000_L001(ds_hyoujyun, drT131, intL001, 0) Then

                    ' The keyword is copied only when the master has one. A null keyword keeps the
                    ' row's existing keyword, whereas the other fields are set to Nothing.
                    If Not drT131.IsA043_A_予備10Null Then
                        rowT031_設計書_積算.T031_A043_計算設定マスター_キーワード = drT131.A043_A_予備10
                    End If

                    ' Settings are copied through the Overridable standard-master copy, which a
                    ' subclass can replace.
                    SetT031_設計書_積算From標準計算設定マスタ(drT131, rowT031_設計書_積算)

                End If

            Else

                ' Same sequence against the user data set: fill T231 once, look up by intL001 and
                ' 0, copy the keyword when present, then copy all settings. A missing data set is
                ' logged the same way.
                Dim cDataManager_User As New DataManager_User(Global_Variable.CS_User)
                Dim ds_user As DataSet_User = TryCast(Application.Current.Properties("dataset_user"), DataSet_User)

                If ds_user.T231.Count = 0 Then
                    cDataManager_User.T231_Fill(ds_user)
                End If

                Dim drT231 As DataSet_User.T231Row

                If cDataManager_User.GetRow_T231_L000_L001(ds_user, drT231, intL001, 0) Then

                    If Not drT231.IsA043_A_予備10Null Then
                        rowT031_設計書_積算.T031_A043_計算設定マスター_キーワード = drT231.A043_A_予備10
                    End If

                    ' Delegates to the Overridable user-master copy.
                    SetT031_設計書_積算Fromユーザー計算設定マスタ(drT231, rowT031_設計書_積算)

                End If

            End If

        Catch ex As Exception

            ' Only the exception message is logged, with event ID 1 at Warning level in both logs;
            ' the row keeps whatever was assigned before the failure.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    ''' <summary>
    ''' Copies a user master row (T231) onto the estimate row field by field, with the same null
    ''' handling and rethrow as the standard copy; only a few source column names differ, noted
    ''' below. A field added to one copy is not taken from the other master unless it is added there
    ''' too.
    ''' </summary>
    Protected Overridable Sub SetT031_設計書_積算Fromユーザー計算設定マスタ(drT231 As DataSet_User.T231Row, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)

        Try

            ' Same per-column pattern as the standard copy: null flag first, Nothing on null,
            ' otherwise the typed value.
            If drT231.IsS010_率掛処理_PercentNull Then
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = Nothing
            Else
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = drT231.S010_率掛処理_Percent
            End If
            If drT231.IsI052_率掛処理区分Null Then
                rowT031_設計書_積算.T031_I052_率掛処理区分 = Nothing
            Else
                rowT031_設計書_積算.T031_I052_率掛処理区分 = drT231.I052_率掛処理区分
            End If
            If drT231.IsS030_率掛処理_材料Null Then
                rowT031_設計書_積算.T031_S030_率掛処理_材料 = Nothing
            Else
                rowT031_設計書_積算.T031_S030_率掛処理_材料 = drT231.S030_率掛処理_材料
            End If
            If drT231.IsS031_率掛処理_労務費Null Then
                rowT031_設計書_積算.T031_S031_率掛処理_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_S031_率掛処理_労務費 = drT231.S031_率掛処理_労務費
            End If
            If drT231.IsS032_率掛処理_経費Null Then
                rowT031_設計書_積算.T031_S032_率掛処理_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_S032_率掛処理_経費 = drT231.S032_率掛処理_経費
            End If
            If drT231.IsS033_率掛処理_損料Null Then
                rowT031_設計書_積算.T031_S033_率掛処理_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_S033_率掛処理_損料 = drT231.S033_率掛処理_損料
            End If
            If drT231.IsS034_率掛処理_市場単価Null Then
                rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = drT231.S034_率掛処理_市場単価
            End If
            If drT231.IsS035_率掛処理_実行単価Null Then
                rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = drT231.S035_率掛処理_実行単価
            End If
            If drT231.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null Then
                rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = Nothing
            Else
                rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = drT231.L010_明細_直工_内訳表_含右大_N階層_階層数
            End If
            If drT231.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = drT231.I010_明細_直工_内訳表_含右大_N階層_丸め桁
            End If
            If drT231.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null Then
                rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = drT231.I011_明細_直工_内訳表_含右大_階層_端数処理
            End If
            If drT231.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = drT231.I015_明細_直工_内訳表_左大_N階層_丸め桁
            End If
            If drT231.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = drT231.I016_明細_直工_内訳表_左大_N階層_端数処理
            End If
            If drT231.IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = drT231.I061_表題_直工_内訳表_含右大_N階層_端数処理
            End If
            rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
            If drT231.IsI062_表題_直工_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = drT231.I062_表題_直工_内訳表_左大_N階層_端数処理
            End If
            If drT231.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null Then
                rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = Nothing
            Else
                ' Same CShort narrowing as the standard copy. A value outside the Short range
                ' throws, is rethrown, and is then logged by the caller.
                rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = CShort(drT231.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数)
            End If
            If drT231.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = drT231.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
            End If
            If drT231.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = drT231.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
            End If
            If drT231.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = drT231.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
            End If
            If drT231.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = drT231.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理
            End If
            If drT231.IsI063_表題_共通仮設費_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = drT231.I063_表題_共通仮設費_含右大_N階層_端数処理
            End If
            If drT231.IsI064_表題_共通仮設費_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = drT231.I064_表題_共通仮設費_左大_N階層_端数処理
            End If
            If drT231.IsI030_明細_特別単価表_丸め桁Null Then
                rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = drT231.I030_明細_特別単価表_丸め桁
            End If
            If drT231.IsI031_明細_特別単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = drT231.I031_明細_特別単価表_端数処理
            End If
            If drT231.IsI032_表題_特別単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = drT231.I032_表題_特別単価表_端数処理
            End If
            If drT231.IsI033_表題_特別単価表_有効桁数Null Then
                rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = drT231.I033_表題_特別単価表_有効桁数
            End If
            If drT231.IsI070_単価表_明細数量端数処理強制_単価表Null Then
                rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = Nothing
            Else
                rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = drT231.I070_単価表_明細数量端数処理強制_単価表
            End If
            If drT231.IsI071_単価表_明細数量端数処理強制_機械運転Null Then
                rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = Nothing
            Else
                rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = drT231.I071_単価表_明細数量端数処理強制_機械運転
            End If
            If drT231.IsI072_単価表_明細数量端数処理強制_基礎単価_材料費Null Then
                rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = Nothing
            Else
                rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = drT231.I072_単価表_明細数量端数処理強制_基礎単価_材料費
            End If
            If drT231.IsI073_単価表_明細数量端数処理強制_基礎単価_労務費Null Then
                rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = drT231.I073_単価表_明細数量端数処理強制_基礎単価_労務費
            End If
            If drT231.IsI074_単価表_明細数量端数処理強制_基礎単価_経費Null Then
                rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = drT231.I074_単価表_明細数量端数処理強制_基礎単価_経費
            End If
            If drT231.IsI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null Then
                rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = drT231.I075_単価表_明細数量端数処理強制_基礎単価_損料単価
            End If
            If drT231.IsI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null Then
                rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = drT231.I076_単価表_明細数量端数処理強制_基礎単価_市場単価
            End If
            If drT231.IsI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null Then
                rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = drT231.I077_単価表_明細数量端数処理強制_基礎単価_実行単価
            End If
            If drT231.IsI078_単価表_明細数量端数処理強制_損料単価Null Then
                rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = drT231.I078_単価表_明細数量端数処理強制_損料単価
            End If
            If drT231.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null Then
                rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = Nothing
            Else
                rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = drT231.
                                A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
            End If
            If drT231.IsA021_単価表_明細数量端数処理2_機械運転Null Then
                rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = Nothing
            Else
                rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = drT231.A021_単価表_明細数量端数処理2_機械運転
            End If
            If drT231.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null Then
                rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = Nothing
            Else
                rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = drT231.A022_単価表_明細数量端数処理3_基礎単価_材料費
            End If
            If drT231.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null Then
                rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = Nothing
            Else
                rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = drT231.A023_単価表_明細数量端数処理4_基礎単価_労務
            End If
            If drT231.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null Then
                rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = drT231.A024_単価表_明細数量端数処理5_基礎単価_経費
            End If
            If drT231.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null Then
                rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = drT231.A025_単価表_明細数量端数処理6_基礎単価_損料単価
            End If
            If drT231.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null Then
                rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = drT231.
                                A026_単価表_明細数量端数処理7_基礎単価_市場単価
            End If
            If drT231.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null Then
                rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = drT231.
                                A027_単価表_明細数量端数処理8_基礎単価_実行単価
            End If
            If drT231.IsA028_単価表_明細数量端数処理9_損料単価Null Then
                rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = drT231.A028_単価表_明細数量端数処理9_損料単価
            End If
            If drT231.IsI020_明細_標準単価表_丸め桁Null Then
                rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = drT231.I020_明細_標準単価表_丸め桁
            End If
            If drT231.IsI021_明細_標準単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = drT231.I021_明細_標準単価表_端数処理
            End If
            If drT231.IsI022_表題_標準単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = drT231.I022_表題_標準単価表_端数処理
            End If
            If drT231.IsI023_表題_標準単価表_有効桁数Null Then
                rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = drT231.I023_表題_標準単価表_有効桁数
            End If
            rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
            If drT231.IsI040_明細_機械運転_丸め桁Null Then
                rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = drT231.I040_明細_機械運転_丸め桁
            End If
            If drT231.IsI041_明細_機械運転_端数処理Null Then
                rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = drT231.I041_明細_機械運転_端数処理
            End If
            If drT231.IsI042_表題_機械運転_端数処理Null Then
                rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = drT231.I042_表題_機械運転_端数処理
            End If
            If drT231.IsI043_表題_機械運転_有効桁数Null Then
                rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = drT231.I043_表題_機械運転_有効桁数
            End If
            If drT231.IsA030_機械運転_明細数量端数処理1_損料Null Then
                rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = drT231.
                                A030_機械運転_明細数量端数処理1_損料
            End If
            If drT231.IsA031_機械運転_明細数量端数処理2_燃料Null Then
                rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = Nothing
            Else
                rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = drT231.
                                A031_機械運転_明細数量端数処理2_燃料
            End If
            If drT231.IsA032_機械運転_明細数量端数処理3_損耗費Null Then
                rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = Nothing
            Else
                rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = drT231.
                                A032_機械運転_明細数量端数処理3_損耗費
            End If
            If drT231.IsA033_機械運転_明細数量端数処理4_賃料Null Then
                rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = Nothing
            Else
                rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = drT231.A033_機械運転_明細数量端数処理4_賃料
            End If
            If drT231.IsA034_機械運転_明細数量端数処理5_労務費Null Then
                rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = drT231.A034_機械運転_明細数量端数処理5_労務費
            End If
            If drT231.IsI080_機械運転_明細数量端数処理強制_損料Null Then
                rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = drT231.I080_機械運転_明細数量端数処理強制_損料
            End If
            If drT231.IsI081_機械運転_明細数量端数処理強制_燃料Null Then
                rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = Nothing
            Else
                rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = drT231.I081_機械運転_明細数量端数処理強制_燃料
            End If
            If drT231.IsI082_機械運転_明細数量端数処理強制_損耗費Null Then
                rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = Nothing
            Else
                rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = drT231.
                                I082_機械運転_明細数量端数処理強制_損耗費
            End If
            If drT231.IsI083_機械運転_明細数量端数処理強制_賃料Null Then
                rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = Nothing
            Else
                rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = drT231.
                                I083_機械運転_明細数量端数処理強制_賃料
            End If
            If drT231.IsI084_機械運転_明細数量端数処理強制_労務費Null Then
                rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = drT231.
                                I084_機械運転_明細数量端数処理強制_労務費
            End If
            ' The user-master column I085_I_予備9 feeds the row's I085 property, where the standard
            ' master uses I085_I_予備2.
            If drT231.IsI085_I_予備9Null Then
                rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = Nothing
            Else
                rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = drT231.
                                I085_I_予備9
            End If
            If drT231.IsM010_基礎単価_賃料地域補正Null Then
                rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = drT231.M010_基礎単価_賃料地域補正
            End If
            If drT231.IsM011_基礎単価_亜熱帯補正Null Then
                rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = drT231.M011_基礎単価_亜熱帯補正
            End If
            If drT231.IsM012_基礎単価_冬期補正Null Then
                rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = drT231.M012_基礎単価_冬期補正
            End If
            If drT231.IsM013_基礎単価_通勤補正Null Then
                rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = drT231.M013_基礎単価_通勤補正
            End If
            If drT231.IsM014_基礎単価_機械賃貸長期割引Null Then
                rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = Nothing
            Else
                rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = drT231.M014_基礎単価_機械賃貸長期割引
            End If
            ' I089_I_予備13 here, I089_I_予備6 in the standard copy.
            If drT231.IsI089_I_予備13Null Then
                rowT031_設計書_積算.T031_I089_I_予備1 = Nothing
            Else
                rowT031_設計書_積算.T031_I089_I_予備1 = drT231.I089_I_予備13
            End If
            If drT231.IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull Then
                rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = Nothing
            Else
                rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = drT231.
                                I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
            End If
            If drT231.IsM020_損料単価_風浪海域補正Null Then
                rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = drT231.M020_損料単価_風浪海域補正
            End If
            If drT231.IsM021_損料単価_豪雪補正Null Then
                rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = drT231.M021_損料単価_豪雪補正
            End If
            If drT231.IsM022_M_予備2Null Then
                rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = drT231.M022_M_予備2
            End If
            rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
            If drT231.IsS020_労務補正_時間外Null Then
                rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
            Else
                rowT031_設計書_積算.T031_S020_労務補正_時間外 = drT231.S020_労務補正_時間外
            End If
            If drT231.IsS021_労務補正_深夜Null Then
                rowT031_設計書_積算.T031_S021_労務補正_深夜 = Nothing
            Else
                rowT031_設計書_積算.T031_S021_労務補正_深夜 = drT231.S021_労務補正_深夜
            End If
            If drT231.IsS022_労務補正_休日Null Then
                rowT031_設計書_積算.T031_S022_労務補正_休日 = Nothing
            Else
                rowT031_設計書_積算.T031_S022_労務補正_休日 = drT231.S022_労務補正_休日
            End If
            If drT231.IsM033_労務費一括割増Null Then
                rowT031_設計書_積算.T031_M033_労務費一括割増 = Nothing
            Else
                rowT031_設計書_積算.T031_M033_労務費一括割増 = drT231.M033_労務費一括割増
            End If
            rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
            If drT231.IsA038_A_予備5Null Then
                rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_A038_労務補正の端数処理 = drT231.A038_A_予備5
            End If
            rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
            If drT231.IsM030_機械運転_港湾船舶供用ランクNull Then
                rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
            Else
                rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = drT231.
                                M030_機械運転_港湾船舶供用ランク
            End If
            rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
            If drT231.IsI060_単価表_歩掛_項目値Null Then
                rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
            Else
                rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = drT231.I060_単価表_歩掛_項目値
            End If
            ' Here the A016 column name matches the row property, while the standard copy reads
            ' A016_予備_子設計書基本情報_事業名称.
            If drT231.IsA016_県別仕様区分_子設計書基本情報_事業名称Null Then
                rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = Nothing
            Else
                rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = drT231.A016_県別仕様区分_子設計書基本情報_事業名称
            End If

            ' Same M900 merge as in the standard copy; a null master string is merged as empty.
            If drT231.IsM900_M_予備9Null Then
                SetT031_M900_計算設定(rowT031_設計書_積算.T031_M900_M_予備8, "")
            Else
                SetT031_M900_計算設定(rowT031_設計書_積算.T031_M900_M_予備8, drT231.M900_M_予備9)
            End If
            If drT231.IsA018_予備_子設計書基本情報_工事名称2Null Then
                rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = Nothing
            Else
                rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 =
                                drT231.A018_予備_子設計書基本情報_工事名称2
            End If
            If drT231.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null Then
                rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = Nothing
            Else
                rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = drT231.
                                A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
            End If
            If drT231.IsI066_諸雑費端数処理Null Then
                rowT031_設計書_積算.T031_I066_諸雑費端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I066_諸雑費端数処理 = drT231.I066_諸雑費端数処理
            End If
            If drT231.IsI056_I_予備2Null Then
                rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = drT231.I056_I_予備2
            End If
            If drT231.IsM031_M_予備6Null Then
                rowT031_設計書_積算.T031_M031_端数処理_集計 = Nothing
            Else
                rowT031_設計書_積算.T031_M031_端数処理_集計 = drT231.M031_M_予備6
            End If
            ' A null becomes an empty string here too, as in the standard copy.
            If drT231.IsM035_M_予備8Null Then
                rowT031_設計書_積算.T031_M035_M_予備7 = ""
            Else
                rowT031_設計書_積算.T031_M035_M_予備7 = drT231.M035_M_予備8
            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Copies the six expense-category master fields onto the row with no null checks, assigning
    ''' values as given. A Nothing master throws NullReferenceException, which is rethrown to the
    ''' caller. The hierarchy pair feeds the 'K' display text, and each of the other four fields has
    ''' its own hook in ItemPropertyChanged.
    ''' </summary>
    Public Overridable Sub SetT031_設計書_積算From経費区分マスタ(経費区分マスタ As Row_KeihikubunMaster, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)

        Try

            rowT031_設計書_積算.T031_A044_経費区分マスター_階層標準ユーザー = 経費区分マスタ.Kaisou_HyoujyunUser
            rowT031_設計書_積算.T031_A044_経費区分マスター_階層ID = 経費区分マスタ.Kaisou_ID
            rowT031_設計書_積算.T031_A006_経費区分マスター_区分 = 経費区分マスタ.Kubun
            rowT031_設計書_積算.T031_A007_経費区分マスター_標準ユーザー = 経費区分マスタ.HyoujyunUser
            rowT031_設計書_積算.T031_A008_経費区分マスター_タイプ = 経費区分マスタ.Type
            rowT031_設計書_積算.T031_A001_経費区分マスター_ID = 経費区分マスタ.ID

        Catch ex As Exception

            Throw

        End Try

    End Sub

#End Region

#Region "IDisposable Support"

    ''' <summary>
    ''' Standard dispose pattern. There is nothing to release, so it only records that disposal
    ''' happened, and later calls just set the flag again.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then

            If disposing Then
                ' Dispose other state (managed objects)

            End If
        End If
        disposedValue = True
    End Sub

    ''' <summary>
    ''' Set by the first Dispose call and never cleared.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' Calls the overridable Dispose(True) so subclasses can release their own state, then
    ''' suppresses finalization; this class declares no finalizer itself.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub

#End Region

End Class
