' Provides an abstract view model for one design document's header row and its child estimate view
' model, leaving all storage work to derived classes through MustOverride hooks. The constructor
' creates the header row and obtains the child via childViewModel_New. Fill_And_SetInstance then
' loads the dataset, copies it into the row, and loads the child, in that order. Each
' PropertyChanged event from the row is routed to a matching PropertyChange_ hook. Form-pattern
' and M900 fields are first rebuilt into serialized strings built from getM015 or getM900.
' Estimate creation, cloning and removal call the dataset hook first and change the in-memory
' estimate list only when that hook succeeds.
Imports System.Data
Imports System.ComponentModel
Imports System.Windows
Imports FenleTra
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkLog
Imports DalvoNor.Model


Public MustInherit Class ViewModel_T030_設計書
    Implements IDisposable
    ''' <summary>
    ''' These three fields are read from Application.Current.Properties when the instance is
    ''' created, so "eventlog", "filelog" and "variable" must be stored there first; TryCast leaves
    ''' a field Nothing if its entry is missing or of another type.
    ''' </summary>
    Protected myEventlog As SKEventLog = TryCast(Application.Current.Properties("eventlog"), SKEventLog)
    Protected myFilelog As SKFileLog = TryCast(Application.Current.Properties("filelog"), SKFileLog)
    Protected Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)
    ''' <summary>
    ''' WithEvents makes the Handles clause of the PropertyChanged handler below bind to whichever
    ''' row is currently assigned here, including one assigned after construction.
    ''' </summary>
    Public WithEvents _T030_設計書 As Row_T030_設計書
    ''' <summary>
    ''' Created in the constructor through childViewModel_New; new積算, clone積算 and remove積算 edit its
    ''' lstT031_設計書_積算 list, and Dispose disposes it.
    ''' </summary>
    Public Property childViewModel_T031_設計書_積算 As ViewModel_T031_設計書_積算
    Protected Const _設計書のサイズが大きい場合のメッセージ As String = "メモリ不足の為、『変更・出来高設計書』を作成できませんでした。" & vbCrLf &
                "他に開いている設計書があれば閉じるか、土木マターを再起動してください。 " & vbCrLf &
                vbCrLf &
                "それでも『変更・出来高設計書』を作成出来ない場合は、" & vbCrLf &
                "お手数をおかけしますが、弊社サポートまでご連絡ください。"
    Protected _T041Row_自動読込設計書ファイルData As DataRow
    Protected _blnT041Fill自動読込設計書ファイルDataSumi As Boolean
    ''' <summary>
    ''' Set only by Set自動読込設計書lzhファイル; the array reference is stored, so the caller's array is
    ''' shared rather than copied.
    ''' </summary>
    Protected _byt自動読込設計書lzhファイル As Byte()

#Region " New Use Dataset "

    ''' <summary>
    ''' childViewModel_New is overridable and is called from this base constructor, so a derived
    ''' override runs before the derived class's own field initializers and constructor body.
    ''' </summary>
    Sub New(ByVal arg設計書No As Integer)
        '新しいデータを作成し、設計書Noをセット
        _T030_設計書 = New Row_T030_設計書
        _T030_設計書.設計書No = arg設計書No
        childViewModel_T031_設計書_積算 = childViewModel_New()
    End Sub

    ''' <summary>
    ''' Storage-side hooks for estimates; the public methods below call them before touching the
    ''' in-memory list, so a False result leaves the list unchanged.
    ''' </summary>
    Protected MustOverride Function New積算_Dataset(ByVal create積算ID As Integer) As Boolean
    Protected MustOverride Function clone積算_Dataset(ByVal source積算ID As Integer, ByVal create積算ID As Integer) As Boolean
    Protected MustOverride Function remove積算_Dataset(ByVal arg積算ID As Integer) As Boolean
    Protected MustOverride Function childViewModel_New() As ViewModel_T031_設計書_積算
    ''' <summary>
    ''' AndAlso short-circuits, so Fill_DataSet, SetInstance_form_DataSet and the child's
    ''' Fill_And_SetInstance run in that order and the first False stops the rest; a False is logged
    ''' as a warning with id 2, while an exception is logged with id 1 and also shown to the user.
    ''' </summary>
    Public Function Fill_And_SetInstance() As Boolean
        Try

            If Fill_DataSet() = True AndAlso SetInstance_form_DataSet() = True AndAlso Me.childViewModel_T031_設計書_積算.Fill_And_SetInstance() = True Then
                Return True
            Else
                myEventlog.WriteEntry("設計書 表題情報の取り込みに失敗しました。", EventLogEntryType.Warning, 2)
                myFilelog.Append("設計書 表題情報の取り込みに失敗しました。", EventLogEntryType.Warning, 2)
                Return False
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' The exception text is appended to the message, so the user sees the underlying
            ' cause.
            Beep()
            MessageBox.Show("設計書を読み込みできません。" & ex.Message, "確認",
                MessageBoxButton.OK, MessageBoxImage.Error)

            Return False
        End Try


    End Function
    Protected MustOverride Function Fill_DataSet() As Boolean
    Protected MustOverride Function SetInstance_form_DataSet() As Boolean
#End Region

    ''' <summary>
    ''' Dispatches on the property name string raised by the row; any name not listed here is
    ''' ignored.
    ''' </summary>
    Private Sub PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs) Handles _T030_設計書.PropertyChanged

        Select Case e.PropertyName
            Case "T030_A008_初期値名称"
                PropertyChange_T030_A008_初期値名称()
            Case "T030_I012_入力支援モード"
                PropertyChange_T030_I012_入力支援モード()
            Case "T030_I014_経費算定方法"
                PropertyChange_T030_I014_経費算定方法()

            Case "T030_A021_工事名1"
                ' Names over 100 characters are cut to their first 100; for example, a
                ' 120-character name is shown before and after truncation, and the property is
                ' then set to the shortened value before PropertyChange_T030_A021_工事名1 runs.
                If Me._T030_設計書.T030_A021_工事名1.Length > 100 Then
                    Dim msg As String = "工事名1" & "が100文字を超えています。" & vbCrLf &
                               "100文字以降は切り捨てられます。" & vbCrLf &
                               vbCrLf &
                               "設定されている文字：" & vbCrLf &
                               Me._T030_設計書.T030_A021_工事名1 & vbCrLf &
                               vbCrLf &
                               "切り捨て後の文字：" & vbCrLf &
                               Me._T030_設計書.T030_A021_工事名1.Substring(0, 100)
                    MessageBox.Show(msg)
                    Me._T030_設計書.T030_A021_工事名1 = Me._T030_設計書.T030_A021_工事名1.Substring(0, 100)
                End If
                PropertyChange_T030_A021_工事名1()

            Case "T030_A022_工事名2"
                PropertyChange_T030_A022_工事名2()
            Case "T030_A023_工事場所1"
                PropertyChange_T030_A023_工事場所1()
            Case "T030_A024_工事場所2"
                PropertyChange_T030_A024_工事場所2()
            Case "T030_A032_路線名"
                PropertyChange_T030_A032_路線名()
            Case "T030_M010_備考_表紙"
                PropertyChange_T030_M010_備考_表紙()
            Case "T030_A020_事業名"
                PropertyChange_T030_A020_事業名()
            Case "T030_A026_事業者名"
                PropertyChange_T030_A026_事業者名()
            Case "T030_A027_暗証番号_データ読込"
                PropertyChange_T030_A027_暗証番号_データ読込()
            Case "T030_A028_暗証番号_データ更新"
                PropertyChange_T030_A028_暗証番号_データ更新()
            Case "T030_A029_設計者名"
                PropertyChange_T030_A029_設計者名()
            Case "T030_A030_設計書番号"
                PropertyChange_T030_A030_設計書番号()
            Case "T030_A031_工事区分"
                PropertyChange_T030_A031_工事区分()
            Case "T030_A033_代理人"
                PropertyChange_T030_A033_代理人()
            Case "T030_A035_積算表示"
                PropertyChange_T030_A035_積算表示()
            Case "T030_M011_備考"
                PropertyChange_T030_M011_備考()
            Case "T030_D014_設計日"
                PropertyChange_T030_D014_設計日()
            ' The row raises this change as "更新日" rather than with a T030_ prefix, and it maps to
            ' the D016 hook.
            Case "更新日"
                PropertyChange_T030_D016_更新日()
            Case "T030_D018_入札日"
                PropertyChange_T030_D018_入札日()
            Case "T030_D012_工期開始"
                PropertyChange_T030_D012_工期開始()
            Case "T030_D013_工期終了"
                PropertyChange_T030_D013_工期終了()
            Case "T030_D011_起工年度"
                PropertyChange_T030_D011_起工年度()
            Case "T030_D010_事業年度"
                PropertyChange_T030_D010_事業年度()
            ' These four properties all feed one serialized form-pattern string. When getM015
            ' returns nothing stored, the whole dictionary is built from the current row values.
            ' Otherwise, ViewModel_Innsatu updates only the entries for the changed property
            ' within the stored string. Either result is serialized with dicserialize and passed
            ' to PropertyChange_T030_M015_帳票パターン.
            Case "T030_A025_発注者名", "T030_M015_発注者名_発注データ", "T030_M015_追加項目", "T030_M900_絞込キーワード"
                Dim str帳票パターン As String = ""
                Dim dic書類ごと As New Dictionary(Of String, Object)
                Dim str帳票 = getM015()
                ' On this fresh-build path the structure is dic書類ごと → "dic個別情報" → "dic定数" →
                ' "パターンID", plus "dic基本情報" with five values; the additional items in
                ' T030_M015_dic追加項目 are not written on this path.
                If String.IsNullOrEmpty(str帳票) = True Then
                    Dim dic定数 As New Dictionary(Of String, Object)
                    Dim dic個別 As New Dictionary(Of String, Object)
                    dic定数.Add("パターンID", Me._T030_設計書.T030_M015_帳票パターン_ID)
                    dic個別.Add("dic定数", dic定数)
                    dic書類ごと.Add("dic個別情報", dic個別)
                    '基本情報
                    Dim dic基本情報 As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
                    dic基本情報.Add("発注者名_発注データ", Me._T030_設計書.T030_M015_発注者名_発注データ)
                    dic基本情報.Add("発注者名_施工Ｐ様式", Me._T030_設計書.T030_M015_発注者名_施工Ｐ様式)
                    dic基本情報.Add("発注者名_施工Ｐ計算", Me._T030_設計書.T030_M015_発注者名_施工Ｐ計算)
                    Dim s As New FenleTra.Common.ObraNex.DalviLin
                    dic基本情報.Add("工事情報_発注者名", Me._T030_設計書.T030_A025_発注者名)
                    dic基本情報.Add("発注図書_発注者名", Me._T030_設計書.T030_M900_絞込キーワード)
                    dic書類ごと.Add("dic基本情報", dic基本情報)
                    ' The 発注者名 hook fires only for that property; the other three names in this
                    ' group only rebuild the string.
                    If e.PropertyName = NameOf(_T030_設計書.T030_A025_発注者名) Then
                        Me.PropertyChange_T030_A025_発注者名()
                    End If
                Else
                    Dim varok As New ViewModel_Innsatu
                    ' When a pattern ID is set, it is first written under the key "パターンID"; if
                    ' setDic定数 returns False, it is written under "帳票パターンID" instead.
                    If String.IsNullOrWhiteSpace(Me._T030_設計書.T030_M015_帳票パターン_ID) = False Then
                        If varok.setDic定数(str帳票, "パターンID", Me._T030_設計書.T030_M015_帳票パターン_ID) = False Then
                            varok.setDic定数(str帳票, "帳票パターンID", Me._T030_設計書.T030_M015_帳票パターン_ID)
                        End If
                    End If

                    ' Only entries belonging to the changed property are rewritten, so every other
                    ' value keeps what the stored string already held.
                    Select Case e.PropertyName
                        Case NameOf(_T030_設計書.T030_M015_発注者名_発注データ)
                            varok.setDic基本情報(str帳票, "発注者名_発注データ", Me._T030_設計書.[T030_M015_発注者名_発注データ])
                            varok.setDic基本情報(str帳票, "発注者名_施工Ｐ様式", Me._T030_設計書.[T030_M015_発注者名_施工Ｐ様式])
                            varok.setDic基本情報(str帳票, "発注者名_施工Ｐ計算", Me._T030_設計書.T030_M015_発注者名_施工Ｐ計算)

                        Case NameOf(_T030_設計書.T030_A025_発注者名)
                            varok.setDic基本情報(str帳票, "工事情報_発注者名", Me._T030_設計書.T030_A025_発注者名)
                            Me.PropertyChange_T030_A025_発注者名()

                        Case NameOf(_T030_設計書.T030_M900_絞込キーワード)
                            varok.setDic基本情報(str帳票, "発注図書_発注者名", Me._T030_設計書.T030_M900_絞込キーワード)

                        Case "T030_M015_追加項目"
                            ' Each key/value pair of the additional-items dictionary is written as
                            ' its own arbitrary-item entry.
                            For Each kvp As KeyValuePair(Of String, String) In Me._T030_設計書.[T030_M015_dic追加項目]
                                varok.setDic任意登録項目(str帳票, kvp.Key, kvp.Value)
                            Next
                    End Select
                    ' The dictionary assembled by varok replaces the local one, so the
                    ' serialization below works on the updated stored content.
                    dic書類ごと = varok.dic保存親
                End If

                Dim dic As New FenleTra.Common.Dictionary
                dic.dicserialize(0, dic書類ごと, str帳票パターン)
                PropertyChange_T030_M015_帳票パターン(str帳票パターン)


            ' If either the standard user or the ID is empty, the value stays "PDF読込定義=" with
            ' nothing after it. Otherwise it is "X" + user + " " + ID, with ":" + name appended
            ' when a name exists. For example, user "U", ID "12" and name "A" give "PDF読込定義=XU
            ' 12:A".
            Case "T030_M900_PDF読込定義ID"
                Dim pdf読込定義 As String = "PDF読込定義="
                If String.IsNullOrEmpty(Me._T030_設計書.T030_M900_PDF読込定義_標準ユーザー) = True Or
                        String.IsNullOrEmpty(Me._T030_設計書.T030_M900_PDF読込定義ID) = True Then
                    '続行
                Else
                    If String.IsNullOrEmpty(Me._T030_設計書.T030_M900_PDF読込定義名称) = True Then
                        pdf読込定義 = pdf読込定義 & "X" & Me._T030_設計書.T030_M900_PDF読込定義_標準ユーザー & " " & Me._T030_設計書.T030_M900_PDF読込定義ID
                    Else
                        pdf読込定義 = pdf読込定義 & "X" & Me._T030_設計書.T030_M900_PDF読込定義_標準ユーザー & " " & Me._T030_設計書.T030_M900_PDF読込定義ID & ":" & Me._T030_設計書.T030_M900_PDF読込定義名称
                    End If
                End If
                ' Every M900 case below follows the same steps: it builds one "key=value" text,
                ' combines it with the current getM900() string through PrmSet, and passes the
                ' result to PropertyChange_T030_M900.
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), pdf読込定義))

            Case "T030_M900_表示設定"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "表示設定=" & Me._T030_設計書.T030_M900_表示設定
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))

            Case "T030_M900_表示設定_手動更新"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "表示設定_手動更新=" & Me._T030_設計書.T030_M900_表示設定_手動更新
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))

            Case "T030_M900_事業区分_L023"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "事業区分_L023=" & Me._T030_設計書.T030_M900_事業区分_L023
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))

            Case "T030_M900_事業区分_L024"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "事業区分_L024=" & Me._T030_設計書.T030_M900_事業区分_L024
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))

            Case "T030_M900_パラメータセンタ設定"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "パラメータセンタ設定=" & Me._T030_設計書.T030_M900_パラメータセンタ設定
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))

            Case "T030_M900_自動読込定義ID_自動"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                ' The stored key differs from the property name ("PDF読込定義_自動"), so renaming either
                ' side breaks how existing M900 strings match up.
                Dim val As String = "PDF読込定義_自動=" & Me._T030_設計書.[T030_M900_自動読込定義ID_自動]
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))

            Case "T030_M900_自動読込ファイル_自動"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                ' The key uses half-width katakana; it must stay exactly as written to match
                ' entries already stored.
                Dim val As String = "PDF読込ﾊﾟｽ_自動=" & Me._T030_設計書.[T030_M900_自動読込ファイル_自動]
                ' A Nothing path leaves the value as "PDF読込ﾊﾟｽ_自動=" because concatenating Nothing
                ' adds nothing. A path containing "=" or ";" is passed through KeywordHenkanToWord
                ' first, and any other path is stored as is.
                If Me._T030_設計書.[T030_M900_自動読込ファイル_自動] Is Nothing Then

                ElseIf Me._T030_設計書.[T030_M900_自動読込ファイル_自動].Contains("=") = True OrElse
                        Me._T030_設計書.[T030_M900_自動読込ファイル_自動].Contains(";") = True Then
                    val = "PDF読込ﾊﾟｽ_自動=" & s.KeywordHenkanToWord(Me._T030_設計書.[T030_M900_自動読込ファイル_自動])

                End If
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))


            Case "T030_M900_基本情報読込ファイル"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "PDF読込ﾊﾟｽ_基本情報=" & Me._T030_設計書.T030_M900_基本情報読込ファイル
                ' This follows the same rule as the automatic path: Nothing gives an empty value,
                ' text containing "=" or ";" is converted, and anything else is stored raw.
                If Me._T030_設計書.T030_M900_基本情報読込ファイル Is Nothing Then

                ElseIf Me._T030_設計書.T030_M900_基本情報読込ファイル.Contains("=") = True OrElse
                        Me._T030_設計書.T030_M900_基本情報読込ファイル.Contains(";") = True Then
                    val = "PDF読込ﾊﾟｽ_基本情報=" & s.KeywordHenkanToWord(Me._T030_設計書.T030_M900_基本情報読込ファイル)
                End If
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))


            Case "T030_M900_ファイルパスAI"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String
                ' Unlike the two paths above, a non-blank AI path is always converted, and a blank
                ' or whitespace value is stored as empty.
                If String.IsNullOrWhiteSpace(Me._T030_設計書.T030_M900_ファイルパスAI) = False Then
                    val = "PDF読込ﾊﾟｽ_AI=" & s.KeywordHenkanToWord(Me._T030_設計書.T030_M900_ファイルパスAI)
                Else
                    val = "PDF読込ﾊﾟｽ_AI="
                End If
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))


            Case "T030_M900_設計書自動読込開始"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String
                ' The Boolean is stored as the words "自動" or "しない", not as True/False.
                If Me._T030_設計書.[T030_M900_設計書自動読込開始] = True Then
                    val = "自動読込開始=自動"
                Else
                    val = "自動読込開始=しない"
                End If
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))



            Case "T030_M900_自動読込経費条件"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "pdf経費条件=" & Me._T030_設計書.[T030_M900_自動読込経費条件]
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))

            ' The value is stored as is under "pdf基本情報", and it is also converted back with
            ' KeywordHenkanToKey and deserialized. If that yields a non-Nothing "読込対象工事費番号", then
            ' ";pdf読込対象工事費=<number>" is appended, so a single PrmSet call carries two keys.
            Case "T030_M900_自動読込基本情報"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim sd As New FenleTra.Common.Dictionary
                Dim val As String
                val = "pdf基本情報=" & Me._T030_設計書.[T030_M900_自動読込基本情報]
                Dim out_dic As New System.Collections.Generic.Dictionary(Of String, Object)
                Try
                    out_dic.Clear()
                    Dim strkeystring As String = s.KeywordHenkanToKey(Me._T030_設計書.T030_M900_自動読込基本情報)
                    sd.dicserializeReverce(0, out_dic, strkeystring)

                    If out_dic.ContainsKey("読込対象工事費番号") = True Then
                        If out_dic("読込対象工事費番号") IsNot Nothing Then
                            val = val & ";pdf読込対象工事費=" & out_dic("読込対象工事費番号").ToString
                        End If
                    End If

                Catch ex As Exception
                    ' A parse failure is logged only to the file log; val keeps just the
                    ' "pdf基本情報=" part, and PrmSet below still runs.
                    myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
                Finally
                    ' Runs whether or not the parse succeeded.
                    out_dic.Clear()
                    out_dic = Nothing
                    sd = Nothing
                End Try
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))


            Case "T030_M900_自動読込歩掛年月"
                Dim s As New FenleTra.Common.ObraNex.DalviLin
                Dim val As String = "pdf歩掛年月=" & Me._T030_設計書.[T030_M900_自動読込歩掛年月]
                PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))


            ' For these names the property name itself is the M900 key, and the row is asked for
            ' the value by that name; nothing is written unless Has_T030_M900_Value reports the
            ' key, and a Nothing value is written as "name=".
            Case "pdf東京都処分場リスト", "COBRIS処分費一覧ファイルパス"
                If Me._T030_設計書.Has_T030_M900_Value(e.PropertyName) = True Then
                    Dim s As New FenleTra.Common.ObraNex.DalviLin
                    Dim val As String = Me._T030_設計書.Get_T030_M900_Value(e.PropertyName)
                    If val Is Nothing Then
                        val = e.PropertyName + "="
                    Else
                        val = e.PropertyName + "=" + val
                    End If

                    PropertyChange_T030_M900(s.PrmSet(Me.getM900(), val))
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Derived classes write each header value to storage through these hooks; the dispatcher above
    ''' ignores their Boolean results.
    ''' </summary>
    Protected MustOverride Function PropertyChange_T030_A010_積算1タイトル(ByVal 積算タイトル As String) As Boolean
    Protected MustOverride Function PropertyChange_T030_A011_積算2タイトル(ByVal 積算タイトル As String) As Boolean
    Protected MustOverride Function PropertyChange_T030_A012_積算3タイトル(ByVal 積算タイトル As String) As Boolean
    Protected MustOverride Function PropertyChange_T030_A013_積算4タイトル(ByVal 積算タイトル As String) As Boolean
    Protected MustOverride Function PropertyChange_T030_I012_入力支援モード() As Boolean
    Protected MustOverride Function PropertyChange_T030_I014_経費算定方法() As Boolean
    Protected MustOverride Function PropertyChange_T030_A021_工事名1() As Boolean
    Protected MustOverride Function PropertyChange_T030_A022_工事名2() As Boolean
    Protected MustOverride Function PropertyChange_T030_A027_暗証番号_データ読込() As Boolean
    Protected MustOverride Function PropertyChange_T030_A028_暗証番号_データ更新() As Boolean
    Protected MustOverride Function PropertyChange_T030_A008_初期値名称() As Boolean
    Protected MustOverride Function PropertyChange_T030_A023_工事場所1() As Boolean
    Protected MustOverride Function PropertyChange_T030_A024_工事場所2() As Boolean
    Protected MustOverride Function PropertyChange_T030_A032_路線名() As Boolean
    Protected MustOverride Function PropertyChange_T030_M010_備考_表紙() As Boolean
    Protected MustOverride Function PropertyChange_T030_A020_事業名() As Boolean
    Protected MustOverride Function PropertyChange_T030_A025_発注者名() As Boolean
    Protected MustOverride Function PropertyChange_T030_A026_事業者名() As Boolean
    Protected MustOverride Function PropertyChange_T030_A029_設計者名() As Boolean
    Protected MustOverride Function PropertyChange_T030_A030_設計書番号() As Boolean
    Protected MustOverride Function PropertyChange_T030_A031_工事区分() As Boolean
    Protected MustOverride Function PropertyChange_T030_A033_代理人() As Boolean
    Protected MustOverride Function PropertyChange_T030_A035_積算表示() As Boolean
    Protected MustOverride Function PropertyChange_T030_M011_備考() As Boolean
    Protected MustOverride Function PropertyChange_T030_D014_設計日() As Boolean
    Protected MustOverride Function PropertyChange_T030_D016_更新日() As Boolean
    Protected MustOverride Function PropertyChange_T030_D018_入札日() As Boolean
    Protected MustOverride Function PropertyChange_T030_D012_工期開始() As Boolean
    Protected MustOverride Function PropertyChange_T030_D013_工期終了() As Boolean
    Protected MustOverride Function PropertyChange_T030_D011_起工年度() As Boolean
    Protected MustOverride Function PropertyChange_T030_D010_事業年度() As Boolean
    Protected MustOverride Function PropertyChange_T030_M015_帳票パターン(ByVal セットする文字 As String) As Boolean
    Protected MustOverride Function PropertyChange_T030_M900(ByVal セットする文字 As String) As Boolean

    ''' <summary>
    ''' getM015 returns the stored form-pattern string (an empty result selects the fresh-build path
    ''' above), and getM900 returns the M900 string that each PrmSet call merges into.
    ''' </summary>
    Protected MustOverride Function getM015() As String
    Protected MustOverride Function getM900() As String

    Public MustOverride Function save_Database() As Boolean
    Public MustOverride Function save_DataBaseAll() As Boolean

    ''' <summary>
    ''' Estimate numbers 0–3 map to titles 1–4. The storage hook runs first and the row property is
    ''' set afterwards, with the hook's result ignored. Any other number shows a message and returns
    ''' False.
    ''' </summary>
    Public Function set積算タイトル(ByVal int積算No As Integer, ByVal 積算タイトル As String) As Boolean
        Select Case int積算No
            Case 0
                PropertyChange_T030_A010_積算1タイトル(積算タイトル)
                _T030_設計書.T030_A010_積算1タイトル = 積算タイトル
            Case 1
                PropertyChange_T030_A011_積算2タイトル(積算タイトル)
                _T030_設計書.T030_A011_積算2タイトル = 積算タイトル
            Case 2
                PropertyChange_T030_A012_積算3タイトル(積算タイトル)
                _T030_設計書.T030_A012_積算3タイトル = 積算タイトル
            Case 3
                PropertyChange_T030_A013_積算4タイトル(積算タイトル)
                _T030_設計書.T030_A013_積算4タイトル = 積算タイトル
            Case Else
                MessageBox.Show("積算No" & int積算No & "は保存できません。")
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Delegates to save_Database only; save_DataBaseAll is not involved.
    ''' </summary>
    Public Function saveAll() As Boolean
        Return save_Database()
    End Function

    ''' <summary>
    ''' Only the upper bound is checked here, which keeps IDs below 4. The source is cloned in the
    ''' dataset, but the row added to the list is new and carries only its ID. Exceptions are logged
    ''' without a message box, and the method returns False.
    ''' </summary>
    Public Function new積算(ByVal source積算ID As Integer, ByVal create積算ID As Integer) As Boolean
        Try

            If create積算ID >= 4 Then
                MessageBox.Show("システム上、積算は4つまでしか作成できません。")
                Return False
            End If

            If clone積算_Dataset(source積算ID, create積算ID) Then
                Dim row = New Row_T031_設計書_積算
                row.T031_L001_積算ID = create積算ID
                Me.childViewModel_T031_設計書_積算.lstT031_設計書_積算.Add(row)
                Return True
            End If
            Return False

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' The method rejects IDs of 4 or more and IDs that already exist, then clones the first list
    ''' row with the source ID. If no source row exists, it returns False without a message.
    ''' </summary>
    Public Function clone積算(ByVal source積算ID As Integer, ByVal create積算ID As Integer, ByVal bln元積算の数量複写 As Boolean) As Boolean
        Dim sid = create積算ID
        Try
            If sid >= 4 Then
                MessageBox.Show("システム上、積算は4つ以上作成できません。")
                Return False
            End If
            Dim s = From r In Me.childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where r.T031_L001_積算ID = sid
            ' Count enumerates the LINQ query over the child list at this point.
            If s.Count > 0 Then
                MessageBox.Show("積算No" & sid & "は既に存在しています。 コピーできません。")
                Return False
            End If

            Dim cloneSource = From r In Me.childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where r.T031_L001_積算ID = source積算ID
            If cloneSource.Count > 0 Then
                ' A clone that returns Nothing stops the method before the dataset is touched.
                Dim row_Source = cloneSource.First.Clone
                If row_Source Is Nothing Then Return False
                ' The dataset is cloned before the copied row gets its new ID and copy flag, so a
                ' failed dataset clone adds nothing to the list.
                If clone積算_Dataset(source積算ID, sid) Then
                    row_Source.T031_L001_積算ID = sid
                    row_Source.bln元積算の数量複写 = bln元積算の数量複写
                    Me.childViewModel_T031_設計書_積算.lstT031_設計書_積算.Add(row_Source)
                    Return True
                End If
                Return False
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Any ID of 0 or below is refused, so estimate 0 always stays. The dataset removal runs before
    ''' the list removal, so a failure leaves the list intact.
    ''' </summary>
    Public Function remove積算(ByVal 積算ID As Integer) As Boolean
        Dim s_積算ID = 積算ID
        Try
            If s_積算ID > 0 Then
                Dim entries = From r In Me.childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where r.T031_L001_積算ID = s_積算ID
                If entries.Count > 0 Then
                    Dim entryToRemove = entries.First

                    If remove積算_Dataset(s_積算ID) = False Then
                        MessageBox.Show("積算ID" & s_積算ID & "の削除に失敗しました。")
                        Return False
                    Else
                        ' After removal the title is reset to "積算N：" with N = ID + 1; for example,
                        ' removing ID 2 sets the third title to "積算3：".
                        Me.childViewModel_T031_設計書_積算.lstT031_設計書_積算.Remove(entryToRemove)
                        '最後の積算を削除した場合にタイトル行が変更されないので、ここで変更する
                        set積算タイトル(s_積算ID, "積算" & (s_積算ID + 1) & "：")
                    End If

                    ' This picks the first row in list order that has a smaller ID, which is not
                    ' necessarily the next-lower ID. Returning False here happens after the
                    ' estimate has already been removed.
                    Dim entriesOpenFirst = From r In Me.childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where r.T031_L001_積算ID < s_積算ID
                    If entriesOpenFirst.Count > 0 Then
                        Me.childViewModel_T031_設計書_積算.activeT031_設計書_積算 = entriesOpenFirst.First
                    Else
                        MessageBox.Show("積算ID" & s_積算ID & "より小さいIDの積算が存在しません。 切り替えに失敗しました。")
                        Return False
                    End If
                Else
                    MessageBox.Show("指定された 積算ID" & s_積算ID & "が存在しません。")
                    Return False
                End If
            Else
                MessageBox.Show("積算ID 0 は削除できません。")
                Return False
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Storage hooks for the auto-read document file data; Get自動読込設計書lzhファイル calls the Fill hook
    ''' before reading bytes from the row.
    ''' </summary>
    Protected MustOverride Function T041Fill自動読込設計書ファイルData() As Boolean
    Protected MustOverride Function T041Update自動読込設計書ファイルData() As Boolean

    Public Overridable Sub Set自動読込設計書lzhファイル(ByVal 自動読込設計書lzhファイル() As Byte)
        _byt自動読込設計書lzhファイル = 自動読込設計書lzhファイル
    End Sub

    ''' <summary>
    ''' The bytes are returned through the ByRef argument. The result is True whenever that array is
    ''' not Nothing, including an empty array, and False when the fill fails or no bytes come back.
    ''' </summary>
    Public Overridable Function Get自動読込設計書lzhファイル(ByRef bytファイル() As Byte) As Boolean
        If T041Fill自動読込設計書ファイルData() Then
            bytファイル = Get自動読込設計書lzhファイルFromT041Row()
        Else
            bytファイル = Nothing
        End If
        If bytファイル Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Protected MustOverride Function Get自動読込設計書lzhファイルFromT041Row() As Byte()


    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.childViewModel_T031_設計書_積算.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub
    Private disposedValue As Boolean

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        'このコードを変更しないでください。クリーンアップのコードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
