' Holds the metadata for one setting item and works out how that item is shown and what value it
' takes. The display-mode and level properties are read as bit sets. ToString設定レベル and
' ToString表示区分 turn those bits into comma-joined labels. CheckVisibleByProKubun matches a program
' code against 表示プログラム区分. The three-argument GetDataVersionChecked設定値 first checks the caller's
' level against 設定レベル, then hands off to the two-argument overload. That overload compares
' eight-digit data versions and decides whether 初期値 replaces the caller's stored value.
Imports System.ComponentModel
Public Class SetteiTemplate
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises PropertyChanged with this instance as the sender; it is protected so derived classes
    ''' can raise it for their own properties.
    ''' </summary>
    Protected Sub OnPropertyChanged(PropertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(PropertyName))
    End Sub

#Region "property"
#Region "設定テンプレート用 general field"

    Public Property 名称_ID As String
    Public Property 名称 As String
    ''' <summary>
    ''' When this equals "checkbox", the default is normalised to "1" or "0" instead of being copied
    ''' as is.
    ''' </summary>
    Public Property 設定Type As String
    Public Property 説明 As String
    ''' <summary>
    ''' Default value that GetDataVersionChecked設定値 applies when the caller has no value or holds an
    ''' older data version.
    ''' </summary>
    Public Property 初期値 As String
    Public Property 初期値Data As String

    Public Property 設定値Item As String

    ''' <summary>
    '''  設定値を分類して保持する
    ''' </summary>
    ''' <remarks>
    ''' ２つ以上のデータを保持する場合や、CSV形式で複数個のデータを保持する場合に利用
    ''' データの構成は使用する場面ごとに異なるため、呼び出し側での実装が必要
    ''' </remarks>
    Protected _設定値 As String

    Public Property 分類１ As String
    Public Property 分類２ As String
    Public Property 分類３ As String
    Public Property 表示区分 As Row_SetteiBase_表示モード
    ''' <summary>
    ''' Comma-separated list of program codes read by CheckVisibleByProKubun; Nothing means the item
    ''' is shown for every program.
    ''' </summary>
    Public Property 表示プログラム区分 As String
    Public Property ユーザー編集不可 As Row_SetteiBase_編集モード
    Public Property 設定レベル As Row_SetteiBase_設定レベル

    ''' <summary>
    ''' Each set bit adds its label plus a trailing comma, so システム with 明細 gives "システム,明細,". A level
    ''' of 0 lists the four non-expense labels with no trailing comma, and any exception gives "".
    ''' </summary>
    Public Function ToString設定レベル() As String
        Dim strReturn As String
        Try
            Dim strbuilder As New System.Text.StringBuilder
            strbuilder.Clear()

            ' Zero is treated as applying to every level except 経費区分, matching how the
            ' three-argument GetDataVersionChecked設定値 treats 0.
            If Me.設定レベル = 0 Then
                strbuilder.Append("システム")
                strbuilder.Append(",")
                strbuilder.Append("発注者")
                strbuilder.Append(",")
                strbuilder.Append("積算(計算設定)")
                strbuilder.Append(",")
                strbuilder.Append("明細")
            Else
                If (Me.設定レベル And Row_SetteiBase_設定レベル.システム) = Row_SetteiBase_設定レベル.システム Then
                    strbuilder.Append("システム")
                    strbuilder.Append(",")
                End If
                If (Me.設定レベル And Row_SetteiBase_設定レベル.発注者) = Row_SetteiBase_設定レベル.発注者 Then
                    strbuilder.Append("発注者")
                    strbuilder.Append(",")
                End If
                If (Me.設定レベル And Row_SetteiBase_設定レベル.設計書) = Row_SetteiBase_設定レベル.設計書 Then
                    strbuilder.Append("積算(計算設定)")
                    strbuilder.Append(",")
                End If
                If (Me.設定レベル And Row_SetteiBase_設定レベル.明細) = Row_SetteiBase_設定レベル.明細 Then
                    strbuilder.Append("明細")
                    strbuilder.Append(",")
                End If
                If (Me.設定レベル And Row_SetteiBase_設定レベル.経費区分) = Row_SetteiBase_設定レベル.経費区分 Then
                    strbuilder.Append("経費区分")
                    strbuilder.Append(",")
                End If
            End If

            strReturn = strbuilder.ToString
        Catch ex As Exception
            strReturn = ""
        End Try
        Return strReturn
    End Function

    ''' <summary>
    ''' Same bit-to-label scheme as ToString設定レベル, but here 0 gives "全表示," with a trailing comma.
    ''' </summary>
    Public Function ToString表示区分() As String
        Dim strReturn As String
        Try
            Dim strbuilder As New System.Text.StringBuilder
            strbuilder.Clear()

            If Me.表示区分 = 0 Then
                strbuilder.Append("全表示")
                strbuilder.Append(",")
            Else
                If (Me.表示区分 And Row_SetteiBase_表示モード.社内モードのみ) = Row_SetteiBase_表示モード.社内モードのみ Then
                    strbuilder.Append("社内")
                    strbuilder.Append(",")
                End If
                If (Me.表示区分 And Row_SetteiBase_表示モード.ユーザーモードのみ) = Row_SetteiBase_表示モード.ユーザーモードのみ Then
                    strbuilder.Append("ユーザーモード（ピラミッド以外）")
                    strbuilder.Append(",")
                End If
                If (Me.表示区分 And Row_SetteiBase_表示モード.ピラミッドのみ) = Row_SetteiBase_表示モード.ピラミッドのみ Then
                    strbuilder.Append("ピラミッド")
                    strbuilder.Append(",")
                End If
                ' This bit adds both the 社内 and user-mode labels, so they can appear twice if
                ' those bits are also set.
                If (Me.表示区分 And Row_SetteiBase_表示モード.ピラミッド非表示) = Row_SetteiBase_表示モード.ピラミッド非表示 Then
                    strbuilder.Append("社内")
                    strbuilder.Append(",")
                    strbuilder.Append("ユーザーモード（ピラミッド以外）")
                    strbuilder.Append(",")
                End If
            End If

            strReturn = strbuilder.ToString
        Catch ex As Exception
            strReturn = ""
        End Try
        Return strReturn
    End Function

    ''' <summary>
    ''' Codes below 0 are never shown and code 99 is always shown. Otherwise the list and the target
    ''' are both wrapped in commas so only whole codes match. For example, with "1,2", code 2
    ''' becomes ",2," and is found in ",1,2,", while ",1," is not matched by code 11.
    ''' </summary>
    Public Function CheckVisibleByProKubun(intProKubun As Integer) As Boolean
        CheckVisibleByProKubun = False
        Try

            ' 表示区分が未設定の場合は、表示（更新）する
            If Me.表示プログラム区分 Is Nothing Then
                Return True

            ElseIf intProKubun < 0 Then
                ' An empty but non-Nothing 表示プログラム区分 becomes ",," and matches no code, so the
                ' method ends with its initial False.
                Return False

            ElseIf intProKubun = 99 Then
                Return True

            Else
                Dim strProgramPtn As String
                Dim strTargetProKubun As String

                strProgramPtn = "," & Me.表示プログラム区分 & ","
                strTargetProKubun = String.Format(",{0},", intProKubun)

                ' 除外パターンの解析
                If strProgramPtn.Contains("-") Then
                    ' 表示非対象
                    If strProgramPtn.Contains(strTargetProKubun) Then
                        Return False

                        ' 表示対象
                    Else
                        Return True
                    End If

                    ' 設定但し書きの表示対象区分に含まれる場合は表示
                    ' 含まれない場合は空欄設定とする（項目は初期化する）
                ElseIf strProgramPtn.Contains(strTargetProKubun) Then
                    ' With an inclusion list, a code that is not listed falls through and keeps
                    ' the False set at the top.
                    Return True

                End If
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Property DataVersion As String
    ''' <summary>
    ''' Valid only when the value is exactly eight characters and every character is a digit, such
    ''' as "12345678".
    ''' </summary>
    Public Function HasDataVersion() As Boolean
        If String.IsNullOrWhiteSpace(DataVersion) Then Return False
        If DataVersion Like "########" = True Then Return True
        Return False
    End Function

    ''' <summary>
    ''' 設定値の初期値反映チェックを行う
    ''' </summary>
    ''' <param name="strSetteiValue">呼び出し元の設定情報に定義された設定値</param>
    ''' <param name="strSetteiVer">呼び出し元の設定情報バージョン番号</param>
    ''' <returns>チェック後の設定値</returns>
    ''' <remarks>更新日付を参照して最新の設定値を探索する</remarks>
    Public Function GetDataVersionChecked設定値(ByVal strSetteiValue As String, strSetteiVer As String) As String
        ' The caller's value is the default result, so every path that does not assign a new value
        ' returns it unchanged.
        GetDataVersionChecked設定値 = strSetteiValue        ' 設定値に定義された断面値を適用する（フィードバックがない場合は、既定値を戻す）

        Try
            ' 初期値が設定されていない場合は、処理をスキップする
            If (String.IsNullOrWhiteSpace(初期値) = True) AndAlso _
               (String.IsNullOrWhiteSpace(strSetteiValue)) = True Then
                Exit Function
            End If

            ' 情報側のVerを採番する
            Dim intSetteiInfoVer As Integer
            ' A blank or non-eight-digit caller version counts as 0, which is older than any valid
            ' DataVersion.
            If String.IsNullOrWhiteSpace(strSetteiVer) OrElse strSetteiVer Like "########" = False Then
                intSetteiInfoVer = 0
            Else
                intSetteiInfoVer = StringToInteger(strSetteiVer)
            End If

            ' Without a valid DataVersion, the default only fills in an empty caller value. A
            ' whitespace-only value is not empty under IsNullOrEmpty, so it is kept.
            If String.IsNullOrWhiteSpace(DataVersion) OrElse DataVersion Like "########" = False Then
                ' 設定要求側にDataVerの記述がない場合は、初期値を設定
                If String.IsNullOrEmpty(strSetteiValue) Then    ' 値が空の場合にのみ処理する
                    ' Checkbox defaults are stored as "1" or "0". "True" or "False" are also
                    ' accepted, and an 初期値 of "1" gives "1".
                    If Me.設定Type = "checkbox" Then
                        Dim blnIsChecked As Boolean
                        ' Boolean.TryParse accepts "True" or "False" in any case; the following
                        ' check adds "1", and every other value becomes "0".
                        If Boolean.TryParse(Me.初期値, blnIsChecked) = False Then   ' 値の変換チェック
                            blnIsChecked = False                                    ' 変換に失敗した場合にはFalse値を返す
                        End If
                        If Me.初期値 = "1" Then blnIsChecked = True
                        If blnIsChecked = True Then
                            GetDataVersionChecked設定値 = "1"
                        Else
                            GetDataVersionChecked設定値 = "0"
                        End If
                    Else
                        GetDataVersionChecked設定値 = 初期値            ' 設定要求側に定義がない場合は、情報側に定義された値を優先する
                    End If
                End If

            Else
                ' 設定要求側でDataVersionの定義がある場合は、比較処理を行う
                If intSetteiInfoVer < StringToInteger(DataVersion) Then
                    If Me.設定Type = "checkbox" Then
                        Dim blnIsChecked As Boolean
                        If Boolean.TryParse(Me.初期値, blnIsChecked) = False Then   ' 値の変換チェック
                            blnIsChecked = False                                    ' 変換に失敗した場合にはFalse値を返す
                        End If
                        If Me.初期値 = "1" Then blnIsChecked = True
                        If blnIsChecked = True Then
                            GetDataVersionChecked設定値 = "1"
                        Else
                            GetDataVersionChecked設定値 = "0"
                        End If
                    Else
                        GetDataVersionChecked設定値 = 初期値            ' 設定要求側に定義がない場合は、情報側に定義された値を優先する
                    End If
                End If
            End If


        Catch ex As Exception
            ' Exceptions are rethrown, so the caller value is not silently returned on failure.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Gates the version check by the caller's level name. If this template does not serve that
    ''' level, the caller's value is returned untouched. A matching level, or a name not listed
    ''' here, continues to the two-argument check.
    ''' </summary>
    Public Function GetDataVersionChecked設定値(str設定レベル As String, ByVal strSetteiValue As String, strSetteiVer As String) As String

        Select Case str設定レベル
            ' 明細の設定要求を受けていない場合、設定値を無効化する
            Case "設定_明細", "明細"
                ' The empty Then branch means "allowed": a level of 0 or the matching bit skips
                ' the early return and falls through to the version check.
                If Me.設定レベル = 0 _
                    OrElse (Me.設定レベル And Row_SetteiBase_設定レベル.明細) = Row_SetteiBase_設定レベル.明細 Then
                Else ' 処理が必要な場合
                    Return strSetteiValue
                End If

            ' 設定表題は常時表示なので、該当処理は行わない
            Case "設定_表題", "表題"
                Return strSetteiValue

            ' 積算(設計書)の設定要求を受けていない場合、設定値を無効化する
            Case "設定_積算", "積算"
                If Me.設定レベル = 0 _
                    OrElse (Me.設定レベル And Row_SetteiBase_設定レベル.設計書) = Row_SetteiBase_設定レベル.設計書 Then
                Else '処理が必要な場合
                    Return strSetteiValue
                End If

            ' 発注者の設定要求を受けていない場合、設定値を無効化する
            Case "設定_発注者", "発注者"
                If Me.設定レベル = 0 _
                    OrElse (Me.設定レベル And Row_SetteiBase_設定レベル.発注者) = Row_SetteiBase_設定レベル.発注者 Then
                Else ' 処理が必要な場合
                    Return strSetteiValue
                End If

            ' システムの設定要求を受けていない場合、設定値を無効化する
            Case "設定_システム", "システム"
                If Me.設定レベル = 0 _
                    OrElse (Me.設定レベル And Row_SetteiBase_設定レベル.システム) = Row_SetteiBase_設定レベル.システム Then
                Else ' 処理が必要な場合
                    Return strSetteiValue
                End If
            Case "設定_経費", "経費", "設定_経費区分", "経費区分"
                ' Unlike the other levels, a 設定レベル of 0 does not qualify here; only the 経費区分 bit
                ' lets the value reach the version check.
                If Me.設定レベル = Row_SetteiBase_設定レベル.経費区分 _
                    OrElse (Me.設定レベル And Row_SetteiBase_設定レベル.経費区分) = Row_SetteiBase_設定レベル.経費区分 Then
                Else
                    Return strSetteiValue
                End If

            Case Else
        End Select

        ' 設定条件が満たされている場合は、初期値取得処理を評価する
        Return GetDataVersionChecked設定値(strSetteiValue, strSetteiVer)

    End Function

    ''' <summary>
    ''' Returns True when the new version is valid and the old one is missing or not eight digits,
    ''' or when both are valid and new is numerically greater. For example, "00000010" to "00000011"
    ''' gives True, and equal versions give False.
    ''' </summary>
    Public Function CompareDataVersion(strOldDataVersion As String, strNewDataVersion As String) As Boolean
        If String.IsNullOrWhiteSpace(strNewDataVersion) OrElse strNewDataVersion Like "########" = False Then
            Return False
            ' Newが有効だった場合
        Else
            If String.IsNullOrWhiteSpace(strOldDataVersion) OrElse strOldDataVersion Like "########" = False Then
                Return True
                ' Old,New両方が有効だった場合
            Else
                Dim intOldVer, intNewVer As Integer
                If Integer.TryParse(strOldDataVersion, intOldVer) = False Then intOldVer = 0
                If Integer.TryParse(strNewDataVersion, intNewVer) = False Then intNewVer = 0
                If intNewVer > intOldVer Then Return True Else Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns 0 for text that does not parse. Eight-digit versions reach at most 99999999, which
    ''' fits in an Integer.
    ''' </summary>
    Protected Function StringToInteger(ByVal strValue As String) As Integer
        Dim intValue As Integer
        If Integer.TryParse(strValue, intValue) = False Then intValue = 0
        Return intValue
    End Function

    ''' <summary>
    ''' Protected so derived classes can set the limit directly; 0 is the starting value until
    ''' something assigns one.
    ''' </summary>
    Protected _最大文字数 As Integer = 0 '#上限バイト数を超えて設定可能
    Public Property 最大文字数 As Integer
        Get
            Return _最大文字数
        End Get
        Set(value As Integer)
            _最大文字数 = value
        End Set
    End Property

#End Region
#End Region
End Class
