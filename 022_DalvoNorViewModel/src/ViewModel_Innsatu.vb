' Builds and keeps the report (帳票) settings for a design document. It reads report patterns,
' code-reassignment patterns and user settings from the standard and user datasets, merges them
' with the settings serialized in the document's M015_M_予備1 field, and writes the merged result
' back as one serialized string. DicPrmRead drives this, calling the Load_ and Get_ helpers; those
' fill the shared typed datasets on first use and deserialize rows through Common.Dictionary. The
' cached tree dic保存親 is shared by DicPrmRead and the get/set accessors: DicPrmRead clears and
' refills it, while the accessors deserialize into it only when it is empty. Report definitions
' saved as "[DIC]" markers are replaced by the definitions held in T182/T282 rows.
Imports DalvoNor.Model
Imports System.Data.SqlClient
Imports FenleTra
Imports FenleTra.Common.ObraNex
Imports System.Globalization
Imports System.Windows
Imports FenleTra.Common

''' <summary>
''' Each instance keeps its own dic保存親 cache; everything else it works on comes from objects stored
''' application-wide in Application.Current.Properties.
''' </summary>
Public Class ViewModel_Innsatu

    ''' <summary>
    ''' These fields are read from Application.Current.Properties when an instance is created.
    ''' TryCast leaves a field Nothing if its key is missing or holds another type, so the
    ''' properties must be set before the class is constructed. Both logs are written in every catch
    ''' block.
    ''' </summary>
    Dim myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(System.Windows.Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
    Dim myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(System.Windows.Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
    Dim Gloval_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(System.Windows.Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)

    ''' <summary>
    ''' Global_Variable supplies the connection strings and the IsIw and Sekkeisyo_Data flags read
    ''' below.
    ''' </summary>
    Dim Global_Variable As Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Model.Global_Variable)
    Dim Global_CultureInfo As CultureInfo = TryCast(System.Windows.Application.Current.Properties("ci"), CultureInfo)
    ''' <summary>
    ''' The datasets are shared caches. The Get_ methods fill a table only when it is empty or a
    ''' reload is asked for, so instances built from the same properties reuse rows another instance
    ''' already loaded.
    ''' </summary>
    Dim _dsSys As DataSet_Sys = TryCast(System.Windows.Application.Current.Properties("dataset_sys"), DataSet_Sys)
    ''' <summary>
    ''' Get_KeisanSettei reads U031 and T031 from these fields, not from the datasets passed into
    ''' DicPrmRead.
    ''' </summary>
    Public _dsSagyo As DataSet_Sagyo = TryCast(System.Windows.Application.Current.Properties("dataset_sagyo"), DataSet_Sagyo)
    Public _dsSekkeisyo As DataSet_Sekkeisyo = TryCast(System.Windows.Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
    Dim _dsHyoujyun As DalvoNor.Model.DataSet_Hyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DalvoNor.Model.DataSet_Hyoujyun)
    Dim _dsUser As DalvoNor.Model.DataSet_User = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DalvoNor.Model.DataSet_User)
    Dim _dsSonota As DalvoNor.Model.DataSet_Sonota = TryCast(System.Windows.Application.Current.Properties("dataset_sonota"), DalvoNor.Model.DataSet_Sonota)
    Dim _dsGakusyu As DalvoNor.Model.DataSet_Gakusyu = TryCast(System.Windows.Application.Current.Properties("dataset_gakusyu"), DalvoNor.Model.DataSet_Gakusyu)
    ''' <summary>
    ''' Cache of the saved settings tree, keyed by section name (DicPrmRead writes dic基本情報, dic個別情報,
    ''' dic設定値 and dic広島内訳書). The accessors deserialize into it only when it is empty, so once it is
    ''' filled, the M015 string passed to later calls is ignored.
    ''' </summary>
    Public dic保存親 As New Dictionary(Of String, Object)

    ''' <summary>
    ''' Switch for the timing lines that DicPrmRead and Get_Cyouhyou write to the file log. It is
    ''' False and never changed here, so those lines are skipped.
    ''' </summary>
    Dim bln速度チェックログ書出し As Boolean = False

    ''' <summary>
    ''' Value is ByRef, so the caller receives the entry stored under dic個別情報 → dic定数. Returns True
    ''' when Value ends up non-Nothing.
    ''' </summary>
    Public Function getDic定数(ByVal M015 As String, ByVal Key As String, ByRef Value As String) As Boolean
        getDic定数 = get_set_Dic定数("get", M015, Key, Value)
    End Function
    ''' <summary>
    ''' Value is passed ByVal here, so the helper's ByRef write-back cannot reach the caller. The
    ''' helper only overwrites existing keys.
    ''' </summary>
    Public Function setDic定数(ByVal M015 As String, ByVal Key As String, ByVal Value As String) As Boolean
        setDic定数 = get_set_Dic定数("set", M015, Key, Value)
    End Function
    ''' <summary>
    ''' Walks dic保存親("dic個別情報")("dic定数")(Key). A missing Key returns False, and "set" never adds a
    ''' new key. When dic個別情報 or dic定数 is absent, or mode is neither "get" nor "set", nothing is
    ''' read or written, and the result depends only on whether the incoming Value is Nothing. There
    ''' is no Try here, so exceptions reach the caller.
    ''' </summary>
    Private Function get_set_Dic定数(ByVal mode As String, ByVal M015 As String, ByVal Key As String, ByRef Value As String) As Boolean
        ' The cache is deserialized from M015 only while it is empty. After that, every accessor
        ' works on the same tree whatever string it is given.
        If dic保存親.Count < 1 Then
            If Not New Common.Dictionary().dicserializeReverce(0, dic保存親, M015) Then
                MessageBox.Show("ファイルから読み込んだ文字列の復元に失敗しました")
                Return False
            End If
        End If

        If dic保存親.ContainsKey("dic個別情報") Then
            Dim dic個別情報 As Dictionary(Of String, Object) = TryCast(dic保存親("dic個別情報"), Dictionary(Of String, Object))
            ' A section that exists but is not a string-keyed dictionary fails the call; it is not
            ' replaced.
            If dic個別情報 Is Nothing Then Return False

            If dic個別情報.ContainsKey("dic定数") Then
                Dim dic定数 As Dictionary(Of String, Object) = TryCast(dic個別情報("dic定数"), Dictionary(Of String, Object))
                If dic定数 Is Nothing Then Return False

                If dic定数.ContainsKey(Key) Then
                    Select Case mode
                        Case "get"
                            Value = dic定数.Item(Key)
                        Case "set"
                            dic定数.Item(Key) = Value
                    End Select
                Else
                    Return False
                End If
            End If
        End If

        ' For "get" this reports whether a value was found. For "set" Value is the caller's input,
        ' so storing Nothing returns False even though the store happened.
        If Value Is Nothing Then
            get_set_Dic定数 = False
        Else
            get_set_Dic定数 = True
        End If

    End Function
    ''' <summary>
    ''' Returns True with "" when no field lines exist yet, and True with the stored value when the
    ''' フィールド名 is found. Otherwise the result depends on the caller's incoming Value.
    ''' </summary>
    Public Function getDic任意登録項目(ByVal M015 As String, ByVal Key As String, ByRef Value As String) As Boolean
        getDic任意登録項目 = get_set_Dic任意登録項目("get", M015, Key, Value)
    End Function
    ''' <summary>
    ''' Updates the matching field line, or appends a new line when the フィールド名 is absent.
    ''' </summary>
    Public Function setDic任意登録項目(ByVal M015 As String, ByVal Key As String, ByVal Value As String) As Boolean

        setDic任意登録項目 = get_set_Dic任意登録項目("set", M015, Key, Value)

    End Function
    ''' <summary>
    ''' 任意登録項目 is a single string of lines joined by "[改行]". Each line is a parameter string such as
    ''' "フィールド名=K;項目名=K;項目値=V;属性=追加項目". The text is parsed into a name→value map, then either read
    ''' from the map or rewritten under dic設定値. A duplicate フィールド名 makes Add throw, and the catch
    ''' logs it and returns False. Lines without フィールド名 are skipped when parsing but kept when
    ''' rewriting.
    ''' </summary>
    Private Function get_set_Dic任意登録項目(ByVal mode As String, ByVal M015 As String, ByVal Key As String, ByRef Value As String) As Boolean
        Try
            Dim cdic As New Common.Dictionary()

            If dic保存親.Count < 1 Then
                If Not cdic.dicserializeReverce(0, dic保存親, M015) Then
                    MessageBox.Show("ファイルから読み込んだ文字列の復元に失敗しました")
                    Return False
                End If
            End If

            Dim dic任意登録項目 As New Dictionary(Of String, String)

            Dim strRet As String = ""
            Dim dic設定値 As Dictionary(Of String, Object)
            ' When dic保存親 has no dic設定値, a new dictionary is made. strRet then stays "", so
            ' parsing finds no fields and control reaches the "not yet created" branch, the only
            ' place this new dictionary is attached to dic保存親.
            If dic保存親.ContainsKey("dic設定値") Then
                dic設定値 = TryCast(dic保存親("dic設定値"), Dictionary(Of String, Object))
                If dic設定値 Is Nothing Then Return False
                If dic設定値.ContainsKey("任意登録項目") Then
                    strRet = dic設定値("任意登録項目")
                Else
                    dic設定値.Add("任意登録項目", "")
                End If
            Else
                dic設定値 = New Dictionary(Of String, Object)
                dic設定値.Add("任意登録項目", "")
            End If

            Dim str任意登録項目() As String
            ' Splitting an empty string gives one empty element; the loop skips it because it has
            ' no フィールド名.
            str任意登録項目 = Split(strRet, "[改行]")
            Dim cSdata As New Common.ObraNex.DalviLin
            For Each i As String In str任意登録項目
                If String.IsNullOrWhiteSpace(cSdata.PrmGet(i, "フィールド名")) Then Continue For
                dic任意登録項目.Add(cSdata.PrmGet(i, "フィールド名"), cSdata.PrmGet(i, "項目値"))
            Next

            ' At least one field means strRet was non-empty, so dic設定値 came from dic保存親. The
            ' changes below therefore edit the cached tree in place.
            If dic任意登録項目.Count > 0 Then
                'すでに項目作成済み
                Select Case mode
                    Case "get"
                        ' A フィールド名 that is not found leaves Value as the caller passed it.
                        If Not dic任意登録項目.ContainsKey(Key) Then Exit Select
                        Value = dic任意登録項目.Item(Key)
                        Exit Select
                    Case "set"
                        ' The field is looked up by フィールド名, and the line to change is picked by
                        ' the same フィールド名. Lines are rejoined with "[改行]" between them and none after the
                        ' last.
                        If dic任意登録項目.ContainsKey(Key) Then
                            Dim str As String = ""
                            For i As Integer = 0 To str任意登録項目.Length - 1
                                If cSdata.PrmGet(str任意登録項目(i), "フィールド名") = Key Then
                                    str任意登録項目(i) = cSdata.PrmSet(str任意登録項目(i), "項目値=" & Value)
                                End If
                                str = str & str任意登録項目(i)
                                If i < str任意登録項目.Length - 1 Then
                                    str = str & "[改行]"
                                End If
                            Next
                            dic設定値.Item("任意登録項目") = str
                        Else
                            ' A new field is appended as an extra line, with 項目名 set to the same
                            ' text as フィールド名. Example: setting "B" to "5" appends
                            ' "[改行]フィールド名=B;項目名=B;項目値=5;属性=追加項目".
                            dic設定値.Item("任意登録項目") &= "[改行]" & "フィールド名=" & Key & ";項目名=" & Key & ";項目値=" & Value & ";属性=追加項目"
                        End If
                        Exit Select
                End Select

            Else
                'まだ作成していない
                Select Case mode
                    Case "get"
                        ' A "get" before any field exists yields "" and so returns True.
                        Value = ""
                        Exit Select
                    Case "set"
                        ' With no parseable lines, the whole text is replaced by one line for the
                        ' new field, which drops any text that had no フィールド名. dic設定値 is then
                        ' attached to the cache, or reattached.
                        dic設定値.Item("任意登録項目") = "フィールド名=" & Key & ";項目名=" & Key & ";項目値=" & Value & ";属性=追加項目"

                        If dic保存親.ContainsKey("dic設定値") Then
                            dic保存親.Item("dic設定値") = dic設定値
                        Else
                            dic保存親.Add("dic設定値", dic設定値)
                        End If
                        Exit Select
                End Select

                'しかしディクショナリの作りとして任意登録項目として存在しない項目の登録行為は更新に主眼をおいていないのでここではほっとく
            End If

            ' For "set", this reflects only whether the incoming Value was Nothing.
            If Value Is Nothing Then
                Return False
            Else
                Return True
            End If

        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' A missing key leaves Value untouched and still returns True.
    ''' </summary>
    Public Function getDic基本情報(ByVal M015 As String, ByVal Key As String, ByRef Value As String) As Boolean
        getDic基本情報 = get_set_Dic基本情報("get", M015, Key, Value)
    End Function
    ''' <summary>
    ''' Unlike setDic定数, this creates the section and the key when they are missing.
    ''' </summary>
    Public Function setDic基本情報(ByVal M015 As String, ByVal Key As String, ByVal Value As String) As Boolean

        setDic基本情報 = get_set_Dic基本情報("set", M015, Key, Value)
    End Function
    ''' <summary>
    ''' Returns True on every path except a failed deserialization or an exception; a "get" of a
    ''' missing key or section is not reported. A non-dictionary value under dic基本情報 is replaced by
    ''' an empty dictionary even on "get", which changes the cache.
    ''' </summary>
    Private Function get_set_Dic基本情報(ByVal mode As String, ByVal M015 As String, ByVal Key As String, ByRef Value As String) As Boolean
        Try
            If dic保存親.Count < 1 Then
                If Not New Common.Dictionary().dicserializeReverce(0, dic保存親, M015) Then
                    MessageBox.Show("ファイルから読み込んだ文字列の復元に失敗しました")
                    Return False
                End If
            End If

            If dic保存親.ContainsKey("dic基本情報") Then
                'すでに項目作成済み
                Dim dic基本情報 As Dictionary(Of String, Object) = TryCast(dic保存親("dic基本情報"), Dictionary(Of String, Object))
                If dic基本情報 Is Nothing Then
                    dic基本情報 = New Dictionary(Of String, Object)
                    dic保存親("dic基本情報") = dic基本情報
                End If

                If dic基本情報.ContainsKey(Key) Then
                    Select Case mode
                        Case "get"
                            Value = dic基本情報.Item(Key)
                            Exit Select
                        Case "set"
                            dic基本情報.Item(Key) = Value
                            Exit Select
                    End Select
                Else
                    Select Case mode

                        Case "set"
                            dic基本情報.Add(Key, Value)
                            Exit Select
                    End Select
                End If

            Else
                'まだ作成していない
                Dim dic基本情報 As New Dictionary(Of String, Object)

                ' For "get" the new dictionary is discarded, so reading never creates the section.
                Select Case mode
                    Case "set"
                        dic基本情報.Add(Key, Value)
                        dic保存親.Add("dic基本情報", dic基本情報)
                        Exit Select
                End Select

            End If


            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 積算ファイル読込み
    ''' </summary>
    ''' <param name="dic帳票"></param>
    ''' <param name="dicコード付替"></param>
    ''' <param name="dicコード付替Org"></param>
    ''' <param name="dic設定値"></param>
    ''' <param name="dic定数"></param>
    ''' <param name="L000"></param>
    ''' <param name="dsSekkeisyo"></param>
    ''' <param name="dsSagyo"></param>
    ''' <param name="dsHyoujyun"></param>
    ''' <param name="dsUser"></param>
    ''' <param name="blnSekkeisyo_Data"></param>
    ''' <param name="H2_Insatu_strM015"></param>
    ''' <returns></returns>
    Public Function DicPrmRead(strMode As String, ByRef dic帳票 As Dictionary(Of String, Object), ByRef dicコード付替 As Dictionary(Of String, Object), ByRef dicコード付替Org As Dictionary(Of String, Object), ByRef dic設定値 As Dictionary(Of String, Object), ByRef dic定数 As Dictionary(Of String, Object), L000 As Integer, dsSekkeisyo As Model.DataSet_Sekkeisyo, dsSagyo As Model.DataSet_Sagyo, dsHyoujyun As Model.DataSet_Hyoujyun, dsUser As Model.DataSet_User, blnSekkeisyo_Data As Boolean, ByRef H2_Insatu_strM015 As String) As Boolean
        ' Passing Nothing for dic広島内訳書 skips deserializing that section. The rebuilt cache then
        ' stores Nothing under dic広島内訳書.
        Return DicPrmRead(strMode, dic帳票, dicコード付替, dicコード付替Org, dic設定値, dic定数, Nothing, L000, dsSekkeisyo, dsSagyo, dsHyoujyun, dsUser, blnSekkeisyo_Data, H2_Insatu_strM015)
    End Function
    ''' <summary>
    ''' Steps, in order: load default settings and 個別情報; deserialize the sections saved in the
    ''' document's M015_M_予備1 string; read the A016 code; stop unless strMode contains "印刷". In
    ''' print mode it then loads report and code patterns, chooses the pattern ID, refreshes stale
    ''' user copies from the masters, rebuilds display orders and copies user options into the
    ''' master pattern. It adds calculation and list settings to dic定数, and finally rebuilds dic保存親
    ''' and serializes it into H2_Insatu_strM015. Any exception shows a message box, is logged and
    ''' returns False.
    ''' </summary>
    Public Function DicPrmRead(strMode As String, ByRef dic帳票 As Dictionary(Of String, Object), ByRef dicコード付替 As Dictionary(Of String, Object), ByRef dicコード付替Org As Dictionary(Of String, Object), ByRef dic設定値 As Dictionary(Of String, Object), ByRef dic定数 As Dictionary(Of String, Object), ByRef dic広島内訳書 As Dictionary(Of String, Object), L000 As Integer, dsSekkeisyo As Model.DataSet_Sekkeisyo, dsSagyo As Model.DataSet_Sagyo, dsHyoujyun As Model.DataSet_Hyoujyun, dsUser As Model.DataSet_User, blnSekkeisyo_Data As Boolean, ByRef H2_Insatu_strM015 As String) As Boolean
        Dim cdic As New Common.Dictionary
        Try

            ' Each timing line joins a formatted timestamp with Now.Millisecond, taken from a
            ' separate Now call.
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  DicPrmRead 開始 ", EventLogEntryType.Warning)

            Dim strパターンID As String = ""
            Dim strM015 As String = ""

            Dim dic個別情報 As New Dictionary(Of String, Object)
            Dim dic基本情報 As New Dictionary(Of String, Object)

            ' dic設定値 is filled from the user dataset only when IsIw is False. Otherwise it keeps
            ' what the caller passed until the document's own dic設定値 is read below.
            If Global_Variable.IsIw = False Then
                Load_Setteichi(dic設定値)
            End If
            ' These dataset defaults for 個別情報 are used only when the document carries no dic個別情報
            ' of its own.
            Load_KobetuJyouhou(dic個別情報)
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  Load_KobetuJyouhou 完了 ", EventLogEntryType.Warning)
            Dim dic広島内訳書_Dummy As New Dictionary(Of String, Object)
            Dim strM015_広島内訳書 As String = ""
            ' Reads column M015_M_予備1 of row 0 of T030 (when blnSekkeisyo_Data is True) or U030
            ' into strM015. strM015_広島内訳書 is passed in the type slot, so it receives the column's
            ' type name, not data.
            SekkeisyoKihonkoumoku_Read_sub_atai("M015_M_予備1", blnSekkeisyo_Data, dsSekkeisyo, dsSagyo, strM015, strM015_広島内訳書)

            ' The caller gets the raw saved string even when the method returns early. In print
            ' mode it is overwritten at the end with the reserialized settings.
            H2_Insatu_strM015 = strM015
            Dim dic個別情報_ReRead = New Dictionary(Of String, Object)

            Dim dic基本情報_ReRead = New Dictionary(Of String, Object)
            ' An empty saved string leaves the three _ReRead dictionaries empty, and dic設定値 keeps
            ' the values loaded above.
            If strM015 <> "" Then

                cdic.DicReverse("dic設定値", strM015, dic設定値)
                cdic.DicReverse("dic個別情報", strM015, dic個別情報_ReRead)
                cdic.DicReverse("dic基本情報", strM015, dic基本情報_ReRead)
                If dic広島内訳書 IsNot Nothing Then
                    cdic.DicReverse("dic広島内訳書", strM015, dic広島内訳書)
                End If

            End If
            Dim strA016 As String = ""
            ' strA016 comes from row 0 of T031 or U031 and later decides which list rows go into
            ' dic定数. strM015_広島内訳書 again receives only a type name.
            SekkeisyoSekisankoumoku_Read_sub_atai("A016_県別仕様区分_子設計書基本情報_事業名称", blnSekkeisyo_Data, dsSekkeisyo, dsSagyo, strA016, strM015_広島内訳書)

            ' Without "印刷" in strMode the method returns True here, leaving dic帳票, dicコード付替, dic定数
            ' and dic保存親 untouched.
            If strMode.Contains("印刷") = False Then Return True

            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  DicPrmRead Load_Cyouhyou 開始 ", EventLogEntryType.Warning)
            ' An empty strTeigiF means Load_Cyouhyou does not expand patterns through their
            ' templates.
            Load_Cyouhyou("", dic帳票)
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  DicPrmRead Load_Cyouhyou 完了 ", EventLogEntryType.Warning)
            ' Code patterns are loaded before the empty-pattern check, so dicコード付替 is filled even
            ' when that check returns.
            Load_CodeTukekae(dicコード付替)
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  Load_CodeTukekae 完了 ", EventLogEntryType.Warning)

            ' Past this check dic帳票 holds at least one pattern, so the first-key fallbacks below
            ' always name an existing pattern.
            If dic帳票.Count = 0 Then
                MessageBox.Show("帳票パターンが登録されていません")
                Return True
            End If

            Dim dic設定値_ユーザー As New Dictionary(Of String, Object)
            ' The document's own 個別情報 is used when present; otherwise the dataset defaults are.
            ' 基本情報 always comes from the document and may be empty.
            If dic個別情報_ReRead.Count = 0 Then
                dic設定値_ユーザー = dic個別情報
            Else
                dic設定値_ユーザー = dic個別情報_ReRead
            End If
            Dim dic基本情報_ユーザー As New Dictionary(Of String, Object)
            dic基本情報_ユーザー = dic基本情報_ReRead

            Dim key帳票用 As String = ""
            Dim key帳票用_ユーザー As String = ""
            Dim key帳票用_Dummy As String = ""
            ' With no user settings at all, pattern selection and merging are skipped and dic帳票
            ' keeps the loaded patterns.
            If dic設定値_ユーザー.Count > 0 Then
                ' Expects a dic定数 entry in the user settings. A missing パターンID is derived from
                ' 帳票パターンID when that names a loaded pattern, taking that pattern's own パターンID.
                ' Otherwise an empty パターンID is stored and the fallback below chooses one.
                If dic設定値_ユーザー("dic定数").ContainsKey("パターンID") = False Then
                    If dic設定値_ユーザー("dic定数").ContainsKey("帳票パターンID") = True AndAlso dic帳票.ContainsKey((dic設定値_ユーザー("dic定数"))("帳票パターンID")) Then
                        Dim str帳票パターンID As String = (dic設定値_ユーザー("dic定数"))("帳票パターンID")
                        dic設定値_ユーザー("dic定数").add("パターンID", dic帳票(str帳票パターンID)("パターンID"))

                        key帳票用_ユーザー = (dic設定値_ユーザー("dic定数"))("パターンID")
                    Else
                        dic設定値_ユーザー("dic定数").add("パターンID", "")
                        key帳票用_ユーザー = ""
                    End If
                Else
                    key帳票用_ユーザー = (dic設定値_ユーザー("dic定数"))("パターンID")
                End If

                ' Fallback order for an empty ID. First, the パターンID of 個別情報's dic帳票パターン, if that
                ' pattern is loaded; it is also copied into the user settings. Otherwise the first
                ' loaded pattern is used and stored in both 個別情報 and the user settings.
                If key帳票用_ユーザー Is Nothing OrElse String.IsNullOrWhiteSpace(key帳票用_ユーザー) Then

                    Dim tmp As String = ""
                    If dic個別情報.ContainsKey("dic帳票パターン") Then
                        tmp = cdic.ValueGet(dic個別情報("dic帳票パターン"), "パターンID", "")
                        If String.IsNullOrWhiteSpace(tmp) = False AndAlso dic帳票.ContainsKey((dic個別情報("dic帳票パターン"))("パターンID")) Then
                            key帳票用_ユーザー = (dic個別情報("dic帳票パターン"))("パターンID")
                            ' Mirrors the accepted pattern into the user settings so that both
                            ' copies refer to it.
                            cdic.ValueSet(dic設定値_ユーザー, "dic帳票パターン", dic個別情報("dic帳票パターン"))
                            GoTo conti
                        End If
                    End If
                    key帳票用_ユーザー = dic帳票.Keys.ElementAtOrDefault(0)
                    cdic.ValueSet(dic個別情報, "dic帳票パターン", dic帳票(key帳票用_ユーザー))
                    cdic.ValueSet(dic設定値_ユーザー, "dic帳票パターン", dic帳票(key帳票用_ユーザー))
conti:
                End If

                ' パターン名 in dic定数 comes from the chosen master pattern. It is "" when the pattern
                ' has no name, or when the ID is unknown, in which case the first pattern is used
                ' instead. The final ID is then written to dic定数 as パターンID.
                If dic帳票.ContainsKey(key帳票用_ユーザー) Then

                    If dic帳票(key帳票用_ユーザー).containskey("パターン名") = True Then
                        cdic.ValueSet(dic定数, "パターン名", dic帳票(key帳票用_ユーザー)("パターン名"))
                    Else
                        cdic.ValueSet(dic定数, "パターン名", "")
                    End If
                Else
                    key帳票用_ユーザー = dic帳票.Keys.ElementAtOrDefault(0)
                    cdic.ValueSet(dic定数, "パターン名", "")
                End If
                cdic.ValueSet(dic定数, "パターンID", key帳票用_ユーザー)

                If dic帳票.ContainsKey(key帳票用_ユーザー) = False Then
                    MessageBox.Show("指定された帳票パターンIDがありません。他のIDに切り替えます" & key帳票用_ユーザー & "⇒" & dic帳票.Keys.ElementAtOrDefault(0))
                    key帳票用_ユーザー = dic帳票.Keys.ElementAtOrDefault(0)
                    GoTo next1
                End If


                ' 開始日 is compared across three copies: the master pattern (str開始日_元), 個別情報's copy
                ' (str開始日) and the user settings' copy (str使用終了日, which is also read from 開始日). A
                ' copy with no dic帳票パターン is given the master pattern.
                Dim str開始日_元 As String = ""
                Dim str開始日 As String = ""
                Dim str使用終了日 As String = ""
                Dim str終了日 As String = ""

                If dic帳票.ContainsKey(key帳票用_ユーザー) Then
                    str開始日_元 = cdic.ValueGet(dic帳票(key帳票用_ユーザー), "開始日", "")
                End If

                If dic個別情報.ContainsKey("dic帳票パターン") Then
                    str開始日 = cdic.ValueGet(dic個別情報("dic帳票パターン"), "開始日", "")
                Else
                    dic個別情報.Add("dic帳票パターン", dic帳票(key帳票用_ユーザー))
                End If

                If dic設定値_ユーザー.ContainsKey("dic帳票パターン") Then
                    str使用終了日 = cdic.ValueGet((dic設定値_ユーザー("dic帳票パターン")), "開始日", "")
                Else
                    dic設定値_ユーザー.Add("dic帳票パターン", dic帳票(key帳票用_ユーザー))
                End If

                '期間データの妥当性確認

                Dim blnKikan As Boolean = True
                ' Copies are refreshed only when the master has a valid 開始日. dicCopy overwrites
                ' the user copy from the master when that copy has no date or an earlier one. The
                ' flag is not reset before the 個別情報 test, so refreshing the user copy also
                ' refreshes 個別情報; otherwise 個別情報 follows the same rule. Example: a master date
                ' later than both copies overwrites both, and one later than neither overwrites
                ' neither.
                If IsDate(str開始日_元) Then
                    '切替日付あり
                    If IsDate(str使用終了日) Then
                        '使用終了日あり

                        If CDate(str開始日_元) > CDate(str使用終了日) Then
                            blnKikan = False
                        End If
                    Else
                        '使用終了日無し＝最新データということ
                        blnKikan = False
                    End If


                    If blnKikan = False Then
                        cdic.dicCopy(dic設定値_ユーザー, dic帳票(key帳票用_ユーザー))
                    End If


                    If IsDate(str開始日) Then
                        If CDate(str開始日_元) > CDate(str開始日) Then
                            blnKikan = False
                        End If
                    Else
                        blnKikan = False
                    End If

                    If blnKikan = False Then
                        cdic.dicCopy(dic個別情報, dic帳票(key帳票用_ユーザー))
                    End If
                End If

next1:

                ' Load_CyouhyouPattern rebuilds the chosen pattern with each sub-report's
                ' definition loaded, and the result replaces that pattern in dic帳票. Other patterns
                ' stay as loaded.
                Dim dic帳票_temp As New Dictionary(Of String, Object)
                Load_CyouhyouPattern(dic帳票(key帳票用_ユーザー), dic帳票_temp)
                cdic.ValueSet(dic帳票, key帳票用_ユーザー, dic帳票_temp)
            End If

            Dim cSD As New Common.ObraNex.DalviLin
            ' Everything from here through the code-pattern merge runs only when the user settings
            ' carry dic表示順_帳票.
            If dic設定値_ユーザー.ContainsKey("dic表示順_帳票") Then
                Dim dic帳票as帳票Pid As New Dictionary(Of String, Object)
                ' dic帳票as帳票Pid later replaces dic帳票. It is a plain copy unless the display order
                ' has to be rebuilt.
                cdic.dicCopy(dic帳票as帳票Pid, dic帳票)

                Dim iii As Integer = 1
                ' The stored order is rebuilt when its count minus one differs from the number of
                ' patterns. For example, 6 stored entries against 5 patterns keep it, while 5
                ' against 5 rebuild it.
                If dic設定値_ユーザー("dic表示順_帳票").count - 1 <> dic帳票.Count Then
                    Dim dic帳票_表示順 As New Dictionary(Of String, Object)
                    Dim tmp順済み As New SortedDictionary(Of String, String)

                    For Each kkk As KeyValuePair(Of String, Object) In dic帳票
                        Dim strSortKey As String = ""
                        If kkk.Value.containskey("表示順") = True Then
                            ' Sort keys are 表示順 left-padded with zeros to 20 characters, so
                            ' SortedDictionary's string order matches numeric order. 表示順 7 becomes
                            ' nineteen zeros followed by "7", which sorts before eighteen zeros
                            ' followed by "12". A pattern without 表示順 uses the running counter
                            ' iii.
                            strSortKey = ("00000000000000000000" & kkk.Value("表示順")).Substring(("00000000000000000000" & kkk.Value("表示順")).Length - 20, 20)
                        Else
                            strSortKey = ("00000000000000000000" & iii).Substring(("00000000000000000000" & iii).Length - 20, 20)
                        End If

                        ' A clash is resolved by raising iii until a free padded key is found. iii
                        ' is shared with the no-表示順 case, so later patterns continue from the
                        ' raised value. Example: with iii at 1, a second pattern with 表示順 1 gets
                        ' the key for 2.
                        If tmp順済み.ContainsKey(strSortKey) = False Then
                            tmp順済み.Add(strSortKey, kkk.Key)
                        Else
                            Do
                                iii = iii + 1
                                strSortKey = ("00000000000000000000" & iii).Substring(("00000000000000000000" & iii).Length - 20, 20)
                            Loop Until tmp順済み.ContainsKey(strSortKey) = False
                            tmp順済み.Add(strSortKey, kkk.Key)
                        End If


                    Next
                    dic帳票_表示順.Clear()
                    dic帳票as帳票Pid.Clear()
                    ' Patterns are re-added in sort-key order. The new display map holds each
                    ' pattern's 表示 value, or "False" when it has none.
                    For Each kkk As KeyValuePair(Of String, String) In tmp順済み
                        Dim strPatternID = kkk.Value
                        dic帳票as帳票Pid.Add(strPatternID, dic帳票(strPatternID))
                    Next

                    For Each str表示順_帳票 As KeyValuePair(Of String, Object) In dic帳票as帳票Pid
                        If str表示順_帳票.Value.containskey("表示") = True Then
                            dic帳票_表示順.Add(str表示順_帳票.Key, str表示順_帳票.Value("表示"))
                        Else
                            dic帳票_表示順.Add(str表示順_帳票.Key, "False")
                        End If
                    Next
                    ' The rebuilt map replaces the stored one in the user settings, which are
                    ' saved later as dic個別情報.
                    dic設定値_ユーザー("dic表示順_帳票") = dic帳票_表示順
                End If

                ' The code display map is rebuilt the same way when it is not a dictionary or its
                ' count differs from the number of code patterns.
                If TypeOf dic設定値_ユーザー("dic表示順_コード付替") IsNot Dictionary(Of String, Object) OrElse dic設定値_ユーザー("dic表示順_コード付替").count <> dicコード付替.Count Then
                    Dim dic_コード付替 As New Dictionary(Of String, Object)
                    For Each kkk As KeyValuePair(Of String, Object) In dicコード付替
                        If kkk.Value.containskey("表示") = True Then
                            dic_コード付替.Add(kkk.Key, kkk.Value("表示"))
                        Else
                            dic_コード付替.Add(kkk.Key, "False")
                        End If
                    Next
                    dic設定値_ユーザー("dic表示順_コード付替") = dic_コード付替
                End If

                ' dic帳票 is ByRef, so the caller receives the copied or reordered set.
                dic帳票 = dic帳票as帳票Pid

                ' dicコード付替Org receives the loaded code patterns before any user override below.
                cdic.dicCopy(dicコード付替Org, dicコード付替)

                Dim dic帳票パターン As New Dictionary(Of String, Object)
                Dim use終了日 As String = ""
                Dim use開始日 As String = ""

                ' blnUse帳票 controls whether the user's saved pattern options are merged. It turns
                ' False when the master pattern has a valid バージョン日付 and the user copy has none, or
                ' when the master's date is later.
                Dim blnUse帳票 As Boolean = True

                If dic設定値_ユーザー.ContainsKey("dic帳票パターン") Then
                    use終了日 = cdic.ValueGet((dic設定値_ユーザー("dic帳票パターン")), "バージョン日付", "")
                    If dic帳票.ContainsKey(dic設定値_ユーザー("dic帳票パターン")("パターンID")) Then
                        use開始日 = cdic.ValueGet(dic帳票((dic設定値_ユーザー("dic帳票パターン"))("パターンID")), "バージョン日付", "")
                    End If

                    If IsDate(use開始日) And IsDate(use終了日) = False Then
                        blnUse帳票 = False
                    End If

                    If IsDate(use開始日) And IsDate(use終了日) Then
                        If CDate(use開始日) > CDate(use終了日) Then
                            blnUse帳票 = False
                        End If
                    End If
                End If

                If dic設定値_ユーザー.ContainsKey("dic帳票パターン") Then
                    If blnUse帳票 Then
                        dic帳票パターン = dic設定値_ユーザー("dic帳票パターン")
                        ' The user copy's コード付替パターンID is copied into dic定数.
                        cdic.ValueSet(dic定数, "コード付替パターンID", cSD.PrmGet(dic帳票パターン("定義情報"), "コード付替パターンID"))
                        If dic帳票.ContainsKey(dic帳票パターン("パターンID")) Then
                            ' dic定数 keeps an existing パターンID only if it names a loaded pattern;
                            ' otherwise the user copy's ID is used.
                            If dic定数.ContainsKey("パターンID") = False Then dic定数.Add("パターンID", dic帳票パターン("パターンID"))
                            If dic帳票.ContainsKey(dic定数.Item("パターンID")) = False Then
                                dic定数.Item("パターンID") = dic帳票パターン("パターンID")
                            End If

                            ' The master pattern is edited in place: each option below is read
                            ' from the user copy's 定義情報 and written into the master's. The 表題数量,
                            ' 表題単位当 and 表題合計 options are read under names ending in _桁指定欄小数桁 and
                            ' written under names ending in 欄小数桁.
                            Dim dic帳票パターン_正 As Dictionary(Of String, Object) = CType(dic帳票(dic定数.Item("パターンID")), Dictionary(Of String, Object))
                            If dic帳票パターン_正.ContainsKey("定義情報") = False Then dic帳票パターン_正.Add("定義情報", "")
                            Dim strx表示項目区分 As String = cSD.PrmGet(dic帳票パターン("定義情報"), "金額欄小数桁")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "金額欄小数桁=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "単価欄小数桁")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "単価欄小数桁=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "数量欄小数桁")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "数量欄小数桁=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "表題数量_桁指定欄小数桁")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "表題数量欄小数桁=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "表題単位当_桁指定欄小数桁")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "表題単位当欄小数桁=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "表題合計_桁指定欄小数桁")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "表題合計欄小数桁=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "金額欄カッコ")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "金額欄カッコ=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "単価欄カッコ")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "単価欄カッコ=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "数量欄カッコ")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "数量欄カッコ=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "プリンター_余白上")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "プリンター_余白上=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "プリンター_余白下")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "プリンター_余白下=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "プリンター_余白左")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "プリンター_余白左=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "プリンター_余白右")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "プリンター_余白右=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "プリンター_縮小率")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "プリンター_縮小率=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "偶数ページ挿入")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "偶数ページ挿入=" & strx表示項目区分)

                            strx表示項目区分 = cSD.PrmGet(dic帳票パターン("定義情報"), "工事の点在")
                            dic帳票パターン_正("定義情報") = cSD.PrmSet(dic帳票パターン_正("定義情報"), "工事の点在=" & strx表示項目区分)


                            ' Only dictionary entries of the master that also exist in the user
                            ' copy and carry 帳票種類 are changed. 直工 reports take the level, subtotal
                            ' and page-break options, and 単価 reports take 対象表 and their own option
                            ' set. Every such report then takes 開始ページ and 出力 from the user copy.
                            For Each kkk As Object In dic帳票(dic定数.Item("パターンID"))
                                If TypeOf kkk.value Is Dictionary(Of String, Object) Then
                                    If dic帳票パターン.ContainsKey(kkk.key) Then
                                        If kkk.value.containskey("帳票種類") = True Then
                                            If kkk.value("帳票種類") = DalvoNor_Enum.PrintType.直工 Then
                                                If kkk.value.containskey("定義情報") = True Then
                                                    ' Each option is read from the same sub-report's
                                                    ' 定義情報 in the user copy and written with PrmSet. An
                                                    ' option missing from the user copy is written with
                                                    ' whatever PrmGet returns for it.
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直工積上レベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直工積上レベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費積上レベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費積上レベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直工積上開始レベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直工積上開始レベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費積上開始レベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費積上開始レベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費明細の出力=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費明細の出力"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費金額0円行の出力=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費金額0円行の出力"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "メモ行の出力=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "メモ行の出力"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "運転単価表を除いて出力する=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "運転単価表を除いて出力する"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "指定文字を名称に含む行を非表示=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "指定文字を名称に含む行を非表示"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "指定文字に一致の名称行を非表示=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "指定文字に一致の名称行を非表示"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費率式を出力する=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費率式を出力する"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費で小計をとるレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費で小計をとるレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費明細で小計をとるレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費明細で小計をとるレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費で中計をとるレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費で中計をとるレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費明細で中計をとるレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費明細で中計をとるレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費で大計をとるレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費で大計をとるレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費明細で大計をとるレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費明細で大計をとるレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費でグループ化のレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費でグループ化のレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費積上でグループ化のレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費積上でグループ化のレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費で改ページするレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費で改ページするレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費で改ページする上位のレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費で改ページする上位のレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費明細で改ページするレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費明細で改ページするレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費明細で改ページする上位のレベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費明細で改ページする上位のレベル"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "工事費単位で改ページする=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "工事費単位で改ページする"))
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "前の工種別内訳の設定を引き継ぐ=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "前の工種別内訳の設定を引き継ぐ"))

                                                End If
                                            End If
                                            ' 帳票種類 is compared with DalvoNor_Enum.PrintType
                                            ' members through late binding on the stored value.
                                            If kkk.value("帳票種類") = DalvoNor_Enum.PrintType.単価 Then
                                                If kkk.value.containskey("対象表") = True Then
                                                    If TypeOf dic帳票パターン(kkk.key) Is Dictionary(Of String, Object) Then
                                                        kkk.value("対象表") = (dic帳票パターン(kkk.key))("対象表")
                                                    End If
                                                End If


                                                If kkk.value.containskey("定義情報") = True Then

                                                    If TypeOf dic帳票パターン(kkk.key) Is Dictionary(Of String, Object) Then

                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "諸雑費表示単位=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "諸雑費表示単位"))
                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "諸雑費対象行を出力する=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "諸雑費対象行を出力する"))
                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直接工事費金額0円行の出力=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直接工事費金額0円行の出力"))
                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "メモ行の出力=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "メモ行の出力"))
                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "出力順=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "出力順"))
                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "直工積上レベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "直工積上レベル"))
                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "経費積上レベル=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "経費積上レベル"))
                                                        kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "工事費単位で改ページする=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "工事費単位で改ページする"))
                                                    End If
                                                End If

                                            End If

                                            If kkk.value.containskey("定義情報") = True Then
                                                If TypeOf dic帳票パターン(kkk.key) Is Dictionary(Of String, Object) Then
                                                    kkk.value("定義情報") = cSD.PrmSet(kkk.value("定義情報"), "開始ページ=" & cSD.PrmGet(dic帳票パターン(kkk.key)("定義情報"), "開始ページ"))

                                                End If
                                            End If
                                            If kkk.value.containskey("出力") = True Then
                                                If TypeOf dic帳票パターン(kkk.key) Is Dictionary(Of String, Object) Then
                                                    kkk.value("出力") = dic帳票パターン(kkk.key)("出力")
                                                End If
                                            End If

                                        End If
                                    End If


                                End If
                            Next
                        End If

                        ' The user's saved code pattern replaces the loaded one only when three
                        ' things hold: its パターンID equals the pattern's コード付替パターンID, that ID is
                        ' loaded, and the loaded copy's バージョン日付 is not newer. A loaded date with
                        ' no saved date, or a later loaded date, keeps the loaded pattern.
                        If dic設定値_ユーザー.ContainsKey("dicコード付替パターン") Then
                            Dim dic_Code As Dictionary(Of String, Object) = CType(dic設定値_ユーザー("dicコード付替パターン"), Dictionary(Of String, Object))
                            Dim str型式要素2 As String = cSD.PrmGet(dic帳票パターン("定義情報"), "コード付替パターンID")
                            If dic_Code.ContainsKey("パターンID") Then
                                If dic_Code("パターンID") = str型式要素2 Then
                                    If dicコード付替.ContainsKey(str型式要素2) Then

                                        Dim strxバージョン日付 As String = ""
                                        Dim stryバージョン日付 As String = ""

                                        stryバージョン日付 = cdic.ValueGet(dic設定値_ユーザー("dicコード付替パターン"), "バージョン日付", "")
                                        If dicコード付替.ContainsKey(str型式要素2) Then
                                            strxバージョン日付 = cdic.ValueGet(dicコード付替(str型式要素2), "バージョン日付", "")
                                        End If

                                        If IsDate(strxバージョン日付) And IsDate(stryバージョン日付) = False Then
                                            'コード付替データがなおかつcodetukekaeファイルのバージョンが不明ならコードつけかえをしない
                                            blnUse帳票 = False
                                        End If

                                        If IsDate(strxバージョン日付) And IsDate(stryバージョン日付) Then
                                            If CDate(strxバージョン日付) > CDate(stryバージョン日付) Then
                                                'コード付替データがなおかつcodetukekaeファイルのバージョンのほうが大きい場合はコードつけかえをしない
                                                blnUse帳票 = False
                                            End If
                                        End If

                                        ' blnUse帳票 was True on entry to this block, so only the
                                        ' two date checks above can stop the override.
                                        If blnUse帳票 Then
                                            dicコード付替(str型式要素2) = dic_Code
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    End If
                End If
            End If
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  If dic個別情報.ContainsKey(dic表示順_帳票) 完了 ", EventLogEntryType.Warning)

            ' Adds 計算設定0 to 計算設定3 to dic定数. A key that is already present makes Get_KeisanSettei
            ' log and return False, and DicPrmRead continues because it does not check the result.
            Get_KeisanSettei(dic定数)
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  If Get_KeisanSettei(dic定数) 完了 ", EventLogEntryType.Warning)

            ' The T400 reads go through a data manager built on Global_Variable.CS_Sonota.
            Dim cDM As New Model.DataManager_Sonota(Global_Variable.CS_Sonota)
            Dim listT400 As New List(Of DataSet_Sonota.T400Row)

            ' T400 is filled only when empty, so later calls reuse the loaded rows.
            If _dsSonota.T400.Count = 0 Then
                cDM.T400_Fill(_dsSonota)
            End If

            Dim cSD010 As New Common.ObraNex.DalviLin
            Dim strsD010_Data As String = ""
            Dim str検索キー As String = ""
            ' Choose builds five list settings. Each is stored in dic定数 as ";備考=リストデータ;…", made
            ' from the T400 rows that GetList_T400_Like_A000 returns for the setting name.
            ' dic定数.Add throws if a key already exists, which sends control to the catch block.
            For i = 1 To 5
                Dim strSettei As String = Choose(i, "規格_労務（夜間等）補正", "規格_処分費", "規格_豪雪補正", "規格_冬期補正", "規格_機械賃貸長期割引")
                cDM.GetList_T400_Like_A000(_dsSonota, listT400, strSettei)
                ' Each list string starts with ";" and ends every item with ";", so a setting with
                ' no kept rows is just ";".
                Dim strrRet As String = ";"
                For Each dr As DataSet_Sonota.T400Row In listT400
                    Dim blnAdd As Boolean = False
                    If dr.IsM900_M_予備1Null = False Then
                        strsD010_Data = dr.M900_M_予備1
                        If String.IsNullOrEmpty(strsD010_Data) = False Then
                            ' A row is kept when it has no M900_M_予備1 or no ﾘｽﾄ表示県別仕様区分 entry.
                            ' Otherwise the entry is split on ";": a part starting with "+" keeps
                            ' the row when it contains ",A016,", and a part starting with "-"
                            ' keeps it when it does not. One matching part is enough. Example with
                            ' strA016 "3": "+,1,3," keeps the row, "-,2,4," keeps it, and "+,2,"
                            ' alone drops it.
                            str検索キー = cSD010.PrmGet(strsD010_Data, "ﾘｽﾄ表示県別仕様区分")
                            If String.IsNullOrEmpty(str検索キー) = False Then
                                For Each str検索条件 As String In str検索キー.Split(";")
                                    If String.IsNullOrEmpty(str検索条件) = False Then
                                        Select Case str検索条件.Substring(0, 1)
                                            Case "+"
                                                If str検索条件.IndexOf("," & strA016 & ",") >= 0 Then
                                                    blnAdd = True
                                                End If
                                            Case "-"
                                                If str検索条件.IndexOf("," & strA016 & ",") < 0 Then
                                                    blnAdd = True
                                                End If
                                        End Select
                                    End If
                                Next
                            Else
                                blnAdd = True
                            End If
                        Else
                            blnAdd = True
                        End If
                    Else
                        blnAdd = True
                    End If

                    If blnAdd = True Then
                        strrRet = strrRet & dr.M010_備考 & "=" & dr.A010_リストデータ & ";"
                    End If

                Next
                dic定数.Add(strSettei, strrRet)
            Next
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  For i As Integer = 1 To 4 完了 ", EventLogEntryType.Warning)

            ' dicコード付替Org is copied again so that it also reflects any user override made above.
            cdic.dicCopy(dicコード付替Org, dicコード付替)
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  dicCopy 完了 ", EventLogEntryType.Warning)

            ' The cache is rebuilt under the section names the accessors read. dic個別情報 holds the
            ' merged user settings, and dic広島内訳書 may be Nothing when the shorter overload was
            ' used.
            dic保存親.Clear()
            dic保存親.Add("dic基本情報", dic基本情報_ユーザー)
            dic保存親.Add("dic個別情報", dic設定値_ユーザー)
            dic保存親.Add("dic設定値", dic設定値)
            dic保存親.Add("dic広島内訳書", dic広島内訳書)

            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  dicserialize 開始 ", EventLogEntryType.Warning)

            ' The serialized result reaches the caller through H2_Insatu_strM015, replacing the
            ' raw string assigned earlier.
            cdic.dicserialize(0, dic保存親, H2_Insatu_strM015)
            ' ReleaseMemory runs only on the success path.
            Common.Diagnostics.Process.ReleaseMemory()
            Return True
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Makes sure the pattern and definition tables are loaded, then deserializes the dic設定値
    ''' section of the user T280 row with ID "Setteichi" and 設計書No 4. Returns True even when no such
    ''' row exists, because Load_From_DataSet's result is not checked.
    ''' </summary>
    Public Function Load_Setteichi(ByRef dic設定値 As Dictionary(Of String, Object)) As Boolean
        Try

            If Get_Cyouhyou() = True Then
                Get_Teigi()
            End If

            Dim strID As String = "Setteichi"
            Dim intL000 As Integer = 4
            Load_From_DataSet("ユーザー", intL000, dic設定値, strID, "dic設定値")
            Return True

        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads T182 and T282 rows for 設計書No bounds 2 and 3 when a table is empty or blnReload is
    ''' True. T182 is filled only when GetList_T182_L000_OVER_L000_UNDER returns False; T282 is
    ''' filled directly.
    ''' </summary>
    Public Function Get_Teigi(Optional blnReload As Boolean = False) As Boolean
        Try

            Dim intL000HI As Integer = 2
            Dim intL000LO As Integer = 3

            Dim cdmH As New DalvoNor.Model.DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)

            ' Or evaluates both sides, so either an empty table or blnReload triggers the load.
            If _dsHyoujyun.T182.Count = 0 Or blnReload = True Then
                Dim list182 As New List(Of DataSet_Hyoujyun.T182Row)
                If cdmH.GetList_T182_L000_OVER_L000_UNDER(_dsHyoujyun, list182,
                                                       intL000HI, intL000LO) = False Then
                    cdmH.T182_FillBy_UNDER_L000_AND_ORVER_L000(_dsHyoujyun, intL000HI, intL000LO)
                End If
            End If

            Dim cdmU As New DalvoNor.Model.DataManager_User(Global_Variable.CS_User)

            If _dsUser.T282.Count = 0 Or blnReload = True Then
                Dim list282 As New List(Of DataSet_User.T282Row)
                cdmU.T282_FillBy_UNDER_L000_AND_ORVER_L000(_dsUser, intL000HI, intL000LO)
            End If

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deserializes one section of a saved pattern row into dicWork, then resolves "[DIC]"
    ''' placeholders. "標準" reads T180/T182, "ユーザー" reads T280/T282, and "設計書" or any other value
    ''' reads nothing and returns False. The base row must match 設計書No intL000, ID strID, the fixed
    ''' validity start and end dates, and 行No 0; only the first match is used. Returns True only
    ''' when such a row exists.
    ''' </summary>
    Public Function Load_From_DataSet(ByVal strKanrikubun As String, ByVal intL000 As Integer, ByRef dicWork As Dictionary(Of String, Object), ByVal strID As String, ByVal strKey As String) As Boolean
        Try
            Dim cd As New Common.Dictionary
            Dim cSDS As New Common.ObraNex.DalviLin

            Select Case strKanrikubun
                Case "標準"
                    Dim list180 = From r In _dsHyoujyun.T180
                                  Where r.L000_設計書No = intL000 _
                             And r.A000_帳票パターンカウントID = strID _
                             And r.D000_運用開始年月 = New Date(1997, 1, 1) _
                             And r.D001_有効終了年月 = New Date(2099, 12, 31) _
                             And r.L003_行No = 0
                    If list180.Count > 0 Then
                        Dim r1000 As DataSet_Hyoujyun.T180Row = list180.First
                        ' A null 備考 is set to "" on the row itself, which changes the shared
                        ' dataset.
                        If r1000.IsM010_備考Null Then
                            r1000.M010_備考 = ""
                        End If
                        ' DicReverse reads the section named strKey from the serialized 備考 text
                        ' into dicWork.
                        cd.DicReverse(strKey, r1000.M010_備考, dicWork)

                        '++++++++++++++++++++++++++++++++++++


                        Dim list182 = From r In _dsHyoujyun.T182
                                      Where r.L000_設計書No = 2
                        ' Maps "出力帳票カウントID_A001" of each 設計書No 2 definition row to its position in
                        ' the query, so that ElementAtOrDefault can fetch the row below. Two rows
                        ' with the same pair make Add throw, which ends the method with a logged
                        ' exception and False.
                        Dim dicが工事分析項目 As New Dictionary(Of String, Integer)
                        Dim intIndex As Integer = 0
                        For Each r182 As DataSet_Hyoujyun.T182Row In list182
                            dicが工事分析項目.Add(r182.A000_出力帳票カウントID & "_" & r182.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し, intIndex)
                            intIndex = intIndex + 1
                        Next

                        Dim dic保存用 As New Dictionary(Of String, Object)
                        cd.dicCopy(dic保存用, dicWork)

                        ' Inside each nested dictionary, a value equal to "[DIC]" is replaced by
                        ' the 定義 dictionary deserialized from the matching row's 計算式. For example,
                        ' dicWork("P01")("明細") = "[DIC]" is resolved from the row keyed "P01_明細".
                        ' A placeholder with no matching row, or whose 計算式 has no dictionary 定義,
                        ' stays "[DIC]". The loop runs over the dicCopy copy while writes go to
                        ' dicWork.
                        For Each kkk As KeyValuePair(Of String, Object) In dic保存用
                            If TypeOf kkk.Value Is Dictionary(Of String, Object) Then
                                For Each 単価単位 In kkk.Value
                                    If TypeOf 単価単位.value IsNot Dictionary(Of String, Object) AndAlso 単価単位.value.ToString = "[DIC]" Then
                                        If dicが工事分析項目.ContainsKey(kkk.Key & "_" & 単価単位.key) = False Then Continue For
                                        Dim str計算式 As String = ""
                                        If list182.ElementAtOrDefault(dicが工事分析項目(kkk.Key & "_" & 単価単位.key)).IsM010_計算式Null = False Then
                                            str計算式 = list182.ElementAtOrDefault(dicが工事分析項目(kkk.Key & "_" & 単価単位.key)).M010_計算式
                                        End If
                                        Dim dic計算式 = New Dictionary(Of String, Object)
                                        ' A null 計算式 leaves str計算式 as "", so the deserialized
                                        ' dictionary has no 定義 and the placeholder is kept.
                                        cd.dicserializeReverce(0, dic計算式, str計算式)
                                        If dic計算式.ContainsKey("定義") = True AndAlso TypeOf dic計算式("定義") Is Dictionary(Of String, Object) Then
                                            Dim dic定義 = CType(dic計算式("定義"), Dictionary(Of String, Object))
                                            dicWork(kkk.Key)(単価単位.key) = dic定義

                                        End If


                                    End If
                                Next
                            End If
                        Next

                        '++++++++++++++++++++++++++++++++++++
                        Return True
                    End If

                Case "ユーザー"
                    Dim list280 = From r In _dsUser.T280
                                  Where r.L000_設計書No = intL000 _
                             And r.A000_帳票パターンカウントID = strID _
                             And r.D000_運用開始年月 = New Date(1997, 1, 1) _
                             And r.D001_有効終了年月 = New Date(2099, 12, 31) _
                             And r.L003_行No = 0
                    If list280.Count > 0 Then
                        Dim r1000 As DataSet_User.T280Row = list280.First
                        If r1000.IsM010_備考Null Then
                            r1000.M010_備考 = ""
                        End If
                        cd.DicReverse(strKey, r1000.M010_備考, dicWork)

                        '+++++++++++++++++++++++++++++++++++++++++++++
                        Dim list282 = From r In _dsUser.T282
                                      Where r.L000_設計書No = 2
                        Dim dicが工事分析項目 As New Dictionary(Of String, Integer)
                        Dim intIndex As Integer = 0
                        For Each r282 As DataSet_User.T282Row In list282
                            dicが工事分析項目.Add(r282.A000_出力帳票カウントID & "_" & r282.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し, intIndex)
                            intIndex = intIndex + 1
                        Next

                        Dim dic保存用 As New Dictionary(Of String, Object)
                        cd.dicCopy(dic保存用, dicWork)

                        For Each kkk As KeyValuePair(Of String, Object) In dic保存用
                            If TypeOf kkk.Value Is Dictionary(Of String, Object) Then
                                For Each 単価単位 In kkk.Value
                                    If TypeOf 単価単位.value IsNot Dictionary(Of String, Object) AndAlso 単価単位.value.ToString = "[DIC]" Then
                                        If dicが工事分析項目.ContainsKey(kkk.Key & "_" & 単価単位.key) = False Then Continue For


                                        ' The user branch builds the replacement through
                                        ' Load_Cyouhyou_代理店. It is assigned even when the row's
                                        ' 計算式 is null, and it carries the 代理店 flag.
                                        Dim dic定義 = Load_Cyouhyou_代理店(list282.ElementAtOrDefault(dicが工事分析項目(kkk.Key & "_" & 単価単位.key)))
                                        dicWork(kkk.Key)(単価単位.key) = dic定義


                                    End If
                                Next
                            End If
                        Next
                        '+++++++++++++++++++++++++++++++++++++++++++++

                        Return True
                    End If
                Case "設計書"
                    Return False

            End Select
            Return False
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Uses the work table U031 when Global_Variable.Sekkeisyo_Data is False and the document table
    ''' T031 when it is True. For each row with 積算No 0 to 3, the non-null rounding columns are
    ''' collected into a dictionary stored as "計算設定N". Digit and count columns keep their I/L names;
    ''' mode columns pass through Convert_HasuuSyori and get H-prefixed names, e.g. I011 becomes
    ''' "H011". A duplicate 積算No, or a key already in dic定数, throws in Add, and the method logs it
    ''' and returns False.
    ''' </summary>
    Public Function Get_KeisanSettei(ByRef dic定数 As Dictionary(Of String, Object)) As Boolean
        Get_KeisanSettei = True
        Try
            Select Case Global_Variable.Sekkeisyo_Data
                Case False

                    Dim cdm設計 = New Model.DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
                    For Each r As DataSet_Sagyo.U031Row In _dsSagyo.U031
                        Select Case r.L001_積算No
                            Case 0, 1, 2, 3
                                Dim d計算設定 = New Dictionary(Of String, Object)
                                If r.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I010", r.I010_明細_直工_内訳表_含右大_N階層_丸め桁)
                                End If
                                If r.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null = False Then
                                    d計算設定.Add("H011", Convert_HasuuSyori(r.I011_明細_直工_内訳表_含右大_階層_端数処理))
                                End If
                                If r.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null = False Then
                                    d計算設定.Add("L010", r.L010_明細_直工_内訳表_含右大_N階層_階層数)
                                End If
                                If r.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I015", r.I015_明細_直工_内訳表_左大_N階層_丸め桁)
                                End If
                                If r.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null = False Then
                                    d計算設定.Add("H016", Convert_HasuuSyori(r.I016_明細_直工_内訳表_左大_N階層_端数処理))
                                End If
                                If r.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I012", r.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁)
                                End If
                                If r.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null = False Then
                                    d計算設定.Add("H013", Convert_HasuuSyori(r.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理))
                                End If
                                If r.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null = False Then
                                    d計算設定.Add("L011", r.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数)
                                End If
                                If r.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I017", r.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁)
                                End If
                                If r.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null = False Then
                                    d計算設定.Add("H018", Convert_HasuuSyori(r.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理))
                                End If
                                If r.IsI030_明細_特別単価表_丸め桁Null = False Then
                                    d計算設定.Add("I030", r.I030_明細_特別単価表_丸め桁)
                                End If
                                If r.IsI031_明細_特別単価表_端数処理Null = False Then
                                    d計算設定.Add("H031", Convert_HasuuSyori(r.I031_明細_特別単価表_端数処理))
                                End If
                                If r.IsI020_明細_標準単価表_丸め桁Null = False Then
                                    d計算設定.Add("I020", r.I020_明細_標準単価表_丸め桁)
                                End If
                                If r.IsI021_明細_標準単価表_端数処理Null = False Then
                                    d計算設定.Add("H021", Convert_HasuuSyori(r.I021_明細_標準単価表_端数処理))
                                End If
                                If r.IsI040_明細_機械運転_丸め桁Null = False Then
                                    d計算設定.Add("I040", r.I040_明細_機械運転_丸め桁)
                                End If
                                If r.IsI041_明細_機械運転_端数処理Null = False Then
                                    d計算設定.Add("H041", Convert_HasuuSyori(r.I041_明細_機械運転_端数処理))
                                End If
                                If r.IsI056_マイナス金額端数処理Null = False Then
                                    d計算設定.Add("I056", r.I056_マイナス金額端数処理)
                                End If
                                If r.IsM031_端数処理_集計Null = False Then
                                    ' Get_KeisanSettei_Syuukei adds the M031 aggregation rows to
                                    ' the same dictionary.
                                    Get_KeisanSettei_Syuukei(d計算設定, r.M031_端数処理_集計)
                                End If

                                ' A row with 積算No 2, for example, is stored as "計算設定2".
                                dic定数.Add("計算設定" & r.L001_積算No.ToString, d計算設定)
                        End Select
                    Next
                Case True

                    Dim cdm積算 = New Model.DataManager_Sagyo(Global_Variable.CS_Sagyo)
                    For Each r As DataSet_Sekkeisyo.T031Row In _dsSekkeisyo.T031
                        Select Case r.L001_積算No
                            Case 0, 1, 2, 3
                                Dim d計算設定 = New Dictionary(Of String, Object)

                                If r.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I010", r.I010_明細_直工_内訳表_含右大_N階層_丸め桁)
                                End If
                                If r.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null = False Then
                                    d計算設定.Add("H011", Convert_HasuuSyori(r.I011_明細_直工_内訳表_含右大_階層_端数処理))
                                End If
                                If r.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null = False Then
                                    d計算設定.Add("L010", r.L010_明細_直工_内訳表_含右大_N階層_階層数)
                                End If
                                If r.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I015", r.I015_明細_直工_内訳表_左大_N階層_丸め桁)
                                End If
                                If r.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null = False Then
                                    d計算設定.Add("H016", Convert_HasuuSyori(r.I016_明細_直工_内訳表_左大_N階層_端数処理))
                                End If
                                If r.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I012", r.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁)
                                End If
                                If r.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null = False Then
                                    d計算設定.Add("H013", Convert_HasuuSyori(r.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理))
                                End If
                                If r.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null = False Then
                                    d計算設定.Add("L011", r.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数)
                                End If
                                If r.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null = False Then
                                    d計算設定.Add("I017", r.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁)
                                End If
                                If r.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null = False Then
                                    d計算設定.Add("H018", Convert_HasuuSyori(r.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理))
                                End If
                                If r.IsI030_明細_特別単価表_丸め桁Null = False Then
                                    d計算設定.Add("I030", r.I030_明細_特別単価表_丸め桁)
                                End If
                                If r.IsI031_明細_特別単価表_端数処理Null = False Then
                                    d計算設定.Add("H031", Convert_HasuuSyori(r.I031_明細_特別単価表_端数処理))
                                End If
                                If r.IsI020_明細_標準単価表_丸め桁Null = False Then
                                    d計算設定.Add("I020", r.I020_明細_標準単価表_丸め桁)
                                End If
                                If r.IsI021_明細_標準単価表_端数処理Null = False Then
                                    d計算設定.Add("H021", Convert_HasuuSyori(r.I021_明細_標準単価表_端数処理))
                                End If
                                If r.IsI040_明細_機械運転_丸め桁Null = False Then
                                    d計算設定.Add("I040", r.I040_明細_機械運転_丸め桁)
                                End If
                                If r.IsI041_明細_機械運転_端数処理Null = False Then
                                    d計算設定.Add("H041", Convert_HasuuSyori(r.I041_明細_機械運転_端数処理))
                                End If
                                If r.IsI056_マイナス金額端数処理Null = False Then
                                    d計算設定.Add("I056", r.I056_マイナス金額端数処理)
                                End If
                                If r.IsM031_端数処理_集計Null = False Then
                                    Get_KeisanSettei_Syuukei(d計算設定, r.M031_端数処理_集計)
                                End If
                                dic定数.Add("計算設定" & r.L001_積算No.ToString, d計算設定)
                        End Select
                    Next
                Case Else
                    Return False
            End Select
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Maps a stored mode code to the value placed under the H keys: 0→0, 1→1, 2→0, 3→-1. From 4 to
    ''' 12, each run of three codes maps to tens 10, 20 and 30 with units 0, 1, 0 (4→10, 5→11, 6→10,
    ''' 7→20 … 12→30). Any other code, including negatives, returns -1.
    ''' </summary>
    Private Function Convert_HasuuSyori(intHasuuSyori As Integer) As Integer
        Try
            Select Case intHasuuSyori
                Case Is = 0
                    Return 0
                Case Is = 1
                    Return 1
                Case Is = 2
                    Return 0
                Case Is = 3
                    Return -1
                Case Is = 4
                    Return 10
                Case Is = 5
                    Return 11
                Case Is = 6
                    Return 10
                Case Is = 7
                    Return 20
                Case Is = 8
                    Return 21
                Case Is = 9
                    Return 20
                Case Is = 10
                    Return 30
                Case Is = 11
                    Return 31
                Case Is = 12
                    Return 30

                Case Else
                    Return -1
            End Select

        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return -1
        End Try

    End Function
    ''' <summary>
    ''' Reads numbered aggregation rows from strWork under the keys "110-TE-n", "110-BM-n",
    ''' "110-BH-n", "110-HM-n" and "110-HH-n", starting at n = 1. Each row's TE value names its
    ''' entries. BM and HM are stored as read; BH and HH are mapped "0"→"0.5", "1"→"0.9" and
    ''' "2"→"0", and kept as read otherwise. Example: TE-1 = "A" and BH-1 = "1" give "BH-A" = "0.9".
    ''' A repeated TE value throws in Add, and the entries added before it remain.
    ''' </summary>
    Private Function Get_KeisanSettei_Syuukei(ByRef dic計算設定 As Dictionary(Of String, Object), strWork As String) As Boolean
        Try
            Dim cSDM As New Common.ObraNex.DalviLin

            Dim intCol As Integer = 110
            Dim intRow As Integer = 1

            Dim strBefor As String = ""
            Dim str端数 As String = ""
            str端数 = cSDM.PrmGet(strWork, intCol & "-" & "TE-" & intRow)
            ' Rows must be numbered without gaps: an empty TE at n ends the loop even if row n+1
            ' exists.
            Do Until str端数.Length = 0
                strBefor = str端数
                str端数 = cSDM.PrmGet(strWork, intCol & "-" & "BM-" & intRow)
                dic計算設定.Add("BM" & "-" & strBefor, str端数)
                str端数 = cSDM.PrmGet(strWork, intCol & "-" & "BH-" & intRow)
                Select Case str端数
                    Case "0"
                        str端数 = "0.5"
                    Case "1"
                        str端数 = "0.9"
                    Case "2"
                        str端数 = "0"

                End Select
                dic計算設定.Add("BH" & "-" & strBefor, str端数)
                str端数 = cSDM.PrmGet(strWork, intCol & "-" & "HM-" & intRow)
                dic計算設定.Add("HM" & "-" & strBefor, str端数)

                str端数 = cSDM.PrmGet(strWork, intCol & "-" & "HH-" & intRow)
                Select Case str端数
                    Case "0"
                        str端数 = "0.5"
                    Case "1"
                        str端数 = "0.9"
                    Case "2"
                        str端数 = "0"

                End Select
                dic計算設定.Add("HH" & "-" & strBefor, str端数)

                intRow = intRow + 1
                str端数 = cSDM.PrmGet(strWork, intCol & "-" & "TE-" & intRow)

            Loop
            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Works like Load_Setteichi but reads the dic個別情報 section of the user row with ID
    ''' "KobetuJyouhou". Returns True whether or not that row exists.
    ''' </summary>
    Public Function Load_KobetuJyouhou(ByRef dic個別情報 As Dictionary(Of String, Object)) As Boolean
        Try

            If Get_Cyouhyou() = True Then
                Get_Teigi()
            End If

            Dim strID As String = "KobetuJyouhou"
            Dim intL000 As Integer = 4
            Load_From_DataSet("ユーザー", intL000, dic個別情報, strID, "dic個別情報")
            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads T180 and T280 rows for 設計書No bounds 2 and 4 when a table is empty or blnReload is
    ''' True. T180 is filled only when GetList_T180_L000_OVER_L000_UNDER returns False. Callers run
    ''' Get_Teigi only when this returns True, which is every case except an exception.
    ''' </summary>
    Public Function Get_Cyouhyou(Optional blnReload As Boolean = False) As Boolean

        Try
            If bln速度チェックログ書出し Then myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  Get_Cyouhyou 開始 ", EventLogEntryType.Warning)

            Dim intL000HI As Integer = 2
            Dim intL000LO As Integer = 4

            Dim cdmH As New DalvoNor.Model.DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)

            If _dsHyoujyun.T180.Count = 0 Or blnReload = True Then
                Dim list180 As New List(Of DataSet_Hyoujyun.T180Row)
                If cdmH.GetList_T180_L000_OVER_L000_UNDER(_dsHyoujyun, list180,
                                                       intL000HI, intL000LO) = False Then
                    cdmH.T180_FillBy_UNDER_L000_AND_ORVER_L000(_dsHyoujyun, intL000HI, intL000LO)
                End If
            End If

            Dim cdmU As New DalvoNor.Model.DataManager_User(Global_Variable.CS_User)

            If _dsUser.T280.Count = 0 Or blnReload = True Then
                Dim list280 As New List(Of DataSet_User.T280Row)
                cdmU.T280_FillBy_UNDER_L000_AND_ORVER_L000(_dsUser, intL000HI, intL000LO)

            End If

            If bln速度チェックログ書出し Then
                myFilelog.Append(ControlChars.Tab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & "  Get_Cyouhyou 完了 ", EventLogEntryType.Warning)
            End If

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies a pattern entry by entry into dic帳票パターン_To, which must not already hold those keys.
    ''' Each dictionary entry is replaced by the definition Load_Teigi_Text returns for 設計書No 2, the
    ''' pattern's パターンID and the entry's key, with 分類1 as the table choice. When no row matches, the
    ''' entry becomes an empty dictionary. A pattern without パターンID or 分類1 shows a message and
    ''' returns False.
    ''' </summary>
    Public Function Load_CyouhyouPattern(ByVal dic帳票パターン_From As Dictionary(Of String, Object), ByRef dic帳票パターン_To As Dictionary(Of String, Object)) As Boolean
        Try
            If Get_Cyouhyou() = True Then
                Get_Teigi()
            End If

            Dim intL000 As Integer = 2

            Dim strID As String = ""
            Dim strパターンID As String = ""

            If dic帳票パターン_From.ContainsKey("パターンID") = False Or
                dic帳票パターン_From.ContainsKey("分類1") = False Then
                MessageBox.Show("帳票パターンデータが不正です")
                Return False
            Else
                ' Late binding converts パターンID and 分類1 to String on assignment.
                strパターンID = dic帳票パターン_From("パターンID")
                strID = dic帳票パターン_From("分類1")

            End If

            For Each kkk As KeyValuePair(Of String, Object) In dic帳票パターン_From
                Dim dic_each As New Dictionary(Of String, Object)
                If TypeOf kkk.Value Is Dictionary(Of String, Object) Then
                    ' strID holds the pattern's 分類1 value, so it chooses between "標準" and "ユーザー"
                    ' inside Load_Teigi_Text.
                    Load_Teigi_Text(strID, intL000, strパターンID, kkk.Key, dic_each)
                    dic帳票パターン_To.Add(kkk.Key, dic_each)
                Else
                    dic帳票パターン_To.Add(kkk.Key, kkk.Value)
                End If
            Next


            Return True

        Catch ex As System.Exception
            MessageBox.Show("帳票定義の読み込みに失敗しました")
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Scalar entries are copied as they are. Each dictionary entry is rebuilt by
    ''' TemplateRead_fromField_toObj, using its own 分類1 as the table choice and its テンプレートID as the
    ''' template. The rebuilt entry is stored under its テンプレートID rather than its original key, so
    ''' two entries with the same テンプレートID make Add throw.
    ''' </summary>
    Public Function Load_Cyouhyou_Patern(ByRef dic帳票パターン As Dictionary(Of String, Object), ByRef dic帳票パターンワーク As Dictionary(Of String, Object)) As Boolean
        Try
            Dim strパターンID As String = dic帳票パターン("パターンID")

            For Each kkk As KeyValuePair(Of String, Object) In dic帳票パターン

                Dim dic各別情報 As New Dictionary(Of String, Object)
                Dim strListTemplateID As String
                Dim strListObject As String
                If TypeOf kkk.Value Is Dictionary(Of String, Object) Then
                    strListTemplateID = kkk.Value("分類1")
                    strListObject = kkk.Value("テンプレートID")
                    ' Passing Nothing discards the four template outputs; only the 定義 dictionary
                    ' is kept.
                    TemplateRead_fromField_toObj(strListTemplateID, strパターンID, strListObject, Nothing, Nothing, Nothing, Nothing, dic各別情報)

                    Dim cdic As New Common.Dictionary
                    dic帳票パターンワーク.Add(strListObject, dic各別情報)
                Else
                    dic帳票パターンワーク.Add(kkk.Key, kkk.Value)
                    Continue For
                End If

            Next

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Looks up the definition row for 設計書No 2, the given pattern and template, and zero for the
    ''' other two keys: in T182 for "標準" or T282 for "ユーザー". Non-null template columns E010 to E013
    ''' are copied into the ByRef objects. The 定義 dictionary comes from 計算式 for standard rows and
    ''' from Load_Cyouhyou_代理店 for user rows. A missing row, "設計書" or an unknown value still returns
    ''' True.
    ''' </summary>
    Public Function TemplateRead_fromField_toObj(ByVal strKanrikubun As String, ByVal strPaternID As String, ByVal strTemplateID As String, ByRef objE010 As Object, ByRef objE011 As Object, ByRef objE012 As Object, ByRef objE013 As Object, ByRef dic定義 As Dictionary(Of String, Object)) As Boolean

        Try

            Dim intL000 As Integer = 2
            Dim intA000 As Integer = 0
            Dim intL001 As Integer = 0

            Dim cd As New Common.Dictionary
            Dim strH2Hyoujyun As String = Global_Variable.CS_Hyoujyun
            Dim strH2User As String = Global_Variable.CS_User

            Dim cdmH As New DalvoNor.Model.DataManager_Hyoujyun(strH2Hyoujyun)
            Dim cdmU As New DalvoNor.Model.DataManager_User(strH2User)

            Dim r1000標準 As DataSet_Hyoujyun.T182Row = Nothing
            Dim r282 As DataSet_User.T282Row = Nothing
            '標準
            If strKanrikubun = "標準" Then
                If _dsHyoujyun.T182 Is Nothing Then cdmH.T182_FillBy_L000(_dsHyoujyun, intL000)
                ' r1000標準 stays Nothing when nothing matches, and the block below tests for that.
                cdmH.Get_T182_L000_A000_I000_A001_L001(_dsHyoujyun, r1000標準, intL000, strPaternID, intA000, strTemplateID, intL001)
            ElseIf strKanrikubun = "ユーザー" Then
                If _dsUser.T282 Is Nothing Then cdmU.T282_FillBy_L000(_dsUser, intL000)
                cdmU.Get_T282_L000_A000_I000_A001_L001(_dsUser, r282, intL000, strPaternID, intA000, strTemplateID, intL001)
            ElseIf strKanrikubun = "設計書" Then

            End If

            Dim strmemo_json As String = ""
            If strKanrikubun = "標準" Then
                If r1000標準 IsNot Nothing Then
                    With r1000標準
                        If .IsE010_テンプレート１Null = False Then
                            objE010 = .E010_テンプレート１
                        End If
                        If .IsE011_テンプレート２Null = False Then
                            objE011 = .E011_テンプレート２
                        End If
                        If .IsE012_テンプレート３Null = False Then
                            objE012 = .E012_テンプレート３
                        End If
                        If .IsE013_テンプレート４Null = False Then
                            objE013 = .E013_テンプレート４
                        End If


                        If .IsM010_計算式Null = False Then
                            If IsNothing(.IsM010_計算式Null) Then
                                strmemo_json = ""
                            Else
                                strmemo_json = .M010_計算式
                                ' For standard rows DicReverse writes into the caller's
                                ' dictionary; for user rows dic定義 is replaced by a new dictionary.
                                cd.DicReverse("定義", strmemo_json, dic定義)

                            End If
                        End If

                    End With
                End If

            ElseIf strKanrikubun = "ユーザー" Then
                If r282 IsNot Nothing Then
                    With r282
                        If .IsE010_テンプレート１Null = False Then
                            objE010 = .E010_テンプレート１
                        End If
                        If .IsE011_テンプレート２Null = False Then
                            objE011 = .E011_テンプレート２
                        End If
                        If .IsE012_テンプレート３Null = False Then
                            objE012 = .E012_テンプレート３
                        End If
                        If .IsE013_テンプレート４Null = False Then
                            objE013 = .E013_テンプレート４
                        End If

                        If .IsM010_計算式Null = False Then

                            dic定義 = Load_Cyouhyou_代理店(r282)

                        End If
                    End With
                End If
            ElseIf strKanrikubun = "設計書" Then
            End If

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Filters rows already loaded in T182/T282 with a query and never calls a data manager, so it
    ''' depends on Get_Teigi having filled the tables. A row must match 設計書No intL000, the pattern,
    ''' I000 = 0, the template and インデックス 0. Returns True only when a row is found; an empty or
    ''' unknown strKanrikubun returns False.
    ''' </summary>
    Public Function Load_Teigi_Text(ByVal strKanrikubun As String, ByVal intL000 As Integer, ByVal strPatternID As String, ByVal strTemplateID As String, ByRef dic定義 As Dictionary(Of String, Object)) As Boolean
        Try
            Dim cd As New Common.Dictionary
            Dim cSDS As New Common.ObraNex.DalviLin

            Select Case strKanrikubun
                Case "標準"
                    Dim list182 = From r In _dsHyoujyun.T182
                                  Where r.L000_設計書No = intL000 _
                             And r.A000_出力帳票カウントID = strPatternID _
                             And r.I000_ID枝番_0_印刷_1_テキスト書出し = 0 _
                             And r.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = strTemplateID _
                             And r.L001_インデックス = 0
                    If list182.Count > 0 Then
                        Dim r1000 As DataSet_Hyoujyun.T182Row = list182.First

                        cd.DicReverse("定義", r1000.M010_計算式, dic定義)
                        Return True
                    End If

                Case "ユーザー"
                    Dim list282 = From r In _dsUser.T282
                                  Where r.L000_設計書No = intL000 _
                             And r.A000_出力帳票カウントID = strPatternID _
                             And r.I000_ID枝番_0_印刷_1_テキスト書出し = 0 _
                             And r.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = strTemplateID _
                             And r.L001_インデックス = 0
                    If list282.Count > 0 Then
                        Dim r282 As DataSet_User.T282Row = list282.First
                        dic定義 = Load_Cyouhyou_代理店(r282)
                        Return True
                    End If
                Case ""
                Case Else
            End Select
            Return False
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Builds a definition from a user T282 row and always stamps a 代理店 parameter into its 社内備考.
    ''' The value is "data" when PrmGet reads 代理店 as "data" from M900_M_予備1, and empty otherwise. On
    ''' an exception the partly built dictionary is returned, not Nothing.
    ''' </summary>
    Private Function Load_Cyouhyou_代理店(getRow As DataSet_User.T282Row) As Dictionary(Of String, Object)
        Dim dic定義_代理店 As New Dictionary(Of String, Object)

        Try
            Dim cd As New Common.Dictionary
            Dim cSDS As New Common.ObraNex.DalviLin

            Dim str定義 As String = ""
            If getRow.IsM010_計算式Null = False Then
                str定義 = getRow.M010_計算式
            End If

            Dim strD010_備考 As String = ""
            If getRow.IsM900_M_予備1Null = False Then
                strD010_備考 = getRow.M900_M_予備1
            End If

            ' Reads the text taken above, so a null 計算式 is read as empty.
            cd.DicReverse("定義", str定義, dic定義_代理店)

            Dim str社内備考 As String = cd.ValueGet(dic定義_代理店, "社内備考", "")

            ' For example, M900_M_予備1 holding 代理店=data gives "代理店=data"; any other value, or none,
            ' writes "代理店=" over an earlier setting.
            If cSDS.PrmGet(strD010_備考, "代理店") = "data" Then
                str社内備考 = cSDS.PrmSet(str社内備考, "代理店=data")
            Else
                str社内備考 = cSDS.PrmSet(str社内備考, "代理店=")
            End If

            cd.ValueSet(dic定義_代理店, "社内備考", str社内備考)

            Return dic定義_代理店
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return dic定義_代理店
        End Try

    End Function

    ''' <summary>
    ''' Loads report patterns from the standard row and then the user row (ID "Cyouhyou", 設計書No 2)
    ''' into the same dic帳票. When strTeigiF contains "テンプレート", Load_Cyouhyou_Patern rebuilds each
    ''' pattern, and dic帳票 is replaced by a new dictionary with the same pattern keys in the same
    ''' order.
    ''' </summary>
    Public Function Load_Cyouhyou(strTeigiF As String, ByRef dic帳票 As Dictionary(Of String, Object)) As Boolean

        Dim strKey As String = ""
        Dim intL000 As Integer = 0
        Try
            If Get_Cyouhyou() = True Then
                Get_Teigi()
            End If


            strKey = "Cyouhyou"
            intL000 = 2
            ' The user load writes into the same dictionary after the standard one, so DicReverse
            ' decides what happens to overlapping pattern keys.
            Load_From_DataSet("標準", intL000, dic帳票, strKey, "dic帳票")

            Load_From_DataSet("ユーザー", intL000, dic帳票, strKey, "dic帳票")

            Dim dic順序 As New Dictionary(Of String, Object)

            If strTeigiF.Contains("テンプレート") Then

                For Each kkk As KeyValuePair(Of String, Object) In dic帳票
                    Dim dic帳票パターン_処理前 As New Dictionary(Of String, Object)
                    Dim dic帳票パターン_処理後 As Dictionary(Of String, Object) = kkk.Value
                    Load_Cyouhyou_Patern(dic帳票パターン_処理後, dic帳票パターン_処理前)
                    dic順序.Add(kkk.Key, dic帳票パターン_処理前)
                Next
                ' dic帳票 is ByRef, so the caller receives the expanded patterns.
                dic帳票 = dic順序

            End If

            Return True
        Catch ex As System.Exception

            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses the same two-step load for code patterns, with ID "CodeTukekae" and 設計書No 3.
    ''' </summary>
    Public Function Load_CodeTukekae(ByRef dicコード付替 As Dictionary(Of String, Object)) As Boolean
        Try



            If Get_Cyouhyou() = True Then
                Get_Teigi()
            End If

            Dim strID As String = ""
            Dim intL000 As Integer = 0


            strID = "CodeTukekae"
            intL000 = 3
            Load_From_DataSet("標準", intL000, dicコード付替, strID, "dicコード付替")
            Load_From_DataSet("ユーザー", intL000, dicコード付替, strID, "dicコード付替")

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads strFiledMei from row 0 of T030 when bln is True, otherwise of U030. The Field_Read
    ''' result is ignored, so this returns True unless choosing the table throws.
    ''' </summary>
    Public Function SekkeisyoKihonkoumoku_Read_sub_atai(strFiledMei As String, ByVal bln As Boolean, ByVal dsSekkeisyo As Model.DataSet_Sekkeisyo, ByVal dsSagyo As Model.DataSet_Sagyo, ByRef strAtai As String, ByRef strType As String) As Boolean
        Try
            Dim dsobj As Object
            If bln Then
                dsobj = dsSekkeisyo.T030
            Else
                dsobj = dsSagyo.U030
            End If

            Field_Read(strAtai, strType, strFiledMei, dsobj, 0)

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Works the same way on T031 or U031.
    ''' </summary>
    Public Function SekkeisyoSekisankoumoku_Read_sub_atai(strFiledMei As String, ByVal bln As Boolean, ByVal dsSekkeisyo As Model.DataSet_Sekkeisyo, ByVal dsSagyo As Model.DataSet_Sagyo, ByRef strAtai As String, ByRef strType As String) As Boolean
        Try
            Dim dsobj As Object
            If bln Then
                dsobj = dsSekkeisyo.T031
            Else
                dsobj = dsSagyo.U031
            End If

            Field_Read(strAtai, strType, strFiledMei, dsobj, 0)

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses late binding: dsObj(row)(field) reads the cell, and dsObj.Columns gives its type. A
    ''' DBNull cell leaves strAtai as the caller passed it. strType becomes the lower-cased type
    ''' name with "system." removed, e.g. System.String becomes "string" and System.Int32 becomes
    ''' "int32". A missing row or column is caught and returns False.
    ''' </summary>
    Public Function Field_Read(ByRef strAtai As String, ByRef strType As String, ByVal strFiledMei As String, ByVal dsObj As Object, ByVal intRecNo As Integer) As Object
        Try
            If IsDBNull(dsObj(intRecNo)(strFiledMei)) = False Then
                strAtai = dsObj(intRecNo)(strFiledMei).ToString
            End If
            ' The column type is read even when the cell is DBNull, so strType is set in both
            ' cases.
            strType = dsObj.Columns(strFiledMei).DataType.ToString

            strType = Replace(LCase(strType), LCase("system."), "")

            Return True
        Catch ex As System.Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
End Class
