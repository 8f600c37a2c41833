' Builds and edits tab-separated "key=value" parameter strings for several table rows, and
' converts a tab-separated specification record into a JyokenClass and back out into smaller
' transfer objects. T040_Data_New lays out 128 empty keys. T040_Data_Set fills a parameter string
' through chained DalviLin.PrmSet calls, hands the rate flags to T040_Data_Set_経費率対象更新, and
' finally overwrites the M900 field. The T423 methods work by array position, so t423_Data_Set
' depends on the field order that t423_Data_New produces. Get_SP_keisu reads a record field by
' field and assembles the 条件, 構成 and 構成比 strings; the Get_SP_* and Set_SP_* methods then copy
' groups of those properties between JyokenClass and Sp_JyokenClass, SP_KoseihiClass,
' SP_KoseiClass and Sp_Kagami.
Imports FenleTra.Common.ObraNex


''' <summary>
''' The class has no fields, so calls share no state and each works only on its arguments; every
''' method that needs a DalviLin creates its own instance.
''' </summary>
Public Class H2_SP_Models

#Region "大項目"
    ''' <summary>
    ''' 初期値設定
    ''' </summary>
    ''' <param name="strPrm"></param>
    ''' <param name="strCodeA001"></param>
    ''' <remarks></remarks>
    Sub T040_Data_Set(ByRef strPrm As String, ByRef strCodeA001 As String,
                      strMeisyo As String, strKikaku As String, strTani As String,
                      strSuryo As String, strTanka As String, strKingaku As String,
                      strM010 As String, strM011 As String, strM013 As String, strM014 As String,
                      strM900 As String, intI000 As Integer, strC014 As String)
        ' One DalviLin instance serves every conversion and every PrmGet/PrmSet call below. Each
        ' PrmSet result is passed into the next call, so strPrm accumulates the settings in the
        ' order they are written.
        Dim sm As New DalviLin

        '解除キーワード
        strMeisyo = sm.KeywordHenkanToWord(strMeisyo) '解除キーワード
        ' Together with the line above, exactly six inputs go through KeywordHenkanToWord;
        ' quantity, unit price, amount, M014, M900 and C014 are written as given. The parameters
        ' are ByVal, so the converted text stays local to this call.
        strKikaku = sm.KeywordHenkanToWord(strKikaku) '解除キーワード
        strTani = sm.KeywordHenkanToWord(strTani)   '解除キーワード
        strM010 = sm.KeywordHenkanToWord(strM010)   '解除キーワード
        strM011 = sm.KeywordHenkanToWord(strM011)   '解除キーワード
        strM013 = sm.KeywordHenkanToWord(strM013)   '解除キーワード

        ' A011, A012 and A014 are written only when strCodeA001 is non-empty. VB's = treats
        ' Nothing as equal to an empty string, so Nothing also skips this block and leaves those
        ' fields in strPrm as they were. strCodeA001 is ByRef but is never assigned here.
        If Not strCodeA001 = "" Then
            ' Key and value are concatenated into a single "key=value" argument, so a value that
            ' contains a tab would become extra fields when strPrm is split on tabs at the end of
            ' this method.
            strPrm = sm.PrmSet(strPrm, "A011=" & strMeisyo, ControlChars.Tab)  '仕様1  名称   商品名
            strPrm = sm.PrmSet(strPrm, "A012=" & strKikaku, ControlChars.Tab)  '仕様2  規格   外品番・JANコード・備考
            strPrm = sm.PrmSet(strPrm, "A014=" & strTani, ControlChars.Tab)  '仕様3  単位   数量単位
        End If
        '集計区分はコンセプト基準が無い（図面の片持ち梁に対応できない為）
        Dim strSyukeiKubun As String = sm.PrmGet(strM900, "明細ユーザー集計区分")
        ' A040 is written on every call, whatever the lookup returned, unlike the conditional
        ' A011–A014 block above.
        strPrm = sm.PrmSet(strPrm, "A040=" & strSyukeiKubun, ControlChars.Tab)  '集計区分

        ' The integer becomes text through concatenation; for example, intI000 = 3 gives "I000=3",
        ' and zero gives "I000=0" rather than a blank value.
        strPrm = sm.PrmSet(strPrm, "I000=" & intI000, ControlChars.Tab)  '別行計画の初期元行
        ' Quantity, unit price and amount are stored as the strings passed in, and no arithmetic
        ' happens here.
        strPrm = sm.PrmSet(strPrm, "C010=" & strSuryo, ControlChars.Tab)
        strPrm = sm.PrmSet(strPrm, "C011=" & strTanka, ControlChars.Tab)
        strPrm = sm.PrmSet(strPrm, "C012=" & strKingaku, ControlChars.Tab)
        ' C013 is set to 1 on every call, regardless of the inputs.
        strPrm = sm.PrmSet(strPrm, "C013=1", ControlChars.Tab)
        ' C014 is written only for numeric text. For example, "12.5" is written, while "", Nothing
        ' or "abc" leave any existing C014 field unchanged.
        If IsNumeric(strC014) Then
            strPrm = sm.PrmSet(strPrm, "C014=" & strC014, ControlChars.Tab)
        End If
        ' M010, M011 and M013 carry the keyword-converted values, while M014 is written as passed.
        strPrm = sm.PrmSet(strPrm, "M010=" & strM010, ControlChars.Tab)
        strPrm = sm.PrmSet(strPrm, "M011=" & strM011, ControlChars.Tab)
        strPrm = sm.PrmSet(strPrm, "M013=" & strM013, ControlChars.Tab)
        strPrm = sm.PrmSet(strPrm, "M014=" & strM014, ControlChars.Tab)

        '経費率対象
        strPrm = T040_Data_Set_経費率対象更新(strPrm, strM900)

        Dim strKeihi As String = sm.PrmGet(strPrm, "M900", ControlChars.Tab)


        '変更なのでＭ９００を丸ごと更新
        Dim strLin() As String = Split(strPrm, ControlChars.Tab)
        ' Before this loop, T040_Data_Set_経費率対象更新 has replaced strPrm with its result. That result
        ' is an empty string if the function hit an exception, and in that case the loop finds
        ' nothing to replace. Otherwise the loop overwrites the M900 field that function just
        ' built, including its merged 明細ユーザー集計区分 entry, with the caller's strM900 exactly as
        ' passed.
        For ix As Integer = 0 To strLin.Count - 1
            ' Each field is compared on its first four characters after trimming, in any letter
            ' case. A field shorter than four characters cannot match, so empty fields pass
            ' through. " m900=x" matches, and so would any longer key that begins with M900.
            If LCase(Mid(Trim(strLin(ix)), 1, 4)) = LCase("M900") Then
                ' The whole field is rebuilt, so leading spaces and the old value are dropped.
                ' Fields are replaced in place and never added, so if strPrm has no M900 field,
                ' the caller's M900 is not written at all.
                strLin(ix) = "M900=" & strM900
            End If
        Next
        ' Joining with the same tab separator keeps the original field count and order.
        strPrm = Join(strLin, ControlChars.Tab)
    End Sub
    ''' <summary>
    '''M900から経費率対象を取得し、M900と経費率対象の値を更新する
    ''' </summary>
    ''' <returns></returns>
    Function T040_Data_Set_経費率対象更新(strPrm As String, strM900 As String) As String
        ' Converts three rate-target labels and the management-fee class found in strM900 into the
        ' numeric fields I033, I034, I035 and I047, then merges 明細ユーザー集計区分 into the M900 field
        ' already in strPrm. If any step throws, the function returns an empty string instead of
        ' strPrm, and the caller then works with empty text.
        Try

            Dim sp As New DalviLin
            ' Example: if PrmGet returns 対象にする for 共通仮設費率対象, T040_Data_Set_sub gives 1 and
            ' "I033=1" is written. An unrecognised label gives 0, the same code as 設定しない.
            strPrm = sp.PrmSet(strPrm, "I033=" & T040_Data_Set_sub(sp.PrmGet(strM900, "共通仮設費率対象")), ControlChars.Tab)
            strPrm = sp.PrmSet(strPrm, "I034=" & T040_Data_Set_sub(sp.PrmGet(strM900, "現場管理費率対象")), ControlChars.Tab)
            strPrm = sp.PrmSet(strPrm, "I035=" & T040_Data_Set_sub(sp.PrmGet(strM900, "一般管理費率対象")), ControlChars.Tab)
            ' I047 uses a separate mapping that turns the class code into an ordinal; for example,
            ' "5" becomes 3 and "T" becomes 6.
            strPrm = sp.PrmSet(strPrm, "I047=" & T040_Data_Set_sub_管理費区分(sp.PrmGet(strM900, "管理費区分")), ControlChars.Tab)
            ' The M900 value already in strPrm is read out as its own nested parameter string. It
            ' is updated with 明細ユーザー集計区分 from strM900 through the no-delimiter PrmSet form and
            ' written back, rather than being replaced wholesale by strM900.
            Dim strKeihi As String = sp.PrmGet(strPrm, "M900", ControlChars.Tab)
            strKeihi = sp.PrmSet(strKeihi, "明細ユーザー集計区分=" & sp.PrmGet(strM900, "明細ユーザー集計区分"))
            strPrm = sp.PrmSet(strPrm, "M900=" & strKeihi, ControlChars.Tab)

            Return strPrm
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' 経費率対象設定
    ''' </summary>
    ''' <param name="strMojiretu"></param>
    ''' <returns></returns>
    Private Function T040_Data_Set_sub(ByVal strMojiretu As String) As Integer
        ' Turns a rate-target label into 0, 1 or 2 after trimming surrounding spaces. A Nothing
        ' argument makes .Trim throw; inside T040_Data_Set_経費率対象更新 that exception is caught and
        ' the whole result becomes an empty string.
        Dim i設定 As Integer
        Dim s As String = strMojiretu.Trim
        Select Case s
            Case "設定しない"
                i設定 = 0
            Case "対象にする"
                i設定 = 1
            Case "対象にしない"
                i設定 = 2
            ' Blank and unknown labels fall here and return the same 0 as 設定しない, so a 0 result
            ' cannot tell an explicit "not set" from unexpected text.
            Case Else
                i設定 = 0
        End Select
        Return i設定
    End Function
    ''' <summary>
    ''' Converts a management-fee class code into a dense 0–6 ordinal rather than storing the code
    ''' itself. Blank gives 0, "1" and "2" keep their values, and "5", "7", "9" and "T" become 3 to
    ''' 6 in that order. Input is trimmed first, so " 7 " gives 4. As in T040_Data_Set_sub, a
    ''' Nothing argument makes .Trim throw.
    ''' </summary>
    Private Function T040_Data_Set_sub_管理費区分(ByVal strMojiretu As String) As Integer
        Dim i設定 As Integer
        Dim s As String = strMojiretu.Trim
        Select Case s
            ' Blank is listed explicitly, but it returns the same 0 as the Else branch below.
            Case ""
                i設定 = 0
            Case "1"
                i設定 = 1
            Case "2"
                i設定 = 2
            Case "5"
                i設定 = 3
            Case "7"
                i設定 = 4
            Case "9"
                i設定 = 5
            Case "T"
                i設定 = 6
            ' Codes outside the list, such as "3" or "8", give 0, which cannot be told apart from
            ' a blank code.
            Case Else
                i設定 = 0
        End Select
        Return i設定
    End Function
#End Region

#Region "T040共通　新規時設定値"
    ''' <summary>
    ''' 新規時設定値
    ''' </summary>
    ''' <param name="strPrm"></param>
    Sub T040_Data_New(ByRef strPrm As String)
        ' Allocates indices 0 to 128 but fills only 1 to 128, so element 0 stays Nothing. Join
        ' writes that element as an empty first field, so the result begins with a tab and each
        ' key's split index equals its array index here (B000 at 1, M900 at 128). Every key gets
        ' an empty value, and whatever strPrm held before is discarded.
        Dim strLin(128) As String
        strLin(1) = "B000="
        strLin(2) = "L000="
        strLin(3) = "L001="
        strLin(4) = "L002="
        strLin(5) = "L005="
        strLin(6) = "D000="
        strLin(7) = "I000="
        strLin(8) = "I001="
        strLin(9) = "I002="
        strLin(10) = "A000="
        strLin(11) = "A001="
        strLin(12) = "A003="
        strLin(13) = "A004="
        strLin(14) = "A006="
        strLin(15) = "A007="
        strLin(16) = "A008="
        strLin(17) = "A010="
        strLin(18) = "A011="
        strLin(19) = "A012="
        strLin(20) = "A013="
        strLin(21) = "A014="
        strLin(22) = "A015="
        strLin(23) = "A016="
        strLin(24) = "A017="
        strLin(25) = "A018="
        strLin(26) = "A019="
        strLin(27) = "D010="
        strLin(28) = "D011="
        strLin(29) = "D012="
        strLin(30) = "D013="
        strLin(31) = "C010="
        strLin(32) = "C011="
        strLin(33) = "C012="
        strLin(34) = "C013="
        strLin(35) = "C014="
        strLin(36) = "C015="
        strLin(37) = "O010="
        strLin(38) = "C020="
        strLin(39) = "C030="
        strLin(40) = "C031="
        strLin(41) = "C032="
        strLin(42) = "C033="
        strLin(43) = "C034="
        strLin(44) = "C035="
        strLin(45) = "O030="
        strLin(46) = "O031="
        strLin(47) = "O035="
        strLin(48) = "I010="
        strLin(49) = "I011="
        strLin(50) = "I012="
        strLin(51) = "I013="
        strLin(52) = "I014="
        strLin(53) = "I015="
        strLin(54) = "M010="
        strLin(55) = "M011="
        strLin(56) = "M012="
        strLin(57) = "M013="
        strLin(58) = "M014="
        strLin(59) = "M015="
        strLin(60) = "I020="
        strLin(61) = "I021="
        strLin(62) = "I022="
        strLin(63) = "I023="
        strLin(64) = "I024="
        strLin(65) = "I025="
        strLin(66) = "I026="
        strLin(67) = "I027="
        strLin(68) = "I028="
        strLin(69) = "A020="
        strLin(70) = "C040="
        strLin(71) = "O040="
        strLin(72) = "M100="
        strLin(73) = "M150="
        strLin(74) = "A030="
        strLin(75) = "I030="
        strLin(76) = "I031="
        strLin(77) = "I032="
        strLin(78) = "M030="
        strLin(79) = "M031="
        strLin(80) = "M032="
        strLin(81) = "M033="
        strLin(82) = "M034="
        strLin(83) = "I033="
        strLin(84) = "I034="
        strLin(85) = "I035="
        strLin(86) = "A040="
        strLin(87) = "I040="
        strLin(88) = "I041="
        strLin(89) = "I042="
        strLin(90) = "I043="
        strLin(91) = "I044="
        strLin(92) = "I045="
        strLin(93) = "I046="
        strLin(94) = "I047="
        strLin(95) = "I048="
        strLin(96) = "I049="
        strLin(97) = "A050="
        strLin(98) = "A051="
        strLin(99) = "A052="
        strLin(100) = "A053="
        strLin(101) = "C050="
        strLin(102) = "C051="
        strLin(103) = "C052="
        strLin(104) = "C053="
        strLin(105) = "I050="
        strLin(106) = "I051="
        strLin(107) = "I052="
        strLin(108) = "I053="
        strLin(109) = "I054="
        strLin(110) = "I055="
        strLin(111) = "C060="
        strLin(112) = "C061="
        strLin(113) = "C062="
        strLin(114) = "C063="
        strLin(115) = "C064="
        strLin(116) = "C065="
        strLin(117) = "S010="
        strLin(118) = "S030="
        strLin(119) = "S031="
        strLin(120) = "S032="
        strLin(121) = "S033="
        strLin(122) = "S034="
        strLin(123) = "S035="
        strLin(124) = "S036="
        strLin(125) = "S037="
        strLin(126) = "S038="
        strLin(127) = "S039="
        ' Keys are grouped by prefix rather than sorted; for example, A020 follows I028 and S010
        ' follows C065. Code that locates fields by name, as the M900 loop in T040_Data_Set does,
        ' is unaffected by this order.
        strLin(128) = "M900="

        ' The joined text has 129 tab-separated fields, the first one empty.
        strPrm = Join(strLin, ControlChars.Tab)
    End Sub
#End Region

#Region "Ｔ041単価マスタ一覧"

    ''' <summary>
    ''' 新規時設定値
    ''' </summary>
    ''' <param name="strArray"></param>
    Sub T041_Data(ByRef strArray() As String)
        '【No.1】 入力行 B000= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.2】 部位 L000= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.3】 工区 L001= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.4】 レベル1 L002= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.5】 入力行 親行参照情報用 I000= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.6】 階層数 L004= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.7】 名称 A001= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.8】 規格 A002= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.9】 区分 A003= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.10】 仕様1 A011= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.11】 仕様2 A012= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.12】 仕様3 A013= 参照先テーブル:D--- 固有名称:--- [Data()]    
        '【No.13】 単価計上区分 M010= 参照先テーブル:M--- 固有名称:--- [Data()]    
        '【No.14】 ユーザー登録項目情報 M900= 参照先テーブル:S--- 固有名称:--- [Data()]    


        strArray(1) = "B000="
        ' Together with index 1 above, this sub writes keys into indices 1 to 14 of the caller's
        ' array and leaves index 0 and any later elements unchanged. The array must already have
        ' an upper bound of at least 14; otherwise the first out-of-range assignment throws
        ' IndexOutOfRangeException after the earlier slots are filled. The array reference itself
        ' is never replaced, so ByRef is not what makes the changes visible.
        strArray(2) = "L000="
        strArray(3) = "L001="
        strArray(4) = "L002="
        strArray(5) = "I000="
        strArray(6) = "L004="
        strArray(7) = "A001="
        strArray(8) = "A002="
        strArray(9) = "A003="
        strArray(10) = "A011="
        strArray(11) = "A012="
        strArray(12) = "A013="
        strArray(13) = "M010="
        ' M900 takes the last slot, index 14, so a 15-element array (0 to 14) is the smallest that
        ' fits.
        strArray(14) = "M900="

    End Sub

#End Region

#Region "T423スペック"
    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' <param name="strPrm"></param>
    ''' <remarks></remarks>
    Sub t423_Data_Set(ByRef strPrm As String, intgyo As Integer, strTitle As String, strSentaku As String, strBiko As String, strSyosaishitei As String, str選択番号 As String)

        ' Works by position, not by key: after splitting on tabs it overwrites indices 2, 8, 9, 10
        ' and 12, which hold L000, A011, A012, A013 and I010 in the t423_Data_New layout, where
        ' index 0 is the empty leading field. strPrm must follow that layout. With fewer than 13
        ' fields, these assignments throw IndexOutOfRangeException, and there is no Try here.
        Dim ss As New FenleTra.Common.ObraNex.DalviLin

        Dim strLin() As String

        ' Fields not overwritten below keep their text unchanged, so keys such as C010, M010 and
        ' M900 pass through.
        strLin = Split(strPrm, ControlChars.Tab)

        '行
        strLin(2) = "L000=" & intgyo
        'データ指定部
        strLin(8) = "A011=" & strTitle
        ' strTitle and strSentaku are stored verbatim; unlike T040_Data_Set, no keyword conversion
        ' is applied.
        strLin(9) = "A012=" & strSentaku
        ' A013 is rebuilt from scratch as a nested parameter string holding at most two entries,
        ' so any earlier A013 content is lost.
        Dim str補正挿入 As String = ""
        ' 基準価格 is copied only when strBiko has a value for it that is not blank or
        ' whitespace-only. PrmGet is called twice for the same key: once to test it and once to
        ' copy it.
        If Not String.IsNullOrWhiteSpace(ss.PrmGet(strBiko, "基準価格")) Then
            str補正挿入 = ss.PrmSet(str補正挿入, "基準価格=" & ss.PrmGet(strBiko, "基準価格"))
        End If

        ' Only whether strBiko holds a non-blank 補正挿入 value is tested; whatever that value is, the
        ' stored flag is 1. Example: with 基準価格 1200 and any 補正挿入 value, A013 holds both 基準価格=1200
        ' and 補正挿入=1; with neither entry, A013 is empty.
        If Not String.IsNullOrWhiteSpace(ss.PrmGet(strBiko, "補正挿入")) Then
            str補正挿入 = ss.PrmSet(str補正挿入, "補正挿入=1")
        End If
        strLin(10) = "A013=" & str補正挿入
        ' str選択番号 is stored as given, with no numeric check.
        strLin(12) = "I010=" & str選択番号
        ' The field count is the same as on input, because elements were only replaced.
        strPrm = Join(strLin, ControlChars.Tab)
    End Sub
    ''' <summary>
    ''' 新規設定時の値を返す
    ''' </summary>
    ''' <param name="strPrm"></param>
    ''' <remarks></remarks>
    Sub t423_Data_New(ByRef strPrm As String)
        ' Same scheme as T040_Data_New on a smaller scale: 16 slots with index 0 left Nothing, so
        ' the result starts with a tab and the positions used by t423_Data_Set line up; for
        ' example, A013 is at 10 and I010 at 12.
        Dim strLin(15) As String
        strLin(1) = "B000="
        strLin(2) = "L000="
        strLin(3) = "L001="
        strLin(4) = "L002="
        strLin(5) = "I000="
        strLin(6) = "A001="
        strLin(7) = "A010="
        strLin(8) = "A011="
        strLin(9) = "A012="
        strLin(10) = "A013="
        strLin(11) = "C010="
        strLin(12) = "I010="
        strLin(13) = "M010="
        strLin(14) = "M011="
        strLin(15) = "M900="
        ' Any previous strPrm content is replaced, not merged.
        strPrm = Join(strLin, ControlChars.Tab)

    End Sub
#End Region

#Region "Ｔ043Ｄ資料発行"

    ''' <summary>
    ''' 新規時設定値
    ''' </summary>
    ''' <param name="strArray"></param>
    Sub T043_Data(ByRef strArray() As String)

        ' Same pattern as T041_Data: indices 1 to 10 of an existing array are overwritten and
        ' index 0 is left alone. An array with an upper bound below 10 throws partway through,
        ' after the earlier slots have been filled.
        strArray(1) = "B000="
        strArray(2) = "L000="
        strArray(3) = "L001="
        strArray(4) = "L002="
        strArray(5) = "I000="
        strArray(6) = "L010="
        strArray(7) = "L003="
        strArray(8) = "L011="
        strArray(9) = "M010="
        strArray(10) = "M900="

    End Sub
#End Region

#Region "スペック"
    ''' <summary>
    ''' スペック係数取得
    ''' </summary>
    ''' <returns></returns>
    Public Function Get_SP_keisu(strCSV As String) As JyokenClass
        ' Parses one tab-separated specification record by position, trimming each field into a
        ' JyokenClass property, then builds the 条件, 構成 and 構成比 strings mostly from the raw,
        ' untrimmed fields. Any exception makes the function return Nothing rather than a partly
        ' filled object, so a Nothing result means parsing failed.
        Try


            Dim retJyokenClass As New JyokenClass
            Dim stArrayData() As String
            stArrayData = Split(strCSV, ControlChars.Tab)

            ' Fields 0 to 141 are read unconditionally, so a record shorter than 142 fields is
            ' widened to 201 elements (indices 0 to 200). The added elements are Nothing and stand
            ' in for the absent trailing fields. A record of 142 or more fields is used as it is.
            If stArrayData.Count < 142 Then
                ReDim Preserve stArrayData(200)
            End If
            Dim ix As Integer = 0

            ' Field map: 0–3 are code, branch, name and unit; 4–18 are J1–J15 names; 19–33 are
            ' J1–J15 data; 34–71 are price and percentages; 72–104 are component SP codes; 105–137
            ' are component names; 138–141 are Flag, Rem1, Itiran and Tanka.
            retJyokenClass.C_code = Trim(stArrayData(ix))
            ' ix advances after every read, so adding or removing one read shifts every later
            ' property by one field.
            ix += 1
            retJyokenClass.C_code_branch = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.C_Name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.C_Tani = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J1_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J2_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J3_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J4_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J5_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J6_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J7_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J8_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J9_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J10_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J11_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J12_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J13_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J14_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J15_name = Trim(stArrayData(ix))
            ix += 1

            ' J1_data to J15_data occupy fields 19 to 33, directly after the 15 names, so name n
            ' and data n are 15 fields apart.
            retJyokenClass.J1_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J2_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J3_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J4_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J5_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J6_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J7_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J8_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J9_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J10_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J11_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J12_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J13_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J14_data = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.J15_data = Trim(stArrayData(ix))
            ix += 1

            ' Fields 34 to 71 (38 fields) hold Standard_price, then kikai_Percentage with k1–k10,
            ' Roumu with R1–R10, Zairyou with Z1–Z10, and Shijou with only S1–S3. The same range
            ' later becomes the 構成比 string.
            retJyokenClass.Standard_price = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.kikai_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k1_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k2_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k3_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k4_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k5_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k6_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k7_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k8_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k9_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.k10_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Roumu_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R1_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R2_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R3_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R4_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R5_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R6_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R7_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R8_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R9_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R10_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Zairyou_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z1_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z2_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z3_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z4_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z5_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z6_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z7_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z8_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z9_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z10_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Shijou_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S1_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S2_Percentage = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S3_Percentage = Trim(stArrayData(ix))
            ix += 1

            ' Component SP codes take fields 72 to 104 in K, R, Z, S order, with 10, 10, 10 and 3
            ' entries, the same counts as the numbered percentage groups.
            retJyokenClass.K1_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K2_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K3_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K4_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K5_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K6_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K7_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K8_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K9_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K10_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R1_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R2_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R3_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R4_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R5_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R6_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R7_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R8_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R9_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R10_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z1_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z2_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z3_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z4_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z5_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z6_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z7_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z8_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z9_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z10_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S1_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S2_SP_code = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S3_SP_code = Trim(stArrayData(ix))
            ix += 1

            ' Component names follow in the same K, R, Z, S order in fields 105 to 137, so code Kn
            ' and name Kn are 33 fields apart.
            retJyokenClass.K1_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K2_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K3_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K4_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K5_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K6_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K7_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K8_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K9_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.K10_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R1_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R2_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R3_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R4_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R5_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R6_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R7_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R8_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R9_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.R10_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z1_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z2_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z3_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z4_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z5_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z6_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z7_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z8_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z9_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Z10_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S1_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S2_name = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.S3_name = Trim(stArrayData(ix))
            ix += 1
            ' Flag, Rem1, Itiran and Tanka are fields 138 to 141, the last fields read
            ' unconditionally; after Tanka, ix is 142.
            retJyokenClass.Flag = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Rem1 = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Itiran = Trim(stArrayData(ix))
            ix += 1
            retJyokenClass.Tanka = Trim(stArrayData(ix))
            ix += 1

            ' ShiryoPage, SekouNissu and Rem2 are optional trailing fields 142 to 144. Each is
            ' read only if the array reaches it and is otherwise set to an empty string. For a
            ' record padded to 201 elements these checks always pass, and the padded elements are
            ' read instead.
            If stArrayData.Length > ix Then
                retJyokenClass.ShiryoPage = Trim(stArrayData(ix))
                ix += 1
            Else
                retJyokenClass.ShiryoPage = ""
            End If
            If stArrayData.Length > ix Then
                retJyokenClass.SekouNissu = Trim(stArrayData(ix))
                ix += 1
            Else
                retJyokenClass.SekouNissu = ""
            End If
            If stArrayData.Length > ix Then
                retJyokenClass.Rem2 = Trim(stArrayData(ix))
                ix += 1
            Else
                retJyokenClass.Rem2 = ""
            End If

            ' ymax is the last field consumed: 144 for a padded record or one with 145 or more
            ' fields, but 141, 142 or 143 for a record of exactly 142, 143 or 144 fields. Fields
            ' beyond 144 are ignored.
            Dim ymax As Integer = ix - 1

            '親コード、枝番、名称の後に補正挿入
            Dim stArray As String = stArrayData(1)   '親コード
            ' The condition string starts with field 1, the same field read as C_code_branch. It
            ' continues with fields 4 to 33 (all J names, then all J data) and ends with Rem2,
            ' giving 32 fields; Get_SP_Jyoken relies on Rem2 being field 31. Only Rem2 is trimmed,
            ' and padded Nothing elements contribute empty text.
            For ix = 4 To 33
                stArray = stArray & ControlChars.Tab & stArrayData(ix)
            Next
            '構成比タブ開始からiRemまでを追加
            stArray = stArray & ControlChars.Tab & retJyokenClass.Rem2

            ' The composition string is field 1 plus fields 72 to ymax. Besides the SP codes and
            ' names, it carries Flag, Rem1, Itiran, Tanka and whichever optional trailing fields
            ' were consumed, so its length depends on the record length.
            Dim str構成 As String = stArrayData(1)
            Dim str単価 As String
            For ix = 72 To ymax
                str構成 = str構成 & ControlChars.Tab & stArrayData(ix)
            Next

            ' The ratio string is field 1 plus fields 34 to 71, 39 fields in all, and it is stored
            ' in 構成比 despite the variable's name.
            str単価 = stArrayData(1)
            For ix = 34 To 71
                str単価 = str単価 & ControlChars.Tab & stArrayData(ix)
            Next

            retJyokenClass.条件 = stArray
            retJyokenClass.構成 = str構成
            retJyokenClass.構成比 = str単価 '構成比

            Return retJyokenClass
        Catch ex As Exception
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Copies only code, name and unit into a new Sp_Kagami and leaves the source unchanged. A
    ''' Nothing argument, such as Get_SP_keisu's failure result, throws NullReferenceException,
    ''' since there is no check or Try here.
    ''' </summary>
    Public Function Get_SP_Kagami(JyokenClass1 As JyokenClass) As Sp_Kagami
        Dim SP_KagamiClass1 As New Sp_Kagami
        SP_KagamiClass1.C_code = JyokenClass1.C_code
        SP_KagamiClass1.C_Name = JyokenClass1.C_Name
        SP_KagamiClass1.C_Tani = JyokenClass1.C_Tani

        Return SP_KagamiClass1
    End Function
    ''' <summary>
    ''' Writes the condition group from Sp_JyokenClass1 into JyokenClass1 in place: branch, J1–J15
    ''' names and data, Rem2, 構成番号, 構成比番号 and 条件. It returns the same instance, so the caller's
    ''' object changes even if the return value is ignored. Percentages, component codes and other
    ''' groups keep their values.
    ''' </summary>
    Public Function Set_SP_Jyoken(Sp_JyokenClass1 As Sp_JyokenClass, JyokenClass1 As JyokenClass) As JyokenClass
        JyokenClass1.C_code_branch = Sp_JyokenClass1.C_code_branch

        JyokenClass1.J1_name = Sp_JyokenClass1.J1_name
        JyokenClass1.J2_name = Sp_JyokenClass1.J2_name
        JyokenClass1.J3_name = Sp_JyokenClass1.J3_name
        JyokenClass1.J4_name = Sp_JyokenClass1.J4_name
        JyokenClass1.J5_name = Sp_JyokenClass1.J5_name
        JyokenClass1.J6_name = Sp_JyokenClass1.J6_name
        JyokenClass1.J7_name = Sp_JyokenClass1.J7_name
        JyokenClass1.J8_name = Sp_JyokenClass1.J8_name
        JyokenClass1.J9_name = Sp_JyokenClass1.J9_name
        JyokenClass1.J10_name = Sp_JyokenClass1.J10_name
        JyokenClass1.J11_name = Sp_JyokenClass1.J11_name
        JyokenClass1.J12_name = Sp_JyokenClass1.J12_name
        JyokenClass1.J13_name = Sp_JyokenClass1.J13_name
        JyokenClass1.J14_name = Sp_JyokenClass1.J14_name
        JyokenClass1.J15_name = Sp_JyokenClass1.J15_name

        JyokenClass1.J1_data = Sp_JyokenClass1.J1_data
        JyokenClass1.J2_data = Sp_JyokenClass1.J2_data
        JyokenClass1.J3_data = Sp_JyokenClass1.J3_data
        JyokenClass1.J4_data = Sp_JyokenClass1.J4_data
        JyokenClass1.J5_data = Sp_JyokenClass1.J5_data
        JyokenClass1.J6_data = Sp_JyokenClass1.J6_data
        JyokenClass1.J7_data = Sp_JyokenClass1.J7_data
        JyokenClass1.J8_data = Sp_JyokenClass1.J8_data
        JyokenClass1.J9_data = Sp_JyokenClass1.J9_data
        JyokenClass1.J10_data = Sp_JyokenClass1.J10_data
        JyokenClass1.J11_data = Sp_JyokenClass1.J11_data
        JyokenClass1.J12_data = Sp_JyokenClass1.J12_data
        JyokenClass1.J13_data = Sp_JyokenClass1.J13_data
        JyokenClass1.J14_data = Sp_JyokenClass1.J14_data
        JyokenClass1.J15_data = Sp_JyokenClass1.J15_data

        JyokenClass1.Rem2 = Sp_JyokenClass1.Rem2
        ' Get_SP_keisu never sets 構成番号 or 構成比番号, so on a freshly parsed object they only receive
        ' values through this copy or other code.
        JyokenClass1.構成番号 = Sp_JyokenClass1.構成番号
        JyokenClass1.構成比番号 = Sp_JyokenClass1.構成比番号

        ' 条件 is copied whole and not rebuilt from the J fields or Rem2, so it can disagree with
        ' them if only one side was edited.
        JyokenClass1.条件 = Sp_JyokenClass1.条件
        Return JyokenClass1
    End Function
    ''' <summary>
    ''' Copies the price and percentage group, Flag, Rem1, Itiran, Tanka and the 構成比 string into
    ''' JyokenClass1 in place and returns that instance. C_code_branch is not written back, although
    ''' Get_SP_Koseihi copies it out.
    ''' </summary>
    Public Function Set_SP_Koseihi(sp_KoseihiClass1 As SP_KoseihiClass, JyokenClass1 As JyokenClass) As JyokenClass
        JyokenClass1.Standard_price = sp_KoseihiClass1.Standard_price
        JyokenClass1.kikai_Percentage = sp_KoseihiClass1.kikai_Percentage
        JyokenClass1.k1_Percentage = sp_KoseihiClass1.k1_Percentage
        JyokenClass1.k2_Percentage = sp_KoseihiClass1.k2_Percentage
        JyokenClass1.k3_Percentage = sp_KoseihiClass1.k3_Percentage
        JyokenClass1.k4_Percentage = sp_KoseihiClass1.k4_Percentage
        JyokenClass1.k5_Percentage = sp_KoseihiClass1.k5_Percentage
        JyokenClass1.k6_Percentage = sp_KoseihiClass1.k6_Percentage
        JyokenClass1.k7_Percentage = sp_KoseihiClass1.k7_Percentage
        JyokenClass1.k8_Percentage = sp_KoseihiClass1.k8_Percentage
        JyokenClass1.k9_Percentage = sp_KoseihiClass1.k9_Percentage
        JyokenClass1.k10_Percentage = sp_KoseihiClass1.k10_Percentage
        JyokenClass1.Roumu_Percentage = sp_KoseihiClass1.Roumu_Percentage
        JyokenClass1.R1_Percentage = sp_KoseihiClass1.R1_Percentage
        JyokenClass1.R2_Percentage = sp_KoseihiClass1.R2_Percentage
        JyokenClass1.R3_Percentage = sp_KoseihiClass1.R3_Percentage
        JyokenClass1.R4_Percentage = sp_KoseihiClass1.R4_Percentage
        JyokenClass1.R5_Percentage = sp_KoseihiClass1.R5_Percentage
        JyokenClass1.R6_Percentage = sp_KoseihiClass1.R6_Percentage
        JyokenClass1.R7_Percentage = sp_KoseihiClass1.R7_Percentage
        JyokenClass1.R8_Percentage = sp_KoseihiClass1.R8_Percentage
        JyokenClass1.R9_Percentage = sp_KoseihiClass1.R9_Percentage
        JyokenClass1.R10_Percentage = sp_KoseihiClass1.R10_Percentage
        JyokenClass1.Zairyou_Percentage = sp_KoseihiClass1.Zairyou_Percentage
        JyokenClass1.Z1_Percentage = sp_KoseihiClass1.Z1_Percentage
        JyokenClass1.Z2_Percentage = sp_KoseihiClass1.Z2_Percentage
        JyokenClass1.Z3_Percentage = sp_KoseihiClass1.Z3_Percentage
        JyokenClass1.Z4_Percentage = sp_KoseihiClass1.Z4_Percentage
        JyokenClass1.Z5_Percentage = sp_KoseihiClass1.Z5_Percentage
        JyokenClass1.Z6_Percentage = sp_KoseihiClass1.Z6_Percentage
        JyokenClass1.Z7_Percentage = sp_KoseihiClass1.Z7_Percentage
        JyokenClass1.Z8_Percentage = sp_KoseihiClass1.Z8_Percentage
        JyokenClass1.Z9_Percentage = sp_KoseihiClass1.Z9_Percentage
        JyokenClass1.Z10_Percentage = sp_KoseihiClass1.Z10_Percentage
        JyokenClass1.Shijou_Percentage = sp_KoseihiClass1.Shijou_Percentage
        JyokenClass1.S1_Percentage = sp_KoseihiClass1.S1_Percentage
        JyokenClass1.S2_Percentage = sp_KoseihiClass1.S2_Percentage
        JyokenClass1.S3_Percentage = sp_KoseihiClass1.S3_Percentage
        ' Flag, Rem1, Itiran and Tanka travel with this group, even though Get_SP_keisu places
        ' those fields in the 構成 string rather than in 構成比.
        JyokenClass1.Flag = sp_KoseihiClass1.Flag
        JyokenClass1.Rem1 = sp_KoseihiClass1.Rem1
        JyokenClass1.Itiran = sp_KoseihiClass1.Itiran
        JyokenClass1.Tanka = sp_KoseihiClass1.Tanka
        JyokenClass1.構成比 = sp_KoseihiClass1.構成比
        Return JyokenClass1
    End Function
    ''' <summary>
    ''' Copies the 33 component SP codes, the 33 component names and the 構成 string into JyokenClass1
    ''' in place and returns the same instance. As in Set_SP_Koseihi, C_code_branch is left as it
    ''' was.
    ''' </summary>
    Public Function Set_SP_Kosei(SP_KoseiClass1 As SP_KoseiClass, JyokenClass1 As JyokenClass) As JyokenClass
        JyokenClass1.K1_SP_code = SP_KoseiClass1.K1_SP_code
        JyokenClass1.K2_SP_code = SP_KoseiClass1.K2_SP_code
        JyokenClass1.K3_SP_code = SP_KoseiClass1.K3_SP_code
        JyokenClass1.K4_SP_code = SP_KoseiClass1.K4_SP_code
        JyokenClass1.K5_SP_code = SP_KoseiClass1.K5_SP_code
        JyokenClass1.K6_SP_code = SP_KoseiClass1.K6_SP_code
        JyokenClass1.K7_SP_code = SP_KoseiClass1.K7_SP_code
        JyokenClass1.K8_SP_code = SP_KoseiClass1.K8_SP_code
        JyokenClass1.K9_SP_code = SP_KoseiClass1.K9_SP_code
        JyokenClass1.K10_SP_code = SP_KoseiClass1.K10_SP_code
        JyokenClass1.R1_SP_code = SP_KoseiClass1.R1_SP_code
        JyokenClass1.R2_SP_code = SP_KoseiClass1.R2_SP_code
        JyokenClass1.R3_SP_code = SP_KoseiClass1.R3_SP_code
        JyokenClass1.R4_SP_code = SP_KoseiClass1.R4_SP_code
        JyokenClass1.R5_SP_code = SP_KoseiClass1.R5_SP_code
        JyokenClass1.R6_SP_code = SP_KoseiClass1.R6_SP_code
        JyokenClass1.R7_SP_code = SP_KoseiClass1.R7_SP_code
        JyokenClass1.R8_SP_code = SP_KoseiClass1.R8_SP_code
        JyokenClass1.R9_SP_code = SP_KoseiClass1.R9_SP_code
        JyokenClass1.R10_SP_code = SP_KoseiClass1.R10_SP_code
        JyokenClass1.Z1_SP_code = SP_KoseiClass1.Z1_SP_code
        JyokenClass1.Z2_SP_code = SP_KoseiClass1.Z2_SP_code
        JyokenClass1.Z3_SP_code = SP_KoseiClass1.Z3_SP_code
        JyokenClass1.Z4_SP_code = SP_KoseiClass1.Z4_SP_code
        JyokenClass1.Z5_SP_code = SP_KoseiClass1.Z5_SP_code
        JyokenClass1.Z6_SP_code = SP_KoseiClass1.Z6_SP_code
        JyokenClass1.Z7_SP_code = SP_KoseiClass1.Z7_SP_code
        JyokenClass1.Z8_SP_code = SP_KoseiClass1.Z8_SP_code
        JyokenClass1.Z9_SP_code = SP_KoseiClass1.Z9_SP_code
        JyokenClass1.Z10_SP_code = SP_KoseiClass1.Z10_SP_code
        JyokenClass1.S1_SP_code = SP_KoseiClass1.S1_SP_code
        JyokenClass1.S2_SP_code = SP_KoseiClass1.S2_SP_code
        JyokenClass1.S3_SP_code = SP_KoseiClass1.S3_SP_code
        JyokenClass1.K1_name = SP_KoseiClass1.K1_name
        JyokenClass1.K2_name = SP_KoseiClass1.K2_name
        JyokenClass1.K3_name = SP_KoseiClass1.K3_name
        JyokenClass1.K4_name = SP_KoseiClass1.K4_name
        JyokenClass1.K5_name = SP_KoseiClass1.K5_name
        JyokenClass1.K6_name = SP_KoseiClass1.K6_name
        JyokenClass1.K7_name = SP_KoseiClass1.K7_name
        JyokenClass1.K8_name = SP_KoseiClass1.K8_name
        JyokenClass1.K9_name = SP_KoseiClass1.K9_name
        JyokenClass1.K10_name = SP_KoseiClass1.K10_name
        JyokenClass1.R1_name = SP_KoseiClass1.R1_name
        JyokenClass1.R2_name = SP_KoseiClass1.R2_name
        JyokenClass1.R3_name = SP_KoseiClass1.R3_name
        JyokenClass1.R4_name = SP_KoseiClass1.R4_name
        JyokenClass1.R5_name = SP_KoseiClass1.R5_name
        JyokenClass1.R6_name = SP_KoseiClass1.R6_name
        JyokenClass1.R7_name = SP_KoseiClass1.R7_name
        JyokenClass1.R8_name = SP_KoseiClass1.R8_name
        JyokenClass1.R9_name = SP_KoseiClass1.R9_name
        JyokenClass1.R10_name = SP_KoseiClass1.R10_name
        JyokenClass1.Z1_name = SP_KoseiClass1.Z1_name
        JyokenClass1.Z2_name = SP_KoseiClass1.Z2_name
        JyokenClass1.Z3_name = SP_KoseiClass1.Z3_name
        JyokenClass1.Z4_name = SP_KoseiClass1.Z4_name
        JyokenClass1.Z5_name = SP_KoseiClass1.Z5_name
        JyokenClass1.Z6_name = SP_KoseiClass1.Z6_name
        JyokenClass1.Z7_name = SP_KoseiClass1.Z7_name
        JyokenClass1.Z8_name = SP_KoseiClass1.Z8_name
        JyokenClass1.Z9_name = SP_KoseiClass1.Z9_name
        JyokenClass1.Z10_name = SP_KoseiClass1.Z10_name
        JyokenClass1.S1_name = SP_KoseiClass1.S1_name
        JyokenClass1.S2_name = SP_KoseiClass1.S2_name
        JyokenClass1.S3_name = SP_KoseiClass1.S3_name
        ' 構成 is copied whole and not regenerated from the individual codes and names, so it
        ' reflects them only if the sender kept them in step.
        JyokenClass1.構成 = SP_KoseiClass1.構成
        Return JyokenClass1

    End Function
    ''' <summary>
    ''' Builds a new Sp_JyokenClass from the condition group of JyokenClass1 and does not modify the
    ''' source.
    ''' </summary>
    Public Function Get_SP_Jyoken(JyokenClass1 As JyokenClass) As Sp_JyokenClass
        Dim Sp_JyokenClass1 As New Sp_JyokenClass
        Sp_JyokenClass1.C_code_branch = JyokenClass1.C_code_branch
        Sp_JyokenClass1.J1_name = JyokenClass1.J1_name
        Sp_JyokenClass1.J2_name = JyokenClass1.J2_name
        Sp_JyokenClass1.J3_name = JyokenClass1.J3_name
        Sp_JyokenClass1.J4_name = JyokenClass1.J4_name
        Sp_JyokenClass1.J5_name = JyokenClass1.J5_name
        Sp_JyokenClass1.J6_name = JyokenClass1.J6_name
        Sp_JyokenClass1.J7_name = JyokenClass1.J7_name
        Sp_JyokenClass1.J8_name = JyokenClass1.J8_name
        Sp_JyokenClass1.J9_name = JyokenClass1.J9_name
        Sp_JyokenClass1.J10_name = JyokenClass1.J10_name
        Sp_JyokenClass1.J11_name = JyokenClass1.J11_name
        Sp_JyokenClass1.J12_name = JyokenClass1.J12_name
        Sp_JyokenClass1.J13_name = JyokenClass1.J13_name
        Sp_JyokenClass1.J14_name = JyokenClass1.J14_name
        Sp_JyokenClass1.J15_name = JyokenClass1.J15_name
        Sp_JyokenClass1.J1_data = JyokenClass1.J1_data
        Sp_JyokenClass1.J2_data = JyokenClass1.J2_data
        Sp_JyokenClass1.J3_data = JyokenClass1.J3_data
        Sp_JyokenClass1.J4_data = JyokenClass1.J4_data
        Sp_JyokenClass1.J5_data = JyokenClass1.J5_data
        Sp_JyokenClass1.J6_data = JyokenClass1.J6_data
        Sp_JyokenClass1.J7_data = JyokenClass1.J7_data
        Sp_JyokenClass1.J8_data = JyokenClass1.J8_data
        Sp_JyokenClass1.J9_data = JyokenClass1.J9_data
        Sp_JyokenClass1.J10_data = JyokenClass1.J10_data
        Sp_JyokenClass1.J11_data = JyokenClass1.J11_data
        Sp_JyokenClass1.J12_data = JyokenClass1.J12_data
        Sp_JyokenClass1.J13_data = JyokenClass1.J13_data
        Sp_JyokenClass1.J14_data = JyokenClass1.J14_data
        Sp_JyokenClass1.J15_data = JyokenClass1.J15_data
        Sp_JyokenClass1.Rem2 = JyokenClass1.Rem2
        Sp_JyokenClass1.構成番号 = JyokenClass1.構成番号
        Sp_JyokenClass1.構成比番号 = JyokenClass1.構成比番号

        ' 条件 is split and field 31 is replaced with the current Rem2, so an edit to Rem2 shows up
        ' in the returned 条件 while the source keeps its old text. This assumes the 32-field layout
        ' from Get_SP_keisu; a shorter 条件 throws IndexOutOfRangeException. Example: 32 fields
        ' ending in "old", with Rem2 = "new", return the same first 31 fields followed by "new".
        Dim ary() As String = Split(JyokenClass1.条件, ControlChars.Tab)
        ary(31) = JyokenClass1.Rem2 '31番目が備考
        Sp_JyokenClass1.条件 = Join(ary, ControlChars.Tab)
        Return Sp_JyokenClass1
    End Function
    ''' <summary>
    ''' Creates a new SP_KoseihiClass carrying the branch, the price and percentage group, Flag,
    ''' Rem1, Itiran, Tanka and 構成比. Set_SP_Koseihi writes all of these back except the branch.
    ''' </summary>
    Public Function Get_SP_Koseihi(JyokenClass1 As JyokenClass) As SP_KoseihiClass
        Dim SP_KoseihiClass1 As New SP_KoseihiClass
        SP_KoseihiClass1.C_code_branch = JyokenClass1.C_code_branch
        SP_KoseihiClass1.Standard_price = JyokenClass1.Standard_price
        SP_KoseihiClass1.kikai_Percentage = JyokenClass1.kikai_Percentage
        SP_KoseihiClass1.k1_Percentage = JyokenClass1.k1_Percentage
        SP_KoseihiClass1.k2_Percentage = JyokenClass1.k2_Percentage
        SP_KoseihiClass1.k3_Percentage = JyokenClass1.k3_Percentage
        SP_KoseihiClass1.k4_Percentage = JyokenClass1.k4_Percentage
        SP_KoseihiClass1.k5_Percentage = JyokenClass1.k5_Percentage
        SP_KoseihiClass1.k6_Percentage = JyokenClass1.k6_Percentage
        SP_KoseihiClass1.k7_Percentage = JyokenClass1.k7_Percentage
        SP_KoseihiClass1.k8_Percentage = JyokenClass1.k8_Percentage
        SP_KoseihiClass1.k9_Percentage = JyokenClass1.k9_Percentage
        SP_KoseihiClass1.k10_Percentage = JyokenClass1.k10_Percentage
        SP_KoseihiClass1.Roumu_Percentage = JyokenClass1.Roumu_Percentage
        SP_KoseihiClass1.R1_Percentage = JyokenClass1.R1_Percentage
        SP_KoseihiClass1.R2_Percentage = JyokenClass1.R2_Percentage
        SP_KoseihiClass1.R3_Percentage = JyokenClass1.R3_Percentage
        SP_KoseihiClass1.R4_Percentage = JyokenClass1.R4_Percentage
        SP_KoseihiClass1.R5_Percentage = JyokenClass1.R5_Percentage
        SP_KoseihiClass1.R6_Percentage = JyokenClass1.R6_Percentage
        SP_KoseihiClass1.R7_Percentage = JyokenClass1.R7_Percentage
        SP_KoseihiClass1.R8_Percentage = JyokenClass1.R8_Percentage
        SP_KoseihiClass1.R9_Percentage = JyokenClass1.R9_Percentage
        SP_KoseihiClass1.R10_Percentage = JyokenClass1.R10_Percentage
        SP_KoseihiClass1.Zairyou_Percentage = JyokenClass1.Zairyou_Percentage
        SP_KoseihiClass1.Z1_Percentage = JyokenClass1.Z1_Percentage
        SP_KoseihiClass1.Z2_Percentage = JyokenClass1.Z2_Percentage
        SP_KoseihiClass1.Z3_Percentage = JyokenClass1.Z3_Percentage
        SP_KoseihiClass1.Z4_Percentage = JyokenClass1.Z4_Percentage
        SP_KoseihiClass1.Z5_Percentage = JyokenClass1.Z5_Percentage
        SP_KoseihiClass1.Z6_Percentage = JyokenClass1.Z6_Percentage
        SP_KoseihiClass1.Z7_Percentage = JyokenClass1.Z7_Percentage
        SP_KoseihiClass1.Z8_Percentage = JyokenClass1.Z8_Percentage
        SP_KoseihiClass1.Z9_Percentage = JyokenClass1.Z9_Percentage
        SP_KoseihiClass1.Z10_Percentage = JyokenClass1.Z10_Percentage
        SP_KoseihiClass1.Shijou_Percentage = JyokenClass1.Shijou_Percentage
        SP_KoseihiClass1.S1_Percentage = JyokenClass1.S1_Percentage
        SP_KoseihiClass1.S2_Percentage = JyokenClass1.S2_Percentage
        SP_KoseihiClass1.S3_Percentage = JyokenClass1.S3_Percentage
        SP_KoseihiClass1.Flag = JyokenClass1.Flag
        SP_KoseihiClass1.Rem1 = JyokenClass1.Rem1
        SP_KoseihiClass1.Itiran = JyokenClass1.Itiran
        SP_KoseihiClass1.Tanka = JyokenClass1.Tanka
        SP_KoseihiClass1.構成比 = JyokenClass1.構成比
        Return SP_KoseihiClass1

    End Function
    ''' <summary>
    ''' Creates a new SP_KoseiClass with the branch, the 33 component codes, the 33 names and the 構成
    ''' string. Set_SP_Kosei writes all of these back except the branch.
    ''' </summary>
    Public Function Get_SP_Kosei(JyokenClass1 As JyokenClass) As SP_KoseiClass
        Dim SP_KoseiClass1 As New SP_KoseiClass
        SP_KoseiClass1.C_code_branch = JyokenClass1.C_code_branch
        SP_KoseiClass1.K1_SP_code = JyokenClass1.K1_SP_code
        SP_KoseiClass1.K2_SP_code = JyokenClass1.K2_SP_code
        SP_KoseiClass1.K3_SP_code = JyokenClass1.K3_SP_code
        SP_KoseiClass1.K4_SP_code = JyokenClass1.K4_SP_code
        SP_KoseiClass1.K5_SP_code = JyokenClass1.K5_SP_code
        SP_KoseiClass1.K6_SP_code = JyokenClass1.K6_SP_code
        SP_KoseiClass1.K7_SP_code = JyokenClass1.K7_SP_code
        SP_KoseiClass1.K8_SP_code = JyokenClass1.K8_SP_code
        SP_KoseiClass1.K9_SP_code = JyokenClass1.K9_SP_code
        SP_KoseiClass1.K10_SP_code = JyokenClass1.K10_SP_code
        SP_KoseiClass1.R1_SP_code = JyokenClass1.R1_SP_code
        SP_KoseiClass1.R2_SP_code = JyokenClass1.R2_SP_code
        SP_KoseiClass1.R3_SP_code = JyokenClass1.R3_SP_code
        SP_KoseiClass1.R4_SP_code = JyokenClass1.R4_SP_code
        SP_KoseiClass1.R5_SP_code = JyokenClass1.R5_SP_code
        SP_KoseiClass1.R6_SP_code = JyokenClass1.R6_SP_code
        SP_KoseiClass1.R7_SP_code = JyokenClass1.R7_SP_code
        SP_KoseiClass1.R8_SP_code = JyokenClass1.R8_SP_code
        SP_KoseiClass1.R9_SP_code = JyokenClass1.R9_SP_code
        SP_KoseiClass1.R10_SP_code = JyokenClass1.R10_SP_code
        SP_KoseiClass1.Z1_SP_code = JyokenClass1.Z1_SP_code
        SP_KoseiClass1.Z2_SP_code = JyokenClass1.Z2_SP_code
        SP_KoseiClass1.Z3_SP_code = JyokenClass1.Z3_SP_code
        SP_KoseiClass1.Z4_SP_code = JyokenClass1.Z4_SP_code
        SP_KoseiClass1.Z5_SP_code = JyokenClass1.Z5_SP_code
        SP_KoseiClass1.Z6_SP_code = JyokenClass1.Z6_SP_code
        SP_KoseiClass1.Z7_SP_code = JyokenClass1.Z7_SP_code
        SP_KoseiClass1.Z8_SP_code = JyokenClass1.Z8_SP_code
        SP_KoseiClass1.Z9_SP_code = JyokenClass1.Z9_SP_code
        SP_KoseiClass1.Z10_SP_code = JyokenClass1.Z10_SP_code
        SP_KoseiClass1.S1_SP_code = JyokenClass1.S1_SP_code
        SP_KoseiClass1.S2_SP_code = JyokenClass1.S2_SP_code
        SP_KoseiClass1.S3_SP_code = JyokenClass1.S3_SP_code
        SP_KoseiClass1.K1_name = JyokenClass1.K1_name
        SP_KoseiClass1.K2_name = JyokenClass1.K2_name
        SP_KoseiClass1.K3_name = JyokenClass1.K3_name
        SP_KoseiClass1.K4_name = JyokenClass1.K4_name
        SP_KoseiClass1.K5_name = JyokenClass1.K5_name
        SP_KoseiClass1.K6_name = JyokenClass1.K6_name
        SP_KoseiClass1.K7_name = JyokenClass1.K7_name
        SP_KoseiClass1.K8_name = JyokenClass1.K8_name
        SP_KoseiClass1.K9_name = JyokenClass1.K9_name
        SP_KoseiClass1.K10_name = JyokenClass1.K10_name
        SP_KoseiClass1.R1_name = JyokenClass1.R1_name
        SP_KoseiClass1.R2_name = JyokenClass1.R2_name
        SP_KoseiClass1.R3_name = JyokenClass1.R3_name
        SP_KoseiClass1.R4_name = JyokenClass1.R4_name
        SP_KoseiClass1.R5_name = JyokenClass1.R5_name
        SP_KoseiClass1.R6_name = JyokenClass1.R6_name
        SP_KoseiClass1.R7_name = JyokenClass1.R7_name
        SP_KoseiClass1.R8_name = JyokenClass1.R8_name
        SP_KoseiClass1.R9_name = JyokenClass1.R9_name
        SP_KoseiClass1.R10_name = JyokenClass1.R10_name
        SP_KoseiClass1.Z1_name = JyokenClass1.Z1_name
        SP_KoseiClass1.Z2_name = JyokenClass1.Z2_name
        SP_KoseiClass1.Z3_name = JyokenClass1.Z3_name
        SP_KoseiClass1.Z4_name = JyokenClass1.Z4_name
        SP_KoseiClass1.Z5_name = JyokenClass1.Z5_name
        SP_KoseiClass1.Z6_name = JyokenClass1.Z6_name
        SP_KoseiClass1.Z7_name = JyokenClass1.Z7_name
        SP_KoseiClass1.Z8_name = JyokenClass1.Z8_name
        SP_KoseiClass1.Z9_name = JyokenClass1.Z9_name
        SP_KoseiClass1.Z10_name = JyokenClass1.Z10_name
        SP_KoseiClass1.S1_name = JyokenClass1.S1_name
        SP_KoseiClass1.S2_name = JyokenClass1.S2_name
        SP_KoseiClass1.S3_name = JyokenClass1.S3_name
        ' 構成 passes through unchanged, unlike 条件 in Get_SP_Jyoken, whose Rem2 field is refreshed
        ' on the way out.
        SP_KoseiClass1.構成 = JyokenClass1.構成

        Return SP_KoseiClass1
    End Function
#End Region

End Class
